Imports modEntities

''' <summary>Enters a new phone or edits ObjTelefono; returns it in Tag with OK.</summary>
Public Class FrmTelefono

    Private _ObjTelefono As telefono
    ''' <summary>
    ''' The getter creates an empty phone when the caller set none, so Load and Aceptar always have
    ''' an object to read and write. A phone the caller sets is edited in place.
    ''' </summary>
    Public Property ObjTelefono As telefono
        Get
            If _ObjTelefono Is Nothing Then _ObjTelefono = New telefono
            Return _ObjTelefono
        End Get
        Set(value As telefono)
            _ObjTelefono = value
        End Set
    End Property

    Private Sub FrmTelefono_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        ' Copies the phone into the controls; a new phone shows empty fields.
        With ObjTelefono
            cbxTipo.Text = .tipo
            txtCodArea.Text = .cod_area
            txtNumero.Text = .numero
            txtHorarioManana.Text = .horario_manana
            txtHorarioTarde.Text = .horario_tarde
            txtObservaciones.Text = .observaciones
        End With
    End Sub

    Private Sub txtNumero_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtNumero.Validating
        ' A number that is blank or only spaces cancels validation. That keeps focus on the box
        ' and makes ValidateChildren in Aceptar return False.
        If txtNumero.Text.Trim = "" Then
            ErrorProvider1.SetError(txtNumero, "Indique el número")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtNumero, Nothing)
        End If
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' Runs every child's Validating, so an empty number stops the accept before anything is
        ' written to the phone.
        If Not ValidateChildren() Then Return
        With ObjTelefono
            .tipo = cbxTipo.Text
            .cod_area = txtCodArea.Text.Trim
            .numero = txtNumero.Text.Trim
            .horario_manana = txtHorarioManana.Text.Trim
            .horario_tarde = txtHorarioTarde.Text.Trim
            .observaciones = txtObservaciones.Text.Trim
        End With
        ' The caller gets the edited phone back in Tag together with OK; Cancel leaves the phone
        ' untouched and returns Cancel.
        Tag = ObjTelefono
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
