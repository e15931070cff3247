''' <summary>A vehicle a self-service user may see (table usuario_vehiculo).</summary>
Public Class usuario_vehiculo
    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property usuario_id As Integer
    Public Property vehiculo_id As Integer
    Public Property Vehiculo As vehiculo

    Public Shared Function FillListByUsuariosIDs(usuariosIds As List(Of Integer), conn As MySqlConnection) As List(Of usuario_vehiculo)
        ' The ids are joined by commas for FIND_IN_SET: [3,8] gives "3,8" and matches rows of
        ' users 3 and 8. An empty list gives "" and matches no rows.
        Return Lista(Of usuario_vehiculo)(conn, "SELECT * FROM usuario_vehiculo WHERE FIND_IN_SET(usuario_id, @p0)", String.Join(",", usuariosIds))
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "usuario_vehiculo", Me, "usuario_id,vehiculo_id")
        Return id
    End Function

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        ' The row is matched by user and vehicle, so every row linking this user to this vehicle
        ' is deleted.
        Ejecutar(conn, trn, "DELETE FROM usuario_vehiculo WHERE usuario_id=@p0 AND vehiculo_id=@p1", usuario_id, vehiculo_id)
    End Sub
End Class
