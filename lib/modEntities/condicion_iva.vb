''' <summary>An IVA condition (table condicion_iva), with AFIP's id of it.</summary>
Public Class condicion_iva
    Public Property id As Integer
    Public Property nombre As String = ""
    Public Property afip_id As Integer

    Public Shared Function FillList(conn As MySqlConnection) As List(Of condicion_iva)
        Return Lista(Of condicion_iva)(conn, "SELECT * FROM condicion_iva ORDER BY id")
    End Function
End Class
