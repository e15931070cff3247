' Manages a client's self-service web user by choosing an e-mail and a role, then generating a
' password or removing the user through Cls. The constructor stores the client on Cls. Load then
' fills both combos, each with a placeholder of id 0 at index 0, and locks them when the client
' already has a web user. Choosing an e-mail checks that it is not already registered, then writes
' it into the web user. New mails come from FrmMail and are saved when the client has an
' entidad_id. The generate and remove buttons both end by closing the form.
Imports Telerik.WinControls
Imports modEntities
Imports modEstilos

Public Class FrmUsuarioAutogestion
#Region "Declaraciones"
    ''' <summary>
    ''' Holds the client and the transaction that every button handler commits or rolls back.
    ''' </summary>
    Private Cls As New ClsUsuario
    Private eMail As New mail
    ''' <summary>
    ''' Bound to cbxRolesWeb, with the placeholder role first and the catalogue roles after it.
    ''' </summary>
    Private lstRol As New List(Of rol)
#End Region

#Region "Metodos"
#End Region

#Region "Constructores"
    Public Sub New(ByVal Cliente As cliente)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' This must be set before Load, because both combo loaders and the remove-button check
        ' read Cls.Cliente.
        Cls.Cliente = Cliente
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub
#End Region

#Region "Eventos"

#End Region

