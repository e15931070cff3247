Imports modEntities
Imports modFunciones
''' <summary>
''' A client edit form extended with login username and password boxes. On load, a client with a
''' positive id gets its stored credentials copied into the boxes. Saving first validates and stores
''' the client. Only if that succeeds does it rebuild and persist the user record, and only when
''' either credential changed. Leaving the name field reloads the credentials whenever existeEntidad
''' is true.
''' </summary>
Public Class FrmClienteUsuario
    Inherits FrmCliente

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal Cli As cliente, ByVal VariableSesion As ClsVariablesSesion)
        ' The shared session instance is replaced before the form's components are built.
        ClsVariablesSesion.Instancia = VariableSesion
        InitializeComponent()
        Me.Cls.Cliente = Cli
        Me.Cls.Cliente.entidad_id = Cli.entidad_id
        Me.Cls.Cliente.EstadoFila_cliente = "U"c
    End Sub

    Private Sub FrmClienteUsuario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Heredado = True
        ' A client whose id is zero or less keeps blank credential boxes.
        If Cls.Cliente.id > 0 Then
            Cls.CargarUsuarioCliente()
            tbxUsuario.Text = Cls.sfgUser.username
            tbxPassword.Text = Cls.sfgUser.clave
        End If
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        Dim blnGuardar = True
        If Me.ValidateChildren = True Then
            Cls.SetCliente(Me)
            blnGuardar = Cls.SaveCliente()
            If blnGuardar = True Then
                ' If both boxes still match the loaded values, the user record is left untouched.
                If tbxPassword.Text <> Cls.sfgUser.clave Or tbxUsuario.Text <> Cls.sfgUser.username Then
                    With Cls.sfgUser
                        .cliente_id = CStr(Cls.Cliente.id)
                        .is_active = 1
                        .first_name = Cls.Cliente.nombre
                        .last_name = Cls.Cliente.apellido
                        .username = tbxUsuario.Text
                        .clave = tbxPassword.Text
                        .algorithm = "sha1"
                        If Cls.Cliente.lstMail.Count > 0 Then
                            .email_address = Cls.Cliente.lstMail.First.direccion & "@" & Cls.Cliente.lstMail.First.dominio
                        End If
                    End With
                    ' The password passed here is lowercased, unlike the typed text stored in
                    ' .clave.
                    Cls.PersistirSfGuard(tbxPassword.Text.ToLower)
                End If
                ' Reached only after a successful client save; a failed save leaves the form open.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                MessageBox.Show("La operacion se ejecuto con exito", "Exito", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub txtNombre_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.LostFocus
        ' Whatever the user typed in the credential boxes is overwritten here.
        If existeEntidad = True Then
            Cls.CargarUsuarioCliente()
            tbxUsuario.Text = Cls.sfgUser.username
            tbxPassword.Text = Cls.sfgUser.clave
        End If
    End Sub
End Class
