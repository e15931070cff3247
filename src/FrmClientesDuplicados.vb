' Finds groups of duplicated clients by name, DNI or CUIL, and lets the user merge each group into
' one preferred client, saving the result in one transaction. The top grid binds groups from
' cls.lstCliente. Selecting a group loads its clients for the current buscarPor mode into
' cls.lstClientesReemplazo and the lower grid, and selecting a row there sets cls.Cliente. In edit
' mode the group grid is locked, and btnCancelar.Enabled acts as the edit-mode flag that the click
' and menu handlers check. The refrescar and hayCambios fields decide when selection reloads and
' when saving is allowed.
Imports modEntities

Public Class FrmClientesDuplicados
    Dim cls As New ClsClientesDuplicados
    Dim bgsRepetidos As New BindingSource
    Dim bgsClientes As New BindingSource

    ''' <summary>
    ''' Kept False while the group list is being rebound, so that SelectionChanged events raised by
    ''' the rebinding do not load a group from a half-bound list.
    ''' </summary>
    Dim refrescar As Boolean = False
    ''' <summary>
    ''' Mode key passed to the search, to v_lst_Duplicados and to the sort. It is one of "NOMBRE",
    ''' "DNI" or "CUIL".
    ''' </summary>
    Dim buscarPor As String = "NOMBRE"
    ''' <summary>
    ''' Set through Cambios only. It gates saving, the discard prompt and the reset link.
    ''' </summary>
    Dim hayCambios As Boolean = False

    Private Sub FrmClientesDuplicados_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        dgvRepetidos.AutoGenerateColumns = False
        dgvClientes.AutoGenerateColumns = False
        bgsRepetidos.DataSource = cls.lstCliente
        ' Binding to the type gives the detail grid its schema before any group has been selected.
        bgsClientes.DataSource = GetType(cliente_duplicado)
        dgvRepetidos.DataSource = bgsRepetidos
        dgvClientes.DataSource = bgsClientes
        btnModificar.Enabled = False
        btnDarDeBaja.Image = My.Resources.lock

        GridFinder1.mostrarSiempre(True)
        GridFinder1.Grilla = dgvRepetidos

        ' The finder panel stays hidden until F3 is pressed in FrmClientesDuplicados_KeyDown.
        spcGrillaGridFinder.Panel2Collapsed = True
        ' Starts in read-only mode, with the detail grid greyed and the Cancel button disabled.
        Habilitar(False)
        ' Passing lklPorNombre as sender selects name mode and runs the first search.
        lklPorNombre_LinkClicked(lklPorNombre, Nothing)
    End Sub

    ''' <summary>
    ''' One handler serves all three links, and the sender picks the mode. Any other sender, such as
    ''' Nothing, falls back to name mode.
    ''' </summary>
    Private Sub lklPorNombre_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lklPorCuil.LinkClicked, lklPorDni.LinkClicked, lklPorNombre.LinkClicked
        Me.Cursor = Cursors.WaitCursor
        ' Static locals are created on the first call and reused afterwards, so each click does
        ' not allocate new fonts.
        Static letraGrande As New Font("Verdana", 11, FontStyle.Bold)
        Static letraChica As New Font("Verdana", 9, FontStyle.Regular)

        ' All key columns are hidden first, so exactly one of them becomes visible for the chosen
        ' mode.
        colDNI.Visible = False
        colAyN.Visible = False
        colCuilRepetidos.Visible = False

        lklPorNombre.Font = letraChica
        lklPorDni.Font = letraChica
        lklPorCuil.Font = letraChica

        If sender Is lklPorNombre Then
            buscarPor = "NOMBRE"
            colAyN.Visible = True
            lklPorNombre.Font = letraGrande
            ' The empty-fields checkbox is shown only in name mode.
            chkVerCamposVacios.Visible = True
        ElseIf sender Is lklPorDni Then
            buscarPor = "DNI"
            colDNI.Visible = True
            lklPorDni.Font = letraGrande
            chkVerCamposVacios.Visible = False
        ElseIf sender Is lklPorCuil Then
            buscarPor = "CUIL"
            colCuilRepetidos.Visible = True
            lklPorCuil.Font = letraGrande
            chkVerCamposVacios.Visible = False
        Else
            buscarPor = "NOMBRE"
            colAyN.Visible = True
            lklPorNombre.Font = letraGrande
            chkVerCamposVacios.Visible = True
        End If
        ' The handler is called directly, so a change of mode always triggers a new search.
        btnBuscar_Click(Nothing, Nothing)

        If dgvRepetidos.RowCount > 0 Then
            GridFinder1.Grilla = dgvRepetidos
            ' Collects the indexes of the columns visible now, so the finder searches only what
            ' the user can see, including the single key column of the mode.
            Dim listaColumnas As List(Of Integer) = dgvRepetidos.Columns.Cast(Of Object)() _
                                            .Select(Function(col) DirectCast(col, DataGridViewColumn)) _
                                            .Where(Function(col) col.Visible) _
                                            .Select(Function(col) col.Index) _
                                            .ToList()
            GridFinder1.buscarEnLista(listaColumnas)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        lblDemora.Visible = True
        ' Lets the delay label paint before the search blocks the UI thread.
        Application.DoEvents()

        refrescar = False
        ' The search is told to skip empty values unless the box is checked.
        Dim noCargarCamposVacios As Boolean = (Not chkVerCamposVacios.Checked)

        cls.BuscarClientesDuplicados(buscarPor, noCargarCamposVacios)
        bgsRepetidos.Position = 0 ' Under Mono, as in dgvRepetidos_SelectionChanged.
        ' IIf evaluates both arguments, so the sort key is the CUIL only in CUIL mode. In DNI
        ' mode, as in name mode, groups are sorted by ApeyNom. The list is a sorted copy, while
        ' cls.lstCliente keeps the search order.
        bgsRepetidos.DataSource = cls.lstCliente.OrderBy(Function(c) IIf(buscarPor = "CUIL", c.cuil, c.ApeyNom)).ToList
        bgsRepetidos.ResetBindings(False)
        bgsRepetidos.MoveFirst()
        ' Rebinding is finished, so the detail grid is loaded explicitly for the first group.
        refrescar = True
        dgvRepetidos_SelectionChanged(Nothing, Nothing)
        lblDemora.Visible = False
    End Sub

    Private Sub dgvRepetidos_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvRepetidos.DataBindingComplete
        ' Modificar is enabled only when the search returned at least one group.
        btnModificar.Enabled = cls.lstCliente.Count > 0
    End Sub

    Private Sub dgvRepetidos_SelectionChanged(sender As Object, e As EventArgs) Handles dgvRepetidos.SelectionChanged
        ' Skips events with no current group, and events raised while btnBuscar_Click is
        ' rebinding.
        If (bgsRepetidos.Position > -1) And refrescar Then
            ' Switching groups starts with no pending changes.
            Cambios(False)
            Dim tp = bgsRepetidos.Item(bgsRepetidos.Position)
            ' The current item is late-bound. Its v_lst_Duplicados, indexed by the mode, gives the
            ' clients of this group that the lower grid edits.
            cls.lstClientesReemplazo = bgsRepetidos(bgsRepetidos.Position).v_lst_Duplicados(buscarPor)
            ' Under Mono the grid keeps the old position while the new list binds, past the end of a shorter one.
            bgsClientes.Position = 0
            bgsClientes.DataSource = cls.lstClientesReemplazo
            bgsClientes.ResetBindings(False)
            ' The flags are set by IdentificarPreferido before PintarClientes paints rows from
            ' them.
            cls.IdentificarPreferido()
            PintarClientes()
        End If
    End Sub

    Private Sub btnModificar_Click(sender As Object, e As EventArgs) Handles btnModificar.Click
        ' The button text holds the state. "Modificar" enters edit mode, and "Guardar" saves.
        If btnModificar.Text = "Modificar" Then
            Habilitar(True)
            ' Because edit mode is now on, Cambios(False) disables Guardar until the first change.
            Cambios(False)
            btnModificar.Text = "Guardar"
        Else
            If Not hayCambios Then
                MessageBox.Show("No hay cambios para guardar.")
            Else
                If MessageBox.Show("¿Desea guardar los cambios?", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    ' Becomes True only after Commit succeeds. On any exception the transaction is
                    ' rolled back and the grids are left as they are.
                    Dim aplicado As Boolean = False
                    cls.IniciarTrn()
                    Try
                        ' Both steps run inside the transaction opened by IniciarTrn, so a failure
                        ' in either undoes both.
                        cls.CheckBaja()
                        cls.PersistirReemplazos()
                        cls.gettrn.Commit()
                        aplicado = True
                    Catch ex As Exception
                        cls.gettrn.Rollback()
                        MessageBox.Show("Ha ocurrido un error. No se han guardado los cambios." & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                    If aplicado Then

                        MessageBox.Show("Los clientes han sido reemplazados con éxito.", "Clientes Actualizados", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        btnModificar.Text = "Modificar"
                        Dim a As cliente_duplicado = dgvRepetidos.CurrentRow.DataBoundItem
                        ' Clearing this mode's list makes the following SelectionChanged call read
                        ' v_lst_Duplicados for the group again, instead of reusing the list just
                        ' edited.
                        a.v_lst_Duplicados(buscarPor) = Nothing
                        dgvRepetidos_SelectionChanged(Nothing, Nothing)
                        ' When one client or none remains, the group is no longer a duplicate. It
                        ' is removed from the grid, and the newly current group is loaded.
                        If cls.lstClientesReemplazo.Count <= 1 Then
                            bgsRepetidos.Remove(dgvRepetidos.CurrentRow.DataBoundItem)
                            dgvRepetidos_SelectionChanged(Nothing, Nothing)
                        End If
                        Habilitar(False)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' OrElse skips the confirmation when nothing has changed.
        If Not hayCambios OrElse MessageBox.Show("¿Descartar los cambios?", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

            btnModificar.Text = "Modificar"
            Habilitar(False)
            ' The group's list is cleared and reloaded, which undoes in-memory edits from the
            ' grid's point of view.
            Dim a As cliente_duplicado = bgsRepetidos.Item(bgsRepetidos.Position)
            a.v_lst_Duplicados(buscarPor) = Nothing
            dgvRepetidos_SelectionChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub dgvClientes_SelectionChanged(sender As Object, e As EventArgs) Handles dgvClientes.SelectionChanged
        If bgsClientes.Position > -1 Then
            ' cls.Cliente is the row that the marking, copy and deactivation actions work on.
            cls.Cliente = bgsClientes.Item(bgsClientes.Position)
        Else
            cls.Cliente = Nothing
        End If
    End Sub

    Private Sub dgvClientes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvClientes.CellClick
        ' Clicks change anything only in edit mode.
        If btnCancelar.Enabled Then
            Select Case e.ColumnIndex
                Case colCliPreferido.Index
                    MarcarPreferido()
                Case colCliReemplazar.Index
                    ' The preferred client cannot also be marked for replacement.
                    If Not cls.Cliente.v_dupl_preferido Then
                        MarcarAReeplazar()
                    End If
                Case Else

            End Select
        End If
    End Sub

    Private Sub cmsClientes_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsClientes.Opening

        ' The menu opens only in edit mode, with a selected row, and outside the preferred,
        ' replace and communications columns. Otherwise the opening is cancelled.
        If bgsClientes.Position > -1 AndAlso btnCancelar.Enabled AndAlso Not dgvClientes.CurrentCell.ColumnIndex = colCliPreferido.Index AndAlso Not dgvClientes.CurrentCell.ColumnIndex = colCliReemplazar.Index AndAlso Not dgvClientes.CurrentCell.ColumnIndex = colCliComunicaciones.Index Then
            btnUtilizarEste.Enabled = True
            If cls.Cliente.v_dupl_preferido Then
                btnUtilizarEste.Text = "Reestablecer valores originales"
                ' On the preferred row the item is offered only after some change has been made.
                If Not hayCambios Then btnUtilizarEste.Enabled = False
            Else
                ' Telephone, mail and link columns append to the preferred client's lists, so they
                ' read "Agregar". Every other column replaces a value.
                If dgvClientes.CurrentCell.ColumnIndex = colCliTelefonos.Index Or dgvClientes.CurrentCell.ColumnIndex = colCliMails.Index Or dgvClientes.CurrentCell.ColumnIndex = colCliVinculos.Index Then
                    btnUtilizarEste.Text = "Agregar"
                Else
                    btnUtilizarEste.Text = "Utilizar éste"
                End If
            End If
        Else
            e.Cancel = True
        End If

    End Sub

    Private Sub btnUtilizarEste_Click(sender As Object, e As EventArgs) Handles btnUtilizarEste.Click
        ' Values are copied only from a non-preferred row into cls.ClientePreferido. The rows are
        ' repainted in either case.
        If Not cls.Cliente.v_dupl_preferido Then
            Dim indiceCol As Integer = dgvClientes.CurrentCell.ColumnIndex
            UsarEste(indiceCol)
            ' Refreshes the grid so the preferred row shows the copied value.
            bgsClientes.ResetBindings(False)

        End If
        PintarClientes()
    End Sub

    Private Sub lklReestablecer_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lklReestablecer.LinkClicked
        If MessageBox.Show("¿Está seguro que desea reestablecer todos los datos de clientes a sus valores originales?", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Dim a As cliente_duplicado = bgsRepetidos.Item(bgsRepetidos.Position)
            a.v_lst_Duplicados(buscarPor) = Nothing
            dgvRepetidos_SelectionChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub Habilitar(valor As Boolean)
        ' While editing, the group grid is disabled, so the edited group cannot change under the
        ' detail grid.
        dgvRepetidos.Enabled = Not valor
        lklReestablecer.Enabled = valor And hayCambios
        If valor Then
            dgvClientes.BackgroundColor = ColorTranslator.FromOle(RGB(64, 64, 64))
            dgvClientes.DefaultCellStyle.ForeColor = Color.White
        Else
            dgvClientes.BackgroundColor = dgvRepetidos.BackColor
            dgvClientes.DefaultCellStyle.ForeColor = Color.DarkGray
        End If
        ' Other handlers read this Enabled state as the edit-mode flag.
        btnCancelar.Enabled = valor

        ' The communications column is shown only when the USA COMUNICACIONES parameter is set.
        ' The value is read with 0 as its second argument.
        If modEntities.parametro.GetValor("USA COMUNICACIONES", 0, "Si el sistema utiliza o no comunicaciones en los procesos.") Then colCliComunicaciones.Visible = True Else colCliComunicaciones.Visible = False
    End Sub

    Private Sub Cambios(valor As Boolean)
        hayCambios = valor
        ' Outside edit mode Modificar is always enabled. Inside it, Guardar is enabled only after
        ' a change. For example, editing with valor False gives (Not True) Or False, which is
        ' False.
        btnModificar.Enabled = (Not btnCancelar.Enabled) Or valor
        lklReestablecer.Enabled = btnCancelar.Enabled And valor
    End Sub

    Private Sub MarcarPreferido()
        With cls.Cliente
            ' All flags in the group are cleared first, so at most one client is preferred.
            For Each cl In cls.lstClientesReemplazo
                cl.v_dupl_preferido = False
            Next

            .v_dupl_preferido = True
            .v_dupl_reemplazar = False
            ' The client stored here is the target that UsarEste copies into.
            cls.ClientePreferido = cls.Cliente
            Cambios(True)
        End With
        PintarClientes()
    End Sub

    Private Sub MarcarAReeplazar()
        With cls.Cliente
            If .v_dupl_reemplazar Then
                .v_dupl_reemplazar = False
                ' The cell image is swapped in place, without a full repaint.
                dgvClientes.CurrentCell.Value = My.Resources.vacio
            Else
                .v_dupl_reemplazar = True
                dgvClientes.CurrentCell.Value = My.Resources.deshacer
            End If
            Cambios(True)
        End With

    End Sub

    Private Sub PintarClientes()
        ' The loop variable is a row. Each row's preferred and replace icons, colours and tooltips
        ' are set from its flags.
        For Each col As DataGridViewRow In dgvClientes.Rows
            If DirectCast(col.DataBoundItem, cliente_duplicado).v_dupl_preferido Then
                col.Cells(colCliPreferido.Name).Value = My.Resources.predeterminado
                col.DefaultCellStyle.BackColor = Color.DarkGreen
                col.DefaultCellStyle.SelectionBackColor = Color.SeaGreen
                col.Cells(colCliPreferido.Name).ToolTipText = "Preferido"
            Else
                col.Cells(colCliPreferido.Name).Value = My.Resources.vacio
                col.DefaultCellStyle.BackColor = ColorTranslator.FromOle(RGB(64, 64, 64))
                col.DefaultCellStyle.SelectionBackColor = ColorTranslator.FromOle(RGB(84, 84, 84))
                col.Cells(colCliPreferido.Name).ToolTipText = "Indicar como Preferido"
            End If

            If DirectCast(col.DataBoundItem, cliente_duplicado).v_dupl_reemplazar Then
                col.Cells(colCliReemplazar.Name).Value = My.Resources.deshacer
            Else
                col.Cells(colCliReemplazar.Name).Value = My.Resources.vacio
            End If
            col.Cells(colCliReemplazar.Name).ToolTipText = "Reemplazar por el cliente Preferido"
            col.Cells(colCliComunicaciones.Name).ToolTipText = "Operaciones del cliente"
        Next
    End Sub

    Private Sub FrmClientesDuplicados_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F3 Then
            spcGrillaGridFinder.Panel2Collapsed = False
        End If
    End Sub

    Private Sub btnDarDeBaja_Click(sender As Object, e As EventArgs) Handles btnDarDeBaja.Click
        ' Only a client with a positive id is deactivated.
        If cls.Cliente.id > 0 Then
            Dim clsCli As New ClsCliente
            clsCli.Cliente = cls.Cliente
            If clsCli.BajaCliente(clsCli.Cliente) Then
                MessageBox.Show("El cliente ha sido dado de baja con correctamente.", "Éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btnModificar.Text = "Modificar"
                ' After deactivation the group is reloaded, and it is dropped from the list if one
                ' client or none remains, as after saving.
                Dim a As cliente_duplicado = dgvRepetidos.CurrentRow.DataBoundItem
                a.v_lst_Duplicados(buscarPor) = Nothing
                dgvRepetidos_SelectionChanged(Nothing, Nothing)
                If cls.lstClientesReemplazo.Count <= 1 Then
                    bgsRepetidos.Remove(dgvRepetidos.CurrentRow.DataBoundItem)
                    dgvRepetidos_SelectionChanged(Nothing, Nothing)
                End If
                Habilitar(False)
                ' Re-enabled after Habilitar(False), so the next group can be edited.
                btnModificar.Enabled = True
            End If
        End If
    End Sub

    Private Sub UsarEste(indiceCol As Integer)
        ' Marked as changed even when the column matches none of the branches below.
        Cambios(True)
        With cls.ClientePreferido
            'datos personales
            If indiceCol = colCliApellido.Index Then
                .apellido = cls.Cliente.apellido
            ElseIf indiceCol = colCliNombre.Index Then
                .nombre = cls.Cliente.nombre
            ElseIf indiceCol = colCliDni.Index Then
                .nro_documento = cls.Cliente.nro_documento
                .tipo_documento = cls.Cliente.tipo_documento
            ElseIf indiceCol = colCliActualizacion.Index Then
                .fecha_actualizacion = cls.Cliente.fecha_actualizacion
            ElseIf indiceCol = colCliLegajo.Index Then
                .legajo = cls.Cliente.legajo
            ElseIf indiceCol = colCliSexo.Index Then
                .sexo = cls.Cliente.sexo
            ElseIf indiceCol = colCliCumpleanos.Index Then
                .fecha_nacimiento = cls.Cliente.fecha_nacimiento
                .tieneanio = cls.Cliente.tieneanio
            ElseIf indiceCol = colCliLocalidad.Index Then
                ' Id and object fields are copied as pairs, so the preferred client's id and its
                ' loaded object match.
                .localidad_id = cls.Cliente.localidad_id
                .Localidad = cls.Cliente.Localidad
            ElseIf indiceCol = colCliDomicilio.Index Then
                .domicilio = cls.Cliente.domicilio

            ElseIf indiceCol = colCliDomLaboral.Index Then
                .domicilio_laboral = cls.Cliente.domicilio_laboral
            ElseIf indiceCol = colCliExDomi.Index Then
                .exdomicilio = cls.Cliente.exdomicilio
            ElseIf indiceCol = colCliProfesion.Index Then
                .profesion_id = cls.Cliente.profesion_id
                .Profesion = cls.Cliente.Profesion
            ElseIf indiceCol = colCliOcupacion.Index Then
                .ocupacion_id = cls.Cliente.ocupacion_id
                .Ocupacion = cls.Cliente.Ocupacion
            ElseIf indiceCol = colCliTelefonos.Index Then
                ' Entries are appended without removing duplicates, and the has-telephone flag is
                ' set once the list is not empty.
                .lst_Telefono.AddRange(cls.Cliente.lst_Telefono)
                If .lst_Telefono.Count > 0 Then .tienetelefono = True
            ElseIf indiceCol = colCliMails.Index Then
                ' As with telephones, mails are appended, and tienemail follows the count.
                .lstMail.AddRange(cls.Cliente.lstMail)
                If .lstMail.Count > 0 Then .tienemail = True
            ElseIf indiceCol = colCliVinculos.Index Then
                ' Ids that point at the source client are rewritten to the preferred id, so the
                ' link moves over, and links are skipped when the preferred client already has one
                ' with the resulting origin and destination ids. For example, 7→12 copied from
                ' client 12 to preferred client 5 is added as 7→5.
                For Each rel In cls.Cliente.lst_Relacion
                    Dim origen = If(rel.entidad_id_Origen = cls.Cliente.id, .id, rel.entidad_id_Origen)
                    Dim destino = If(rel.entidad_id_Destino = cls.Cliente.id, .id, rel.entidad_id_Destino)
                    If .lst_Relacion.Find(Function(x) x.entidad_id_Origen = origen And x.entidad_id_Destino = destino) Is Nothing Then
                        rel.entidad_id_Origen = origen
                        rel.entidad_id_Destino = destino
                        .lst_Relacion.Add(rel)
                    End If
                Next
            ElseIf indiceCol = colCliCuil.Index Then
                ' Only the CUIL is copied, and not the IVA or other tax fields.
                .cuil = cls.Cliente.cuil
            ElseIf indiceCol = colCliIva.Index Then
                .iva = cls.Cliente.iva
            ElseIf indiceCol = colCliEstado.Index Then
                .estado_id = cls.Cliente.estado_id
                .Estado = cls.Cliente.Estado
            ElseIf indiceCol = colCliPersonalidad.Index Then
                .personalidad = cls.Cliente.personalidad
            ElseIf indiceCol = colCliCupo.Index Then
                .cupo = cls.Cliente.cupo
            End If
        End With
    End Sub

End Class
