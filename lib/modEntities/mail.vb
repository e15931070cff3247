''' <summary>A mail address of a person (table mail): direccion@dominio.</summary>
Public Class mail
    Private Const Columnas As String = "entidad_id,direccion,dominio,contacto,vOrdenAdic"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property direccion As String = ""
    Public Property dominio As String = ""
    Public Property contacto As String = ""

    Public ReadOnly Property v_email As String
        Get
            Return direccion & "@" & dominio
        End Get
    End Property

    Public Shared Function FillListByEntidad(entidadId As Integer, conn As MySqlConnection) As List(Of mail)
        Return Lista(Of mail)(conn, "SELECT * FROM mail WHERE entidad_id=@p0 ORDER BY id", entidadId)
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "mail", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "mail", Me, Columnas)
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM mail WHERE id=@p0", id)
    End Sub

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        id = Persistir(conn, trn, "mail", Me, Columnas, EstadoFila, id)
    End Sub

    ' The SMTP account of a sender's mail.
    Public Property vServidorSMTPAdic As String = ""
    Public Property vPuertoAdic As Integer
    Public Property vUsuarioAdic As String = ""
    Public Property vPasswordAdic As String = ""
    Public Property vDesdeNombreAdic As String = ""
    Public Property vIsEnableSslAdic As Boolean

    Private _lstMailPermiso As List(Of mail_permiso)
    ''' <summary>The kinds of message this sender's mail may send.</summary>
    Public ReadOnly Property lstMailPermiso As List(Of mail_permiso)
        Get
            If _lstMailPermiso Is Nothing Then _lstMailPermiso = mail_permiso.FillListByMail(id, ClsVariablesSesion.Instancia.getConn)
            Return _lstMailPermiso
        End Get
    End Property

    Private _Entidad As entidad
    ''' <summary>The person the address belongs to, read on first use.</summary>
    Public ReadOnly Property Entidad As entidad
        Get
            If _Entidad Is Nothing OrElse _Entidad.id <> entidad_id Then
                _Entidad = New entidad
                _Entidad.FillByentidad(entidad_id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Entidad
        End Get
    End Property

    ''' <summary>Whether mails can be sent from it: it has an SMTP server.</summary>
    Public ReadOnly Property isConfiguradaEnvio As Boolean
        Get
            Return vServidorSMTPAdic <> ""
        End Get
    End Property

    ''' <summary>The contact and the address, e.g. "Ventas &lt;ventas@empresa.com&gt;"; only the contact when it has no address.</summary>
    Public ReadOnly Property vContactoMail As String
        Get
            If direccion = "" Then Return contacto
            Return If(contacto = "", v_email, contacto & " <" & v_email & ">")
        End Get
    End Property

    ''' <summary>The mails of those people.</summary>
    Public Shared Function FillListByEntidadIds(ids As List(Of Integer), conn As MySqlConnection) As List(Of mail)
        If Not ids.Any Then Return New List(Of mail)
        Return Lista(Of mail)(conn, "SELECT * FROM mail WHERE entidad_id IN (" &
            String.Join(",", ids.Select(Function(x, i) "@p" & i)) & ") ORDER BY id", ids.Cast(Of Object).ToArray)
    End Function

    ''' <summary>Its place among the person's mails.</summary>
    Public Property vOrdenAdic As Integer
End Class
