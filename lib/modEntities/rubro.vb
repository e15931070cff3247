''' <summary>A product category (table rubro); rubro_padre_id makes them a tree, 0 at the top.</summary>
Public Class rubro
    Public Property id As Integer
    Public Property descripcion As String = ""
    Public Property rubro_padre_id As Integer
    Public Property orden As Integer
    ''' <summary>The description as a tree list shows it (indented under its parent).</summary>
    Public Property DescripcionModif As String = ""

    Public Shared Function FillList(conn As MySqlConnection) As List(Of rubro)
        Return Lista(Of rubro)(conn, "SELECT * FROM rubro ORDER BY orden, descripcion")
    End Function
End Class
