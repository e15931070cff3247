''' <summary>A company that owns branches (table empresa).</summary>
Public Class empresa
    Public Property id As Integer
    Public Property razonsocial As String = ""
    Public Property cuit As String = ""

    Public Sub FillByempresa(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT * FROM empresa WHERE id=@p0", id)
    End Sub
End Class
