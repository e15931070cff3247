' Collects or edits a bank account record holding the holder's name, account type (checking or
' savings), bank, CBU and CUIT. Two constructors build a new record marked "N", and the other two
' take an existing record and edit it in place. Load saves the type and CBU, then fills the
' controls. The radio handlers and CBU validation write to the record at once, but name, bank and
' CUIT are copied only when OK passes ValidateChildren. OK returns the record through Tag, and any
' other close puts the saved type and CBU back.
Imports modEntities
Imports modFunciones

Public Class FrmCuentaEnt

    Private cls As New ClsEntidades
    ''' <summary>
    ''' Stays True unless a constructor passes False. When False, an empty CUIT passes validation.
    ''' </summary>
    Dim CuitObligatorio As Boolean = True
    Dim CheckCajaAhorro As Boolean? = Nothing
    ' The type and CBU as the dialog found them, put back when it closes without OK.
    Dim TipoAlAbrir, CbuAlAbrir As String


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        cls.EntidadCuenta = New entidad_cuenta
        ' Only the constructors that create a new entity set EstadoFila, and those taking an
        ' entity leave it as given.
        cls.EntidadCuenta.EstadoFila = "N"c
    End Sub

    Public Sub New(ByVal VariableSesion As ClsVariablesSesion, ByVal cuitObligatorio As Boolean, ByVal nombre As String, ByVal cuit As String, ByVal CajaAhorro As Boolean?)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ClsVariablesSesion.Instancia = VariableSesion

        cls.EntidadCuenta = New entidad_cuenta
        cls.EntidadCuenta.EstadoFila = "N"c

        Me.CuitObligatorio = cuitObligatorio

        With cls.EntidadCuenta
            .cuit = cuit
            .descripcion = nombre

            ' When CajaAhorro is Nothing, tipo is not assigned here, so CargarCuenta checks a
            ' radio button only if the entity already holds one of the two exact strings.
            If CajaAhorro.HasValue Then
                If CajaAhorro.GetValueOrDefault() Then
                    .tipo = "CAJA DE AHORRO"
                Else
                    .tipo = "CUENTA CORRIENTE"
                End If
            End If

        End With

    End Sub

    Public Sub New(ByVal EC As entidad_cuenta)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        cls.EntidadCuenta = EC
    End Sub

    Public Sub New(ByVal EC As entidad_cuenta, ByVal VariableSesion As ClsVariablesSesion, ByVal cuitObligatorio As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ClsVariablesSesion.Instancia = VariableSesion
        ' The passed entity is edited in place. The type and CBU handlers write to it while the
        ' dialog is open, and closing without OK puts them back.
        cls.EntidadCuenta = EC
        Me.CuitObligatorio = cuitObligatorio
    End Sub
    Private Sub FrmCuentaProv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These values must be saved before CargarCuenta, because checking a radio button there
        ' fires its CheckedChanged handler, which writes tipo.
        TipoAlAbrir = cls.EntidadCuenta.tipo
        CbuAlAbrir = cls.EntidadCuenta.cbu
        CargarCuenta()

        txtNombre.Select()
    End Sub
    Private Sub CargarCuenta()
        With cls.EntidadCuenta
            txtNombre.Text = .descripcion
            ' Any tipo other than these two strings leaves both buttons unchecked, and the type
            ' check then blocks OK.
            rbtCtaCte.Checked = (.tipo = "CUENTA CORRIENTE")
            rbtCajaAhorro.Checked = (.tipo = "CAJA DE AHORRO")
            txtBanco.Text = .banco

            txtCbu.Text = .cbu
            txtCuit.Text = .cuit

            lblCbuBanco.Text = .v_cbuBanco
            lblCbuSucursal.Text = .v_cbuSucursal
            lblCbuCuenta.Text = .v_cbuCuenta

        End With

    End Sub

    Private Sub rbtCtaCte_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtCtaCte.CheckedChanged
        ' CheckedChanged also fires when the button is cleared. Only the newly checked button
        ' acts, clearing its partner and writing tipo.
        If rbtCtaCte.Checked Then
            rbtCajaAhorro.Checked = False
            cls.EntidadCuenta.tipo = "CUENTA CORRIENTE"
        End If
    End Sub

    Private Sub rbtCajaAhorro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtCajaAhorro.CheckedChanged
        If rbtCajaAhorro.Checked Then
            rbtCtaCte.Checked = False
            cls.EntidadCuenta.tipo = "CAJA DE AHORRO"
        End If
    End Sub


    Private Sub txtInteger_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCbu.KeyPress
        ' Only the CBU box uses this handler, and the character contDecimal returns replaces the
        ' typed key.
        e.KeyChar = contDecimal(sender, e.KeyChar, True, 2)
    End Sub

    ''' <summary>
    ''' Only this button validates the type, so the check runs when it loses focus or during
    ''' ValidateChildren at OK.
    ''' </summary>
    Private Sub rbtCajaAhorro_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles rbtCajaAhorro.Validating
        If Not rbtCajaAhorro.Checked And Not rbtCtaCte.Checked Then
            ErrorProvider1.SetError(CType(sender, Control), "Indique el tipo de cuenta")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(CType(sender, Control), Nothing)
        End If
    End Sub

    Private Sub txtTexto_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNombre.Validating, txtBanco.Validating
        Dim tb As TextBox = CType(sender, TextBox)
        ' Only zero length fails, so text made only of spaces is accepted.
        If tb.TextLength = 0 Then
            ErrorProvider1.SetError(CType(sender, Control), "Indique el dato")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(CType(sender, Control), Nothing)
        End If
        tb = Nothing
    End Sub

    Private Sub txtCbu_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCbu.Validating
        With cls.EntidadCuenta
            ' An invalid CBU clears the entity's cbu, and the labels are refreshed after either
            ' outcome. e.Cancel keeps focus in the box.
            If CbuValido(txtCbu.Text) Then
                ErrorProvider1.SetError(CType(sender, Control), Nothing)
                .cbu = txtCbu.Text
            Else
                ErrorProvider1.SetError(CType(sender, Control), "El CBU no es válido")
                .cbu = ""
                e.Cancel = True
            End If
            lblCbuBanco.Text = .v_cbuBanco
            lblCbuSucursal.Text = .v_cbuSucursal
            lblCbuCuenta.Text = .v_cbuCuenta
        End With

    End Sub

    Private Sub txtCuit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCuit.Validating

        If CuitObligatorio Then
            If CuitValido(txtCuit.Text) Then
                ErrorProvider1.SetError(CType(sender, Control), Nothing)
            Else
                ErrorProvider1.SetError(CType(sender, Control), "El CUIT no es válido")
                e.Cancel = True
            End If
        Else

            ' Dashes and spaces are removed only to test for emptiness. Non-empty text is checked
            ' as typed, so "--" counts as empty and is accepted.
            Dim cuit As String = txtCuit.Text.Replace("-", "").Trim
            If cuit.Length > 0 Then
                If CuitValido(txtCuit.Text) Then
                    ErrorProvider1.SetError(CType(sender, Control), Nothing)
                Else
                    ErrorProvider1.SetError(CType(sender, Control), "El CUIT no es válido")
                    e.Cancel = True
                End If
            End If

        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' ValidateChildren runs every Validating handler, and any e.Cancel makes it return False
        ' so the dialog stays open.
        If Me.ValidateChildren = True Then
            With cls.EntidadCuenta
                .descripcion = txtNombre.Text
                .banco = txtBanco.Text
                ' The CUIT is stored exactly as typed, including any dashes.
                .cuit = txtCuit.Text
            End With
            ' Tag carries the same entity object the dialog created or was given.
            Me.Tag = cls.EntidadCuenta
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmCuentaEnt_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancel, the close box and any other non-OK close all land here. Name, bank and CUIT are
        ' written only at OK, so only type and CBU need restoring.
        If DialogResult <> Windows.Forms.DialogResult.OK Then
            cls.EntidadCuenta.tipo = TipoAlAbrir
            cls.EntidadCuenta.cbu = CbuAlAbrir
        End If
    End Sub

    Private Sub lklNroCuenta_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lklNroCuenta.LinkClicked
        Dim frm As New FrmCuentaEntNro
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Setting Text does not write cbu. Moving focus to the box lets its Validating handler
            ' store the value when focus leaves.
            txtCbu.Text = CStr(frm.Tag)
            txtCbu.Focus()
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frm.Dispose()
    End Sub
End Class
