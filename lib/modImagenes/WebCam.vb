' Stand-in for the camera device (not available here): it holds no device and captures nothing.
''' <summary>The camera of the older photo capture; a stand-in with no device.</summary>
Public Class WebCam
    Public Sub New()
    End Sub
End Class
