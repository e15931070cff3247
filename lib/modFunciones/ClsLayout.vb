''' <summary>Windows that show the user how a long task goes.</summary>
Public Class ClsLayout
    Private frmProgreso As Form

    ''' <summary>Shows a small window with a progress bar of maximo steps (or moving, with Marquee) and the text.</summary>
    Public Sub AbrirBarraProgreso(maximo As Integer, texto As String, estilo As ProgressBarStyle)
        CerrarBarraProgreso()
        frmProgreso = New Form With {.Text = texto, .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ControlBox = False,
                                     .StartPosition = FormStartPosition.CenterScreen, .Size = New Size(300, 70), .ShowInTaskbar = False}
        frmProgreso.Controls.Add(New ProgressBar With {.Dock = DockStyle.Fill, .Maximum = maximo, .Style = estilo})
        frmProgreso.Show()
        frmProgreso.Refresh()
    End Sub

    Public Sub CerrarBarraProgreso()
        If frmProgreso Is Nothing Then Return
        frmProgreso.Close()
        frmProgreso.Dispose()
        frmProgreso = Nothing
    End Sub
End Class
