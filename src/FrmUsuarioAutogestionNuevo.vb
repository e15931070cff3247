''' <summary>
''' The self-service user tab as FrmAsociado embeds it: FrmUsuarioAutogestion (its older name) plus Guardar, which is
''' enabled while a mail or role chosen for the user is not yet saved, and saves it by generating the user.
''' </summary>
Public Class FrmUsuarioAutogestionNuevo
    Inherits FrmUsuarioAutogestion

    Private ReadOnly cliente As cliente
    ''' <summary>The mail and role of the user last generated here, as shown in the combos.</summary>
    Private guardado As String

    Public Sub New(cliente As cliente)
        MyBase.New(cliente)
        InitializeComponent()
        Me.cliente = cliente
    End Sub

    Private Sub Cambio(sender As Object, e As EventArgs) Handles cbxMails.SelectedIndexChanged, cbxRolesWeb.SelectedIndexChanged, cbxMails.EnabledChanged, cbxRolesWeb.EnabledChanged
        btnGuardarUsuarioAutogestion.Enabled = ((cbxMails.Enabled AndAlso cbxMails.SelectedIndex > 0) OrElse (cbxRolesWeb.Enabled AndAlso cbxRolesWeb.SelectedIndex > 0)) AndAlso cbxMails.Text & vbTab & cbxRolesWeb.Text <> guardado
    End Sub

    ''' <summary>Runs after FrmUsuarioAutogestion's own handler: the user it generated (marked "U") is saved with the mail and role chosen; unmarked, so a later try that generates nothing is not taken for one.</summary>
    Private Sub UsuarioGenerado(sender As Object, e As EventArgs) Handles btnResetPass.Click
        If cliente.UsuarioWeb.EstadoFila = "U" Then guardado = cbxMails.Text & vbTab & cbxRolesWeb.Text : cliente.UsuarioWeb.EstadoFila = ""
        Cambio(sender, e)
    End Sub

    Private Sub btnGuardarUsuarioAutogestion_Click(sender As Object, e As EventArgs) Handles btnGuardarUsuarioAutogestion.Click
        btnResetPass.PerformClick()
    End Sub
End Class
