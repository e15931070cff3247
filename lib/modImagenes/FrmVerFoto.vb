''' <summary>Shows a photo large, fitted to the window; Esc closes it.</summary>
Public Class FrmVerFoto
    Public Sub New(f As foto)
        InitializeComponent()
        pbFoto.Image = modFunciones.FuncUtiles.Bytes2Image(f.foto)
        If f.nombre <> "" Then Text = f.nombre
    End Sub

    Private Sub FrmVerFoto_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
