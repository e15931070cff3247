' Handles part of the client form's behaviour: Validating handlers for combos and tax-id fields,
' an AFIP lookup by CUIL or autocompletion by RUC, and authorized editing of the legajo and the
' blocking controls. Each Validating handler that fails shows its message through ErrorProvider1,
' cancels the event and stores the control in controlValidado. SeleccionarPestanaConError later
' reads controlValidado to bring that control's tab to the front. mtbRUC_Validating calls
' cbxIva_Validating directly, so the IVA condition is re-checked once the RUC passes. Edits to a
' related client open a second instance of this form as a modal dialog, then reload the relations.
Imports modFunciones
Imports modPermisos
Imports modEntities
Imports modWebServices
Imports System.ComponentModel

Partial Public Class FrmAsociado
    Inherits System.Windows.Forms.Form

#Region "FUNCIONALIDAD"

    ''' <summary>
    ''' Acts on whichever control last failed validation. It selects that control's immediate parent
    ''' as the tab, so the control is expected to sit directly on a tab page. Nothing happens when
    ''' no control was recorded or GetNextControl finds nothing after it.
    ''' </summary>
    Private Sub SeleccionarPestanaConError()
        If Not controlValidado Is Nothing Then
            If Not Me.GetNextControl(controlValidado, True) Is Nothing Then
                Dim tabControl As TabControl = FindParentTabControl(controlValidado)
                If Not tabControl Is Nothing Then
                    tabControl.SelectedTab = controlValidado.Parent
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks up the Parent chain recursively and returns the nearest TabControl ancestor, or
    ''' Nothing at the top. For example, a textbox on a TabPage: the textbox's parent is the
    ''' TabPage, which is not a TabControl, so the call repeats on the TabPage, whose parent is the
    ''' TabControl that gets returned.
    ''' </summary>
    Private Function FindParentTabControl(ByVal control As Control) As TabControl
        If Not control.Parent Is Nothing Then
            If TypeOf (control.Parent) Is TabControl Then
                Return DirectCast(control.Parent, TabControl)
            End If
            Return FindParentTabControl(control.Parent)
        End If
        Return Nothing
    End Function
#End Region

#Region "VALIDATING DE LOS CONTROLES"

    Private Sub cbxProfesion_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbxProfesion.Validating

        ' A combo with no matching item has no SelectedValue, so typed text that matches nothing
        ' fails here just like an empty combo.
        If cbxProfesion.SelectedValue Is Nothing Then
            ErrorProvider1.SetError(cbxProfesion, "Seleccione una Profesion valida")
            e.Cancel = True
            ' Cancelling keeps the focus on the combo, and the recorded control lets
            ' SeleccionarPestanaConError show its tab.
            controlValidado = CType(sender, Control)
        Else
            ' Passing Nothing clears the error icon left over from an earlier failed attempt.
            ErrorProvider1.SetError(cbxProfesion, Nothing)
        End If

    End Sub

    Private Sub cbxOcupacion_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbxOcupacion.Validating

        ' Same rule as for the profession combo. Here the control is recorded before the cancel,
        ' which makes no difference to the outcome.
        If cbxOcupacion.SelectedValue Is Nothing Then
            ErrorProvider1.SetError(cbxOcupacion, "Seleccione una Ocupacion valida")
            controlValidado = CType(sender, Control)
            e.Cancel = True
        Else
            ErrorProvider1.SetError(cbxOcupacion, Nothing)
        End If

    End Sub
#End Region

#Region "TRATAMIENTO CUENTA CORRIENTE"
    Private Sub cmsRelaciones_Opening(sender As Object, e As CancelEventArgs) Handles cmsRelaciones.Opening
        ' Remove and modify are enabled only with exactly one selected row and while
        ' lblEntidadBuscada.Tag is empty. Any other case disables both.
        If dgvPersonasRelacionadas.CurrentRow IsNot Nothing AndAlso dgvPersonasRelacionadas.SelectedRows.Count = 1 Then
            If lblEntidadBuscada.Tag Is Nothing Then
                btnQuitarRelacion.Enabled = True
                btnModificarRelacion.Enabled = True
            Else
                btnQuitarRelacion.Enabled = False
                btnModificarRelacion.Enabled = False
            End If
        Else
            btnQuitarRelacion.Enabled = False
            btnModificarRelacion.Enabled = False
        End If

    End Sub
#End Region

#Region "TRATAMIENTO DE RELACIONES"

    Private Sub cbxTipoRelacion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxTipoRelacion.SelectedIndexChanged
        ' Builds the preview sentence only once a searched entity is stored in the label's Tag.
        ' Both names of this form are uppercased, then comes the relation type text as shown in
        ' the combo, then the searched entity's uppercased label text.
        If lblEntidadBuscada.Tag IsNot Nothing Then
            gbxEjemploRelacion.Visible = True
            lblEjemploRelacion.Text = "La entidad " & txtApellido.Text.ToUpper & " " & txtNombre.Text.ToUpper & " es " & cbxTipoRelacion.Text & " de la entidad " & lblEntidadBuscada.Text.ToUpper & "."
        End If
    End Sub

#End Region

#Region "CUIT"

    Private Sub btnBuscarCuit_Click(sender As Object, e As EventArgs) Handles btnBuscarCuit.Click
        ' The visible pair of mask box and label decides which tax id is searched: CUIL is checked
        ' first, RUC only when CUIL is hidden.
        If mtbCuil.Visible And lblCUIL.Visible Then
            ' Dashes from the mask are stripped before the emptiness test, so a mask with no
            ' digits counts as empty.
            If mtbCuil.Text.Replace("-", "").Trim.Length > 0 Then
                If FuncUtiles.CuitValido(mtbCuil.Text) Then
                    ErrorProvider1.SetError(mtbCuil, Nothing)
                    'Buscar Cuil en Web Service
                    Dim regDatos As modFiscal.wsPersonaServiceA5.personaReturn = Cls.ObtenerDatosPersonaA5Afip(CLng(mtbCuil.Text.Replace("-", "").Trim), True)

                    ' The data offer is made only when the service returned a record with none of
                    ' its three error groups set. A Nothing result falls through both branches and
                    ' shows no message.
                    If regDatos IsNot Nothing AndAlso regDatos.errorConstancia Is Nothing AndAlso regDatos.errorMonotributo Is Nothing AndAlso regDatos.errorRegimenGeneral Is Nothing Then
                        ' The found data is loaded into the form only if the user answers Yes to
                        ' the summary dialog.
                        Dim resDialogbox As DialogResult = Cls.ArmarMsjDatosEncontradosPersonaA5Afip(regDatos)
                        If resDialogbox = DialogResult.Yes Then CargarPersonaServiceA5(regDatos)
                    ElseIf regDatos IsNot Nothing AndAlso (regDatos.errorConstancia IsNot Nothing OrElse regDatos.errorMonotributo IsNot Nothing OrElse regDatos.errorRegimenGeneral IsNot Nothing) Then
                        Dim msj As String = ""
                        ' Only one message is shown, taken from the first group that is set, in
                        ' the order constancia, monotributo, régimen general. Only the first entry
                        ' of that group's error list is used.
                        If regDatos.errorConstancia IsNot Nothing Then
                            msj = regDatos.errorConstancia.error.First()
                        ElseIf regDatos.errorMonotributo IsNot Nothing Then
                            msj = regDatos.errorMonotributo.error.First()
                        ElseIf regDatos.errorRegimenGeneral IsNot Nothing Then
                            msj = regDatos.errorRegimenGeneral.error.First()
                        End If

                        System.Windows.Forms.MessageBox.Show("No se encontraron registros en Afip." & vbCrLf & "(Afip devolvió el siguiente mensaje: " & msj & ")", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    End If
                Else
                    ErrorProvider1.SetError(mtbCuil, "El CUIL no es válido")
                End If
            Else
                ErrorProvider1.SetError(mtbCuil, "Ingrese CUIL para realizar la búsqueda.")
            End If
        ElseIf mtbRUC.Visible And lblRUC.Visible Then
            Dim RUC As String = mtbRUC.Text.Replace("-", "").Trim
            ' The length test uses the stripped text, while RUCValido receives the text as typed,
            ' dashes included.
            If RUC.Length > 0 AndAlso FuncUtiles.RUCValido(mtbRUC.Text) Then
                Dim clsRuc As New ClsRUC()
                ' Fills the name and surname boxes from the RUC.
                clsRuc.AutocompletarDatos(RUC, txtNombre, txtApellido)
            Else
                ErrorProvider1.SetError(mtbRUC, "El RUC no es válido")
            End If
        End If
    End Sub

    Private Sub mtbRUC_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mtbRUC.Validating
        ' Fails when the cuitOdni property is required and no identity is given. That means the
        ' RUC is empty and the document is not numeric or has value 0. For example, an empty RUC
        ' with document "abc" or "0" fails, while document "123" passes this test.
        If cliente.ValidaPropiedadObligatoria("cuitOdni") And mtbRUC.Text.Replace("-", "").Trim.Length = 0 And (Not IsNumeric(txtDocumento.Text) OrElse Val(txtDocumento.Text) = 0) Then
            ErrorProvider1.SetError(sender, getMensajeObligatorio("RUC o DNI"))
            e.Cancel = True
        ElseIf mtbRUC.Text.Replace("-", "").Trim.Length > 0 AndAlso Not FuncUtiles.RUCValido(mtbRUC.Text) Then
            ErrorProvider1.SetError(sender, "El RUC no es válido")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(sender, Nothing)

            ' Re-runs the IVA check with a fresh CancelEventArgs, so its error icon is updated but
            ' its cancel result never blocks this field.
            cbxIva_Validating(cbxIva, New CancelEventArgs(False))
        End If
    End Sub

    Private Sub cbxIva_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbxIva.Validating
        ' The country name is compared in uppercase. Paraguay validates the condition against the
        ' RUC with the flag True, every other country against the CUIL with False.
        If cbxPais.Text.ToUpper = "PARAGUAY" Then
            If Not entidad.CondicionIvaValida(cbxIva.Text, mtbRUC.Text, True) Then
                ErrorProvider1.SetError(sender, "Debe tener un RUC válido")
                e.Cancel = True
                controlValidado = CType(sender, Control)
            Else
                ErrorProvider1.SetError(sender, Nothing)
            End If
        Else
            If Not entidad.CondicionIvaValida(cbxIva.Text, mtbCuil.Text, False) Then
                ErrorProvider1.SetError(sender, "Debe tener un CUIL válido")
                controlValidado = CType(sender, Control)
                e.Cancel = True
            Else
                ErrorProvider1.SetError(sender, Nothing)
            End If
        End If
    End Sub

#End Region

#Region "Categoria Cliente"
    Private Sub cbxCategoria_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbxCategoria.Validating

        ' Required only when the configuration shows categories and the checkbox is ticked. Both
        ' no selected item and a SelectedValue of 0 count as missing.
        If cfg_Configuracion.Param_MOSTRAR_CATEGORIA_CLIENTE AndAlso chkCategoria.Checked AndAlso (cbxCategoria.SelectedItem Is Nothing OrElse cbxCategoria.SelectedValue = 0) Then
            ErrorProvider1.SetError(sender, "Indique la categoría")
            controlValidado = CType(sender, Control)
            e.Cancel = True
        Else
            ErrorProvider1.SetError(sender, Nothing)
        End If
    End Sub
#End Region

    Private Sub cbxiibb_Validating(sender As Object, e As CancelEventArgs) Handles cbxiibb.Validating
        ' The placeholder text marks an unchosen value. A hidden combo never fails.
        If cbxiibb.Visible = True AndAlso cbxiibb.Text = "(Seleccionar Dato)" Then
            ErrorProvider1.SetError(sender, "Indique el dato.")
            e.Cancel = True
            controlValidado = CType(sender, Control)
        Else
            ErrorProvider1.SetError(sender, Nothing)
        End If
    End Sub

    Private Sub btnModificarDatos_Click(sender As Object, e As EventArgs) Handles btnModificarDatos.Click
        ' Opens another instance of this form for the destination client of the current row's
        ' relation, so a current row must exist.
        Dim frmEntidad As Form = modPermisos.ClsPermisos.loadForm(New FrmAsociado((CType(Me.dgvPersonasRelacionadas.CurrentRow.DataBoundItem, relacion).Entidad_destino.Cliente)), False)
        ' MdiParent is cleared because ShowDialog cannot show an MDI child.
        frmEntidad.MdiParent = Nothing

        If frmEntidad.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Invalidar relaciones de la entidad en curso.
            Cls.Cliente.lst_Relacion = Nothing

            Call ReiniciarGrid()

            ' Calls the search button's Validating handler directly to reload the relations after
            ' the edit.
            Me.btnBuscar_Validating(Me.btnBuscar, New ComponentModel.CancelEventArgs())
        End If
    End Sub

    Private Sub btnAutorizarEditLegajo_Click(sender As Object, e As EventArgs) Handles btnAutorizarEditLegajo.Click
        ' Once the authorization succeeds, both legajo fields are unlocked and the icon switches
        ' to the open lock.
        If modPermisos.ClsPermisos.EstaAutorizadoPara(modEntities.ClsVariablesSesion.Instancia.Usuario, "EDITAR LEGAJO CLIENTE", True, "", "Autorizar la edición manual del legajo del cliente.") Then
            txtPrefijoLegajo.Enabled = True
            txtLegajo.Enabled = True

            Me.btnAutorizarEditLegajo.Image = My.Resources.Resources.lock_open

            'Obtener como sugerencia EL ÚLTIMO LEGAJO ASIGNADO AL CLIENTE
            If modEntities.cfg_Configuracion.Param_RETORNA_ULTIMO_LEGAJO_CLIENTE AndAlso Cls.Cliente.entidad_id > 0 Then
                If MessageBox.Show("¿Desea obtener el último legajo del cliente?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                    txtLegajo.Text = Cls.Cliente.ReturnLastNroLegajo(longitudPrefijo, nroPrefijo)
                End If
            End If
        End If
    End Sub

    Private Sub txtPrefijoLegajo_Leave(sender As Object, e As EventArgs) Handles txtPrefijoLegajo.Leave
        ' Runs only for non-blank text and only when legajos are in use. The prefix is padded with
        ' "0" to the width in longitudPrefijo.
        If Not String.IsNullOrWhiteSpace(txtPrefijoLegajo.Text) AndAlso cfg_Configuracion.Param_USA_LEGAJO_CLIENTE Then
            txtPrefijoLegajo.Text = FuncUtiles.CerosAIzq(txtPrefijoLegajo.Text, longitudPrefijo, "0", True)
        End If
    End Sub

    Private Sub txtLegajo_Leave(sender As Object, e As EventArgs) Handles txtLegajo.Leave
        ' Same treatment for the number, using the width in longitudNumericoLegajo.
        If Not String.IsNullOrWhiteSpace(txtLegajo.Text) AndAlso cfg_Configuracion.Param_USA_LEGAJO_CLIENTE Then
            txtLegajo.Text = FuncUtiles.CerosAIzq(txtLegajo.Text, longitudNumericoLegajo, "0", True)
        End If
    End Sub

    Private Sub chkBloquearCliente_CheckedChanged(sender As Object, e As EventArgs) Handles chkBloquearCliente.CheckedChanged
        ' The date panel is shown and enabled together with the checkbox, so a hidden date is
        ' never editable.
        If chkBloquearCliente.Checked Then
            Me.pnlFechaBloqueo.Visible = True
            Me.pnlFechaBloqueo.Enabled = True
        Else
            Me.pnlFechaBloqueo.Visible = False
            Me.pnlFechaBloqueo.Enabled = False
        End If
    End Sub

    Private Sub btnAutorizarBloquearCliente_Click(sender As Object, e As EventArgs) Handles btnAutorizarBloquearCliente.Click
        ' Authorization only enables the blocking controls. Ticking the box and picking the date
        ' remain separate user steps.
        If modPermisos.ClsPermisos.EstaAutorizadoPara(modEntities.ClsVariablesSesion.Instancia.Usuario, "BLOQUEAR CLIENTE", True, "", "Autorizar el bloqueo del cliente.") Then
            Me.chkBloquearCliente.Enabled = True
            Me.lblApartirDe.Enabled = True
            Me.dtpFechaBloqueo.Enabled = True
        End If
    End Sub
End Class
