''' <summary>A person or company: the row of table entidad that clients, suppliers and users hang from.</summary>
Public Class entidad
    ''' <summary>
    ''' Insert and Update write only these columns. id, EstadoFila and the text property mail are
    ''' not among them, so those two methods never store mail.
    ''' </summary>
    Friend Const Columnas As String = "apellido,nombre,cuil,sexo,estado_civil,domicilio,fecha_nacimiento,tipo_documento,nro_documento,iva,foto,observacion,baja,fecha_baja,localidad_id"

    ''' <summary>"N" new, "U" changed, "D" to delete, "" as read.</summary>
    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property apellido As String = ""
    Public Property nombre As String = ""
    Public Property cuil As String = ""
    Public Property sexo As String = ""
    Public Property estado_civil As String = ""
    Public Property domicilio As String = ""
    ''' <summary>
    ''' Same no-date placeholder that dbCOLUMNS.getDefaultValue gives for Date; fecha_baja uses it
    ''' too.
    ''' </summary>
    Public Property fecha_nacimiento As Date = New Date(1900, 1, 1)
    Public Property tipo_documento As String = ""
    Public Property nro_documento As Long
    Public Property iva As String = ""
    Public Property foto As Byte()
    Public Property observacion As String = ""
    Public Property baja As Boolean
    Public Property fecha_baja As Date = New Date(1900, 1, 1)
    Public Property localidad_id As Integer

    Public ReadOnly Property AyN As String
        Get
            ' Trim drops the space left when a part is empty: apellido "Pérez" with nombre ""
            ' gives "Pérez", not "Pérez ".
            Return Trim(apellido & " " & nombre)
        End Get
    End Property

    Private _Localidad As localidad
    Public Property Localidad As localidad
        Get
            ' The cache is also reloaded when its id no longer matches localidad_id. Changing
            ' localidad_id alone is therefore enough to get the matching locality on the next
            ' read.
            If _Localidad Is Nothing OrElse _Localidad.id <> localidad_id Then
                _Localidad = New localidad
                _Localidad.FillBylocalidad(localidad_id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Localidad
        End Get
        Set(value As localidad)
            _Localidad = value
            ' Assigning Nothing clears the cache but keeps localidad_id, so the next read loads
            ' the locality of that same id again.
            If value IsNot Nothing Then localidad_id = value.id
        End Set
    End Property

    Private _lst_Telefono As List(Of telefono)
    Public Property lst_Telefono As List(Of telefono)
        Get
            ' Like the other lazy lists here, this one is read once with the session connection
            ' for the id at that moment. It is not reread if id changes later, and assigning
            ' Nothing forces a reread.
            If _lst_Telefono Is Nothing Then _lst_Telefono = telefono.FillListByEntidad(id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_Telefono
        End Get
        Set(value As List(Of telefono))
            _lst_Telefono = value
        End Set
    End Property

    Private _lstMail As List(Of mail)
    Public Property lstMail As List(Of mail)
        Get
            ' The type is fully qualified because the class has a String property named mail,
            ' which would hide the mail type here; lstFoto does the same because of the Byte()
            ' property foto.
            If _lstMail Is Nothing Then _lstMail = Global.modEntities.mail.FillListByEntidad(id, ClsVariablesSesion.Instancia.getConn)
            Return _lstMail
        End Get
        Set(value As List(Of mail))
            _lstMail = value
        End Set
    End Property

    Private _lst_Relacion As List(Of relacion)
    Public Property lst_Relacion As List(Of relacion)
        Get
            If _lst_Relacion Is Nothing Then _lst_Relacion = relacion.FillListByEntidad(id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_Relacion
        End Get
        Set(value As List(Of relacion))
            _lst_Relacion = value
        End Set
    End Property

    Private _lstEntidadCuenta As List(Of entidad_cuenta)
    Public Property lstEntidadCuenta As List(Of entidad_cuenta)
        Get
            If _lstEntidadCuenta Is Nothing Then _lstEntidadCuenta = entidad_cuenta.FillListByEntidad(id, ClsVariablesSesion.Instancia.getConn)
            Return _lstEntidadCuenta
        End Get
        Set(value As List(Of entidad_cuenta))
            _lstEntidadCuenta = value
        End Set
    End Property

    Public Sub FillByentidad(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT * FROM entidad WHERE id=@p0", id)
    End Sub

    ''' <summary>
    ''' The people whose surname, name and CUIT contain the texts given and whose document is dni (0: any),
    ''' among all ("TODOS") or among the clients, suppliers or users; those de baja only when conBajas.
    ''' </summary>
    Public Shared Function FillListByFilter(conn As MySqlConnection, apellido As String, nombre As String, dni As UInt32,
                                            razonSocial As String, tipo As String, conBajas As Boolean, cuil As String) As List(Of entidad)
        ' @p3=0 lets dni 0 match any document number. @p4 is conBajas, so rows with baja set
        ' appear only when it is true.
        Dim sql = "SELECT e.* FROM entidad e WHERE e.apellido LIKE @p0 AND e.nombre LIKE @p1 AND e.cuil LIKE @p2 AND (@p3=0 OR e.nro_documento=@p3)" &
                  " AND (@p4 OR e.baja=0)"
        Dim tabla = Choose(Array.IndexOf({"CLIENTES", "PROVEEDORES", "USUARIOS"}, UCase(tipo)) + 1, "cliente", "proveedor", "usuario")
        ' Only one of the three fixed table names is concatenated into the SQL, never the text of
        ' tipo itself.
        If tabla IsNot Nothing Then sql &= " AND EXISTS (SELECT 1 FROM " & tabla & " t WHERE t.entidad_id=e.id)"
        ' Each text is wrapped in %, so an empty filter matches every row. For example, apellido
        ' "ez" matches "Pérez" and "Gómez". The values bind to @p0 through @p4 in this order.
        Return Lista(Of entidad)(conn, sql & " ORDER BY e.apellido, e.nombre",
                                 "%" & apellido & "%", "%" & nombre & "%", "%" & cuil & "%", CLng(dni), conBajas)
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "entidad", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "entidad", Me, Columnas)
    End Sub

    ''' <summary>The CUIT/CUIL, or the document number when there is none.</summary>
    Public ReadOnly Property cuitOdni As String
        Get
            Return If(cuil <> "", cuil, nro_documento.ToString)
        End Get
    End Property

    ''' <summary>The person's main mail address, as text.</summary>
    Public Property mail As String = ""

    Private _lstFoto As List(Of foto)
    Public Property lstFoto As List(Of foto)
        Get
            If _lstFoto Is Nothing Then _lstFoto = Global.modEntities.foto.FillListByEntidad(id, ClsVariablesSesion.Instancia.getConn)
            Return _lstFoto
        End Get
        Set(value As List(Of foto))
            _lstFoto = value
        End Set
    End Property

    Private _lstEntidadRetencionPercepcion As List(Of entidad_retencion_percepcion)
    Public Property lstEntidadRetencionPercepcion As List(Of entidad_retencion_percepcion)
        Get
            If _lstEntidadRetencionPercepcion Is Nothing Then _lstEntidadRetencionPercepcion = entidad_retencion_percepcion.FillListByEntidad(id, ClsVariablesSesion.Instancia.getConn)
            Return _lstEntidadRetencionPercepcion
        End Get
        Set(value As List(Of entidad_retencion_percepcion))
            _lstEntidadRetencionPercepcion = value
        End Set
    End Property

    Private _lstEntidadCaracteristica As List(Of entidad_caracteristica)
    Public Property lstEntidadCaracteristica As List(Of entidad_caracteristica)
        Get
            If _lstEntidadCaracteristica Is Nothing Then _lstEntidadCaracteristica = entidad_caracteristica.FillListByEntidad(id, ClsVariablesSesion.Instancia.getConn)
            Return _lstEntidadCaracteristica
        End Get
        Set(value As List(Of entidad_caracteristica))
            _lstEntidadCaracteristica = value
        End Set
    End Property

    Private _lst_DepositoEntidad As List(Of deposito_entidad)
    Public Property lst_DepositoEntidad As List(Of deposito_entidad)
        Get
            If _lst_DepositoEntidad Is Nothing Then _lst_DepositoEntidad = deposito_entidad.FillListByEntidad(id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_DepositoEntidad
        End Get
        Set(value As List(Of deposito_entidad))
            _lst_DepositoEntidad = value
        End Set
    End Property

    ''' <summary>The person's warehouses that are active (activos) and/or inactive (inactivos).</summary>
    Public Function vLstDepositoEntidadProv(activos As Boolean, inactivos As Boolean) As List(Of deposito_entidad)
        ' An active warehouse is kept when activos is true and an inactive one when inactivos is
        ' true. Both false returns an empty list; both true returns all.
        Return lst_DepositoEntidad.FindAll(Function(d) If(d.activo, activos, inactivos))
    End Function

    ''' <summary>The person's mails that send messages: those with an SMTP server.</summary>
    Public Function mailsRemitentes() As List(Of Global.modEntities.mail)
        ' Reads through lstMail, so the first call loads and caches the person's mails.
        Return lstMail.FindAll(Function(m) m.vServidorSMTPAdic <> "")
    End Function

    Private _lst_Proveedor As List(Of proveedor)
    ''' <summary>The person's supplier rows.</summary>
    Public Property lst_Proveedor As List(Of proveedor)
        Get
            If _lst_Proveedor Is Nothing Then _lst_Proveedor = proveedor.FillListByEntidad(id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_Proveedor
        End Get
        Set(value As List(Of proveedor))
            _lst_Proveedor = value
        End Set
    End Property

    Private _Usuario As usuario
    ''' <summary>The person's user; one with id 0 when it has none.</summary>
    Public Property Usuario As usuario
        Get
            ' Cached after the first read; FillByUsuario receives the person's id.
            If _Usuario Is Nothing Then
                _Usuario = New usuario
                _Usuario.FillByUsuario(id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Usuario
        End Get
        Set(value As usuario)
            _Usuario = value
        End Set
    End Property

    Public Shared Function FillListByEntidadIds(ids As List(Of Integer), conn As MySqlConnection) As List(Of entidad)
        ' An empty list returns at once without querying, since "IN ()" is not valid SQL.
        If Not ids.Any Then Return New List(Of entidad)
        ' One placeholder per id: ids {7, 9} give "IN (@p0,@p1)", with 7 and 9 bound in that
        ' order.
        Return Lista(Of entidad)(conn, "SELECT * FROM entidad WHERE id IN (" &
            String.Join(",", ids.Select(Function(x, i) "@p" & i)) & ") ORDER BY id", ids.Cast(Of Object).ToArray)
    End Function

    Public ReadOnly Property ApeyNom As String
        Get
            Return AyN
        End Get
    End Property

    ''' <summary>
    ''' Whether the IVA condition fits the tax id: Consumidor Final (or none) asks for nothing; any other
    ''' condition asks for a valid CUIT/CUIL, or a valid RUC when esRUC.
    ''' </summary>
    Public Shared Function CondicionIvaValida(iva As String, cuit As String, esRUC As Boolean) As Boolean
        ' The check ignores case, and any condition containing the text passes without looking at
        ' cuit.
        If String.IsNullOrWhiteSpace(iva) OrElse iva.ToUpper.Contains("CONSUMIDOR FINAL") Then Return True
        Return If(esRUC, modFunciones.FuncUtiles.RUCValido(cuit), modFunciones.FuncUtiles.CuitValido(cuit))
    End Function

    ''' <summary>The people whose CUIT/CUIL/RUC, without hyphens, is cuit (given without them).</summary>
    Public Shared Function FillListByCuil(cuit As String, conn As MySqlConnection) As List(Of entidad)
        ' Hyphens are removed on both sides, so a stored "30-1234-5" is found by "3012345" or by
        ' "30-1234-5".
        Return Lista(Of entidad)(conn, "SELECT * FROM entidad WHERE REPLACE(cuil,'-','')=@p0 ORDER BY id", cuit.Replace("-", ""))
    End Function

    ''' <summary>Whether a person other than exceptoId has that document number (when not 0) or that CUIT/CUIL (when not "").</summary>
    Public Shared Function ExisteDocumento(nroDocumento As Long, cuil As String, exceptoId As Integer, conn As MySqlConnection) As Boolean
        ' The @p1<>0 and @p2<>'' guards make a zero number or a blank CUIL match nothing. Nothing
        ' is turned into "" and trimmed. Passing the edited person's id as exceptoId keeps that
        ' person from counting as a duplicate.
        Return CInt(Escalar(conn, "SELECT COUNT(*) FROM entidad WHERE id<>@p0 AND ((@p1<>0 AND nro_documento=@p1) OR (@p2<>'' AND cuil=@p2))",
                            exceptoId, nroDocumento, If(cuil, "").Trim)) > 0
    End Function
End Class
