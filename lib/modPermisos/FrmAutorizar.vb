Imports modFunciones

''' <summary>Asks for the login and password of a user who holds a right, to authorize one action.</summary>
Public Class FrmAutorizar
    Private ReadOnly codigo As String
    Private ReadOnly descripcion As String

    Public Sub New(codigo As String, descripcion As String)
        InitializeComponent()
        Me.codigo = codigo
        Me.descripcion = descripcion
        lblDescripcion.Text = descripcion
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Dim autorizante As New usuario
        ' The password goes through generarMD5 before FillByLogin; the authorizing user must match
        ' the login and also hold the right codigo, otherwise a warning shows and the dialog stays
        ' open for another try.
        If autorizante.FillByLogin(txtUsuario.Text, generarMD5(txtClave.Text), ClsVariablesSesion.Instancia.getConn) AndAlso
           permiso.UsuarioTiene(autorizante, codigo, descripcion, ClsVariablesSesion.Instancia.getConn) Then
            ' Setting DialogResult closes the modal dialog, and EstaAutorizadoPara reads OK as
            ' authorization.
            DialogResult = DialogResult.OK
        Else
            MessageBox.Show("El usuario no está autorizado.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Public Sub New(sesion As ClsVariablesSesion, codigo As String, descripcion As String)
        Me.New(codigo, descripcion)
        ' Replaces the shared session, so later lookups use its connection.
        ClsVariablesSesion.Instancia = sesion
    End Sub
End Class
