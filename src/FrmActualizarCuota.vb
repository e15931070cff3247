' Lets the user find members by category and/or current fee amount, pick rows in the grid, preview
' a new fee and save it to the selected members, the chosen category, or both. Search criteria go
' to Cls.CargarClientes, and Refrescar rebinds the grid from Cls.lstCliente, while
' SelectionChanged mirrors the picked rows into Cls.lstClienteSel. The field actualizar holds the
' chosen scope id ("CLIENTES", "CATEGORIA" or "AMBOS") and drives both the preview and the save.
' The steps are gated: a search enables Preview, and Preview enables Confirm. Editing the new fee,
' the scope or the selection disables Confirm again, and Confirm saves inside a transaction and
' then reruns the search.
Option Explicit On

Imports modEntities
Imports modFunciones

Public Class FrmActualizarCuota

  ''' <summary>
  ''' Shared by every handler: it holds the loaded members, the current selection and the open
  ''' transaction.
  ''' </summary>
  Private Cls As New ClsCuotaSocietaria
  ''' <summary>
  ''' Scope id copied from cbxActualizar. Until that combo raises SelectedIndexChanged it is
  ''' Nothing, and every scope comparison is then False.
  ''' </summary>
  Dim actualizar As String
  ''' <summary>
  ''' Used to turn "." into the culture separator, so fee text matches what IsNumeric and CDec
  ''' expect under a comma culture.
  ''' </summary>
  Dim DecSep As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
  ''' <summary>
  ''' Replaces "Cliente"/"cliente" in captions and messages. The ToLower calls on it are late bound
  ''' because it is declared As Object.
  ''' </summary>
  Dim parNomCli As Object = "asociado"

#Region "Inicio y Formateos"

  Private Sub FrmActualizarCuota_Load(sender As Object, e As EventArgs) Handles Me.Load
    modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
    AdecuarEstilos()
    MostrarPrevisualización(False)
    btnPrevisualizar.Enabled = False

    parNomCli = parametro.GetValor("NOMBRE_CARACTER", "asociado", "Nombre con el cual identificamos al cliente, por lo general 'cliente'", ClsEnumerados.Acceso.Sistema, "SISTEMA")
    lblTitulo.Text = lblTitulo.Text.Replace("cliente", parNomCli.ToLower)
    gbxBuscar.Text = gbxBuscar.Text.Replace("Cliente", CStr(parNomCli))
    colCliente.HeaderText = colCliente.HeaderText.Replace("Cliente", CStr(parNomCli))

    With cbxCategoria
      .ValueMember = "id"
      .DisplayMember = "categoria"
      ' The "(Todas)" placeholder leaves id unset. The handlers treat SelectedValue = 0 as "no
      ' category", so the placeholder must stay first, ahead of the sorted categories.
      Dim lstCliCategoria As New List(Of cliente_categoria) From {
        New cliente_categoria With {.descripcion = "(Todas)"}
      }
      ' Sorted by descripcion, although the combo displays categoria.
      lstCliCategoria.AddRange((From cc In ClsEnumerados.Instancia.lstClienteCategoria Order By cc.descripcion).ToList)
      .DataSource = lstCliCategoria
      modFunciones.FuncUtiles.cbxAjustaAncho(cbxCategoria)
    End With
    Refrescar(True)
  End Sub

  Private Sub AdecuarEstilos()
    btnBuscar.Image = My.Resources.Resources.buscar
    btnPrevisualizar.Image = My.Resources.Resources.eye
    btnConfirmar.Image = My.Resources.Resources.disk

    ' A throwaway Label resolves a named style colour through AplicarPropiedad, and its ForeColor
    ' is then copied to the real controls.
    Dim emp As New Label
    modEstilos.ClsEstilo.AplicarPropiedad(emp, "ForeColor", "SEMAFORO_AZUL")
    colNuevaCuota.DefaultCellStyle.ForeColor = emp.ForeColor
    colNuevaCuota.DefaultCellStyle.SelectionForeColor = emp.ForeColor
    colNuevaCuota.DefaultCellStyle.Font = New Font(dgvClientes.Font, FontStyle.Bold)
    lblNuevaCuotaCategoria.ForeColor = emp.ForeColor
    lblMensaje.ForeColor = emp.ForeColor

    emp = New Label
    modEstilos.ClsEstilo.AplicarPropiedad(emp, "ForeColor", "ColorResaltado2")
    lblTitulo.ForeColor = emp.ForeColor

    emp = New Label
    modEstilos.ClsEstilo.AplicarPropiedad(emp, "ForeColor", "ColorResaltado")
    lblCantSeleccionados.ForeColor = emp.ForeColor
    lblCantEncontrados.ForeColor = emp.ForeColor
  End Sub

