' Manages the member form's profile photos, links to other entities, bank accounts, job data,
' nutrition and medical diagnoses, all kept in memory under Cls.Cliente. Rows are flagged through
' EstadoFila (for example "D") instead of removed, and grids are rebound to freshly filtered
' copies that leave out "D" rows. Photo browsing shares the 1-based field nroFoto, which indexes
' the list from getLstFotoPerfil and is painted by MostrarFoto. The webcam buttons follow Iniciar,
' then Capturar, then Confirmar or Descartar, with Detener cancelling. Relationship editing shares
' lblEntidadBuscada.Tag and seEstaModificandoLineaRelacion between search, add, modify and
' ReiniciarGrid.
Option Infer On
Option Explicit On


Imports System.ComponentModel
Imports modEntities
Imports modEntidad.My.Resources
Imports modFunciones.FuncFechas
Imports modFunciones.FuncImg
Imports modFunciones.FuncUtiles
Imports modGeografia
Imports modImagenes
Imports modReportes
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Newtonsoft.Json.Linq
Imports modEntidad.Cls
Imports System.Data.Entity
Imports System.Data
Imports modTesoreria.modTesoreria
Imports System.Drawing

Partial Public Class FrmAsociado
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Hides grid rows whose phone has EstadoFila "D", assuming grid row vI and binding source item
    ''' vI are the same phone. Suspending binding around the change lets a row be hidden even when
    ''' it is the current row of the binding source.
    ''' </summary>
    Private Sub ocultarTelfonosEliminados()
        Dim vI As Integer = 0
        For vI = 0 To bgsTelefono.Count - 1
            Dim vTelefono As telefono = CType(bgsTelefono.Item(vI), telefono)
            If CStr(vTelefono.EstadoFila) = "D" Then
                DGVlst_Telefono.DataSource.suspendbinding()
                DGVlst_Telefono.Rows(vI).Visible = False
                DGVlst_Telefono.DataSource.resumebinding()
            End If
        Next
    End Sub

    ''' <summary>
    ''' NewImage replaces the picture box content. If it gives Nothing, MostrarFoto puts back the
    ''' current photo or the placeholder. Otherwise ConfirmoFoto stores the image as a new photo and
    ''' selects it.
    ''' </summary>
    Private Sub PbFoto_Click(sender As Object, e As EventArgs) Handles pbFoto.Click

        pbFoto.Image = NewImage()
        'Cargo la foto

        If pbFoto.Image Is Nothing Then
            MostrarFoto()
        Else
            Dim vFoto As New foto
            ConfirmoFoto()
            MostrarFoto()
        End If
    End Sub

    Private Sub lblFotoQuitar_Click(sender As Object, e As EventArgs) Handles lblFotoQuitar.Click
        ' A zero position means no stored photo is shown, so there is nothing to delete.
        If nroFoto <= 0 Then
            Exit Sub
        End If
        If MessageBox.Show("¿Está seguro de que desea eliminar la foto?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ' The list is rebuilt here with the same filter and order that MostrarFoto used, so
            ' nroFoto - 1 points at the photo on screen.
            Dim foto = getLstFotoPerfil()(nroFoto - 1)
            If foto IsNot Nothing Then
                ' The photo is only flagged, which is enough for getLstFotoPerfil to drop it from
                ' now on.
                foto.EstadoFila = "D"
                ' Reuses the previous-photo handler to step back. Deleting photo 3 of 3 leaves 2
                ' photos and shows photo 2. Deleting photo 1 wraps to the new count. With no
                ' photos left, nroFoto becomes 0 and the placeholder appears.
                pbxFotoPrev_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The capture controls appear and the arrows are disabled only if the camera actually started,
    ''' so browsing cannot replace the live preview.
    ''' </summary>
    Private Sub btnFotoIniciar_Click(sender As Object, e As EventArgs) Handles btnFotoIniciar.Click
        If WebCam.Iniciar(pbFoto) Then
            btnFotoDetener.Visible = True
            btnFotoIniciar.Visible = False
            btnFotoCapturar.Visible = True
            btnFotoDescartar.Visible = False
            btnFotoConfirmar.Visible = False
            pbxFotoNext.Enabled = False
            pbxFotoPrev.Enabled = False
            lblNumImg.Visible = False
        End If
    End Sub
    Private Sub btnFotoCapturar_Click(sender As Object, e As EventArgs) Handles btnFotoCapturar.Click
        ' Freezes a frame into pbFoto, and the user then chooses between confirm and discard.
        WebCam.Capturar(pbFoto)
        btnFotoCapturar.Visible = False
        btnFotoDescartar.Visible = True
        btnFotoConfirmar.Visible = True

    End Sub

    Private Sub btnFotoConfirmar_Click(sender As Object, e As EventArgs) Handles btnFotoConfirmar.Click
        ' ConfirmoFoto stores pbFoto.Image before WebCam.Confirmar runs. The final MostrarFoto
        ' enables the arrows again when there is a photo.
        If ConfirmoFoto() Then
            WebCam.Confirmar(pbFoto)
            btnFotoIniciar.Visible = True
            btnFotoCapturar.Visible = False
            btnFotoDetener.Visible = False
            btnFotoDescartar.Visible = False
            btnFotoConfirmar.Visible = False
            pbxFotoNext.Visible = True
            pbxFotoPrev.Visible = True
            MostrarFoto()
        End If
    End Sub

    Private Sub btnFotoDescartar_Click(sender As Object, e As EventArgs) Handles btnFotoDescartar.Click
        ' Discarding restarts the camera through the start handler, which returns to the live
        ' preview with the capture button showing.
        btnFotoIniciar_Click(Nothing, Nothing)
    End Sub

    Private Sub btnFotoDetener_Click(sender As Object, e As EventArgs) Handles btnFotoDetener.Click
        ' Stops the camera, brings back the idle buttons and arrows, and shows the stored photo
        ' again in place of the preview.
        WebCam.Cancelar()
        btnFotoIniciar.Visible = True
        btnFotoDetener.Visible = False
        btnFotoCapturar.Visible = False
        btnFotoDescartar.Visible = False
        btnFotoConfirmar.Visible = False
        pbxFotoNext.Enabled = True
        pbxFotoPrev.Enabled = True
        MostrarFoto()
    End Sub

    ''' <summary>
    ''' Builds a foto record from the image currently in pbFoto, appends it to the client's photo
    ''' list and makes it the displayed photo. The file name comes from FechaHora in "g" format,
    ''' with slashes and colons stripped out.
    ''' </summary>
    Private Function ConfirmoFoto() As Boolean
        Dim vLstFoto As List(Of foto) = getLstFotoPerfil()

        Dim xFoto As New foto
        'utilizo un nombre para el archivo para mostrar de dónde proviene la imágen
        Dim xfs As String = FechaHora.ToString("g").Replace("/", "").Replace(":", "")
        With ClsImgF
            xFoto = .CargarRegistroFoto("Captura-" & xfs & ".jpg", pbFoto.Image)
        End With

        ' The new order is one past the highest among current profile photos, or 1 if there are
        ' none. For example, orders 1, 2 and 5 give 6.
        xFoto.nro_orden = 1
        If vLstFoto.FindAll(Function(x) x.EstadoFila <> "D").Count > 0 Then
            xFoto.nro_orden = vLstFoto.FindAll(Function(x) x.EstadoFila <> "D").Max(Function(x) x.nro_orden) + 1
        End If
        ' Adds the record to the full list, which every later call to getLstFotoPerfil reads.
        Cls.Cliente.lstFoto.Add(xFoto)

        nroFoto = vLstFoto.FindAll(Function(x) x.EstadoFila <> "D").Count
        ' Takes the 1-based position of the new record in the freshly sorted list, so MostrarFoto
        ' shows the capture just taken.
        nroFoto = getLstFotoPerfil().IndexOf(xFoto) + 1
        MostrarFoto()
        Return True

    End Function

    ''' <summary>
    ''' Profile photos are those not flagged "D" and carrying no characteristic whose tipo equals
    ''' tipoCarDocumentoCli, ignoring case and edge spaces, sorted by nro_orden. A new list is built
    ''' on every call, so positions are always recomputed.
    ''' </summary>
    Private Function getLstFotoPerfil() As List(Of foto)
        Return Cls.Cliente.lstFoto.FindAll(Function(x) x.EstadoFila <> "D" AndAlso Not x.lstFotoCaracteristica.Exists(Function(y) y.Caracteristica.tipo.Trim.ToUpper = tipoCarDocumentoCli.Trim.ToUpper)).OrderBy(Function(x) x.nro_orden).ToList
    End Function

    Private Sub MostrarFoto()
        Dim vLstFoto As List(Of foto) = getLstFotoPerfil()
        ' Covers nroFoto 0 and a position left out of range after deletions. Both fall back to the
        ' persona image and hide the counter.
        If nroFoto > 0 And vLstFoto.Count > 0 And nroFoto <= vLstFoto.Count Then
            pbFoto.Image = Bytes2Image(vLstFoto(nroFoto - 1).foto)
            pbxFotoNext.Enabled = True
            pbxFotoPrev.Enabled = True
            lblNumImg.Visible = True
            ' Produces text such as "2 de 5".
            lblNumImg.Text = nroFoto & " de " & vLstFoto.Count
        Else
            pbFoto.Image = persona
            pbxFotoNext.Enabled = False
            pbxFotoPrev.Enabled = False
            lblNumImg.Visible = False
        End If
    End Sub
    Private Sub pbxFotoNext_Click(sender As Object, e As EventArgs) Handles pbxFotoNext.Click
        Dim vLstFoto As List(Of foto) = getLstFotoPerfil()
        ' Wraps forward, so photo 5 of 5 goes to 1.
        If nroFoto < vLstFoto.Count Then
            nroFoto += 1
        Else
            nroFoto = 1
        End If
        MostrarFoto()
    End Sub

    Private Sub pbxFotoPrev_Click(sender As Object, e As EventArgs) Handles pbxFotoPrev.Click
        Dim vLstFoto As List(Of foto) = getLstFotoPerfil()
        ' Wraps backward to the count. An empty list gives 0, which MostrarFoto treats as having
        ' no photo.
        If nroFoto > 1 Then
            nroFoto -= 1
        Else
            nroFoto = vLstFoto.Count
        End If
        MostrarFoto()
    End Sub
#Region " Relación "

    ''' <summary>
    ''' The Tag holds the entity picked by search or by modify. In new mode a relation marked "N" is
    ''' built with that entity, its id and the chosen type. In modify mode the existing relation is
    ''' found by reference and updated and marked "U".
    ''' </summary>
    Private Sub btnAgregarRelacion_Click(sender As Object, e As EventArgs) Handles btnAgregarRelacion.Click
        If lblEntidadBuscada.Tag Is Nothing Then Exit Sub
        Dim vEntidadBuscada As entidad = CType(lblEntidadBuscada.Tag, entidad)
        If Not seEstaModificandoLineaRelacion Then
            Dim vRelacion As New relacion

            vRelacion.Entidad_destino = vEntidadBuscada
            ' Tag is cleared so that the Validating call below clears the pending-link error.
            lblEntidadBuscada.Tag = Nothing
            vRelacion.entidad_id_Destino = vRelacion.Entidad_destino.id
            vRelacion.EstadoFila = "N"
            vRelacion.relacion = cbxTipoRelacion.Text
            Cls.Cliente.lst_Relacion.Add(vRelacion)
        Else
            ' Compares by reference with Is, which only matches because modify mode puts the
            ' relation's own destination object into the Tag.
            If Cls.Cliente.lst_Relacion.Find(Function(r) r.Entidad_destino Is vEntidadBuscada) IsNot Nothing Then
                Cls.Cliente.lst_Relacion.First(Function(r) r.Entidad_destino Is vEntidadBuscada).relacion = cbxTipoRelacion.Text
                Cls.Cliente.lst_Relacion.First(Function(r) r.Entidad_destino Is vEntidadBuscada).EstadoFila = "U"
            End If
        End If

        ReiniciarGrid()
        btnBuscar_Validating(btnBuscar, New CancelEventArgs())
    End Sub

    Private Sub btnCancelarRelacion_Click(sender As Object, e As EventArgs) Handles btnCancelarRelacion.Click


        ReiniciarGrid()
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a new list without "D" relations, clears the search selection and leaves
    ''' modify mode.
    ''' </summary>
    Private Sub ReiniciarGrid()
        dgvPersonasRelacionadas.DataSource = Cls.Cliente.lst_Relacion.Where(Function(r) r.EstadoFila <> "D").ToList()
        lblEntidadBuscada.Text = "Apellido y Nombre"
        If Cls.Cliente.lst_Relacion.Count > 0 Then
            btnCancelarRelacion.Enabled = True
        Else
            btnCancelarRelacion.Enabled = False
        End If
        btnAgregarRelacion.Enabled = False
        btnCancelarRelacion.Enabled = False
        lblEntidadBuscada.Tag = Nothing
        btnAgregarRelacion.Image = add
        btnBuscar.Enabled = True
        seEstaModificandoLineaRelacion = False
        ErrorProvider1.SetError(btnAgregarRelacion, Nothing)
        gbxEjemploRelacion.Visible = False
        lblEjemploRelacion.Text = ""
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        ' The dialog leaves out the client's own entity (only once it is saved, id > 0) and every
        ' entity already in lst_Relacion, including relations flagged "D".
        Dim lstEntidadExclida As New List(Of entidad)
        If Cls.Cliente.id > 0 Then
            lstEntidadExclida.Add(Cls.Cliente.Entidad)
        End If
        For Each r In Cls.Cliente.lst_Relacion
            If Not lstEntidadExclida.Exists(Function(x) x Is r.Entidad_destino) Then
                lstEntidadExclida.Add(r.Entidad_destino)
            End If
        Next
        Dim vDlgEntidad = New DlgEntidad(lstEntidadExclida, True)
        vDlgEntidad.MdiParent = Nothing

        If vDlgEntidad.ShowDialog() = DialogResult.OK Then

            btnBuscar_Validating(btnBuscar, New CancelEventArgs())
            If vDlgEntidad.Tag IsNot Nothing Then


                lblEntidadBuscada.Tag = vDlgEntidad.Tag
                lblEntidadBuscada.Text = DirectCast(vDlgEntidad.Tag, entidad).ApeyNom
                btnAgregarRelacion.Enabled = True
                btnCancelarRelacion.Enabled = True
                gbxEjemploRelacion.Visible = True
                ' Builds a preview sentence from the form's surname and name, the selected
                ' relation type and the chosen entity.
                lblEjemploRelacion.Text = "La entidad " & txtApellido.Text.ToUpper() & " " & txtNombre.Text.ToUpper() & " es " & cbxTipoRelacion.Text & " de la entidad " & lblEntidadBuscada.Text.ToUpper() & "."

            End If
        Else
            ' A cancelled search drops any previous selection and its error.
            lblEntidadBuscada.Text = ""
            lblEntidadBuscada.Tag = Nothing
            ErrorProvider1.SetError(btnAgregarRelacion, Nothing)
            btnAgregarRelacion.Enabled = False
            btnCancelarRelacion.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' While an entity is chosen but not yet added, the error is shown and e.Cancel keeps focus on
    ''' the search button.
    ''' </summary>
    Private Sub btnBuscar_Validating(sender As Object, e As CancelEventArgs) Handles btnBuscar.Validating
        If lblEntidadBuscada.Tag IsNot Nothing Then
            ErrorProvider1.SetError(btnAgregarRelacion, "Agregue el vínculo")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(btnAgregarRelacion, Nothing)
        End If

    End Sub

    Private Sub btnQuitarRelacion_Click(sender As Object, e As EventArgs) Handles btnQuitarRelacion.Click
        ' Requires exactly one selected row. The relation is flagged "D" and ReiniciarGrid then
        ' filters it out of the grid.
        If dgvPersonasRelacionadas.SelectedRows.Count <> 1 Then Return
        DirectCast(dgvPersonasRelacionadas.CurrentRow.DataBoundItem, relacion).EstadoFila = "D"

        ReiniciarGrid()
    End Sub

    Private Sub btnModificarRelacion_Click(sender As Object, e As EventArgs) Handles btnModificarRelacion.Click
        If dgvPersonasRelacionadas.SelectedRows.Count <> 1 Then Return
        ' The Tag receives the relation's own destination object, which the add button later looks
        ' up by reference. Search stays disabled until ReiniciarGrid runs.
        lblEntidadBuscada.Tag = DirectCast(dgvPersonasRelacionadas.CurrentRow.DataBoundItem, relacion).Entidad_destino
        lblEntidadBuscada.Text = DirectCast(dgvPersonasRelacionadas.CurrentRow.DataBoundItem, relacion).Entidad_destino.ApeyNom

        btnAgregarRelacion.Image = tilde_negra
        btnAgregarRelacion.Enabled = True
        btnCancelarRelacion.Enabled = True
        cbxTipoRelacion.SelectedItem = DirectCast(dgvPersonasRelacionadas.CurrentRow.DataBoundItem, relacion).relacion
        btnBuscar.Enabled = False
        seEstaModificandoLineaRelacion = True
        ErrorProvider1.SetError(btnAgregarRelacion, "Agregue el vínculo")
        gbxEjemploRelacion.Visible = True
        lblEjemploRelacion.Text = "La entidad " & txtApellido.Text.ToUpper() & " " & txtNombre.Text.ToUpper() & " es " & cbxTipoRelacion.Text & " de la entidad " & lblEntidadBuscada.Text.ToUpper() & "."


    End Sub

#End Region
    ''' <summary>
    ''' Mirrors the address between the personal and credit-data tabs in both directions, whichever
    ''' box was edited.
    ''' </summary>
    Private Sub txtDomicilio_TextChanged(sender As Object, e As EventArgs) Handles txtDomicilio.TextChanged, txtDomicilioDatosCrediticios.TextChanged
        If sender Is txtDomicilio Then
            txtDomicilioDatosCrediticios.Text = txtDomicilio.Text
        Else
            txtDomicilio.Text = txtDomicilioDatosCrediticios.Text
        End If

    End Sub
    Private Sub txtNroBeneficiario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNroBeneficiario.KeyPress
        ' Keystroke filter like the credit fields' filter, but with True as the third argument to
        ' contDecimal.
        e.KeyChar = contDecimal(sender, e.KeyChar, True, 2)
    End Sub

    Private Sub txt_DatCred_Decimal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIngresosDemostrables.KeyPress, txtIngresosMensuales.KeyPress, txtGravamen2.KeyPress, txtGravamen1.KeyPress, txtRentaMensual2.KeyPress, txtRentaMensual1.KeyPress, txtValor1.KeyPress, txtValor2.KeyPress, txtValor.KeyPress, txtOtrosIngresos.KeyPress
        e.KeyChar = contDecimal(sender, e.KeyChar, False, 2)
    End Sub

#Region "Cuentas Bancarias Multiples"

    Private Sub cmsCuentaBancaria_Opening(sender As Object, e As CancelEventArgs) Handles cmsCuentaBancaria.Opening
        ' The edit and delete items are enabled only when the binding source has a current item;
        ' its Position is -1 when it has none.
        If bgsEntidadCuenta.Position > -1 Then
            btnCtaBancModificar.Enabled = True
            btnCtaBancEliminar.Enabled = True
        Else
            btnCtaBancModificar.Enabled = False
            btnCtaBancEliminar.Enabled = False
        End If
    End Sub

    Private Sub btnCtaBancNueva_Click(sender As Object, e As EventArgs) Handles btnCtaBancNueva.Click
        Dim vFrmCuentaEnt = New FrmCuentaEnt()
        If vFrmCuentaEnt.ShowDialog() = DialogResult.OK Then
            ' The dialog returns the new account in its Tag. The binding source then gets a new
            ' filtered copy and ResetBindings so the grid shows it.
            Cls.Cliente.Entidad.lstEntidadCuenta.Add(DirectCast(vFrmCuentaEnt.Tag, entidad_cuenta))
            bgsEntidadCuenta.DataSource = Cls.Cliente.Entidad.lstEntidadCuenta.Where(Function(ec) ec.EstadoFila <> "D").ToList()
            bgsEntidadCuenta.ResetBindings(False)
        End If
    End Sub

    Private Sub btnCtaBancModificar_Click(sender As Object, e As EventArgs) Handles btnCtaBancModificar.Click
        ' The dialog receives the listed object itself, so edits land in lstEntidadCuenta, and
        ' rebinding only refreshes the display.
        Dim vFrmCuentaEnt = New FrmCuentaEnt(DirectCast(bgsEntidadCuenta.Item(bgsEntidadCuenta.Position), entidad_cuenta))
        If vFrmCuentaEnt.ShowDialog() = DialogResult.OK Then
            bgsEntidadCuenta.DataSource = Cls.Cliente.Entidad.lstEntidadCuenta.Where(Function(ec) ec.EstadoFila <> "D").ToList
            bgsEntidadCuenta.ResetBindings(False)
        End If
    End Sub

    Private Sub btnCtaBancEliminar_Click(sender As Object, e As EventArgs) Handles btnCtaBancEliminar.Click
        Dim vPagoProvCuenta = DirectCast(bgsEntidadCuenta.Item(bgsEntidadCuenta.Position), entidad_cuenta)
        If MessageBox.Show("¿Está seguro de que desea eliminar la cuenta " & vPagoProvCuenta.descripcion & "?", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ' An account with id 0 has never been saved and is removed outright. A saved one is
            ' flagged "D" and filtered out of the grid.
            If vPagoProvCuenta.id = 0 Then
                Cls.Cliente.Entidad.lstEntidadCuenta.Remove(vPagoProvCuenta)
            Else
                vPagoProvCuenta.EstadoFila = "D"
            End If
            bgsEntidadCuenta.DataSource = Cls.Cliente.Entidad.lstEntidadCuenta.Where(Function(ec) ec.EstadoFila <> "D").ToList
            bgsEntidadCuenta.ResetBindings(False)
        End If
        vPagoProvCuenta = Nothing
    End Sub
#End Region

#Region " Datos Trabajo "
    Private Sub chkTrabIngreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkTrabIngreso.CheckedChanged
        ' When checked, the picker's date is stored. When unchecked, fecha_ingreso is reset to
        ' dbCOLUMNS' default for its type.
        If chkTrabIngreso.Checked Then
            dtpFechaIngreso.Enabled = True
            Cls.Cliente.Dato_Crediticio.fecha_ingreso = dtpFechaIngreso.Value
        Else
            dtpFechaIngreso.Enabled = False
            Cls.Cliente.Dato_Crediticio.fecha_ingreso = CDate(dbCOLUMNS.getDefaultValue(Cls.Cliente.Dato_Crediticio.fecha_ingreso.GetType))
        End If
        MostrarAntiguedad()
    End Sub

    Private Sub chkTrabAntiguedad_CheckedChanged(sender As Object, e As EventArgs) Handles chkTrabAntiguedad.CheckedChanged

        ' Unchecking manual seniority clears the stored additional value, so the computed figure
        ' is used again.
        If Not chkTrabAntiguedad.Checked Then
            Cls.Cliente.setAdicional(modEntities.cliente.vNombreAdicAntiguedad, "")
        End If
        MostrarAntiguedad()
    End Sub

    Private Sub dtpFechaIngreso_ValueChanged(sender As Object, e As EventArgs) Handles dtpFechaIngreso.ValueChanged
        ' The date is only stored while it drives the seniority, meaning an entry date is in use
        ' and no manual value is entered.
        If chkTrabIngreso.Checked And Not chkTrabAntiguedad.Checked Then
            Cls.Cliente.Dato_Crediticio.fecha_ingreso = dtpFechaIngreso.Value
            MostrarAntiguedad()
        End If
    End Sub

    ''' <summary>
    ''' With manual seniority the box is editable and its text is selected. Otherwise it shows the
    ''' computed vAntiguedadLaboral, but only when an entry date is set.
    ''' </summary>
    Private Sub MostrarAntiguedad()
        If chkTrabAntiguedad.Checked Then
            txtTrabAntiguedad.Enabled = True
            txtTrabAntiguedad.SelectAll()
        Else
            txtTrabAntiguedad.Enabled = False
            If chkTrabIngreso.Checked Then
                txtTrabAntiguedad.Text = Cls.Cliente.vAntiguedadLaboral
            End If
        End If
    End Sub

    Private Sub txtTrabAntiguedad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTrabAntiguedad.KeyPress
        e.KeyChar = contDecimal(sender, e.KeyChar, True, 2)
    End Sub
    Private Sub btnTrabLocalidad_Click(sender As Object, e As EventArgs) Handles btnTrabLocalidad.Click
        ' Acts as a toggle: with no locality id it opens the selector and stores the id as a
        ' Decimal, and with one set it clears the id to 0. MostrarLocalidadTrabajo then switches
        ' the icon between cross and buscar.
        If Cls.Cliente.vAdicTrabajoLocalidadId = 0 Then
            Dim vDlgLocalidad = New DlgLocalidad()
            If vDlgLocalidad.ShowDialog() = DialogResult.OK Then
                Cls.Cliente.setAdicional(modEntities.cliente.vNombreAdicTrabajoLocalidadId, CDec(DirectCast(vDlgLocalidad.Tag, localidad).id))
            End If
        Else
            Cls.Cliente.setAdicional(modEntities.cliente.vNombreAdicTrabajoLocalidadId, 0D)
        End If
        MostrarLocalidadTrabajo()
    End Sub

    Private Sub MostrarLocalidadTrabajo()
        If Cls.Cliente.vAdicTrabajoLocalidadId > 0 Then
            lblTrabLocalidad.Text = Cls.Cliente.vAdicTrabajoLocalidad.vLocalidadProvincia
            btnTrabLocalidad.Image = cross
        Else
            lblTrabLocalidad.Text = "(Seleccionar Localidad...)"
            btnTrabLocalidad.Image = buscar
        End If
    End Sub
#End Region
#Region " Nutrición "
    Private Sub txtNutri_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEstatura.KeyPress, txtPeso.KeyPress
        e.KeyChar = contDecimal(sender, e.KeyChar, False, 2)
    End Sub
    Private Sub txtNutri_TextChanged(sender As Object, e As EventArgs) Handles txtEstatura.TextChanged, txtPeso.TextChanged
        ' Recomputes the index after each change to weight or height.
        calcularImc()


    End Sub
    Sub calcularImc()
        ' The index is cleared unless both weight and height are numeric and the height is not the
        ' value zero. The result feeds txtImc_TextChanged, which refreshes the diagnosis.
        If IsNumeric(txtPeso.Text) AndAlso IsNumeric(txtEstatura.Text) AndAlso CDec(txtEstatura.Text) <> 0 Then

            txtImc.Text = cliente_nutricional.getIMC(CDec(txtPeso.Text), CDec(txtEstatura.Text))
        Else
            txtImc.Text = ""
        End If

    End Sub
    Private Sub txtImc_TextChanged(sender As Object, e As EventArgs) Handles txtImc.TextChanged
        ' A numeric index is turned into a diagnosis text. An empty or non-numeric index shows the
        ' prompt to fill in weight and height.
        If IsNumeric(txtImc.Text) Then
            lblDiagNutric.Text = cliente_nutricional.getDiagnosticoNutricional(CDec(txtImc.Text))
        Else
            lblDiagNutric.Text = "(Indicar peso y estatura)"
        End If

    End Sub
#End Region

    Private Sub btnBuscarDiagMed_Click(sender As Object, e As EventArgs) Handles btnBuscarDiagMed.Click

        ' Opens the characteristic selector limited to the "DIAGNOSTICO" type. Its Tag returns the
        ' chosen characteristics as an enumerable.
        Dim frm As Form = New FrmCaracteristica(ClsVariablesSesion.Instancia, True, "DIAGNOSTICO", True)


        If frm.ShowDialog() = DialogResult.OK Then
            For Each vCaracteristica As caracteristica In CType(frm.Tag, IEnumerable)
                Dim vEntidadCaracteristica As entidad_caracteristica = Cls.Cliente.Entidad.lstEntidadCaracteristica.Find(Function(ec) ec.caracteristica_id = vCaracteristica.id)
                ' An existing link for the same caracteristica_id gets EstadoFila set to Nothing,
                ' which brings back one flagged "D" instead of adding a duplicate.
                If vEntidadCaracteristica IsNot Nothing Then
                    vEntidadCaracteristica.EstadoFila = Nothing
                Else
                    vEntidadCaracteristica = New entidad_caracteristica
                    vEntidadCaracteristica.Entidad = Cls.Cliente.Entidad
                    vEntidadCaracteristica.caracteristica_id = vCaracteristica.id
                    Cls.Cliente.Entidad.lstEntidadCaracteristica.Add(vEntidadCaracteristica)
                End If
            Next

            ' Rebinds the grid to the diagnosis links that are not flagged "D".
            Me.dgvEntidadCaracteristicas.DataSource = Cls.Cliente.Entidad.lstEntidadCaracteristica.FindAll(Function(x) x.Caracteristica.tipo.Trim.ToUpper = "DIAGNOSTICO" AndAlso x.EstadoFila <> "D").ToList()

        End If

    End Sub

    Private Sub dgvEntidadCaracteristicas_SelectionChanged(sender As Object, e As EventArgs) Handles dgvEntidadCaracteristicas.SelectionChanged
        ' Mirrors the selected link into Cls.EntidadCaracteristica, or Nothing when no row is
        ' current.
        If dgvEntidadCaracteristicas.CurrentRow IsNot Nothing Then
            Cls.EntidadCaracteristica = CType(dgvEntidadCaracteristicas.CurrentRow.DataBoundItem, entidad_caracteristica)
        Else
            Cls.EntidadCaracteristica = Nothing
        End If
    End Sub

End Class
