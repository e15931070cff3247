''' <summary>A currency (table moneda): its quote, the currency it depends on (depende_id) and whether it is the base one.</summary>
Public Class moneda
    Public Property id As Integer
    Public Property nombre As String = ""
    Public Property simbolo As String = ""
    Public Property cotizacion As Decimal
    Public Property depende_id As Integer
    Public Property es_base As Boolean
    Public Property orden As Integer

    Public Shared Function FillList(conn As MySqlConnection) As List(Of moneda)
        Return Lista(Of moneda)(conn, "SELECT * FROM moneda ORDER BY orden")
    End Function
End Class
