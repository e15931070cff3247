''' <summary>The camera of the photo capture: a live preview in a PictureBox, a captured frame to confirm or discard.</summary>
Public Class WebCamNuevo
    Inherits WebCam

    ''' <summary>Starts the camera and shows its frame in pb; False when it can't start.</summary>
    Public Function Iniciar(pb As PictureBox) As Boolean
        Try
            Dispositivo.Abrir()
            pb.Image = Dispositivo.Cuadro()
            Return True
        Catch ex As Exception
            MessageBox.Show("No se pudo iniciar la cámara." & vbNewLine & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>Leaves in pb the frame the camera shows now.</summary>
    Public Sub Capturar(pb As PictureBox)
        pb.Image = Dispositivo.Cuadro()
    End Sub

    ''' <summary>Keeps the captured frame in pb and stops the camera.</summary>
    Public Sub Confirmar(pb As PictureBox)
        Dispositivo.Cerrar()
    End Sub

    Public Sub Cancelar()
        Dispositivo.Cerrar()
    End Sub
End Class