#Region "Propiedades"
#End Region

    Public Sub FrmUsuarioOnline_Load(sender As Object, e As EventArgs) Handles Me.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)

        cargarComboMails()
        cargarComboRoles()

        ' The remove button appears only when the client already has a web user with a nonzero
        ' entidad_id.
        If Cls.Cliente.UsuarioWeb Is Nothing OrElse Cls.Cliente.UsuarioWeb.entidad_id = 0 Then
            btnBaja.Visible = False
        Else
            btnBaja.Visible = True
        End If

    End Sub


    Private Sub cargarComboMails()
        cbxMails.ValueMember = "id"
        cbxMails.DisplayMember = "v_email"

        Dim lstMails As New List(Of mail)
        Dim hmail As New mail
        hmail.direccion = "Seleccionar Correo"
        hmail.id = 0
        ' The placeholder comes first, so SelectedIndex 0 means nothing is chosen, and the
        ' handlers test for 0 or above 0.
        lstMails.Add(hmail)
        lstMails.AddRange(Cls.Cliente.lstMail)

        cbxMails.DataSource = lstMails
        cbxMails.SelectedValue = hmail.id

        If Cls.Cliente.UsuarioWeb IsNot Nothing AndAlso Cls.Cliente.UsuarioWeb.entidad_id > 0 Then
            ' Looks for the stored user name among the mails' v_email values; when one matches, it
            ' is selected and locked.
            Dim vMail = lstMails.Find(Function(x) x.v_email = Cls.Cliente.UsuarioWeb.usuario)
            If vMail IsNot Nothing Then
                cbxMails.SelectedItem = vMail
                cbxMails.Enabled = False
            End If
        End If

        cbxMails.Select()

    End Sub
    Private Sub cargarComboRoles()

        cbxRolesWeb.DisplayMember = "nombre"
        cbxRolesWeb.ValueMember = "id"

        ''agrego un id para poder probar
        Dim r As New rol
        r.nombre = "Seleccionar Rol"
        r.id = 0
        lstRol.Add(r)
        ' Roles are appended after the placeholder, so catalogue roles start at index 1.
        lstRol.AddRange(ClsEnumerados.Instancia.lst_RolWeb.ToList)

        cbxRolesWeb.DataSource = lstRol
        cbxRolesWeb.SelectedValue = r.id


        If Cls.Cliente.UsuarioWeb IsNot Nothing AndAlso
            Cls.Cliente.UsuarioWeb.RolWeb IsNot Nothing AndAlso Cls.Cliente.UsuarioWeb.RolWeb.id > 0 Then

            cbxRolesWeb.SelectedItem = Cls.Cliente.UsuarioWeb.RolWeb
            cbxRolesWeb.Enabled = False

        End If

        cbxRolesWeb.Select()

    End Sub

    Private Sub btnBaja_Click(sender As Object, e As EventArgs) Handles btnBaja.Click


        ' The transaction is opened before Try so that both Commit and Rollback act on the same
        ' gettrn.
        Cls.IniciarTrn()

        Try
            ' Uses the currently selected role, which is the stored role locked during Load.
            Cls.BajaUsuarioAutogestion(Cls.Cliente.UsuarioWeb, DirectCast(cbxRolesWeb.SelectedItem, rol))

            Cls.gettrn.Commit()
            MessageBox.Show("La operación se realizó con éxito.", "Usuario Online", MessageBoxButtons.OK, MessageBoxIcon.Information)
            HabilitarCombos()
        Catch ex As Exception
            Cls.gettrn.Rollback()
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' The form closes whether the removal succeeded or failed.
        Me.Close()

    End Sub

    Private Sub HabilitarCombos()
        cbxMails.Enabled = True
        ' Index 0 is the placeholder in both combos.
        cbxMails.SelectedIndex = 0
        cbxRolesWeb.Enabled = True
        cbxRolesWeb.SelectedIndex = 0
    End Sub

    Private Sub btnAgregarMail_Click(sender As Object, e As EventArgs) Handles btnAgregarMail.Click
        ingresarMail()
    End Sub

    Private Sub ingresarMail()

        Dim frmNuevoMail As New FrmMail

        If frmNuevoMail.ShowDialog = DialogResult.OK Then
            Dim nMail As New mail
            ' FrmMail hands back the new mail through its Tag.
            nMail = frmNuevoMail.Tag

            ' A mail counts as a duplicate when both direccion and dominio match; duplicates are
            ' not added, but the combo is still reloaded.
            If Not Cls.Cliente.lstMail.Exists(Function(x) x.direccion = nMail.direccion And x.dominio = nMail.dominio) Then
                Cls.Cliente.lstMail.Add(nMail)

                ' The mail list is saved straight away only when the client has a nonzero
                ' entidad_id; otherwise the mail stays in memory.
                If Cls.Cliente.entidad_id > 0 Then
                    Dim clsEnt As New ClsEntidades
                    clsEnt.Entidad = Cls.Cliente.Entidad
                    clsEnt.IniciarTrn()
                    Try
                        clsEnt.UpdatelstMail()
                        clsEnt.gettrn.Commit()
                    Catch ex As Exception
                        clsEnt.gettrn.Rollback()
                        MessageBox.Show(ex.Message)
                    End Try
                End If
            End If

            cargarComboMails()
        End If

        frmNuevoMail.Dispose()

    End Sub


    Private Sub cbxMails_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxMails.SelectedIndexChanged

        ' If index 2 holds a mail that existeUsuario reports as taken, a warning is shown and the
        ' selection returns to 0; otherwise its text becomes UsuarioWeb.usuario.
        If cbxMails.SelectedIndex > 0 AndAlso Not Cls.existeUsuario(cbxMails.Text) Then
            Cls.Cliente.UsuarioWeb.usuario = cbxMails.Text
        ElseIf cbxMails.SelectedIndex > 0 Then
            MessageBox.Show("Este mail ya se encuantra registrado." & vbNewLine & "Por favor ingrese un nuevo mail, o seleccione uno distinto.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cbxMails.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnResetPass_Click(sender As Object, e As EventArgs) Handles btnResetPass.Click

        ' Both checks require a real choice beyond the placeholder before a password is generated.
        If cbxMails.SelectedIndex = 0 Then
            MessageBox.Show("Por favor seleccione un correo electrónico para enviar la contraseña generada.", "Atención", MessageBoxButtons.OK)
            Exit Sub
        End If

        If cbxRolesWeb.SelectedIndex = 0 Then
            MessageBox.Show("Por favor debe seleccionar un rol.", "Atención", MessageBoxButtons.OK)
            Exit Sub
        End If

        If MessageBox.Show("Esta seguro que desea generar una contraseña para este usuario? La misma será enviada por mail.", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

            ' Cls.Usuario must point at the client's web user before GenerarUsuarioAutogestion
            ' runs.
            Cls.Usuario = Cls.Cliente.UsuarioWeb
            Dim retorno As Boolean
            ' aca decide que correo se usa para generar el usuario
            If cbxMails.SelectedIndex > 0 Then
                retorno = Cls.GenerarUsuarioAutogestion(cbxMails.SelectedItem, DirectCast(cbxRolesWeb.SelectedItem, rol))
            Else
                ' aca busco el mail en la colleccion de mails del cliente
                Dim v_Mail = Cls.Cliente.lstMail.Find(Function(x) x.v_email = Cls.Usuario.usuario)
                retorno = Cls.GenerarUsuarioAutogestion(v_Mail, DirectCast(cbxRolesWeb.SelectedItem, rol))
            End If
            If retorno Then
            End If
        End If

        Me.Close()

    End Sub

    Private Sub cbxRolesWeb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxRolesWeb.SelectedIndexChanged

    End Sub
End Class
