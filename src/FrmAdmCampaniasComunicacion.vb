' Windows Forms screen that lists communication campaigns, or templates when soloPlantillas is
' set, filters them and runs view, edit, confirm, cancel, duplicate and send actions on the
' selected one. Load applies styles, works out permissions and fills the filter controls; a search
' loads data into Cls and binds it to the grid, and binding completion paints each row's status
' icons and fonts and recomputes the totals. Cls.Salutacion follows the grid's current row, and
' each action works on it, then refreshes that object and repaints the grid. Any change to a
' filter sets cambioFiltro, which keeps a warning beside the search button until the next search.
Imports modEntities
Imports modFunciones.FuncUtiles
Imports modEstilos
Imports modPermisos.ClsPermisos

Public Class FrmAdmCampaniasComunicacion

    ''' <summary>
    ''' Holds the loaded lists lstSalutacion and lstSalutacionLinea and the selected Salutacion;
    ''' every action handler reads and writes through it.
    ''' </summary>
    Protected Cls As New ClsCampaniaComunicacion
    ''' <summary>
    ''' Starts True, so the stale-search warning shows after Load until the first search; a filter
    ''' change sets it and a search clears it.
    ''' </summary>
    Protected cambioFiltro As Boolean = True
    ''' <summary>
    ''' These four flags are set in ControlarPermisos and decide which editing modes the detail form
    ''' is opened with.
    ''' </summary>
    Protected veCabecera As Boolean
    Protected veMensaje As Boolean
    Protected veTodo As Boolean
    Protected veLectura As Boolean
    ''' <summary>
    ''' Switches between template mode and campaign mode; CargarControles, btnBuscar_Click and the
    ''' duplicate prompt all branch on it.
    ''' </summary>
    Protected soloPlantillas As Boolean = False

    Protected plantillasActivas As Boolean? = Nothing
    ''' <summary>
    ''' Both fonts are created once, on the first grid repaint, and shared by every cell, then
    ''' disposed when the form is disposed.
    ''' </summary>
    Private fuenteNormal As Font
    Private fuenteNegrita As Font
    ''' <summary>
    ''' Permissions are read before the controls are loaded. The last call only shows the warning,
    ''' because cambioFiltro is still True; no search runs on load.
    ''' </summary>
    Private Sub FrmCampaniasComunicaciones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AdecuarEstilos()
        Me.Text = "Administrar Campañas de Comunicación"
        ControlarPermisos()
        CargarControles()
        btnBuscar_Validating(btnBuscar, Nothing)
    End Sub

    Private Sub FrmAdmCampaniasComunicacion_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        ' A font can still be Nothing if the grid was never bound, hence the checks.
        If fuenteNormal IsNot Nothing Then fuenteNormal.Dispose()
        If fuenteNegrita IsNot Nothing Then fuenteNegrita.Dispose()
    End Sub

    Private Sub AdecuarEstilos()
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        btnBuscar.Image = My.Resources.buscar
        btnNueva.Image = My.Resources.add
        btnVer.Image = My.Resources.eye
        btnModificar.Image = My.Resources.modif
        pbxInfo.Image = My.Resources.info.ToBitmap
        btnConfirmarCampania.Image = My.Resources.lock
        btnAnularCampania.Image = My.Resources.lock
        btnNuevaCampDest.Image = My.Resources.page_copy
        btnDuplicarCampania.Image = My.Resources.page_copy
        ClsEstilo.AplicarPropiedad(lblCantClientes, "ForeColor", "ColorResaltado")
        ' The other count labels copy the highlight colour from lblCantClientes so all four match.
        lblCantEnvios.ForeColor = lblCantClientes.ForeColor
        lblCantLineas.ForeColor = lblCantClientes.ForeColor
        lblCantSalutaciones.ForeColor = lblCantClientes.ForeColor
    End Sub

    Private Sub CargarControles()

        colOrden.Visible = soloPlantillas
        colCondiciones.Visible = soloPlantillas
        colSucursal.Visible = soloPlantillas

        If soloPlantillas Then
            ' In template mode the branch filter takes the place of the hidden send-status filter,
            ' so no gap is left.
            lblTitSucursal.Top = lblTitEnvio.Top
            cbxSucursal.Top = cbxEnvio.Top
        End If

        lblTitSucursal.Visible = soloPlantillas
        cbxSucursal.Visible = soloPlantillas

        lblTitEnvio.Visible = Not soloPlantillas
        cbxEnvio.Visible = Not soloPlantillas

        colCantEnvios.Visible = Not soloPlantillas
        lblTitCantEnv.Visible = Not soloPlantillas
        lblCantEnvios.Visible = Not soloPlantillas

        lblTitCantCli.Visible = Not soloPlantillas
        lblCantClientes.Visible = Not soloPlantillas

        ''Categorías
        With cbxCategoria
            .ValueMember = "id"
            .DisplayMember = "vNombreCompleto"
            .DataSource = salutacion_categoria.getArbolCategorias(True, "Todas", soloPlantillas)
            cbxAjustaAncho(cbxCategoria)
        End With

        If soloPlantillas Then
            ''Sucursales
            With cbxSucursal
                .ValueMember = "id"
                .DisplayMember = "nombre"

                Dim lstSucursal As New List(Of sucursal)
                ' A placeholder branch named "(Todas)" heads the list; its id is left at the
                ' default and passed unchanged to CargarPlantillas.
                Dim defSuc As New sucursal
                defSuc.nombre = "(Todas)"
                lstSucursal.Add(defSuc)
                lstSucursal.AddRange(ClsVariablesSesion.Instancia.Empresa.lstSucursal)
                .DataSource = lstSucursal
                cbxAjustaAncho(cbxSucursal)
            End With
        End If


        If Not soloPlantillas Then
            ''Envio
            With cbxEnvio
                Dim lstEnvios As New List(Of String)
                lstEnvios.Add("Todos")
                lstEnvios.Add("PENDIENTE")
                lstEnvios.Add("PARCIAL")
                lstEnvios.Add("TOTAL")
                .DataSource = lstEnvios
            End With
        End If

        ''Fecha
        With dtpDesde
            ' The form title, with Ñ and ñ replaced by NI and ni, is passed together with both
            ' pickers' values to set the initial date range.
            parametro.GetBusquedaInicialDesdeHasta(.Value, dtpHasta.Value, Me.Text.Replace("Ñ", "NI").Replace("ñ", "ni"), 14)
        End With

    End Sub

    Private Sub CalcularTotales()
        ' Counts distinct customers by grouping lines on cliente_id: lines for customers 5, 5 and
        ' 7 give 2 here, while lblCantLineas shows 3.
        lblCantClientes.Text = (From x In Cls.lstSalutacionLinea Group By x.cliente_id Into Group).ToList.Count
        lblCantEnvios.Text = Cls.lstSalutacionLinea.Where(Function(x) x.vEnviado).ToList().Count
        lblCantLineas.Text = Cls.lstSalutacionLinea.Count
        lblCantSalutaciones.Text = Cls.lstSalutacion.Count
    End Sub

    Private Sub ControlarPermisos()
        ' Permissions are tested by building the detail form with different flag combinations and
        ' asking getPermisoForm about each; read access also follows from full access.
        veCabecera = getPermisoForm(New FrmCampaniaComunicacion(True, False, True, False))
        veMensaje = getPermisoForm(New FrmCampaniaComunicacion(False, True, True, False))
        veTodo = getPermisoForm(New FrmCampaniaComunicacion(True, True, True, False))
        veLectura = veTodo OrElse getPermisoForm(New FrmCampaniaComunicacion(True, True, True, True))

        ' New stays available only with header or full permission.
        If Not (veCabecera Or veTodo) Then
            btnNueva.Visible = False
        End If

    End Sub

    Private Sub cmsCampania_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsCampania.Opening
        ' With no current row the menu does not open; otherwise its items are enabled from the
        ' selected campaign's state.
        If dgvCampanias.CurrentRow Is Nothing Then
            e.Cancel = True
        Else
            With Cls.Salutacion
                btnConfirmarCampania.Enabled = .vSePuedeConfirmar
                ' Editing is allowed only while the campaign is neither confirmed, cancelled nor
                ' fully sent.
                btnModificar.Enabled = Not .vConfirmado And Not .vAnulado And .vEnviadoStr <> "TOTAL"
                btnAnularCampania.Enabled = Not .vVencida And .vEnviadoStr <> "TOTAL" And Not .vAnulado
            End With

        End If
    End Sub

    Protected Sub btnBuscar_Click(sender As Object, e As System.EventArgs) Handles btnBuscar.Click
        If soloPlantillas Then
            Cls.CargarPlantillas(plantillasActivas, cbxCategoria.SelectedItem, False, cbxSucursal.SelectedValue)
        Else
            Cls.CargarSalutaciones(dtpDesde.Value, dtpHasta.Value, 0, cbxCategoria.SelectedItem, IIf(cbxEnvio.Text = "Todos", "", cbxEnvio.Text))
        End If

        ' Wrapping the list in SortList lets the grid's columns sort; binding raises
        ' DataBindingComplete, which paints the rows and recomputes the totals.
        dgvCampanias.DataSource = New SortList(Of salutacion)(Cls.lstSalutacion)
        cambioFiltro = False

        btnBuscar_Validating(btnBuscar, Nothing)
    End Sub
    Protected Overridable Sub btnNueva_Click(sender As Object, e As System.EventArgs) Handles btnNueva.Click
        ' The header and message parts are editable according to the permission flags. MdiParent
        ' is cleared because an MDI child cannot be shown with ShowDialog.
        Dim frm As Form = loadMForm(New FrmCampaniaComunicacion(veCabecera Or veTodo, veMensaje Or veTodo, True, False))

        frm.MdiParent = Nothing

        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A new search runs after OK so that the new campaign appears in the list.
            btnBuscar_Click(Nothing, Nothing)
        End If
    End Sub
    Protected Overridable Sub btnVer_Click(sender As Object, e As EventArgs) Handles btnVer.Click
        ' View is opened modeless, so nothing is refreshed afterwards.
        Dim frm As Form = loadMForm(New FrmCampaniaComunicacion(Cls.Salutacion, True, True, False, True, False))

        frm.MdiParent = Nothing

        frm.Show()
    End Sub

    Protected Overridable Sub btnModificar_Click(sender As Object, e As EventArgs) Handles btnModificar.Click
        Dim frm As Form = loadMForm(New FrmCampaniaComunicacion(Cls.Salutacion, veCabecera Or veTodo, veMensaje Or veTodo, False, False, False))

        frm.MdiParent = Nothing

        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' When opened from the Modify button, only the selected object is reloaded and
            ' repainted. When called from the duplicate handlers, the copy is not in the bound
            ' list yet, so a full search runs instead.
            If sender Is btnModificar Then
                Cls.Salutacion.Refresh()
                dgvCampanias_DataBindingComplete(Nothing, Nothing)
            Else
                btnBuscar_Click(Nothing, Nothing)
            End If

        End If
    End Sub

    Protected Sub btnBuscar_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles btnBuscar.Validating
        ' The ErrorProvider icon beside the search button marks the grid as stale compared with
        ' the filters.
        If cambioFiltro Then
            erpWarning.SetError(btnBuscar, "Actualice la búsqueda")
        Else
            erpWarning.SetError(btnBuscar, Nothing)
        End If
    End Sub


    Private Sub dtp_ValueChanged(sender As Object, e As EventArgs) Handles dtpDesde.ValueChanged, dtpHasta.ValueChanged
        cambioFiltro = True
        btnBuscar_Validating(btnBuscar, Nothing)
    End Sub

    Private Sub cbx_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxCategoria.SelectedIndexChanged, cbxEnvio.SelectedIndexChanged, cbxSucursal.SelectedIndexChanged
        ' Only visible combos mark the search as stale, so events from the filter hidden in the
        ' current mode are ignored.
        If CType(sender, ComboBox).Visible Then
            cambioFiltro = True
            btnBuscar_Validating(btnBuscar, Nothing)
        End If
    End Sub

    Private Sub dgvCampanias_SelectionChanged(sender As Object, e As EventArgs) Handles dgvCampanias.SelectionChanged
        If dgvCampanias.CurrentRow IsNot Nothing Then
            ' Keeps Cls.Salutacion equal to the row's bound salutacion so that the menu actions
            ' work on the row the user sees.
            Cls.Salutacion = dgvCampanias.CurrentRow.DataBoundItem
        Else
            Cls.Salutacion = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs after binding and is also called directly, with Nothing arguments, after a single
    ''' campaign changes. It repaints every row and recomputes the totals.
    ''' </summary>
    Protected Sub dgvCampanias_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvCampanias.DataBindingComplete
        Dim imagenes As List(Of Image)

        For Each drv As DataGridViewRow In dgvCampanias.Rows
            Dim x As salutacion = drv.DataBoundItem

            ' Send-status icon: "TOTAL" gives a green tick, "PARCIAL" a tick, and any other value
            ' a blank with a pending tooltip.
            Select Case x.vEnviadoStr
                Case "TOTAL"
                    drv.Cells(colImgEnviado.Name).Value = My.Resources.tilde_verde
                    drv.Cells(colImgEnviado.Name).ToolTipText = "Envío total"
                Case "PARCIAL"
                    drv.Cells(colImgEnviado.Name).Value = My.Resources.tilde
                    drv.Cells(colImgEnviado.Name).ToolTipText = "Envío parcial"
                Case Else
                    drv.Cells(colImgEnviado.Name).Value = My.Resources.vacio
                    drv.Cells(colImgEnviado.Name).ToolTipText = "Envío pendiente"
            End Select

            ' Order of precedence: cancelled, then confirmed, then expired, and expired only
            ' outside additional templates; otherwise blank.
            If x.vAnulado Then
                drv.Cells(colImgConfirmado.Name).Value = My.Resources.cancel
                drv.Cells(colImgConfirmado.Name).ToolTipText = "Envío cancelado el " & x.fechahora_anulacion.ToString("g")
            ElseIf x.vConfirmado Then
                drv.Cells(colImgConfirmado.Name).Value = My.Resources.salutacion
                drv.Cells(colImgConfirmado.Name).ToolTipText = "Confirmada el " & x.fechahora_confirmacion.ToString("g")
            ElseIf x.vVencida And Not x.Salutacion_categoria.vEsPlantillaAdic Then
                drv.Cells(colImgConfirmado.Name).Value = My.Resources.historial
                drv.Cells(colImgConfirmado.Name).ToolTipText = "Vencida el " & x.fecha_hasta.ToString("g")
            Else
                drv.Cells(colImgConfirmado.Name).Value = My.Resources.vacio
                drv.Cells(colImgConfirmado.Name).ToolTipText = ""
            End If

            ' The combined cell is reset first, because its tooltip is built by appending.
            drv.Cells(colImgCompleta.Name).Value = My.Resources.vacio
            drv.Cells(colImgCompleta.Name).ToolTipText = ""

            imagenes = New List(Of Image)()

            ' The recipients check is skipped for additional templates.
            If Not x.Salutacion_categoria.vEsPlantillaAdic Then
                If x.vTieneDestinatarios Then
                    imagenes.Add(My.Resources.usuario)
                    drv.Cells(colImgCompleta.Name).ToolTipText &= "Tiene destinatarios configurados" & vbCrLf
                Else
                    drv.Cells(colImgCompleta.Name).ToolTipText &= "No tiene destinatarios" & vbCrLf
                End If
            End If


            If x.vTieneMensaje Then
                imagenes.Add(My.Resources.page_edit)
                drv.Cells(colImgCompleta.Name).ToolTipText &= "Tiene mensaje configurado" & vbCrLf
            Else
                drv.Cells(colImgCompleta.Name).ToolTipText &= "No tiene asunto/mensaje/remitente"
            End If

            ' Icons are merged only when at least one applies; otherwise the cell keeps the blank
            ' image set above.
            If imagenes.Count > 0 Then
                drv.Cells(colImgCompleta.Name).Value = UnirImagenes(imagenes, 1)
            End If

            If fuenteNormal Is Nothing Then fuenteNormal = New Font(dgvCampanias.Font, FontStyle.Regular)
            If fuenteNegrita Is Nothing Then fuenteNegrita = New Font(dgvCampanias.Font, FontStyle.Bold)
            Dim fuente = fuenteNormal
            ' An additional template shows in bold once it is confirmed.
            If x.Salutacion_categoria.vEsPlantillaAdic Then
                If x.vConfirmado Then
                    fuente = fuenteNegrita
                End If
            Else
                ' A campaign shows in bold when its date range overlaps the filter range. With a
                ' filter of the 1st to the 14th, a campaign from the 10th to the 20th is bold, and
                ' one from the 15th to the 20th fails 15 <= 14 and stays regular. Only fecha_desde
                ' is cut to its date.
                If x.fecha_desde.Date <= dtpHasta.Value And x.fecha_hasta >= dtpDesde.Value Then
                    fuente = fuenteNegrita
                End If
            End If

            For Each c As DataGridViewCell In drv.Cells
                c.Style.Font = fuente
            Next
        Next

        ' Totals are recomputed here because every repaint path passes through this method.
        CalcularTotales()
    End Sub


    Protected Overridable Sub ConfirmarEnvíoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles btnConfirmarCampania.Click
        If MessageBox.Show("¿Está seguro de que desea confirmar la campaña? Esto habilitará el envío automático de los mensajes." & vbCrLf &
                           "Requiere autorización.", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' After confirming, the selected object is reloaded and the icons are repainted
            ' without a new search.
            Cls.ConfirmarCampania()
            Cls.Salutacion.Refresh()
            dgvCampanias_DataBindingComplete(Nothing, Nothing)
        End If
    End Sub

    Private Sub btnCancelarEnvio_Click(sender As Object, e As EventArgs) Handles btnAnularCampania.Click
        If MessageBox.Show("¿Está seguro de que desea anular la campaña? No se enviarán los mensajes que estén pendientes de envío." & vbCrLf &
                           "Requiere autorización.", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Cls.AnularCampania()
            Cls.Salutacion.Refresh()
            dgvCampanias_DataBindingComplete(Nothing, Nothing)
        End If
    End Sub

    Private Sub btnNuevaCampDest_Click(sender As Object, e As EventArgs) Handles btnNuevaCampDest.Click
        If MessageBox.Show("¿Está seguro de que desea crear una nueva campaña para los mismos destinatarios?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' The copy keeps the same recipients and becomes the selected campaign. The edit
            ' dialog opens with this sender, so OK runs a full search.
            Cls.Salutacion = Cls.DuplicarCampania(True)
            btnModificar_Click(sender, Nothing)
        End If

        ' Resyncs Cls.Salutacion with the grid's current row whatever the answer, because a copy
        ' may have replaced it.
        dgvCampanias_SelectionChanged(Nothing, Nothing)
    End Sub

    Private Sub btnDuplicarCampania_Click(sender As Object, e As EventArgs) Handles btnDuplicarCampania.Click
        ' The prompt says template or campaign according to the mode.
        If MessageBox.Show($"¿Está seguro de que desea crear una nueva {IIf(soloPlantillas, "plantilla", "campaña")} con los mismos datos?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Cls.Salutacion = Cls.DuplicarCampania(False)
            btnModificar_Click(sender, Nothing)
        End If

        dgvCampanias_SelectionChanged(Nothing, Nothing)
    End Sub

    Private Sub EnviarCampañaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnviarCampañaToolStripMenuItem.Click
        If MessageBox.Show("¿Está seguro de que desea enviar la campaña?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' Sends the selected campaign, then reloads it so that its send-status icon and the
            ' sent count update.
            Cls.EnviarSalutaciones(Cls.Salutacion)
            Cls.Salutacion.Refresh()
            dgvCampanias_DataBindingComplete(Nothing, Nothing)
        End If
    End Sub
End Class
