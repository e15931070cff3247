''' <summary>A branch (table cliente_sucursal); proveedor_id names the supplier it belongs to.</summary>
Public Class cliente_sucursal
    Private Const Columnas As String = "proveedor_id"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property proveedor_id As Integer

    Public Shared Function FillListByProveedor(proveedorId As Integer, conn As MySqlConnection) As List(Of cliente_sucursal)
        Return Lista(Of cliente_sucursal)(conn, "SELECT * FROM cliente_sucursal WHERE proveedor_id=@p0 ORDER BY id", proveedorId)
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "cliente_sucursal", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "cliente_sucursal", Me, Columnas)
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM cliente_sucursal WHERE id=@p0", id)
    End Sub
End Class
