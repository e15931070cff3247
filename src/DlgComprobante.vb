' Lets the user look up ComprobanteAux records by a two-part number and hands a choice back to the
' caller through Tag with DialogResult.OK. Buscar fetches matches on a background task into
' lstComprobantes and binds them to dgv. In deferred mode, rows are gathered from dgv into
' lstComprobantesSeleccionados and shown in dgvSeleccionados, which is what Confirm returns.
' Otherwise Confirm returns the dgv selection directly. The DataBindingComplete handler of
' whichever grid is active decides whether Confirm is enabled.
Imports modEntities
Imports modFunciones
Public Class DlgComprobante

	''' <summary>
	''' When True, the second panel, the context menus and double-click gathering are active, and
	''' Confirm returns the gathered grid instead of the dgv selection.
	''' </summary>
	Private seleccionEnDiferido As Boolean

    Private lstComprobantes As List(Of ComprobanteAux)
    ''' <summary>
    ''' Gathered picks in deferred mode; each getProcesoId appears at most once because additions
    ''' check for it first.
    ''' </summary>
    Private lstComprobantesSeleccionados As List(Of ComprobanteAux)
	Private lstTipoComprobante As List(Of ComprobanteAux.TipoComprobante)

    'Constructor
	Public Sub New(multiSelect As Boolean, seleccionEnDiferido As Boolean, lstTipoComprobante As List(Of ComprobanteAux.TipoComprobante))
		' Llamada necesaria para el diseñador.
		InitializeComponent()

		' Agregue cualquier inicialización después de la llamada a InitializeComponent().
		Me.seleccionEnDiferido = seleccionEnDiferido
		Me.dgv.MultiSelect = multiSelect
		Me.lstTipoComprobante = lstTipoComprobante
    End Sub

	Private Sub DlgComprobante_Load(sender As Object, e As EventArgs) Handles Me.Load

		modEstilos.ClsEstilo.AplicarEstilo(Me, modEntities.ClsVariablesSesion.Instancia)

		SplitContainer1.Panel2Collapsed = Not seleccionEnDiferido
		btnConfirmar.Enabled = False

		If seleccionEnDiferido Then
			dgv.ContextMenuStrip = cmsDgv
			dgvSeleccionados.ContextMenuStrip = cmsDgvSeleccionados
		Else
			dgv.ContextMenuStrip = Nothing
			dgvSeleccionados.ContextMenuStrip = Nothing
		End If

		' Double-click only feeds the gathered list, whose panel is collapsed outside deferred
		' mode, so the handler is detached.
		If Not seleccionEnDiferido Then
			RemoveHandler dgv.CellDoubleClick, AddressOf dgv_CellDoubleClick
		End If

		lstComprobantesSeleccionados = New List(Of ComprobanteAux)

		tbxParteIzq.Focus()
		tbxParteIzq.SelectAll()

	End Sub


	Private Sub Buscar()
		Dim frmBarraDeProgreso As New Form
		Dim nroComproante As String = ""
		' Both boxes are trimmed, passed to CerosAIzq with widths 4 and 8, and joined with a
		' hyphen, so the lookup key contains the hyphen even when both boxes are empty.
		nroComproante = CerosAIzq(tbxParteIzq.Text.Trim, 4, "0", True) & "-" & CerosAIzq(tbxParteDer.Text.Trim, 8, "0", True)

		Try
			frmBarraDeProgreso = CargarBarraDeProgreso()
			Dim task As New Task(Sub()

									 lstComprobantes = ComprobanteAux.FillListByNroComprobante(nroComproante, lstTipoComprobante)

								 End Sub)

			task.Start()
			' Polls on the UI thread and pumps messages with DoEvents so the progress form stays
			' responsive until the task finishes; a fault rethrows the task's AggregateException,
			' and the Catch closes the progress form before passing it on.
			While task.Status <> TaskStatus.RanToCompletion
				Application.DoEvents()
				If task.IsFaulted Then
					Throw task.Exception
				End If
			End While
			CerrarBarraDeProgreso(frmBarraDeProgreso)

		Catch ex As Exception
			CerrarBarraDeProgreso(frmBarraDeProgreso)
			Throw ex
		End Try

		' Binding a new SortList replaces earlier results and fires dgv_DataBindingComplete.
		dgv.DataSource = New SortList(Of ComprobanteAux)(lstComprobantes)
		tbxParteIzq.SelectAll()

	End Sub

	Private Sub cargarDgvSeleccionados()
		If dgv.RowCount > 0 Then
			If dgv.SelectedRows.Count > 0 Then

				For Each drv As DataGridViewRow In dgv.SelectedRows

					Dim comprobanteSeleccionado As New ComprobanteAux
					comprobanteSeleccionado = CType(drv.DataBoundItem, ComprobanteAux)

					' Duplicates are matched by getProcesoId, so picking the same row twice adds
					' nothing.
					If lstComprobantesSeleccionados.Find(Function(x) x.getProcesoId() = comprobanteSeleccionado.getProcesoId()) Is Nothing Then
						lstComprobantesSeleccionados.Add(comprobanteSeleccionado)
					End If

				Next

				' Rebinding a fresh SortList refreshes the grid, and its DataBindingComplete
				' enables Confirm once it has rows.
				dgvSeleccionados.DataSource = New SortList(Of ComprobanteAux)(lstComprobantesSeleccionados)

			End If
		End If
	End Sub


	Private Sub dgv_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgv.DataBindingComplete
		If Not seleccionEnDiferido Then
			' In direct mode Confirm needs at least one result row; the click handler also
			' requires a selected row.
			btnConfirmar.Enabled = dgv.RowCount > 0
		End If
	End Sub


	Private Sub dgvSeleccionados_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvSeleccionados.DataBindingComplete
		If seleccionEnDiferido Then
			btnConfirmar.Enabled = dgvSeleccionados.RowCount > 0
		End If
	End Sub


	Private Sub tbxParteIzq_Enter(sender As Object, e As EventArgs) Handles tbxParteIzq.Enter
		tbxParteIzq.SelectAll()
	End Sub

	Private Sub tbxParteDer_Enter(sender As Object, e As EventArgs) Handles tbxParteDer.Enter
		tbxParteDer.SelectAll()
	End Sub

	Private Sub tbxParteIzq_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles tbxParteIzq.KeyPress, tbxParteDer.KeyPress
		If e.KeyChar = ChrW(Keys.Return) Then
			Buscar()
		Else
			e.KeyChar = contDecimal(sender, e.KeyChar, True, 2)
		End If
	End Sub

    Private Sub tbxParteIzq_Leave(sender As Object, e As EventArgs) Handles tbxParteIzq.Leave
        If IsNumeric(tbxParteIzq.Text) Then
            ' CInt drops leading zeros and rounds any decimals before CerosAIzq re-formats to
            ' width 4, so typing 0012 or 12 gives the same text.
            tbxParteIzq.Text = CerosAIzq(CStr(CInt(tbxParteIzq.Text)), 4, "0", True)
        End If
    End Sub

    Private Sub tbxParteDer_Leave(sender As Object, e As EventArgs) Handles tbxParteDer.Leave
        If IsNumeric(tbxParteDer.Text) Then
            tbxParteDer.Text = CerosAIzq(CStr(CInt(tbxParteDer.Text)), 8, "0", True)
        End If
    End Sub

	Private Sub dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellDoubleClick
		If dgv.CurrentRow IsNot Nothing Then
			If e.RowIndex > -1 Then
				cargarDgvSeleccionados()
			End If
		End If
	End Sub

	Private Sub btnSeleccionar_Click(sender As Object, e As EventArgs) Handles btnSeleccionar.Click
		cargarDgvSeleccionados()
	End Sub


	Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
		Buscar()
	End Sub


    Private Sub btnConfirmar_Click(sender As Object, e As EventArgs) Handles btnConfirmar.Click
		' In deferred mode the gathered grid is returned whatever is selected in dgv; in direct
		' mode the click does nothing without a selected dgv row.
		If seleccionEnDiferido OrElse dgv.SelectedRows.Count > 0 Then

			If seleccionEnDiferido Then
				Dim lstSeleccionados As New List(Of ComprobanteAux)
				For Each rw As DataGridViewRow In dgvSeleccionados.Rows
					lstSeleccionados.Add(CType(rw.DataBoundItem, ComprobanteAux))
				Next
				Me.Tag = lstSeleccionados
			Else

				If Not dgv.MultiSelect Then
					' Single-select returns one ComprobanteAux from CurrentRow rather than a list,
					' so callers must check which type Tag holds.
					Me.Tag = CType(dgv.CurrentRow.DataBoundItem, ComprobanteAux)
				Else

					Dim lstSeleccionados As New List(Of modEntities.ComprobanteAux)
					For Each row As DataGridViewRow In dgv.SelectedRows
						lstSeleccionados.Add(CType(row.DataBoundItem, modEntities.ComprobanteAux))
					Next
					Me.Tag = lstSeleccionados

				End If
			End If

			Me.DialogResult = System.Windows.Forms.DialogResult.OK
			Me.Close()

		End If
    End Sub

	Private Sub btnQuitarTodos_Click(sender As Object, e As EventArgs) Handles btnQuitarTodos.Click
		lstComprobantesSeleccionados = New List(Of ComprobanteAux)
		' Binding an empty list clears the grid and fires its DataBindingComplete, which disables
		' Confirm in deferred mode.
		dgvSeleccionados.DataSource = New List(Of ComprobanteAux)
	End Sub

	Private Sub btnQuitarSeleccionados_Click(sender As Object, e As EventArgs) Handles btnQuitarSeleccionados.Click
		For Each drv As DataGridViewRow In dgvSeleccionados.SelectedRows
			' Each selected row is removed by matching getProcesoId, then the grid is rebound to
			' show the trimmed list.
			lstComprobantesSeleccionados.Remove(lstComprobantesSeleccionados.Find(Function(x) x.getProcesoId() = CType(drv.DataBoundItem, modEntities.ComprobanteAux).getProcesoId()))
		Next
		dgvSeleccionados.DataSource = New SortList(Of ComprobanteAux)(lstComprobantesSeleccionados)

	End Sub

	Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
