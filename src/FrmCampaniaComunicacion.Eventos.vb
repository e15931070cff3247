Imports System.ComponentModel
Imports modFunciones.FuncUtiles
Imports modPermisos.ClsPermisos
Imports modEntities.ClsVariablesSesion

Partial Public Class FrmCampaniaComunicacion

    ''' <summary>Shows or hides the box for adding recipients.</summary>
    Private Sub btnOcultarFiltros_Click(sender As Object, e As EventArgs) Handles btnOcultarFiltros.Click
        ' Flips the collapsed state of the recipients' filter panel, then picks the arrow from the
        ' new state: down while the panel is hidden, up while it is shown.
        spcDestinatarios.Panel1Collapsed = Not spcDestinatarios.Panel1Collapsed
        btnOcultarFiltros.Image = If(spcDestinatarios.Panel1Collapsed, My.Resources.Resources.down, My.Resources.Resources.up)
    End Sub

    ''' <summary>Inserts the variable of the menu item at the caret of the subject or of the message, as the item's menu says.</summary>
    Private Sub btnVariable_Click(sender As Object, e As EventArgs)
        ' The sender's Tag must hold a datoCadena, and its id is the text inserted. Items owned by
        ' cmsAsunto write into the subject; items of any other menu write into the message.
        ' Setting SelectedText replaces any selected text, or inserts at the caret when nothing is
        ' selected.
        Dim item = CType(sender, ToolStripItem)
        Dim dato = CType(item.Tag, datoCadena)
        If item.Owner Is cmsAsunto Then
            txtAsunto.SelectedText = dato.id
        Else
            txtMensaje.SelectedText = dato.id
        End If
    End Sub

    ''' <summary>Adds the condition to those the campaign requires, or removes it.</summary>
    Private Sub MarcarCondicion(dato As datoCadena, marcar As Boolean)
        ' Removing first and re-adding only when marcar is True means marking twice leaves one
        ' entry, not two, and unmarking an id that is not there changes nothing.
        Cls.Salutacion.vLstCondiciones.Remove(dato.id)
        If marcar Then Cls.Salutacion.vLstCondiciones.Add(dato.id)
    End Sub

#Region "Campaña"

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' Runs the Validating handlers below on every visible control. If any of them sets
        ' e.Cancel, saving stops and the error icons stay on the controls.
        If Not ValidateChildren(ValidationConstraints.Visible) Then Return
        ' Copies the period and sending rule first, so they are saved together with the fields
        ' below.
        PasarPeriodo()
        With Cls.Salutacion
            .salutacion_categoria_id = cbxCategoria.SelectedValue
            ' An empty selection gives Nothing, which If(…, 0) turns into 0. The same holds for
            ' the mail account.
            .sucursal_id = If(cbxSucursal.SelectedValue, 0)
            .nombre = txtNombre.Text.Trim
            .observaciones = txtDetalle.Text
            .mail_id = If(cbxMail.SelectedValue, 0)
            .asunto = txtAsunto.Text
            ' Only the exact text "HTML" counts as HTML. In that case the plain Text, which is the
            ' markup itself, is stored; otherwise the Rtf is stored. The "formato" value records
            ' which of the two was saved.
            Dim html = CStr(cbxFormato.SelectedItem) = "HTML"
            .mensaje = If(html, txtMensaje.Text, txtMensaje.Rtf)
            .setAdicional("formato", If(html, "html", "rtf"))
            ' The order is copied only while templates are shown. Otherwise the campaign keeps its
            ' previous value.
            If mostrarPlantillas Then .vOrdenAdic = CInt(nudOrden.Value)
            .vEnviarSinAdjuntoAutomatico = If(chkSinAdjuntosAutomaticos.Checked, 1, 0)
            ' A campaign that already has an id and no pending state is marked "U". A new campaign
            ' (id 0) or one that already has a state keeps it.
            If .id > 0 AndAlso .EstadoFila = "" Then .EstadoFila = "U"
        End With
        ' If saving throws, the message is shown and the form stays open with everything entered.
        ' DialogResult becomes OK only after a successful save.
        Try
            Cls.GuardarSalutacion()
        Catch ex As Exception
            MessageBox.Show(My.Resources.Resources.ERROR_GUARDAR & vbCrLf & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        DialogResult = DialogResult.OK
        Close()
    End Sub

    ''' <summary>Copies the period and the sending rule into the campaign, which sets the recipients' dates by them.</summary>
    Private Sub PasarPeriodo()
        With Cls.Salutacion
            ' .Date drops the time of day. The hour is taken separately from nudHora.
            .fecha_desde = dtpDesdeFecha.Value.Date
            .fecha_hasta = dtpHastaFecha.Value.Date
            .vEnvioAdic = cbxEnvio.SelectedValue
            ' The fixed date is copied only under the "FIJA" rule; under any other rule the
            ' campaign keeps whatever fixed date it already had.
            If .vEnvioAdic = "FIJA" Then .vFechaFijaEnvioAdic = dtpEnvio.Value.Date
            .vHoraEnvioAdic = CInt(nudHora.Value)
        End With
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub txtNombre_Validating(sender As Object, e As CancelEventArgs) Handles txtNombre.Validating
        ' Marcar returns the error flag, so the same expression shows the icon and cancels
        ' validation. Cancelling keeps focus on the control and makes ValidateChildren fail.
        e.Cancel = Marcar(txtNombre, txtNombre.Text.Trim = "", "Ingrese el nombre")
    End Sub

    Private Sub txtDetalle_Validating(sender As Object, e As CancelEventArgs) Handles txtDetalle.Validating
        ' The detail is only trimmed and never cancels, so it may be empty.
        txtDetalle.Text = txtDetalle.Text.Trim
    End Sub

    Private Sub cbxCategoria_Validating(sender As Object, e As CancelEventArgs) Handles cbxCategoria.Validating
        ' Both no selection (Nothing) and a selected value of 0 count as missing.
        e.Cancel = Marcar(cbxCategoria, If(cbxCategoria.SelectedValue, 0) = 0, "Seleccione una categoría")
    End Sub

    Private Sub cbxEnvio_Validating(sender As Object, e As CancelEventArgs) Handles cbxEnvio.Validating
        e.Cancel = Marcar(cbxEnvio, cbxEnvio.SelectedValue Is Nothing, "Seleccione cuándo se envía")
    End Sub

    ''' <summary>
    ''' One handler serves both pickers, and the icon goes on whichever one is being validated.
    ''' Example: from 10 March to 5 March fails on either picker.
    ''' </summary>
    Private Sub dtpPeriodo_Validating(sender As Object, e As CancelEventArgs) Handles dtpDesdeFecha.Validating, dtpHastaFecha.Validating
        e.Cancel = Marcar(sender, dtpDesdeFecha.Value.Date > dtpHastaFecha.Value.Date, "El período termina antes de empezar")
    End Sub

    Private Sub dtpEnvio_Validating(sender As Object, e As CancelEventArgs) Handles dtpEnvio.Validating
        ' Checked only under the "FIJA" rule, and both ends of the period are allowed. With a
        ' period of 1–31 May, 31 May passes and 1 June fails.
        e.Cancel = Marcar(dtpEnvio, CStr(cbxEnvio.SelectedValue) = "FIJA" AndAlso
                          (dtpEnvio.Value.Date < dtpDesdeFecha.Value.Date OrElse dtpEnvio.Value.Date > dtpHastaFecha.Value.Date), "La fecha de envío está fuera del período")
    End Sub

    ''' <summary>Shows the error on the control, or clears it; returns whether there is one.</summary>
    Private Function Marcar(ctrl As Control, hayError As Boolean, mensaje As String) As Boolean
        ' Setting an empty string removes the error icon from the control.
        erpError.SetError(ctrl, If(hayError, mensaje, ""))
        Return hayError
    End Function

    Private Sub cbxCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxCategoria.SelectedIndexChanged
        ' While the combo is empty or still binding, the selected item is not a
        ' salutacion_categoria, so nothing is done.
        Dim cat = TryCast(cbxCategoria.SelectedItem, salutacion_categoria)
        If cat Is Nothing Then Return
        Cls.Salutacion.salutacion_categoria_id = cat.id
        ' The category's type is shown through erpInfo, which is separate from erpError, so it
        ' never blocks validation.
        erpInfo.SetError(cbxCategoria, cat.vTipoAdic)
        ActualizarVariables()
        MostrarCondiciones()
        ' The date warning for a category change is raised only when RefrescarCambioCategoria is
        ' set. Changes to the period or rule always raise it.
        If RefrescarCambioCategoria Then AvisarCambioFecha(True)
    End Sub

    Private Sub cbxEnvio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxEnvio.SelectedIndexChanged
        ' The fixed sending date can be edited only under the "FIJA" rule.
        dtpEnvio.Enabled = CStr(cbxEnvio.SelectedValue) = "FIJA"
        AvisarCambioFecha(True)
    End Sub

    ''' <summary>
    ''' Any change to the dates, fixed date or hour calls AvisarCambioFecha(True). Only
    ''' lklActualizarFecha_LinkClicked calls it with False.
    ''' </summary>
    Private Sub Fecha_ValueChanged(sender As Object, e As EventArgs) Handles dtpDesdeFecha.ValueChanged, dtpHastaFecha.ValueChanged, dtpEnvio.ValueChanged, nudHora.ValueChanged
        AvisarCambioFecha(True)
    End Sub

    Private Sub lklActualizarFecha_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lklActualizarFecha.LinkClicked
        ' The new period must be copied into the campaign before ActualizarDestinatarios, so the
        ' recipients are recalculated with it. The grid is then reloaded and the warning cleared.
        PasarPeriodo()
        Cls.ActualizarDestinatarios()
        CargarGrillaClientes()
        AvisarCambioFecha(False)
    End Sub

    Private Sub lklActualizarFecha_Validating(sender As Object, e As CancelEventArgs) Handles lklActualizarFecha.Validating
        ' While cambioFecha is set, this link fails validation, so btnGuardar_Click cannot save
        ' until the recipients are updated. This applies only while the link is visible.
        e.Cancel = cambioFecha
    End Sub

#End Region

#Region "Destinatarios"

    Private Sub cbxAgregarDest_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxAgregarDest.SelectedIndexChanged
        ' Only the description changes here; btnBuscarClientes_Click acts on the same value. Any
        ' other value leaves the label as it was.
        Select Case CStr(cbxAgregarDest.SelectedValue)
            Case "FILTRAR" : lblDestinatarios.Text = "Los clientes activos con fecha de envío en el período"
            Case "EXCEL" : lblDestinatarios.Text = "Los clientes cuyo DNI está en la primera columna del archivo"
            Case "BUSCAR" : lblDestinatarios.Text = "El cliente que elija"
            Case "DEUDORES" : lblDestinatarios.Text = "Los clientes con saldo deudor"
        End Select
        ' Enabled whenever any item is selected. Unknown values are then ignored by
        ' btnBuscarClientes_Click.
        btnBuscarClientes.Enabled = cbxAgregarDest.SelectedIndex >= 0
    End Sub

    Private Sub btnBuscarClientes_Click(sender As Object, e As EventArgs) Handles btnBuscarClientes.Click
        ' Every branch either fills ids or returns. A cancelled dialog leaves the campaign
        ' untouched.
        Dim ids As List(Of Integer)
        Select Case CStr(cbxAgregarDest.SelectedValue)
            Case "FILTRAR"
                ids = Cls.ClientesActivos()
            Case "EXCEL"
                Using dlg As New OpenFileDialog With {.Filter = "Archivos Excel (*.xlsx)|*.xlsx"}
                    If dlg.ShowDialog() <> DialogResult.OK Then Return
                    ids = Cls.ClientesDeExcel(dlg.FileName)
                End Using
            Case "BUSCAR"
                Using dlg As New DlgCliente
                    ' The dialog must leave the chosen cliente in its Tag. OK with an empty Tag is
                    ' treated like cancel.
                    If dlg.ShowDialog() <> DialogResult.OK OrElse dlg.Tag Is Nothing Then Return
                    ids = New List(Of Integer) From {CType(dlg.Tag, cliente).entidad_id}
                End Using
            Case "DEUDORES"
                ids = Cls.ClientesDeudores()
            Case Else
                Return
        End Select
        ' The current period is copied before adding, so new recipients are added using the dates
        ' on screen. A count of 0 added leads to the notice below.
        PasarPeriodo()
        If Cls.AgregarDestinatarios(ids) = 0 Then
            MessageBox.Show("No hay clientes nuevos con fecha de envío en el período.", "Agregar destinatarios", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        CargarGrillaClientes()
    End Sub

    Private Sub lklTodos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lklTodos.LinkClicked
        dgvClientes.SelectAll()
    End Sub

    Private Sub dgvClientes_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvClientes.DataBindingComplete
        For Each fila As DataGridViewRow In dgvClientes.Rows
            ' Every bound row is taken to be a salutacion_linea.
            Dim l As salutacion_linea = fila.DataBoundItem
            ' Sent lines get a green tick and a tooltip with the short date and time ("g" format).
            ' Other lines get an empty image and "Envío pendiente".
            fila.Cells(colImgEnviado.Index).Value = If(l.vEnviado, My.Resources.Resources.tilde_verde, My.Resources.Resources.vacio)
            fila.Cells(colImgEnviado.Index).ToolTipText = If(l.vEnviado, "Enviado el " & l.fechahora_envio.ToString("g"), "Envío pendiente")
            ' A line with no address for this category gets a cross and red text, both when
            ' selected and when not.
            Dim sinMail = l.vLstMailsEnvio.Count = 0
            fila.Cells(colImagen.Index).Value = If(sinMail, My.Resources.Resources.cross, My.Resources.Resources.usuario)
            fila.Cells(colImagen.Index).ToolTipText = If(sinMail, "Sin e-mail para recibir esta categoría", "")
            fila.DefaultCellStyle.ForeColor = If(sinMail, colRojo, colFore)
            fila.DefaultCellStyle.SelectionForeColor = If(sinMail, colRojo, colSelFore)
        Next
        lblTotClientes.Text = "# Clientes: " & dgvClientes.Rows.Count
    End Sub

    Private Sub dgvClientes_SelectionChanged(sender As Object, e As EventArgs) Handles dgvClientes.SelectionChanged
        ' Only during preview, each change of current row refills the variables with that
        ' recipient's data.
        If previsualizando Then LlenarVariables()
    End Sub

    Private ReadOnly Property LineaActual As salutacion_linea
        Get
            ' Gives Nothing both when there is no current row and when its item is not a
            ' salutacion_linea.
            Return If(dgvClientes.CurrentRow Is Nothing, Nothing, TryCast(dgvClientes.CurrentRow.DataBoundItem, salutacion_linea))
        End Get
    End Property

    Private Sub cmsCliente_Opening(sender As Object, e As CancelEventArgs) Handles cmsCliente.Opening
        If LineaActual Is Nothing Then
            e.Cancel = True
            Return
        End If
        ' The account-statement item appears only when hayEstadoCuenta is set and the category
        ' type is exactly "ESTADO DE CUENTA CLIENTE".
        btnVerEstadoCuenta.Visible = hayEstadoCuenta AndAlso Cls.Salutacion.Salutacion_categoria.vTipoAdic = "ESTADO DE CUENTA CLIENTE"
        ' Read-only mode disables modify and remove, but viewing stays available.
        btnCliModificar.Enabled = Not soloLectura
        btnCliQuitar.Enabled = Not soloLectura
    End Sub

    Private Function ClienteActual() As cliente
        ' Loads the client again by its id on each call, so it needs a current line. Every caller
        ' checks LineaActual first.
        Dim cli As New cliente
        cli.FillBycliente(LineaActual.cliente_id, Instancia.getConn)
        Return cli
    End Function

    Private Sub btnCliVer_Click(sender As Object, e As EventArgs) Handles btnCliVer.Click
        If LineaActual Is Nothing Then Return
        ' Built like the edit in btnCliModificar_Click, but with an extra True argument, and its
        ' result is ignored.
        Using frm = loadForm(New FrmAsociado(ClienteActual(), True), True)
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub btnCliModificar_Click(sender As Object, e As EventArgs) Handles btnCliModificar.Click
        Dim linea = LineaActual
        If linea Is Nothing Then Return
        Using frm = loadForm(New FrmAsociado(ClienteActual()), True)
            If frm.ShowDialog() <> DialogResult.OK Then Return
        End Using
        ' Only after OK is the line's Entidad cleared, before the grid is reloaded. A cancelled
        ' edit leaves the line as it was.
        linea.Entidad = Nothing
        CargarGrillaClientes()
    End Sub

    Private Sub btnCliQuitar_Click(sender As Object, e As EventArgs) Handles btnCliQuitar.Click
        For Each fila As DataGridViewRow In dgvClientes.SelectedRows
            Dim l As salutacion_linea = fila.DataBoundItem
            ' Saved lines (id > 0) are only marked "D" and stay in the list for the save. Unsaved
            ' lines are dropped from the list at once. The grid is reloaded only after the loop.
            If l.id > 0 Then l.EstadoFila = "D" Else Cls.Salutacion.lst_SalutacionLinea.Remove(l)
        Next
        CargarGrillaClientes()
    End Sub

    Private Sub btnVerEstadoCuenta_Click(sender As Object, e As EventArgs) Handles btnVerEstadoCuenta.Click
        If LineaActual Is Nothing Then Return
        ' The account statement text is shown as a plain message, titled with the recipient's
        ' name.
        MessageBox.Show(Cls.EstadoCuenta(LineaActual.cliente_id), "Estado de Cuenta: " & LineaActual.AyN, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Mensaje"

    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        ' Toggles preview mode. Variables are filled only on entering it.
        AdecuarPrevisualizar(Not previsualizando)
        If previsualizando Then LlenarVariables()
    End Sub

    ''' <summary>Shows the subject and message as written, with the variables filled with the data of the current recipient, if any.</summary>
    Private Sub LlenarVariables()
        ' mjeEdit and asuntoEdit hold the text as written. Restoring them first makes each fill
        ' start from the template, not from an earlier filled preview. With no current line, the
        ' template is shown unfilled.
        txtMensaje.Rtf = mjeEdit
        txtAsunto.Text = asuntoEdit
        Dim linea = LineaActual
        If linea Is Nothing Then Return
        txtAsunto.Text = linea.vTextoConDatos(asuntoEdit)
        ' The box is made editable only for the replacements and set read-only again at the end.
        txtMensaje.ReadOnly = False
        For Each variable In salutacion_linea.lstVariables(cbxCategoria.SelectedItem)
            Dim valor = linea.vTextoConDatos(variable.id)
            ' Each occurrence is replaced, and the next search starts after the inserted value, so
            ' a value that contains the variable name is not replaced again. Example: "{x}" at 10
            ' replaced by "Ana" resumes the search at 13. The loop stops when that point reaches
            ' the end of the text.
            Dim i = txtMensaje.Find(variable.id)
            Do While i >= 0
                txtMensaje.Select(i, variable.id.Length)
                txtMensaje.SelectedText = valor
                i = If(i + valor.Length >= txtMensaje.TextLength, -1, txtMensaje.Find(variable.id, i + valor.Length, RichTextBoxFinds.None))
            Loop
        Next
        txtMensaje.ReadOnly = True
    End Sub

    Private Sub btnHtml_Click(sender As Object, e As EventArgs) Handles btnHtml.Click
        ' Builds HTML from the rich text by selecting one character at a time and reading its font
        ' and colour.
        Dim html As New Text.StringBuilder
        Dim estiloAnt As String = Nothing
        For i = 0 To txtMensaje.TextLength - 1
            txtMensaje.Select(i, 1)
            Dim f = txtMensaje.SelectionFont
            ' Bold, italic and underline are added only when the selection has a font. Colour is
            ' always written, as an HTML colour.
            Dim estilo = If(f IsNot Nothing AndAlso f.Bold, "font-weight:bold;", "") & If(f IsNot Nothing AndAlso f.Italic, "font-style:italic;", "") &
                         If(f IsNot Nothing AndAlso f.Underline, "text-decoration:underline;", "") & "color:" & ColorTranslator.ToHtml(txtMensaje.SelectionColor)
            ' A span is opened only when the style differs from the previous character's. Example:
            ' "ab" bold then "c" plain gives two spans.
            If estilo <> estiloAnt Then
                If estiloAnt IsNot Nothing Then html.Append("</span>")
                html.Append("<span style=""" & estilo & """>")
                estiloAnt = estilo
            End If
            Dim c = txtMensaje.Text(i)
            ' Line feeds become <br>; every other character is HTML-encoded.
            html.Append(If(c = vbLf, "<br>", Net.WebUtility.HtmlEncode(c)))
        Next
        If estiloAnt IsNot Nothing Then html.Append("</span>")
        ' Selecting "HTML" before replacing the text disables the formatting toolbar through
        ' cbxFormato_SelectedIndexChanged. The box then shows the markup as source text.
        If Not cbxFormato.Items.Contains("HTML") Then cbxFormato.Items.Add("HTML")
        cbxFormato.SelectedItem = "HTML"
        txtMensaje.Text = html.ToString
    End Sub

    Private Sub cbxFormato_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxFormato.SelectedIndexChanged
        Dim html = CStr(cbxFormato.SelectedItem) = "HTML"
        tsFormato.Enabled = Not html
        lblVisualizarHtml.Visible = html
        ' The permission button depends only on autorizado, not on the format chosen.
        btnPermiso.Visible = Not autorizado
    End Sub

    Private Sub btnPermiso_Click(sender As Object, e As EventArgs) Handles btnPermiso.Click
        ' If the user is not authorized, nothing changes. On success, autorizado is set before
        ' "HTML" is selected, so the format handler hides the button.
        If Not EstaAutorizadoPara(Instancia.Usuario, "SALUTACION EN HTML", True, "", "Salutación en HTML") Then Return
        autorizado = True
        If Not cbxFormato.Items.Contains("HTML") Then cbxFormato.Items.Add("HTML")
        cbxFormato.SelectedItem = "HTML"
    End Sub

    Private Sub lblVisualizarHtml_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblVisualizarHtml.LinkClicked
        ' A GUID in the file name keeps each preview in its own temporary file. The file is then
        ' opened with Process.Start.
        Dim ruta = IO.Path.Combine(IO.Path.GetTempPath, "salutacion_" & Guid.NewGuid.ToString("N") & ".html")
        IO.File.WriteAllText(ruta, txtMensaje.Text)
        Process.Start(ruta)
    End Sub

#End Region

#Region "Adjuntos"

    Private ReadOnly Property AdjuntoActual As foto
        Get
            Return If(dgvAdjuntos.CurrentRow Is Nothing, Nothing, TryCast(dgvAdjuntos.CurrentRow.DataBoundItem, foto))
        End Get
    End Property

    ''' <summary>Shows the attachments again, keeping the "sin adjuntos automáticos" mark, and offers the images as variables.</summary>
    Private Sub RecargarAdjuntos()
        ' The checkbox is copied into the campaign before reloading, so the grid and the variables
        ' follow it.
        Cls.Salutacion.vEnviarSinAdjuntoAutomatico = If(chkSinAdjuntosAutomaticos.Checked, 1, 0)
        CargarGrillaAdjuntos()
        ActualizarVariables()
    End Sub

    Private Sub btnAdjuntar_Click(sender As Object, e As EventArgs) Handles btnAdjuntar.Click
        Using dlg As New OpenFileDialog With {.Multiselect = True}
            If dlg.ShowDialog() <> DialogResult.OK Then Return
            For Each ruta In dlg.FileNames
                ' Each chosen file is read whole into memory, and only its name without the folder
                ' is kept.
                Cls.Salutacion.lstFoto.Add(New foto With {.foto = IO.File.ReadAllBytes(ruta), .vAdicNombreArchivo = IO.Path.GetFileName(ruta)})
            Next
        End Using
        RecargarAdjuntos()
    End Sub

    Private Sub btnAdjPreview_Click(sender As Object, e As EventArgs) Handles btnAdjPreview.Click
        Dim f = AdjuntoActual
        If f Is Nothing Then Return
        If f.vEsImagen Then
            Using frm As New modImagenes.FrmVerFoto(f) With {.Text = f.vAdicNombreArchivo}
                frm.ShowDialog()
            End Using
        Else
            ' The GUID prefix avoids name clashes while keeping the original name and extension at
            ' the end, for Process.Start.
            Dim ruta = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N") & "_" & f.vAdicNombreArchivo)
            IO.File.WriteAllBytes(ruta, f.foto)
            Process.Start(ruta)
        End If
    End Sub

    Private Sub btnAdjEditar_Click(sender As Object, e As EventArgs) Handles btnAdjEditar.Click
        Dim f = AdjuntoActual
        If f Is Nothing Then Return
        ' A cancelled input box returns an empty string. That case, and an unchanged name, end
        ' without any change.
        Dim nombre = InputBox("Nombre del archivo:", "Editar adjunto", f.vAdicNombreArchivo).Trim
        If nombre = "" OrElse nombre = f.vAdicNombreArchivo Then Return
        f.vAdicNombreArchivo = nombre
        ' Only attachments with no pending state become "U"; a state already set is kept.
        If f.EstadoFila = "" Then f.EstadoFila = "U"
        RecargarAdjuntos()
    End Sub

    Private Sub btnAdjQuitar_Click(sender As Object, e As EventArgs) Handles btnAdjQuitar.Click
        Dim f = AdjuntoActual
        If f Is Nothing Then Return
        ' Saved attachments are marked "D" for the save; unsaved ones are removed from the list at
        ' once.
        If f.id > 0 Then f.EstadoFila = "D" Else Cls.Salutacion.lstFoto.Remove(f)
        RecargarAdjuntos()
    End Sub

    Private Sub cmsFoto_Opening(sender As Object, e As CancelEventArgs) Handles cmsFoto.Opening
        ' The menu does not open when there is no current attachment.
        e.Cancel = AdjuntoActual Is Nothing
    End Sub

    Private Sub dgvAdjuntos_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvAdjuntos.DataBindingComplete
        gbxAdjuntos.Text = "Adjuntos: " & dgvAdjuntos.Rows.Count
    End Sub

    Private Sub dgvAdjuntos_SelectionChanged(sender As Object, e As EventArgs) Handles dgvAdjuntos.SelectionChanged
        ' Preview is enabled only when there is a current attachment that has its bytes loaded.
        btnAdjPreview.Enabled = AdjuntoActual IsNot Nothing AndAlso AdjuntoActual.foto IsNot Nothing
    End Sub

#End Region

End Class
