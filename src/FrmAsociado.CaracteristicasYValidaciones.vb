' Event handlers and validators for the client edit form, all working on the shared Cls object and
' the child lists of its current client. Removal handlers follow one pattern: a row never stored
' (id 0) is taken out of its list, while a stored row stays in the list with EstadoFila set to
' "D". Afterwards the grid is rebound to a filtered copy of the list. SelectionChanged handlers
' keep Cls's "current" item in step with the grids, and the removal handlers depend on that item,
' so a row has to be selected first. The Validating handlers ask
' cliente.ValidaPropiedadObligatoria whether a field is mandatory, show or clear an ErrorProvider
' message, cancel the focus change on failure and record the failing control in controlValidado.
Imports modEntidad.clases
Imports modEntities
Imports modEntities.ClsVisibilidad
Imports modEstilos.ClsEstilo
Imports modFunciones.ClsFecha
Imports modFunciones.FuncUtiles
Imports modImagenes
Imports modPermisos
Imports modWebServices

Partial Public Class FrmAsociado
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cls.EntidadCaracteristica is overwritten for each selected row, so when the loop ends it
    ''' holds the last row processed.
    ''' </summary>
    Private Sub btnQuitarCaracteristica_Click(sender As Object, e As EventArgs) Handles btnQuitarCaracteristica.Click
        For Each dgvrCarac As DataGridViewRow In dgvEntidadCaracteristicas.SelectedRows
            Cls.EntidadCaracteristica = CType(dgvrCarac.DataBoundItem, entidad_caracteristica)

            ' An entidad_id of 0 marks a characteristic not yet tied to a stored entity, so it is
            ' removed outright instead of being marked "D".
            If Cls.EntidadCaracteristica.entidad_id = 0 Then
                Cls.Cliente.Entidad.lstEntidadCaracteristica.Remove(Cls.EntidadCaracteristica)
            Else
                Cls.EntidadCaracteristica.EstadoFila = "D"c
            End If
        Next
        ' The rebind is needed because FindAll returns a new list, and the grid would otherwise
        ' keep showing the old rows. The filter trims and upper-cases the type, so " diagnostico "
        ' still matches, and it also drops rows marked "D".
        dgvEntidadCaracteristicas.DataSource = Cls.Cliente.Entidad.lstEntidadCaracteristica.FindAll(Function(x) x.Caracteristica.tipo.Trim.ToUpper = "DIAGNOSTICO" AndAlso x.EstadoFila <> "D").ToList
    End Sub

    ''' <summary>
    ''' Keeps Cls.ClienteIntolerancias on the binding source's current item, which
    ''' EliminarToolStripMenuItem_Click then deletes. When the grid has no rows the item is cleared.
    ''' </summary>
    Private Sub dgvProductos_SelectionChanged(sender As Object, e As EventArgs) Handles dgvProductos.SelectionChanged
        If dgvProductos.RowCount > 0 Then
            Cls.ClienteIntolerancias = CType(Me.bgsIntoleranciaProductos(Me.bgsIntoleranciaProductos.Position), Global.modEntities.cliente_intolerancias)
        Else
            Cls.ClienteIntolerancias = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current intolerance. An unsaved item (id 0) is removed from
    ''' Cls.lstClienteIntolerancias, and a stored one is marked "D".
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
        If bgsIntoleranciaProductos.Position > -1 Then
            If Cls.ClienteIntolerancias.id = 0 Then
                Cls.lstClienteIntolerancias.Remove(Cls.ClienteIntolerancias)
            Else
                Cls.ClienteIntolerancias.EstadoFila = "D"c
            End If
            ' The filter also hides items whose cliente_intolerancia_producto_id is 0 or less, so
            ' only product-linked intolerances come back into view. ResetBindings(False) refreshes
            ' the values without re-reading the schema.
            bgsIntoleranciaProductos.DataSource = Cls.lstClienteIntolerancias.FindAll(Function(x) x.EstadoFila <> "D" And x.cliente_intolerancia_producto_id > 0)
            bgsIntoleranciaProductos.ResetBindings(False)
        End If
    End Sub

    ''' <summary>
    ''' Cancels the context menu when no motivation row is current, so none of its commands run
    ''' without a selection.
    ''' </summary>
    Private Sub cmsMotivaciones_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsMotivaciones.Opening
        If dgvMotivaciones.CurrentRow Is Nothing Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' On OK, the dialog's Tag is read as a List(Of fuente). One motivation is built per chosen
    ''' source, tied to the client's entity, dated with ClsMain.FechaHoy and added to
    ''' lst_Motivacion.
    ''' </summary>
    Private Sub btnFuenBuscar_Click(sender As Object, e As EventArgs) Handles btnFuenBuscar.Click
        Dim frmFuente As Form = ClsPermisos.loadForm(New DlgFuente, True)

        If (frmFuente.ShowDialog = Windows.Forms.DialogResult.OK) Then
            For Each fte As fuente In (CType(frmFuente.Tag, List(Of fuente)))
                Cls.Motivacion = Nothing
                With Cls.Motivacion
                    .entidad_id = Cls.Cliente.entidad_id
                    .Fuente = fte
                    .fuente_id = .Fuente.id
                    .fecha_alta = ClsMain.FechaHoy
                End With
                Cls.Cliente.lst_Motivacion.Add(Cls.Motivacion)
            Next
            ' Rebinding to a filtered copy shows the new motivations and keeps rows marked "D"
            ' hidden.
            Me.dgvMotivaciones.DataSource = Cls.Cliente.lst_Motivacion.FindAll(Function(x) x.EstadoFila <> "D").ToList
        End If
    End Sub

    ''' <summary>
    ''' Acts on Cls.Motivacion, which dgvMotivaciones_SelectionChanged set. The motivation is marked
    ''' "D" whether or not it was ever stored, so it stays in lst_Motivacion.
    ''' </summary>
    Private Sub btnQuitarMotivacion_Click(sender As Object, e As EventArgs) Handles btnQuitarMotivacion.Click
        Cls.Motivacion.EstadoFila = "D"c
        Me.dgvMotivaciones.DataSource = Cls.Cliente.lst_Motivacion.FindAll(Function(x) x.EstadoFila <> "D").ToList
    End Sub

    ''' <summary>
    ''' Tracks the current grid row so btnQuitarMotivacion_Click knows which motivation to remove.
    ''' </summary>
    Private Sub dgvMotivaciones_SelectionChanged(sender As Object, e As EventArgs) Handles dgvMotivaciones.SelectionChanged
        If dgvMotivaciones.CurrentRow IsNot Nothing Then
            Cls.Motivacion = CType(dgvMotivaciones.CurrentRow.DataBoundItem(), Global.modEntities.motivacion)
        Else
            Cls.Motivacion = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Clearing the nodes before Cls rebuilds the tree keeps repeated calls from duplicating nodes.
    ''' </summary>
    Public Sub InicializarArbol()
        Me.trvCategoriaCliente.Nodes.Clear()
        Cls.ArmarArbolClienteCategorias(trvCategoriaCliente)
    End Sub

    ''' <summary>
    ''' After Cls applies its check rule, a checked node is expanded and its check state is copied
    ''' to each direct child. Setting a child's Checked raises AfterCheck again, so the change
    ''' cascades through every level below the node.
    ''' </summary>
    Private Sub trvCategoriaCliente_AfterCheck(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles trvCategoriaCliente.AfterCheck
        Cls.ControlarCheckCategoria(e.Node)
        If e.Node.Checked Then
            e.Node.Expand()
        End If
        For Each un_trev As System.Windows.Forms.TreeNode In e.Node.Nodes
            un_trev.Checked = e.Node.Checked
        Next un_trev
    End Sub

    Private Sub HobbieTreeView_AfterCheck(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles HobbieTreeView.AfterCheck
        Cls.ControlarCheckHobbie(e.Node)
    End Sub
    ''' <summary>
    ''' The fonts are compared against sender, so the link that raised the event turns bold 8pt and
    ''' the other two regular 7pt. The Static fonts are created once and reused on later clicks. The
    ''' age is shown in lblEdad and the date picker is hidden.
    ''' </summary>
    Private Sub lnkEdad_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkEdad.LinkClicked
        Static LetraNormal As New System.Drawing.Font("Verdana", 7, System.Drawing.FontStyle.Regular)
        Static LetraNegrita As New System.Drawing.Font("Verdana", 8, System.Drawing.FontStyle.Bold)
        Me.lnkEdad.Font = IIf(sender Is lnkEdad, LetraNegrita, LetraNormal)
        Me.lklCumpleaños.Font = IIf(sender Is lklCumpleaños, LetraNegrita, LetraNormal)
        Me.lklNacimiento.Font = IIf(sender Is lklNacimiento, LetraNegrita, LetraNormal)
        Me.lblEdad.Visible = True
        Dim edad As Integer
        ' Age is the number of whole years elapsed since the birth date.
        edad = Today.Year - dtpFechaNacimiento.Value.Year
        ' Subtracts a year when this year's birthday is still ahead. Example: born in December of
        ' year Y, today in June of Y+24 gives 24; Today.AddYears(-24) falls in June of Y, the
        ' birth date is later, so the age becomes 23.
        If dtpFechaNacimiento.Value.Date > Today.AddYears(-edad) Then edad -= 1
        Me.lblEdad.Text = edad.ToString & "  años"

        Me.dtpFechaNacimiento.Visible = False


    End Sub


    ''' <summary>
    ''' Loads tab contents lazily. The dynamic characteristics are initialised through their Shown
    ''' handler only while cargarCaractDinam is set, and the photos are redrawn only while
    ''' refrescarImagenes is set. Each flag is then cleared, so the work runs once per request.
    ''' </summary>
    Private Sub tbcAsociado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tbcAsociado.SelectedIndexChanged

        If Not frmCaracDim Is Nothing AndAlso tbcAsociado.SelectedTab Is frmCaracDim.tbpCaracteristicas Then
            If cargarCaractDinam Then
                frmCaracDim.FrmCaracteristicasDinam_Shown(Nothing, Nothing)
                cargarCaractDinam = False
            End If
        ElseIf Not frmImgAdm Is Nothing AndAlso tbcAsociado.SelectedTab Is frmImgAdm.tbpImagenes Then
            If refrescarImagenes Then
                refrescarImagenes = False
                frmImgAdm.MostrarFotos()
            End If
        End If

    End Sub

    Private Sub btnVerZoom_Click(sender As Object, e As EventArgs) Handles btnVerZoom.Click
        ' nroFoto is 1-based and 0 means no photo. The viewer opens only when nroFoto is between 1
        ' and the count of photos not marked "D". Example: nroFoto 2 with three live photos opens
        ' index 1 of the filtered list.
        Dim hayFotos As Boolean = (Me.nroFoto > 0)
        hayFotos = hayFotos And Cls.Cliente.lstFoto.FindAll(Function(x) x.EstadoFila <> "D").Count > 0
        Dim nrofot As Integer = Me.nroFoto
        Dim cantFotos As Integer = Cls.Cliente.lstFoto.FindAll(Function(x) x.EstadoFila <> "D").Count
        Dim tieneFotos As Boolean = hayFotos And nrofot <= cantFotos

        If tieneFotos Then
            Dim fotoActual As foto = Cls.Cliente.lstFoto.FindAll(Function(x) x.EstadoFila <> "D")(nroFoto - 1)
            Dim f As New FrmVerFoto(fotoActual)
            f.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' The client's characteristics with prefix "DIETA." are handed to ClsCaracteristica, which
    ''' marks them as selected among the controls in flpDietas. For a new client (id 0) whose
    ''' country is Argentina, a tooltip on mtbCuil stays up for 7000 ms.
    ''' </summary>
    Private Sub FrmAsociado_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Dim lstDietas As List(Of caracteristica) = Cls.Cliente.lstEntidadCaracteristica.FindAll(Function(x) x.Caracteristica.vPrefijoTipo = "DIETA.").Select(Function(x) x.Caracteristica).ToList

        Dim caracteristicaCls = New ClsCaracteristica
        caracteristicaCls.lstCaracteristicasSelec = lstDietas
        caracteristicaCls.setCaracteristicasSeleccionadas(flpDietas.Controls)

        If Cls.Cliente.id = 0 AndAlso cbxPais.Text.ToUpper = "ARGENTINA" Then
            ToolTipDatosAfip.Show("Ingrese un CUIT/CUIL para buscar los datos en los registros de AFIP.", mtbCuil, 7000)
        End If
    End Sub

    ''' <summary>
    ''' Any close without DialogResult OK, including Escape from FrmAsociado_KeyDown, asks for
    ''' confirmation. No cancels the close; Yes sets lst_Telefono to Nothing and lets the form
    ''' close.
    ''' </summary>
    Private Sub FrmAsociado_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult <> Windows.Forms.DialogResult.OK Then
            Dim result As DialogResult
            result = MessageBox.Show("¿Está seguro de que desea cerrar sin guardar los datos?",
                                     "Atención",
                                     MessageBoxButtons.YesNo,
                                     MessageBoxIcon.Warning)
            If result = System.Windows.Forms.DialogResult.No Then
                e.Cancel = True
            Else
                Cls.Cliente.lst_Telefono = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rejects the placeholder "Sin Especificar", cancels the focus change and switches to
    ''' tabAsociado so the error can be seen.
    ''' </summary>
    Private Sub cbxSexo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbxSexo.Validating
        If cbxSexo.SelectedValue = "Sin Especificar" Then
            Me.ErrorProvider1.SetError(cbxSexo, "Debe seleccionar un sexo")
            e.Cancel = True
            Me.tbcAsociado.SelectedTab = tabAsociado
        Else
            Me.ErrorProvider1.SetError(cbxSexo, Nothing)
        End If
    End Sub
    Private Sub cbxEstadoCivil_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbxEstadoCivil.Validating
        If cbxEstadoCivil.SelectedValue = "Sin Especificar" Then
            Me.ErrorProvider1.SetError(cbxEstadoCivil, "Debe seleccionar un estado civil")
            e.Cancel = True
            Me.tbcAsociado.SelectedTab = tabAsociado
        Else
            Me.ErrorProvider1.SetError(cbxEstadoCivil, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Runs after every data binding of the phone grid, so ocultarTelfonosEliminados is applied
    ''' again on each rebind.
    ''' </summary>
    Private Sub DGVlst_Telefono_DataBindingComplete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles DGVlst_Telefono.DataBindingComplete
        ocultarTelfonosEliminados()
    End Sub

    ''' <summary>
    ''' A click in the porDefecto column toggles vAdicPredeterminado on the bound phone. Any row not
    ''' marked "N" is then set to "U", while new rows keep "N".
    ''' </summary>
    Private Sub DGVlst_Telefono_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVlst_Telefono.CellClick
        If DGVlst_Telefono.CurrentRow Is Nothing = False Then
            If e.ColumnIndex = Me.porDefecto.Index Then
                CType(DGVlst_Telefono.CurrentRow.DataBoundItem, telefono).vAdicPredeterminado = Not CType(DGVlst_Telefono.CurrentRow.DataBoundItem, telefono).vAdicPredeterminado
                If CType(DGVlst_Telefono.CurrentRow.DataBoundItem, telefono).EstadoFila <> "N" Then
                    CType(DGVlst_Telefono.CurrentRow.DataBoundItem, telefono).EstadoFila = "U"c
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form through the FormClosing confirmation. The key recognised by
    ''' PresionoPrueba toggles the shared ClsVisibilidad.visiblePrueba flag and reapplies it to this
    ''' form's controls.
    ''' </summary>
    Private Sub FrmAsociado_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf PresionoPrueba(e) Then
            ClsVisibilidad.visiblePrueba = Not ClsVisibilidad.visiblePrueba
            ClsVisibilidad.MostrarOcultarPrueba(Me)
        End If
    End Sub

    ''' <summary>
    ''' traerFotosWS is cleared before the fetch. When UsaFotosWebService is off, nothing changes.
    ''' </summary>
    Private Sub TraerFotosWebService()
        If Cls.UsaFotosWebService Then
            traerFotosWS = False
            ClsFoto.GetWsFotos(Cls.Cliente.lstFoto, True)
        End If
    End Sub
    ''' <summary>
    ''' Example: "Apellido" yields "Apellido es un Dato Obligatorio". No return type is declared, so
    ''' the function returns Object.
    ''' </summary>
    Private Function getMensajeObligatorio(campo As String)
        Return campo + " es un Dato Obligatorio"
    End Function

    ''' <summary>
    ''' Text.Length is checked without trimming, so a surname of only spaces passes. Unlike
    ''' txtNombre, this validator does not switch tabs.
    ''' </summary>
    Private Sub txtApellido_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtApellido.Validating
        If Global.modEntities.cliente.ValidaPropiedadObligatoria("apellido") AndAlso Me.txtApellido.Text.Length = 0 Then
            Me.ErrorProvider1.SetError(Me.txtApellido, getMensajeObligatorio("Apellido"))
            e.Cancel = True
        Else
            Me.ErrorProvider1.SetError(Me.txtApellido, Nothing)
        End If
    End Sub

    Private Sub txtNombre_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtNombre.Validating
        If Global.modEntities.cliente.ValidaPropiedadObligatoria("nombre") AndAlso Me.txtNombre.Text.Length = 0 Then
            Me.ErrorProvider1.SetError(Me.txtNombre, getMensajeObligatorio("Nombre"))
            e.Cancel = True
            Me.tbcAsociado.SelectedTab = tabAsociado
        Else
            Me.ErrorProvider1.SetError(Me.txtNombre, Nothing)
        End If

    End Sub

    Private Sub mtbCuil_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles mtbCuil.Validating
        ' Fails only when CUIT/DNI is mandatory, mtbCuil is empty and the document is missing. The
        ' dashes are stripped and the text trimmed, so a mask showing only separators counts as
        ' empty. A document that is non-numeric or has Val 0 counts as missing.
        If Global.modEntities.cliente.ValidaPropiedadObligatoria("cuitOdni") And mtbCuil.Text.Replace("-", "").Trim.Length = 0 And (Not IsNumeric(txtDocumento.Text) OrElse Val(txtDocumento.Text) = 0) Then
            Me.ErrorProvider1.SetError(sender, getMensajeObligatorio("CUIT o DNI"))
            e.Cancel = True
        ElseIf mtbCuil.Text.Replace("-", "").Trim.Length > 0 AndAlso Not CuitValido(Me.mtbCuil.Text) Then
            Me.ErrorProvider1.SetError(sender, "El CUIL no es válido")
            e.Cancel = True
        Else
            Me.ErrorProvider1.SetError(sender, Nothing)
            ' On success cbxIva is revalidated with a throwaway CancelEventArgs, so its outcome
            ' cannot cancel this event.
            Me.cbxIva_Validating(cbxIva, New ComponentModel.CancelEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The first branch is the same mandatory rule as mtbCuil_Validating, seen from the document
    ''' field.
    ''' </summary>
    Private Sub txtDocumento_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtDocumento.Validating
        If Global.modEntities.cliente.ValidaPropiedadObligatoria("cuitOdni") AndAlso mtbCuil.Text.Replace("-", "").Trim.Length = 0 AndAlso (Not IsNumeric(txtDocumento.Text) OrElse Val(txtDocumento.Text) = 0) Then
            Me.ErrorProvider1.SetError(sender, getMensajeObligatorio("CUIT o DNI"))
            e.Cancel = True
            controlValidado = sender
        ElseIf (Not IsNumeric(txtDocumento.Text) OrElse Val(txtDocumento.Text) = 0) And dniRecordar Then
            Me.ErrorProvider1.SetError(txtDocumento, getMensajeObligatorio("CUIT o DNI"))
            controlValidado = sender
            dniRecordar = False
        Else
            Me.ErrorProvider1.SetError(txtDocumento, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Trim makes an address of only spaces count as empty. The first branch applies the entity's
    ''' mandatory rule.
    ''' </summary>
    Private Sub txtDomicilio_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtDomicilio.Validating
        If Global.modEntities.cliente.ValidaPropiedadObligatoria("domicilio") AndAlso Me.txtDomicilio.Text.Trim.Length = 0 Then
            Me.ErrorProvider1.SetError(Me.txtDomicilio, getMensajeObligatorio("Domicilio"))
            e.Cancel = True
            controlValidado = sender
        ElseIf Global.modEntities.parametro.GetValor("USA CLIENTE SUCURSAL", "0", "Si el sistema maneja sucursales para clientes") = 1 And Me.txtDomicilio.Text.Trim.Length = 0 Then
            Me.ErrorProvider1.SetError(Me.txtDomicilio, "Recuerde Colocar el Domicilio")
            e.Cancel = True
            controlValidado = sender
        Else
            Me.ErrorProvider1.SetError(Me.txtDomicilio, Nothing)
        End If
    End Sub

    Private Sub DGVlst_Telefono_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles DGVlst_Telefono.Validating
        Dim ValidaTelefono As Boolean = Global.modEntities.cliente.ValidaPropiedadObligatoria("v_telefonos")
        ' When phones are mandatory, validation fails if the binding source is empty or every
        ' phone in lst_Telefono is marked "D". Or evaluates both operands.
        If ValidaTelefono And (bgsTelefono.Count = 0 Or Cls.Cliente.lst_Telefono.Find(Function(x) x.EstadoFila <> "D") Is Nothing) Then
            Me.ErrorProvider1.SetError(Me.DGVlst_Telefono, getMensajeObligatorio("Teléfono/s"))
            e.Cancel = True
            controlValidado = sender
        Else
            Me.ErrorProvider1.SetError(Me.DGVlst_Telefono, Nothing)
        End If
    End Sub

    Private Sub lstMail_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lstMail.Validating
        Dim validaMail As Boolean = Global.modEntities.cliente.ValidaPropiedadObligatoria("v_emails")
        ' Same rule as the phones, applied to the mail binding source and lstMail.
        If validaMail And (bgsEmail.Count = 0 Or Cls.Cliente.lstMail.Find(Function(x) x.EstadoFila <> "D") Is Nothing) Then
            Me.ErrorProvider1.SetError(Me.lstMail, getMensajeObligatorio("Mail/s"))
            e.Cancel = True
            controlValidado = sender
        Else
            Me.ErrorProvider1.SetError(Me.lstMail, Nothing)
        End If
    End Sub

    Private Sub dtpFechaNacimiento_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dtpFechaNacimiento.Validating
        ' The error is cleared first, and nothing is checked while chkFechaNacimiento is
        ' unchecked; chkFechaNacimiento_Validating handles that case.
        Me.ErrorProvider1.SetError(dtpFechaNacimiento, Nothing)
        If chkFechaNacimiento.Checked Then
            ' Fails when the birth date is mandatory, the birthday is not mandatory and the
            ' lklNacimiento link has never been visited.
            If Global.modEntities.cliente.ValidaPropiedadObligatoria("fecha_nacimiento") And Not modEntities.cliente.ValidaPropiedadObligatoria("v_cumpleanios") And Not lklNacimiento.LinkVisited Then
                Me.ErrorProvider1.SetError(dtpFechaNacimiento, getMensajeObligatorio("Fecha de Nacimiento"))
                e.Cancel = True
            ElseIf lklNacimiento.LinkVisited Then
                ' Once lklNacimiento has been visited, a date after the session's FechaHoy is
                ' rejected if either the birth date or the birthday is mandatory.
                If (modEntities.cliente.ValidaPropiedadObligatoria("fecha_nacimiento") Or modEntities.cliente.ValidaPropiedadObligatoria("v_cumpleanios")) AndAlso dtpFechaNacimiento.Value.Date > Global.modEntities.ClsVariablesSesion.Instancia.FechaHoy Then
                    ErrorProvider1.SetError(dtpFechaNacimiento, "Indique una fecha válida.")
                    e.Cancel = True
                    controlValidado = sender
                ElseIf modEntities.cliente.ValidaPropiedadObligatoria("fecha_nacimiento") AndAlso dtpFechaNacimiento.Value.Date > Global.modEntities.ClsVariablesSesion.Instancia.FechaHoy Then
                    ErrorProvider1.SetError(dtpFechaNacimiento, "Indique una fecha válida.")
                    e.Cancel = True
                    controlValidado = sender
                End If
            ElseIf lklCumpleaños.LinkVisited Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' With the box unchecked, the message names whatever is mandatory. When both the birth date
    ''' and the birthday are mandatory, the message is "Fecha de Nacimiento o Cumpleaños".
    ''' </summary>
    Private Sub chkFechaNacimiento_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkFechaNacimiento.Validating
        Me.ErrorProvider1.SetError(chkFechaNacimiento, Nothing)
        If Not chkFechaNacimiento.Checked Then
            If Global.modEntities.cliente.ValidaPropiedadObligatoria("fecha_nacimiento") AndAlso modEntities.cliente.ValidaPropiedadObligatoria("v_cumpleanios") Then
                Me.ErrorProvider1.SetError(chkFechaNacimiento, getMensajeObligatorio("Fecha de Nacimiento o Cumpleaños"))
                e.Cancel = True
                controlValidado = sender
            ElseIf Global.modEntities.cliente.ValidaPropiedadObligatoria("fecha_nacimiento") Then
                Me.ErrorProvider1.SetError(chkFechaNacimiento, getMensajeObligatorio("Fecha de Nacimiento"))
                e.Cancel = True
                controlValidado = sender
            ElseIf modEntities.cliente.ValidaPropiedadObligatoria("v_cumpleanios") Then
                Me.ErrorProvider1.SetError(chkFechaNacimiento, getMensajeObligatorio("Cumpleaños"))
                e.Cancel = True
                controlValidado = sender
            End If
        End If
    End Sub
    ''' <summary>
    ''' Never sets e.Cancel, so focus can still leave the tree. It only shows the error and selects
    ''' TabFidelizacion by name.
    ''' </summary>
    Private Sub trvCategoriaCliente_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles trvCategoriaCliente.Validating
        If CategoriaValida() Then
            Me.ErrorProvider1.SetError(Me.trvCategoriaCliente, Nothing)
        Else
            Me.ErrorProvider1.SetError(Me.trvCategoriaCliente, "Debe ingresar una categoria")
            Me.tbcAsociado.SelectTab("TabFidelizacion")
            controlValidado = sender
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the TabFidelizacion page has been removed from the tab control. Otherwise
    ''' it needs at least one category not marked "D", so an empty list returns False.
    ''' </summary>
    Private Function CategoriaValida() As Boolean
        If Not tbcAsociado.TabPages.Contains(TabFidelizacion) Then Return True
        Dim esValida As Boolean = False
        For Each unCliCat As cliente_cliente_cat In Cls.Cliente.lst_ClienteClienteCat
            If unCliCat.EstadoFila <> "D" Then
                esValida = True
            End If
        Next
        Return esValida
    End Function

    Private Sub cbxLocalidad_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cbxLocalidad.Validating
        ' A SelectedValue of 0 means no locality is chosen.
        If cbxLocalidad.SelectedValue = 0 Then
            Me.ErrorProvider1.SetError(Me.cbxLocalidad, "Seleccione la localidad")
            e.Cancel = True
            controlValidado = sender
        Else
            ' Also rejects text edited after a choice. If the typed text differs from the selected
            ' item's nombre, even only in letter case, the locality counts as unselected.
            If CType(cbxLocalidad.SelectedItem, localidad).nombre <> cbxLocalidad.Text Then
                Me.ErrorProvider1.SetError(Me.cbxLocalidad, "Seleccione la localidad")
                e.Cancel = True
                controlValidado = sender
            Else
                Me.ErrorProvider1.SetError(Me.cbxLocalidad, Nothing)
            End If
        End If

    End Sub

End Class
