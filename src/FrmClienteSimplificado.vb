Imports modEstilos

''' <summary>The short client card: only the client's name, document and address. Guardar saves it and returns it in Tag.</summary>
Public Class FrmClienteSimplificado

    Private ReadOnly Cls As New ClsCliente

    Public Sub New(cli As cliente)
        InitializeComponent()
        Cls.Cliente = cli
    End Sub

    Private Sub FrmClienteSimplificado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This constructor does not set the session, so the shared instance is used as it stands.
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        CbxTipoDoc.DataSource = ClsEnumerados.Instancia.lst_Tipo_Doc
        With Cls.Cliente
            txtApellido.Text = .apellido
            txtNombre.Text = .nombre
            ' When the type is not in the list, FindStringExact gives -1 and no type is selected.
            CbxTipoDoc.SelectedIndex = CbxTipoDoc.FindStringExact(.tipo_documento)
            ' A document number of 0 is shown as an empty box.
            txtDni.Text = If(.nro_documento = 0, "", .nro_documento.ToString)
            txtCuil.Text = .cuil
            txtDomicilio.Text = .domicilio
            Text = "Cliente: " & .AyN
        End With
    End Sub

    Private Sub txtApellido_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtApellido.Validating
        If txtApellido.Text.Trim = "" Then
            ErrorProvider1.SetError(txtApellido, "Indique el apellido")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtApellido, Nothing)
        End If
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        ' ValidateChildren runs txtApellido_Validating, so an empty surname stops the save.
        If Not ValidateChildren() Then Exit Sub
        With Cls.Cliente
            .apellido = txtApellido.Text.Trim
            .nombre = txtNombre.Text.Trim
            .tipo_documento = CbxTipoDoc.Text
            ' A non-numeric entry is stored as 0, which Load shows again as empty.
            .nro_documento = If(IsNumeric(txtDni.Text), CLng(txtDni.Text), 0)
            .cuil = txtCuil.Text.Trim
            .domicilio = txtDomicilio.Text.Trim
        End With
        ' On a failed save the form stays open with the typed values.
        If Cls.SaveCliente Then
            Tag = Cls.Cliente
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
