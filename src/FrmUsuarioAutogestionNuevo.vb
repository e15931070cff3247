''' <summary>
''' The self-service user tab as FrmAsociado embeds it: FrmUsuarioAutogestion (its older name) plus Guardar, which is
''' enabled while a mail or role chosen for the user is not yet saved, and saves it by generating the user.
''' </summary>
Public Class FrmUsuarioAutogestionNuevo
    Inherits FrmUsuarioAutogestion

    Private ReadOnly cliente As cliente

    Public Sub New(cliente As cliente)
        MyBase.New(cliente)
        InitializeComponent()
        Me.cliente = cliente
    End Sub

    Private Sub Cambio(sender As Object, e As EventArgs) Handles cbxMails.SelectedIndexChanged, cbxRolesWeb.SelectedIndexChanged, cbxMails.EnabledChanged, cbxRolesWeb.EnabledChanged
        btnGuardarUsuarioAutogestion.Enabled = (cbxMails.Enabled AndAlso cbxMails.SelectedIndex > 0) OrElse (cbxRolesWeb.Enabled AndAlso cbxRolesWeb.SelectedIndex > 0)
    End Sub

    Private Sub btnGuardarUsuarioAutogestion_Click(sender As Object, e As EventArgs) Handles btnGuardarUsuarioAutogestion.Click
        btnResetPass.PerformClick()
        btnGuardarUsuarioAutogestion.Enabled = cliente.UsuarioWeb.EstadoFila <> "U"
    End Sub
End Class
