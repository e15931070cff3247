Imports modFunciones

''' <summary>
''' The person card: the fields of an entidad, its phones, mails and photo. FrmPersona and the
''' supplier cards inherit it; Cls.CargarEntidad fills it and Guardar copies it back into Cls.Entidad.
''' </summary>
Public Class FrmEntidad

    ''' <summary>
    ''' Friend so that inheriting forms reach the same ClsEntidades; its Entidad owns the phone and
    ''' mail lists edited here.
    ''' </summary>
    Friend Cls As New ClsEntidades

    Private Sub FrmEntidad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every combo takes its list from the shared ClsEnumerados.Instancia, so all entity forms
        ' show the same catalogues.
        With ClsEnumerados.Instancia
            CbxTipoDoc.DataSource = .lst_Tipo_Doc
            CbxSexo.DataSource = .lst_Sexo
            CbxEstadoCivil.DataSource = .lst_Estado_Civil
            cbxIva.DataSource = .lst_CondicionIVA
            Cbxpais.DataSource = .Paises
        End With
        dgvTelefonos.AutoGenerateColumns = False
        ' The grid stays bound to TelefonoBindingSource; MostrarTelefonos only swaps that source's
        ' data.
        dgvTelefonos.DataSource = TelefonoBindingSource
    End Sub

    ''' <summary>
    ''' This is the first step of a cascade: the chosen country feeds the province combo, and the
    ''' province handler in turn feeds the locality combo.
    ''' </summary>
    Private Sub Cbxpais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbxpais.SelectedIndexChanged
        Dim p = TryCast(Cbxpais.SelectedItem, pais)
        With CbxProvincia
            ' DisplayMember and ValueMember are set before DataSource so the items show nombre and
            ' SelectedValue yields id.
            .DisplayMember = "nombre"
            .ValueMember = "id"
            ' With no country selected, the province list is emptied instead of keeping the
            ' previous country's provinces.
            .DataSource = If(p Is Nothing, Nothing, p.Provincias)
        End With
    End Sub

    Private Sub CbxProvincia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbxProvincia.SelectedIndexChanged
        Dim p = TryCast(CbxProvincia.SelectedItem, provincia)
        With CbxLocalidad
            .DisplayMember = "nombre"
            .ValueMember = "id"
            .DataSource = If(p Is Nothing, Nothing, p.Localidades)
        End With
    End Sub

    Private Sub CheckBoxFechaNacimiento_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxFechaNacimiento.CheckedChanged
        ' dtpFechaNac can be edited only while the check box is ticked.
        dtpFechaNac.Enabled = CheckBoxFechaNacimiento.Checked
    End Sub

    Friend Sub MostrarTelefonos()
        TelefonoBindingSource.DataSource = Cls.FillTelefonos
        ' ResetBindings(False) makes the grid re-read the items after an add, edit or delete while
        ' keeping the same columns.
        TelefonoBindingSource.ResetBindings(False)
    End Sub

    Friend Sub MostrarMails()
        ' Mails marked "D" stay in lstMail so the save can act on them, but they are hidden here;
        ' ToList builds a new list, so each call rebinds the list box.
        lbxMail.DataSource = Cls.Entidad.lstMail.Where(Function(m) m.EstadoFila <> "D").ToList
    End Sub

    Private Sub btnAddTel_Click(sender As Object, e As EventArgs) Handles btnAddTel.Click
        Dim Dlg As New FrmTelefono
        If Dlg.ShowDialog = DialogResult.OK Then
            Dim tel As telefono = Dlg.Tag
            ' A phone from the dialog is always marked "N" before it joins the entity's list.
            tel.EstadoFila = "N"
            Cls.Entidad.lst_Telefono.Add(tel)
            MostrarTelefonos()
        End If
    End Sub

    Private Sub btnEditTel_Click(sender As Object, e As EventArgs) Handles btnEditTel.Click
        Dim tel As telefono = TelefonoBindingSource.Current
        If tel Is Nothing Then Exit Sub
        ' The dialog gets the phone object itself, so on OK its changes are already in
        ' lst_Telefono.
        Dim Dlg As New FrmTelefono With {.ObjTelefono = tel}
        If Dlg.ShowDialog = DialogResult.OK Then
            ' A phone not yet saved stays new.
            If tel.id > 0 Then tel.EstadoFila = "U"
            MostrarTelefonos()
        End If
    End Sub

    Private Sub btnRemTel_Click(sender As Object, e As EventArgs) Handles btnRemTel.Click
        Dim tel As telefono = TelefonoBindingSource.Current
        If tel Is Nothing Then Exit Sub
        If MessageBox.Show("¿Está seguro que desea eliminar el teléfono?", "Eliminar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' A stored phone (id > 0) is only marked "D" so the save can delete it. One that was
            ' never saved just leaves the list, since nothing for it is stored yet.
            If tel.id > 0 Then
                tel.EstadoFila = "D"
            Else
                Cls.Entidad.lst_Telefono.Remove(tel)
            End If
            MostrarTelefonos()
        End If
    End Sub

    Private Sub btnAddMail_Click(sender As Object, e As EventArgs) Handles btnAddMail.Click
        Dim Frm As New FrmMail
        If Frm.ShowDialog = DialogResult.OK Then
            ' FrmMail returns the mail in Tag, and it is added as it comes.
            Cls.Entidad.lstMail.Add(Frm.Tag)
            MostrarMails()
        End If
    End Sub

    Private Sub btnRemMail_Click(sender As Object, e As EventArgs) Handles btnRemMail.Click
        Dim m As mail = lbxMail.SelectedItem
        If m Is Nothing Then Exit Sub
        ' Mails follow the phone rule (stored ones marked "D", unsaved ones removed) but without a
        ' confirmation.
        If m.id > 0 Then
            m.EstadoFila = "D"
        Else
            Cls.Entidad.lstMail.Remove(m)
        End If
        MostrarMails()
    End Sub

    Private Sub PbFoto_Click(sender As Object, e As EventArgs) Handles PbFoto.Click
        Dim img = FuncUtiles.NewImage()
        ' When NewImage returns Nothing, the current photo stays.
        If img IsNot Nothing Then PbFoto.Image = img
    End Sub

    ' Runs before the Guardar handler of the inheriting form, which saves Cls.Entidad.
    Private Sub FrmEntidad_Guardar(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Cls.SetEntidad(Me)
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        ' Cancel does not undo phone and mail changes already made to Cls.Entidad's lists; it only
        ' reports Cancel to the caller.
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
