''' <summary>A state a client can be in (table estado).</summary>
Public Class estado
    Public Property id As Integer
    Public Property estado As String = ""
End Class
