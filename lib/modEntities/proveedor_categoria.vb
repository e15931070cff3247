''' <summary>A supplier category (table proveedor_categoria); padre_id 0 for a root, else the id of its parent.</summary>
Public Class proveedor_categoria
    Private Const Columnas As String = "categoria,padre_id"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property categoria As String = ""
    Public Property padre_id As Integer

    Public Shared Function FillList(conn As MySqlConnection) As List(Of proveedor_categoria)
        Return Lista(Of proveedor_categoria)(conn, "SELECT * FROM proveedor_categoria ORDER BY categoria")
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "proveedor_categoria", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "proveedor_categoria", Me, Columnas)
    End Sub

    ''' <summary>Deletes the category and the suppliers' links to it.</summary>
    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM proveedor_proveedor_categoria WHERE proveedor_categoria_id=@p0", id)
        Ejecutar(conn, trn, "DELETE FROM proveedor_categoria WHERE id=@p0", id)
    End Sub
End Class
