Imports modEntities

''' <summary>Enters a mail address (or edits one) and returns the mail in Tag with OK.</summary>
Public Class FrmMail
    ''' <summary>
    ''' The mail that is shown and returned. The edit constructor keeps the caller's object, so
    ''' accepted changes reach it directly.
    ''' </summary>
    Private ReadOnly objMail As mail

    Public Sub New()
        InitializeComponent()
        objMail = New mail
    End Sub

    Public Sub New(ent As entidad, mostrarPermisos As Boolean)
        Me.New()
        ' A mail created for an entity carries that entity's id.
        objMail.entidad_id = ent.id
    End Sub

    Public Sub New(m As mail, mostrarPermisos As Boolean)
        InitializeComponent()
        objMail = m
    End Sub

    Private Sub FrmMail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        ' The address text is shown only when direccion is non-empty.
        If objMail.direccion <> "" Then txtMail.Text = objMail.v_email
        txtContacto.Text = objMail.contacto
    End Sub

    Private Sub txtMail_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtMail.Validating
        Dim partes = txtMail.Text.Trim.Split("@"c)
        If partes.Length <> 2 OrElse partes(0) = "" OrElse Not partes(1).Contains(".") Then
            ErrorProvider1.SetError(txtMail, "El correo no es válido")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtMail, Nothing)
        End If
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' ValidateChildren runs the check above, so the split below always yields two parts.
        If Not ValidateChildren() Then Return
        Dim partes = txtMail.Text.Trim.Split("@"c)
        With objMail
            .direccion = partes(0)
            .dominio = partes(1)
            .contacto = txtContacto.Text.Trim
            ' A mail with no state is marked "U"; any existing mark is kept.
            If .EstadoFila = "" Then .EstadoFila = "U"
        End With
        Tag = objMail
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
