''' <summary>A vehicle of a client (table vehiculo).</summary>
Public Class vehiculo
    Public Property id As Integer
    Public Property cliente_id As Integer
    Public Property patente As String = ""

    ''' <summary>The client's vehicles whose plate contains patente, but those whose id is in excluidos (Nothing: none).</summary>
    Public Shared Function FillListbyFilter(conn As MySqlConnection, patente As String, clienteId As Integer, excluidos As List(Of Integer)) As List(Of vehiculo)
        Dim l = Lista(Of vehiculo)(conn, "SELECT * FROM vehiculo WHERE cliente_id=@p0 AND patente LIKE @p1 ORDER BY patente", clienteId, "%" & patente & "%")
        If excluidos IsNot Nothing Then l.RemoveAll(Function(v) excluidos.Contains(v.id))
        Return l
    End Function
End Class
