Imports System.ComponentModel
Imports modFunciones

''' <summary>
''' The supplier card: the person and its trade data, phones, mails and categories. ClsProveedor loads it
''' (CargarProveedorEnForm), reads it back (SetProveedor) and saves it (SaveProveedor); after a save Tag holds the supplier.
''' </summary>
Public Class FrmProveedor
    ''' <summary>
    ''' Cls.Proveedor carries the supplier and its Entidad, whose phone and mail lists the buttons
    ''' edit.
    ''' </summary>
    Private Cls As New ClsProveedor
    ''' <summary>
    ''' Binding sources for the phone grid, the mail list and the category list; the Mostrar methods
    ''' and btnCategorias replace their data.
    ''' </summary>
    Public bgsTelefono As New BindingSource, bgsEmail As New BindingSource, bgsProvCateg As New BindingSource

    Public Sub New(ByVal VariableSesion As ClsVariablesSesion)
        InitializeComponent()
        ClsVariablesSesion.Instancia = VariableSesion
        ' The supplier that Cls creates is marked "N" for a new record.
        Cls.Proveedor.EstadoFila = "N"
    End Sub

    Public Sub New(ByVal Proveedor As proveedor, ByVal VariableSesion As ClsVariablesSesion)
        InitializeComponent()
        ClsVariablesSesion.Instancia = VariableSesion
        ' The given supplier is edited in place and marked "U".
        Cls.Proveedor = Proveedor
        Cls.Proveedor.EstadoFila = "U"
    End Sub

    Private Sub FrmProveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        ' The window icon comes from the picture stored for the session's branch.
        Icon = FuncUtiles.Bytes2Icon(ClsVariablesSesion.Instancia.Sucursal.pic_icon)
        With ClsEnumerados.Instancia
            CbxSexo.DataSource = .lst_Sexo
            CbxTipoDoc.DataSource = .lst_Tipo_Doc
            CbxEstadoCivil.DataSource = .lst_Estado_Civil
            cbxIva.DataSource = .lst_CondicionIVA
            Cbxpais.DataSource = .Paises
        End With
        dgvTelefonos.AutoGenerateColumns = False
        ' Binding the type first gives the grid the telefono item shape before any phones are
        ' loaded.
        bgsTelefono.DataSource = GetType(telefono)
        dgvTelefonos.DataSource = bgsTelefono
        lbxMail.DataSource = bgsEmail
        ltbCategorias.DataSource = bgsProvCateg

        ' Loading runs after the combos and binding sources are bound, so it finds their lists in
        ' place.
        Cls.CargarProveedorEnForm(Me)
        Text = If(Cls.Proveedor.id > 0, "Modificar Proveedor " & Cls.Proveedor.razon_social, "Nuevo Proveedor")
        txtRazonSocial.Select()
    End Sub

    Private Sub Cbxpais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbxpais.SelectedIndexChanged
        Dim p = TryCast(Cbxpais.SelectedItem, pais)
        CbxProvincia.DataSource = If(p Is Nothing, Nothing, p.Provincias)
        ' Paraguay's tax id is the RUC; the others use the CUIT/CUIL.
        Dim paraguay = Cbxpais.Text = "PARAGUAY"
        mtbRUC.Visible = paraguay
        mtbCuil.Visible = Not paraguay
        lblCuil.Text = If(paraguay, "RUC:", "CUIT/CUIL:")
    End Sub

    Private Sub CbxProvincia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbxProvincia.SelectedIndexChanged
        Dim p = TryCast(CbxProvincia.SelectedItem, provincia)
        CbxLocalidad.DataSource = If(p Is Nothing, Nothing, p.Localidades)
    End Sub

    Private Sub CheckBoxFechaNacimiento_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxFechaNacimiento.CheckedChanged
        dtpFechaNac.Enabled = CheckBoxFechaNacimiento.Checked
    End Sub

    ' A new supplier whose name or document matches people already stored may take their data.
    Private Sub txtNombre_LostFocus(sender As Object, e As EventArgs) Handles txtNombre.LostFocus, txtDni.LostFocus
        ' Only a new supplier that is not yet linked to an entity is searched against stored
        ' people.
        If Cls.Proveedor.id <> 0 OrElse Cls.Proveedor.entidad_id <> 0 Then Exit Sub
        ' A search needs more than 2 characters of surname or name, or more than 4 of the
        ' document. For example, "Gi" does not search and "Gil" does.
        If txtApellido.Text.Trim.Length > 2 OrElse txtNombre.Text.Trim.Length > 2 OrElse txtDni.Text.Trim.Length > 4 Then
            Dim mismaEntidad As Boolean
            ' A non-numeric document is searched as 0.
            Dim dni As UInteger = If(IsNumeric(txtDni.Text), CUInt(txtDni.Text), 0UI)
            Cls.BuscarEntidadesRelacionadas(txtApellido.Text.Trim, txtNombre.Text.Trim, dni, TextoCuil(), mismaEntidad)
            ' When the search reports the same entity, the form is reloaded from Cls.Proveedor.
            If mismaEntidad Then Cls.CargarProveedorEnForm(Me, Cls.Proveedor.id = 0)
        End If
    End Sub

    Private Function TextoCuil() As String
        ' A mask holding only dashes and blanks counts as empty, so an untouched CUIT field yields
        ' "".
        Return If(mtbCuil.Text.Replace("-", "").Trim = "", "", mtbCuil.Text)
    End Function

    Private Sub txtRazonSocial_Validating(sender As Object, e As CancelEventArgs) Handles txtRazonSocial.Validating
        ' A blank razón social keeps focus in the field and makes ValidateChildren fail in
        ' Guardar.
        e.Cancel = txtRazonSocial.Text.Trim = ""
        ErrorProvider1.SetError(txtRazonSocial, If(e.Cancel, "Indique la razón social", ""))
    End Sub

    Private Sub CbxLocalidad_Validating(sender As Object, e As CancelEventArgs) Handles CbxLocalidad.Validating
        ' A locality must be chosen before the save can proceed.
        e.Cancel = CbxLocalidad.SelectedItem Is Nothing
        ErrorProvider1.SetError(CbxLocalidad, If(e.Cancel, "Seleccione la localidad", ""))
    End Sub

    ' A new supplier may not take the CUIT of another supplier.
    Private Sub mtbCuil_Validating(sender As Object, e As CancelEventArgs) Handles mtbCuil.Validating
        ' An existing supplier (id nonzero) skips the duplicate check, and so does an empty CUIT.
        If Cls.Proveedor.id = 0 AndAlso TextoCuil() <> "" Then e.Cancel = Cls.BuscarCuilExistente(TextoCuil())
    End Sub

    Private Sub btnAddTel_Click(sender As Object, e As EventArgs) Handles btnAddTel.Click
        Dim Dlg As New FrmTelefono
        If Dlg.ShowDialog = DialogResult.OK Then
            Dim tel As telefono = Dlg.Tag
            ' Phones follow the same rules as on the person card: new ones are marked "N", and an
            ' edited stored one becomes "U".
            tel.EstadoFila = "N"
            Cls.Proveedor.Entidad.lst_Telefono.Add(tel)
            MostrarTelefonos()
        End If
    End Sub

    Private Sub btnEditTel_Click(sender As Object, e As EventArgs) Handles btnEditTel.Click
        Dim tel As telefono = bgsTelefono.Current
        If tel Is Nothing Then Exit Sub
        Dim Dlg As New FrmTelefono With {.ObjTelefono = tel}
        If Dlg.ShowDialog = DialogResult.OK Then
            If tel.id > 0 Then tel.EstadoFila = "U"
            MostrarTelefonos()
        End If
    End Sub

    Private Sub btnRemTel_Click(sender As Object, e As EventArgs) Handles btnRemTel.Click
        Dim tel As telefono = bgsTelefono.Current
        If tel Is Nothing Then Exit Sub
        If MessageBox.Show("¿Está seguro que desea eliminar el teléfono?", "Eliminar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' A stored phone is marked "D" for the save; an unsaved one is removed outright.
            If tel.id > 0 Then tel.EstadoFila = "D" Else Cls.Proveedor.Entidad.lst_Telefono.Remove(tel)
            MostrarTelefonos()
        End If
    End Sub

    Private Sub MostrarTelefonos()
        ' ResetBindings(False) below makes the grid re-read the refreshed list.
        bgsTelefono.DataSource = Cls.FillTelefonosProveedor
        bgsTelefono.ResetBindings(False)
    End Sub

    Private Sub btnAddMail_Click(sender As Object, e As EventArgs) Handles btnAddMail.Click
        Dim Frm As New FrmMail
        If Frm.ShowDialog = DialogResult.OK Then
            Cls.Proveedor.Entidad.lstMail.Add(Frm.Tag)
            MostrarMails()
        End If
    End Sub

    ' The save writes the mails of the list anew, so a removed one leaves the list.
    Private Sub btnRemMail_Click(sender As Object, e As EventArgs) Handles btnRemMail.Click
        ' No mail is selected, so there is nothing to remove.
        If lbxMail.SelectedItem Is Nothing Then Exit Sub
        Cls.Proveedor.Entidad.lstMail.Remove(lbxMail.SelectedItem)
        MostrarMails()
    End Sub

    Private Sub MostrarMails()
        bgsEmail.DataSource = Cls.FillEmailsProveedor
        bgsEmail.ResetBindings(False)
    End Sub

    ' The save writes the categories of the list anew, so those unticked (marked "D") leave it.
    Private Sub btnCategorias_Click(sender As Object, e As EventArgs) Handles btnCategorias.Click
        ' The dialog works on the same ClsProveedor, and the "D" rows are cleared whatever result
        ' it returns.
        Dim f As New FrmProveedorAddCategoria(Cls)
        f.ShowDialog()
        Cls.Proveedor.lst_ProveedorProveedorCategoria.RemoveAll(Function(c) c.EstadoFila = "D")
        bgsProvCateg.DataSource = Cls.Proveedor.lst_ProveedorProveedorCategoria
        bgsProvCateg.ResetBindings(False)
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        ' This runs the razón social, locality and CUIT checks; any failure stops the save before
        ' a transaction starts.
        If Not ValidateChildren() Then Exit Sub
        ' SetProveedor and SaveProveedor run inside this transaction, and it is committed only
        ' when SaveProveedor returns True.
        Cls.IniciarTrn()
        Try
            Cls.SetProveedor(Me)
            If Cls.SaveProveedor() Then
                Cls.gettrn.Commit()
                ' The cached supplier list is dropped after the commit, so other screens read it
                ' again.
                ClsEnumerados.Instancia.lst_Proveedor = Nothing
                MessageBox.Show("El proveedor se ha guardado con éxito", "Confirmación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Tag = Cls.Proveedor
                DialogResult = DialogResult.OK
                Close()
            End If
        Catch ex As Exception
            ' Any exception rolls back everything written since IniciarTrn and leaves the form
            ' open for another try.
            Cls.gettrn.Rollback()
            MessageBox.Show("Ha ocurrido un error." & vbCrLf & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
