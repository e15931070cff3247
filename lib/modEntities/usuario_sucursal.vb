''' <summary>A branch where a user may log in (table usuario_sucursal).</summary>
Public Class usuario_sucursal
    Public Property id As Integer
    Public Property usuario_id As Integer
    Public Property sucursal_id As Integer

    ''' <summary>The user's branches among those of the company.</summary>
    Public Shared Function FillListByUsuarioEmpresa(usuarioId As Integer, empresaId As Integer, conn As MySqlConnection) As List(Of usuario_sucursal)
        ' The inner join keeps only the links whose branch exists and belongs to empresaId; the
        ' rows come in no set order.
        Return Lista(Of usuario_sucursal)(conn, "SELECT us.* FROM usuario_sucursal us JOIN sucursal s ON s.id=us.sucursal_id WHERE us.usuario_id=@p0 AND s.empresa_id=@p1", usuarioId, empresaId)
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        ' Only usuario_id and sucursal_id are written; id comes back from Insertar.
        id = Insertar(conn, trn, "usuario_sucursal", Me, "usuario_id,sucursal_id")
        Return id
    End Function

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        ' The row is deleted by id, so the object must hold the id it was loaded or inserted with.
        Ejecutar(conn, trn, "DELETE FROM usuario_sucursal WHERE id=@p0", id)
    End Sub
End Class
