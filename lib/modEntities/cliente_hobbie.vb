''' <summary>A hobby of a client (table cliente_hobbie).</summary>
Public Class cliente_hobbie
    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property cliente_id As Integer
    Public Property hobbie_id As Integer

    Public Shared Function FillListByCliente(clienteId As Integer, conn As MySqlConnection) As List(Of cliente_hobbie)
        Return Lista(Of cliente_hobbie)(conn, "SELECT * FROM cliente_hobbie WHERE cliente_id=@p0 ORDER BY id", clienteId)
    End Function

    ''' <summary>Writes the row as EstadoFila says: insert or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        ' Only "N" and "D" act here; any other EstadoFila, "U" included, writes nothing, as the
        ' row holds just the two ids. The id Insertar returns is kept, so a later "D" on this
        ' object deletes that same row.
        Select Case EstadoFila
            Case "N" : id = Insertar(conn, trn, "cliente_hobbie", Me, "cliente_id,hobbie_id")
            Case "D" : Ejecutar(conn, trn, "DELETE FROM cliente_hobbie WHERE id=@p0", id)
        End Select
    End Sub
End Class
