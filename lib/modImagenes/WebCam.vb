''' <summary>The camera of the older photo capture.</summary>
Public Class WebCam
    Protected ReadOnly Dispositivo As New Camara.DispositivoVideo

    Public Sub New()
    End Sub
End Class
