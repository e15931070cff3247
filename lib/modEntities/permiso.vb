''' <summary>A right that a user may hold (tables permiso and usuario_permiso); a superuser holds them all but the restrictions (codes beginning with NO_).</summary>
Public Class permiso
    Public Property id As Integer
    Public Property codigo As String = ""
    Public Property descripcion As String = ""

    ''' <summary>Whether usu holds the right; a code not yet in the table is added with its description.</summary>
    Public Shared Function UsuarioTiene(usu As usuario, codigo As String, descripcion As String, conn As MySqlConnection) As Boolean
        If CInt(Escalar(conn, "SELECT COUNT(*) FROM permiso WHERE codigo=@p0", codigo)) = 0 Then
            Ejecutar(conn, Nothing, "INSERT INTO permiso (codigo, descripcion) VALUES (@p0,@p1)", codigo, descripcion)
        End If
        If usu.superusuario AndAlso Not codigo.StartsWith("NO_") Then Return True
        Return CInt(Escalar(conn, "SELECT COUNT(*) FROM usuario_permiso WHERE usuario_id=@p0 AND codigo=@p1", usu.entidad_id, codigo)) > 0
    End Function
End Class
