''' <summary>A role held by a user (table usuario_rol).</summary>
Public Class usuario_rol
    Public Property id As Integer
    Public Property usuario_id As Integer
    Public Property rol_id As Integer

    Public Shared Function FillListByUsuario(usuarioId As Integer, conn As MySqlConnection) As List(Of usuario_rol)
        Return Lista(Of usuario_rol)(conn, "SELECT * FROM usuario_rol WHERE usuario_id=@p0 ORDER BY id", usuarioId)
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        ' Only usuario_id and rol_id are written; id comes back from Insertar.
        id = Insertar(conn, trn, "usuario_rol", Me, "usuario_id,rol_id")
        Return id
    End Function

    Public Sub UpdateRol(conn As MySqlConnection, trn As MySqlTransaction)
        ' Only rol_id is listed, so usuario_id is not among the columns Actualizar writes.
        Actualizar(conn, trn, "usuario_rol", Me, "rol_id")
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        ' The row is matched by user and role, not by id, so every row pairing this user with this
        ' role is deleted, duplicates included.
        Ejecutar(conn, trn, "DELETE FROM usuario_rol WHERE usuario_id=@p0 AND rol_id=@p1", usuario_id, rol_id)
    End Sub

    Public ReadOnly Property Rol As rol
        Get
            ' The role is read again on every access, and when no row has that rol_id, a new empty
            ' rol is returned.
            Dim r As New rol
            Llenar(r, ClsVariablesSesion.Instancia.getConn, "SELECT * FROM rol WHERE id=@p0", rol_id)
            Return r
        End Get
    End Property
End Class
