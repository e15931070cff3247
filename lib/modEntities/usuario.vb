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

    ''' <summary>Whether the user holds the right codigo.</summary>
    Public Function vTienePermiso(codigo As String) As Boolean
        Return permiso.UsuarioTiene(Me, codigo, "", ClsVariablesSesion.Instancia.getConn)
    End Function
End Class
