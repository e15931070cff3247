' STAND-IN: not a real camera. The camera device can't be had here; this one opens at once and every
' frame it yields is a blank (white) image of its size.
''' <summary>A video capture device.</summary>
Public Class DispositivoVideo
    Public ReadOnly Property Abierto As Boolean

    Public Sub Abrir()
        _Abierto = True
    End Sub

    ''' <summary>The current frame: a new blank image.</summary>
    Public Function Cuadro() As Bitmap
        If Not Abierto Then Throw New InvalidOperationException("La cámara no está abierta.")
        Dim bmp As New Bitmap(320, 240)
        Using g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
        End Using
        Return bmp
    End Function

    Public Sub Cerrar()
        _Abierto = False
    End Sub
End Class
