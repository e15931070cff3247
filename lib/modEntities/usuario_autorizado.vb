''' <summary>Whether a user is authorized for an action.</summary>
Public Class usuario_autorizado
    ''' <summary>Whether the user (0: the session's) holds the right codigo.</summary>
    Public Shared Function EstaAutorizado(codigo As String, usuarioId As Integer) As Boolean
        Dim conn = ClsVariablesSesion.Instancia.getConn
        Dim usu = ClsVariablesSesion.Instancia.Usuario
        If usuarioId <> 0 Then
            usu = New usuario
            usu.FillByUsuario(usuarioId, conn)
        End If
        Return permiso.UsuarioTiene(usu, codigo, "", conn)
    End Function
End Class
