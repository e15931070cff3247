''' <summary>
''' Subclass of modImagenes.WebCam that adds no behaviour of its own.
''' </summary>
Public Class WebCam
    Inherits modImagenes.WebCam

    Public Sub New()
        MyBase.New()
    End Sub
End Class
