''' <summary>A role a user may hold (table rol); web roles are those of the self-service site.</summary>
Public Class rol
    Public Property id As Integer
    Public Property nombre As String = ""
    Public Property web As Boolean
End Class
