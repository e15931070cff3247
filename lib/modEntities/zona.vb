''' <summary>A delivery zone (table zona) that client branches belong to.</summary>
Public Class zona
    Public Property id As Integer
    Public Property nombre As String = ""

    Public Shared Function FillList(conn As MySqlConnection) As List(Of zona)
        Return Lista(Of zona)(conn, "SELECT * FROM zona ORDER BY nombre")
    End Function
End Class
