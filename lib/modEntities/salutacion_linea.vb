Imports modFunciones.FuncUtiles

''' <summary>A recipient of a campaign (table salutacion_linea): the client, the day the message goes out and when it went.</summary>
Public Class salutacion_linea
    Private Shared ReadOnly SinFecha As New Date(1900, 1, 1)
    Private Const Columnas As String = "salutacion_id,cliente_id,fecha_salutacion,fechahora_envio"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property salutacion_id As Integer
    Public Property cliente_id As Integer
    Public Property fecha_salutacion As Date = SinFecha
    Public Property fechahora_envio As Date = SinFecha

    ''' <summary>The campaign the line belongs to.</summary>
    Public Property Salutacion As salutacion

    Public ReadOnly Property vEnviado As Boolean
        Get
            Return fechahora_envio > SinFecha
        End Get
    End Property

    Private _Entidad As entidad
    ''' <summary>The client's person, read on first use.</summary>
    Public Property Entidad As entidad
        Get
            If _Entidad Is Nothing OrElse _Entidad.id <> cliente_id Then
                _Entidad = New entidad
                _Entidad.FillByentidad(cliente_id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Entidad
        End Get
        Set(value As entidad)
            _Entidad = value
        End Set
    End Property

    Public ReadOnly Property AyN As String
        Get
            Return Entidad.AyN
        End Get
    End Property

    Public ReadOnly Property vNroDocumento As Long
        Get
            Return Entidad.nro_documento
        End Get
    End Property

    Public ReadOnly Property vStrCumpleanios As String
        Get
            Return If(Entidad.fecha_nacimiento = SinFecha, "", Entidad.fecha_nacimiento.ToString("dd/MM"))
        End Get
    End Property

    Public ReadOnly Property vMails As String
        Get
            Return String.Join("; ", Entidad.lstMail.Select(Function(m) m.v_email))
        End Get
    End Property

    ''' <summary>The client's mails allowed to receive messages of the campaign's category.</summary>
    Public ReadOnly Property vLstMailsConPermiso As List(Of mail)
        Get
            Return Entidad.lstMail.FindAll(Function(m) m.lstMailPermiso.Exists(Function(p) p.salutacion_categoria_id = Salutacion.salutacion_categoria_id))
        End Get
    End Property

    Public ReadOnly Property vStrMailsConPermiso As String
        Get
            Return String.Join("; ", vLstMailsConPermiso.Select(Function(m) m.v_email))
        End Get
    End Property

    Public ReadOnly Property vStrMailsSinPermiso As String
        Get
            Dim con = vLstMailsConPermiso
            Return String.Join("; ", Entidad.lstMail.Where(Function(m) Not con.Contains(m)).Select(Function(m) m.v_email))
        End Get
    End Property

    ''' <summary>The mails the message goes to: those with permission when permissions are controlled, else all.</summary>
    Public ReadOnly Property vLstMailsEnvio As List(Of mail)
        Get
            Return If(Global.modEntities.salutacion.vControlarPermisos, vLstMailsConPermiso, Entidad.lstMail)
        End Get
    End Property

    ''' <summary>The variables a subject or message may hold, replaced by each recipient's data when sent.</summary>
    Public Shared Function lstVariables(categoria As salutacion_categoria) As List(Of datoCadena)
        Return New List(Of datoCadena) From {
            New datoCadena("[APELLIDO_NOMBRE]", "Apellido y Nombre"),
            New datoCadena("[DNI]", "DNI"),
            New datoCadena("[DIRECCION_EMPRESA]", "Dirección Empresa")}
    End Function

    ''' <summary>The text with the variables replaced by this recipient's data.</summary>
    Public Function vTextoConDatos(texto As String) As String
        Return texto.Replace("[APELLIDO_NOMBRE]", AyN).Replace("[DNI]", CStr(vNroDocumento)).
            Replace("[DIRECCION_EMPRESA]", ClsVariablesSesion.Instancia.Empresa.domicilio)
    End Function

    Public Function Clone() As salutacion_linea
        Return CType(MemberwiseClone(), salutacion_linea)
    End Function

    ''' <summary>The lines of those campaigns (ids separated by commas).</summary>
    Public Shared Function FillListBySalutacionIds(ids As String, conn As MySqlConnection) As List(Of salutacion_linea)
        Return Lista(Of salutacion_linea)(conn, "SELECT * FROM salutacion_linea WHERE FIND_IN_SET(salutacion_id, @p0) ORDER BY id", ids)
    End Function

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        id = Persistir(conn, trn, "salutacion_linea", Me, Columnas, EstadoFila, id)
        If EstadoFila <> "D" Then EstadoFila = ""
    End Sub
End Class
