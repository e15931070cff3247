''' <summary>A user of the system: a person (entidad) with a row in table usuario keyed by its entidad_id.</summary>
Public Class usuario
    Inherits entidad

    Public Property entidad_id As Integer

    ''' <summary>The user's id: entidad_id, 0 while the person has no usuario row; set, it is the person's id.</summary>
    Public Shadows Property id As Integer
        Get
            Return entidad_id
        End Get
        Set(value As Integer)
            MyBase.id = value
        End Set
    End Property

    Public Property usuario As String = ""
    Public Property password As String = ""
    Public Property sistema As String = ""
    Public Property activo As Boolean = True
    Public Property superusuario As Boolean

    Public Sub FillByUsuario(entidadId As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT e.*, u.* FROM usuario u JOIN entidad e ON e.id=u.entidad_id WHERE u.entidad_id=@p0", entidadId)
    End Sub

    ''' <summary>Loads the active user with that login and hashed password; False when there is none.</summary>
    Public Function FillByLogin(login As String, passwordMd5 As String, conn As MySqlConnection) As Boolean
        Return Llenar(Me, conn, "SELECT e.*, u.* FROM usuario u JOIN entidad e ON e.id=u.entidad_id WHERE u.usuario=@p0 AND u.password=@p1 AND u.activo=1", login, passwordMd5)
    End Function

    ''' <summary>The user's own settings, kept as JSON in the column json_usuario.</summary>
    Public Property json_usuario As String = ""

    Private _JsonUsuario As usuario_json
    Public Property JsonUsuario As usuario_json
        Get
            If _JsonUsuario Is Nothing Then
                _JsonUsuario = If(String.IsNullOrWhiteSpace(json_usuario), New usuario_json,
                                  Newtonsoft.Json.JsonConvert.DeserializeObject(Of usuario_json)(json_usuario))
            End If
            Return _JsonUsuario
        End Get
        Set(value As usuario_json)
            _JsonUsuario = value
        End Set
    End Property

    ''' <summary>The fields the client search looks in for a user who has chosen none.</summary>
    Public ReadOnly Property npLstFiltrosBusquedaClienteDefecto As List(Of cliente.filtro_busqueda_json)
        Get
            Return New List(Of cliente.filtro_busqueda_json) From {
                New cliente.filtro_busqueda_json With {.identificador = "apellido", .nombre = "Apellido", .valor = True},
                New cliente.filtro_busqueda_json With {.identificador = "nombre", .nombre = "Nombre", .valor = True},
                New cliente.filtro_busqueda_json With {.identificador = "nro_documento", .nombre = "Nro. Documento", .valor = True},
                New cliente.filtro_busqueda_json With {.identificador = "cuil", .nombre = "CUIL/CUIT", .valor = True},
                New cliente.filtro_busqueda_json With {.identificador = "legajo", .nombre = "Legajo", .valor = False},
                New cliente.filtro_busqueda_json With {.identificador = "domicilio", .nombre = "Domicilio", .valor = False}}
        End Get
    End Property

    ''' <summary>Keeps lista as the user's client search fields, in its JSON settings.</summary>
    Public Sub SaveFiltroBusquedaCliente(lista As List(Of cliente.filtro_busqueda_json))
        Dim j = If(String.IsNullOrWhiteSpace(json_usuario), New usuario_json,
                   Newtonsoft.Json.JsonConvert.DeserializeObject(Of usuario_json)(json_usuario))
        j.lstFiltrosBusqueda = lista
        json_usuario = Newtonsoft.Json.JsonConvert.SerializeObject(j)
        Ejecutar(ClsVariablesSesion.Instancia.getConn, Nothing, "UPDATE usuario SET json_usuario=@p0 WHERE entidad_id=@p1", json_usuario, entidad_id)
    End Sub

    ''' <summary>Whether the user holds the right codigo.</summary>
    Public Function vTienePermiso(codigo As String) As Boolean
        Return permiso.UsuarioTiene(Me, codigo, "", ClsVariablesSesion.Instancia.getConn)
    End Function

    Private Const ColumnasUsuario As String = "usuario,password,sistema,activo,vNroUsuarioAdic"

    ''' <summary>"N" while the person has no usuario row, "U" when it has one.</summary>
    Public Property EstadoFila_usuario As String = "N"
    Public Property vNroUsuarioAdic As Integer

    ''' <summary>The user's person: the user itself.</summary>
    Public ReadOnly Property Entidad As entidad
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property v_ApeyNom As String
        Get
            Return AyN
        End Get
    End Property

    Private _lst_UsuarioRol As List(Of usuario_rol)
    Public Property lst_UsuarioRol As List(Of usuario_rol)
        Get
            If _lst_UsuarioRol Is Nothing Then _lst_UsuarioRol = usuario_rol.FillListByUsuario(entidad_id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_UsuarioRol
        End Get
        Set(value As List(Of usuario_rol))
            _lst_UsuarioRol = value
        End Set
    End Property

    ''' <summary>The user's roles that are web roles.</summary>
    Public ReadOnly Property vLstUsuarioRolesWeb As List(Of usuario_rol)
        Get
            Return lst_UsuarioRol.FindAll(Function(ur) ClsEnumerados.Instancia.lst_RolWeb.Exists(Function(r) r.id = ur.rol_id))
        End Get
    End Property

    ''' <summary>The user's web role (the item of lst_RolWeb); Nothing when none.</summary>
    Public ReadOnly Property RolWeb As rol
        Get
            Dim ur = vLstUsuarioRolesWeb.FirstOrDefault
            If ur Is Nothing Then Return Nothing
            Return ClsEnumerados.Instancia.lst_RolWeb.Find(Function(r) r.id = ur.rol_id)
        End Get
    End Property

    ''' <summary>The mail that is the self-service login, else the first mail.</summary>
    Public ReadOnly Property vMailAutogestion As mail
        Get
            Return If(lstMail.Find(Function(m) m.v_email = usuario), lstMail.FirstOrDefault)
        End Get
    End Property

    Private _lst_UsuarioSucursal As List(Of usuario_sucursal)
    ''' <summary>The user's branches of the session's company.</summary>
    Public Property lst_UsuarioSucursal As List(Of usuario_sucursal)
        Get
            If _lst_UsuarioSucursal Is Nothing Then _lst_UsuarioSucursal = usuario_sucursal.FillListByUsuarioEmpresa(entidad_id, ClsVariablesSesion.Instancia.Empresa.id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_UsuarioSucursal
        End Get
        Set(value As List(Of usuario_sucursal))
            _lst_UsuarioSucursal = value
        End Set
    End Property

    Private _lstUsuarioVehiculos As List(Of usuario_vehiculo)
    Public Property lstUsuarioVehiculos As List(Of usuario_vehiculo)
        Get
            If _lstUsuarioVehiculos Is Nothing Then _lstUsuarioVehiculos = usuario_vehiculo.FillListByUsuariosIDs(New List(Of Integer) From {entidad_id}, ClsVariablesSesion.Instancia.getConn)
            Return _lstUsuarioVehiculos
        End Get
        Set(value As List(Of usuario_vehiculo))
            _lstUsuarioVehiculos = value
        End Set
    End Property

    ''' <summary>The users whose login is that mail.</summary>
    Public Shared Function fillListByMail(direccion As String, conn As MySqlConnection) As List(Of usuario)
        Return Lista(Of usuario)(conn, "SELECT e.*, u.* FROM usuario u JOIN entidad e ON e.id=u.entidad_id WHERE u.usuario=@p0", direccion)
    End Function

    ''' <summary>
    ''' Inserts the usuario row of the person: first the person when it has no id yet, else updates
    ''' the person when it was changed (EstadoFila "U"). Returns the id.
    ''' </summary>
    Public Shadows Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        If entidad_id = 0 Then entidad_id = MyBase.id
        If entidad_id = 0 Then
            MyBase.Insert(conn, trn)
            entidad_id = MyBase.id
        Else
            id = entidad_id
            If EstadoFila = "U" Then MyBase.Update(conn, trn)
        End If
        Insertar(conn, trn, "usuario", Me, "entidad_id," & ColumnasUsuario)
        Return id
    End Function

    ''' <summary>Updates the person and its usuario row.</summary>
    Public Shadows Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        MyBase.Update(conn, trn)
        Actualizar(conn, trn, "usuario", Me, ColumnasUsuario, "entidad_id")
    End Sub

    ''' <summary>Deletes the usuario row; the person stays.</summary>
    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM usuario WHERE entidad_id=@p0", entidad_id)
    End Sub

    Public Sub UpdatePassword()
        Ejecutar(ClsVariablesSesion.Instancia.getConn, Nothing, "UPDATE usuario SET password=@p0 WHERE entidad_id=@p1", password, entidad_id)
    End Sub
End Class
