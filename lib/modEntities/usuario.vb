''' <summary>A user of the system: a person (entidad) with a row in table usuario keyed by its entidad_id.</summary>
Public Class usuario
    Inherits entidad

    Public Property entidad_id As Integer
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
End Class