#End Region

#Region "Métodos"

  ''' <summary>
  ''' Rebinds the grid to projections of Cls.lstCliente. vNuevaCuota shows the new fee text only for
  ''' rows whose id is in the selection, so the preview marks exactly which members will change.
  ''' When reiniciar is True, the fee filter list is also reloaded.
  ''' </summary>
  Private Sub Refrescar(reiniciar As Boolean)
    ' The old selection is kept here because setting DataSource raises SelectionChanged, which
    ' replaces Cls.lstClienteSel. The loop below restores the selection from this list. The
    ' query's ToList runs before that assignment, so it still sees the old selection.
    Dim lstSel As List(Of cliente) = Cls.lstClienteSel
    dgvClientes.DataSource = (From c In Cls.lstCliente
                              Select New With {.id = c.id, .vCliente = c, .ApeyNom = c.ApeyNom, .vCategorias = c.vCategorias, .vImporteCuota = c.vImporteCuota,
        .vNuevaCuota = If(Cls.lstClienteSel.Exists(Function(x) x.id = c.id), txtNuevaCuota.Text, "")}).ToList
    lblCantEncontrados.Text = "Encontrados: " & Cls.lstCliente.Count
    If reiniciar Then
      ' The typed fee filter is saved before rebinding resets the combo's text.
      Dim NImporteCuota As String = cbxImporteCuota.Text
      lblMensaje.Text = ""
      ' Str always uses "." and puts a leading space before positives. For example, 250.5 becomes
      ' " 250.5", which becomes "250,5" under a comma culture.
      Dim lstImpCuota As List(Of String) = (From u In cliente.FillListImportesCuota(ClsVariablesSesion.Instancia.getConn, True)
                                            Select Str(u).Replace(".", DecSep).Trim).ToList
      ' The blank first entry allows a search with no fee filter.
      lstImpCuota.Insert(0, "")
      cbxImporteCuota.DataSource = lstImpCuota
      modFunciones.FuncUtiles.cbxAjustaAncho(cbxImporteCuota)
      ' If the old text is not among the new amounts, the combo falls back to the new fee. For
      ' example, "1500.50" shows as "1500,50" when the separator is ",".
      If cbxImporteCuota.Items.Contains(NImporteCuota) Then cbxImporteCuota.Text = NImporteCuota Else cbxImporteCuota.Text = txtNuevaCuota.Text.Replace(".", DecSep)
    End If


    ' Reselects rows by member id. Each assignment raises SelectionChanged, so Cls.lstClienteSel
    ' ends up matching the restored rows.
    For Each r As DataGridViewRow In dgvClientes.Rows
      r.Selected = lstSel.Exists(Function(x) x.id = CType(r.Cells(colvCliente.Index).Value, cliente).id)
    Next
    If dgvClientes.SelectedRows.Count = 0 And dgvClientes.RowCount > 0 Then
      lklLinkClicked(lklTodos, Nothing)
    End If
  End Sub

#End Region

  Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
    ' At least one criterion is required: a real category or a non-blank fee.
    If cbxCategoria.SelectedValue = 0 And cbxImporteCuota.Text.Trim.Length = 0 Then
      erpAdvertencia.SetError(cbxCategoria, "Seleccione algún criterio de búsqueda")
      erpAdvertencia.SetError(cbxImporteCuota, "Seleccione algún criterio de búsqueda")
      Exit Sub
    End If
    erpAdvertencia.SetError(cbxCategoria, Nothing)
    erpAdvertencia.SetError(cbxImporteCuota, Nothing)

    Dim decImporte As Nullable(Of Decimal)
    ' decImporte stays Nothing when the fee text is blank or non-numeric, so only the category
    ' filter applies.
    If cbxImporteCuota.Text.Trim.Length > 0 AndAlso IsNumeric(cbxImporteCuota.Text) Then decImporte = CDec(cbxImporteCuota.Text.Replace(".", DecSep))

    ' The "(Todas)" placeholder item is also passed through here as a category.
    Cls.CargarClientes(CType(cbxCategoria.SelectedItem, cliente_categoria), decImporte)
    Refrescar(True)
    btnPrevisualizar.Enabled = True
    erpAdvertencia.SetError(btnBuscar, Nothing)
    ' A new search invalidates any earlier preview, so Confirm is disabled until Preview runs
    ' again.
    If btnPrevisualizar.Enabled Then erpAdvertencia.SetError(btnPrevisualizar, "Actualice los datos")
    btnConfirmar.Enabled = False
  End Sub

  Private Sub dgvClientes_SelectionChanged(sender As Object, e As EventArgs) Handles dgvClientes.SelectionChanged
    ' Mirrors the grid selection into Cls. The call below then invalidates Preview and Confirm
    ' whenever the selection changes.
    Cls.lstClienteSel = (From r In dgvClientes.SelectedRows.Cast(Of Object)
                         Select CType(CType(r, DataGridViewRow).Cells(colvCliente.Index).Value, cliente)).ToList
    lblCantSeleccionados.Text = "Seleccionados: " & Cls.lstClienteSel.Count
    cbxActualizar_SelectedIndexChanged(cbxActualizar, Nothing)
  End Sub

  Private Sub lklLinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lklTodos.LinkClicked, lklNinguno.LinkClicked
    For Each r As DataGridViewRow In dgvClientes.Rows
      ' A single handler serves both links, and the sender decides between selecting all rows and
      ' selecting none.
      r.Selected = sender Is lklTodos
    Next
  End Sub

#Region "Búsqueda"

  Private Sub cbxBuscar_KeyDown(sender As Object, e As KeyEventArgs) Handles cbxImporteCuota.KeyDown, cbxCategoria.KeyDown
    If e.KeyCode = Keys.Enter Then btnBuscar_Click(Nothing, Nothing)
  End Sub

  ''' <summary>
  ''' Changing the fee filter hides the preview and flags the search as stale, but it does not clear
  ''' the grid.
  ''' </summary>
  Private Sub cbxImporteCuota_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxImporteCuota.SelectedIndexChanged
    MostrarPrevisualización(False)
    erpAdvertencia.SetError(btnBuscar, "Actualice la búsqueda")
  End Sub

#End Region

#Region "Previsualización"

  Private Sub txtNuevaCuota_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNuevaCuota.KeyPress
    ' Each keystroke is passed to FuncUtiles.contDecimal, and the character it returns replaces
    ' the typed one.
    e.KeyChar = FuncUtiles.contDecimal(sender, e.KeyChar, False, 2)
  End Sub

  Private Sub txtNuevaCuota_TextChanged(sender As Object, e As EventArgs) Handles txtNuevaCuota.TextChanged
    If btnPrevisualizar.Enabled Then erpAdvertencia.SetError(btnPrevisualizar, "Actualice los datos")
    btnConfirmar.Enabled = False
  End Sub

  Private Sub cbxPrevisualizar_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNuevaCuota.KeyDown, cbxActualizar.KeyDown
    If e.KeyCode = Keys.Enter Then btnPrevisualizar_Click(Nothing, Nothing)
  End Sub

  Private Sub cbxCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxCategoria.SelectedIndexChanged
    ' Rebuilds the scope options. "CLIENTES" is always offered, while "CATEGORIA" and "AMBOS"
    ' appear only for a category with id > 0. Rebinding raises cbxActualizar's
    ' SelectedIndexChanged, which refreshes actualizar.
    With cbxActualizar
      .ValueMember = "id"
      .DisplayMember = "valor"
      Dim lstActualizar As New List(Of FuncUtiles.datoCadena) From {
            New FuncUtiles.datoCadena("CLIENTES", "Clientes Seleccionados".Replace("Cliente", CStr(parNomCli)))}
      If cbxCategoria.SelectedItem IsNot Nothing AndAlso cbxCategoria.SelectedValue > 0 Then
        lstActualizar.Add(New FuncUtiles.datoCadena("CATEGORIA", "Categoría " & CStr(CType(cbxCategoria.SelectedItem, cliente_categoria).categoria)))
        lstActualizar.Add(New FuncUtiles.datoCadena("AMBOS", "Clientes seleccionados y categoría ".Replace("Cliente", CStr(parNomCli)) & CStr(CType(cbxCategoria.SelectedItem, cliente_categoria).categoria)))
      End If
      .DataSource = lstActualizar
      FuncUtiles.cbxAjustaAncho(cbxActualizar)
    End With
    With cbxCategoria
      If .SelectedValue > 0 Then
        ' Shows the category's current fee in the current culture's currency format.
        lblCuotaCategoria.Text = String.Format("{0:c}", CType(.SelectedItem, cliente_categoria).vImporteCuota)
        lblTitCuotaCategoria.Visible = True
        lblCuotaCategoria.Visible = True
      Else
        lblTitCuotaCategoria.Visible = False
        lblCuotaCategoria.Visible = False
      End If
    End With
    MostrarPrevisualización(False)
    erpAdvertencia.SetError(btnBuscar, "Actualice la búsqueda")
    ' Preview stays disabled until a new search is run for the changed category.
    btnPrevisualizar.Enabled = False
  End Sub

  Private Sub cbxActualizar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxActualizar.SelectedIndexChanged
    Dim dato As FuncUtiles.datoCadena = CType(cbxActualizar.SelectedItem, FuncUtiles.datoCadena)
    actualizar = dato.id
    dato = Nothing
    If btnPrevisualizar.Enabled Then erpAdvertencia.SetError(btnPrevisualizar, "Actualice los datos")
    btnConfirmar.Enabled = False
  End Sub

  ''' <summary>
  ''' Validation runs in order: a numeric fee, then a scope, then at least one selected row for the
  ''' member scopes. Each failure marks its control and stops.
  ''' </summary>
  Private Sub btnPrevisualizar_Click(sender As Object, e As EventArgs) Handles btnPrevisualizar.Click
    If Not IsNumeric(txtNuevaCuota.Text) Then erpAdvertencia.SetError(txtNuevaCuota, "Indique el nuevo importe de cuota") : Exit Sub
    erpAdvertencia.SetError(txtNuevaCuota, Nothing)
    If cbxActualizar.SelectedValue = "" Then erpAdvertencia.SetError(cbxActualizar, "Indique los valores a actualizar") : Exit Sub
    erpAdvertencia.SetError(cbxActualizar, Nothing)
    If (actualizar = "CLIENTES" Or actualizar = "AMBOS") And Cls.lstClienteSel.Count = 0 Then erpAdvertencia.SetError(dgvClientes, "Seleccione los clientes a actualizar") : Exit Sub
    erpAdvertencia.SetError(dgvClientes, Nothing)
    If btnPrevisualizar.Enabled Then
      lblMensaje.Text = ""
      ' The message is built piecewise. For example, AMBOS with 3 rows, descripcion "Activos" and
      ' fee 1500 gives "Se actualizarán 3 asociados y la categoría Activos al nuevo valor de
      ' cuota: …". Replace applies only to the " clientes" literal.
      If actualizar = "CLIENTES" Or actualizar = "AMBOS" Then lblMensaje.Text = "Se actualizarán " & Cls.lstClienteSel.Count & " clientes".Replace("cliente", CStr(parNomCli.tolower))
      If actualizar = "AMBOS" Then lblMensaje.Text &= " y "
      If actualizar = "CATEGORIA" Then lblMensaje.Text = "Se actualizará "
      If actualizar = "CATEGORIA" Or actualizar = "AMBOS" Then lblMensaje.Text &= "la categoría " & CType(cbxCategoria.SelectedItem, cliente_categoria).descripcion
      If IsNumeric(txtNuevaCuota.Text) Then
        lblMensaje.Text &= " al nuevo valor de cuota: " & String.Format("{0:c}", CDec(txtNuevaCuota.Text)) & " cuando confirme los cambios."
        lblNuevaCuotaCategoria.Text = String.Format("{0:c}", CDec(txtNuevaCuota.Text))
      End If
      MostrarPrevisualización(True)
      ' Rebinding without reiniciar fills vNuevaCuota for the selected rows and leaves the fee
      ' filter list untouched.
      Refrescar(False)
      erpAdvertencia.SetError(btnPrevisualizar, Nothing)
      btnConfirmar.Enabled = True
    End If

  End Sub

  Private Sub MostrarPrevisualización(mostrar As Boolean)
    ' Each preview element shows only when mostrar is True and the scope includes its target.
    colNuevaCuota.Visible = mostrar AndAlso (actualizar = "CLIENTES" Or actualizar = "AMBOS")
    lblTitNuevaCuotaCategoria.Visible = mostrar AndAlso (actualizar = "CATEGORIA" Or actualizar = "AMBOS")
    lblNuevaCuotaCategoria.Visible = mostrar AndAlso (actualizar = "CATEGORIA" Or actualizar = "AMBOS")
  End Sub

#End Region

#Region "Confirmar gurdar"

  Private Sub btnConfirmar_Click(sender As Object, e As EventArgs) Handles btnConfirmar.Click
    ' Button2 makes "No" the default answer.
    If MessageBox.Show("¿Está seguro de que desea confirmar los cambios en el importe de la cuota?",
                        "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None,
                        MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
      Dim actCli As Boolean, actCat As Boolean
      If actualizar = "CLIENTES" Or actualizar = "AMBOS" Then actCli = True
      If actualizar = "CATEGORIA" Or actualizar = "AMBOS" Then actCat = True
      Dim grabó As Boolean = False
      ' The transaction opens before persistence, and Cls.gettrn is used to commit it or roll it
      ' back.
      Cls.IniciarTrn()
      Try
        ' IIf returns Object, hence the CType calls. A scope that was not chosen passes Nothing
        ' for its list or category.
        Cls.PersistirCuota(CDec(txtNuevaCuota.Text), CType(IIf(actCli, Cls.lstClienteSel, Nothing), List(Of cliente)),
        CType(IIf(actCat, cbxCategoria.SelectedItem, Nothing), cliente_categoria))
        Cls.gettrn.Commit()
        grabó = True
      Catch ex As Exception
        Cls.gettrn.Rollback()
        MessageBox.Show(My.Resources.Resources.ERROR_GUARDAR & vbNewLine & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      End Try
      ' grabó sits outside the Try, so the success path runs only after Commit. It rebuilds the
      ' scope list, hides the preview and reruns the search to reload the new fees.
      If grabó Then
        MessageBox.Show(My.Resources.Resources.EXITO_GUARDAR & vbNewLine & "El nuevo importe de la cuota es: " & String.Format("{0:c}", CDec(txtNuevaCuota.Text)) & ".", "Éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)
        cbxCategoria_SelectedIndexChanged(Nothing, Nothing)
        MostrarPrevisualización(False)
        btnBuscar_Click(Nothing, Nothing)
      End If
    End If
  End Sub

#End Region

  Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
    ' The form closes without asking when Confirm is disabled. Otherwise the user must confirm,
    ' and "No" is the default.
    If Not btnConfirmar.Enabled OrElse MessageBox.Show("¿Desea salir sin confirmar los cambios?",
                        "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None,
                        MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then Me.Close()
  End Sub

End Class
