Imports modEntities

''' <summary>Lists, adds, modifies and removes the price lists; closes with OK when something changed.</summary>
Public Class FrmListaPrecio
    ''' <summary>
    ''' The price list being edited; a fresh lista_precio with id 0 means Persistir will insert.
    ''' </summary>
    Private Lista As New lista_precio
    ''' <summary>
    ''' Set by any successful save and read at FormClosing to choose the dialog result.
    ''' </summary>
    Private cambios As Boolean
    ''' <summary>
    ''' Mutes SelectionChanged while the grid rebinds, so the first row bound does not replace
    ''' Lista.
    ''' </summary>
    Private cargando As Boolean

    Private Sub FrmListaPrecio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        dgvListas.AutoGenerateColumns = False
        RefrescarGrilla()
    End Sub

    ''' <summary>Shows the lists in use and selects the one being edited.</summary>
    Private Sub RefrescarGrilla()
        cargando = True
        ' Lists with vBaja set are left out, and SortList wraps the rest for the grid.
        dgvListas.DataSource = New SortList(Of lista_precio)(ClsEnumerados.Instancia.lstListaPrecio.FindAll(Function(x) Not x.vBaja))
        dgvListas.CurrentCell = Nothing
        cargando = False
        ' The row whose id matches Lista is reselected after cargando is off, so SelectionChanged
        ' reloads the fields from it. If no row matches, nothing is selected and the fields keep
        ' their text.
        For Each r As DataGridViewRow In dgvListas.Rows
            If CType(r.DataBoundItem, lista_precio).id = Lista.id Then dgvListas.CurrentCell = r.Cells(0)
        Next
    End Sub

    Private Sub dgvListas_SelectionChanged(sender As Object, e As EventArgs) Handles dgvListas.SelectionChanged
        If cargando OrElse dgvListas.CurrentRow Is Nothing Then Return
        Lista = CType(dgvListas.CurrentRow.DataBoundItem, lista_precio)
        txtNombre.Text = Lista.nombre
        txtDescripcion.Text = Lista.descripcion
        ' Switching lists clears a missing-name error left from an earlier attempt.
        ErrorProvider1.SetError(txtNombre, Nothing)
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        Lista = New lista_precio
        ' Clearing the current cell leaves no row selected while the blank fields describe the new
        ' list.
        dgvListas.CurrentCell = Nothing
        txtNombre.Text = ""
        txtDescripcion.Text = ""
        txtNombre.Select()
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        If txtNombre.Text.Trim = "" Then
            ErrorProvider1.SetError(txtNombre, "Ingrese el nombre de la lista")
            Return
        End If
        Lista.nombre = txtNombre.Text.Trim
        Lista.descripcion = txtDescripcion.Text.Trim
        Persistir()
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        ' A list that is not stored (id 0) has nothing to remove.
        If Lista.id = 0 Then Return
        If MessageBox.Show("¿Está seguro de que desea quitar la lista " & Lista.nombre & "?", "Atención",
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ' Removal sets baja and saves; since id is nonzero here, Persistir takes the Update
            ' path.
            Lista.baja = True
            Persistir()
            ' After removing a list, the form starts a blank new list.
            btnNuevo_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Persistir()
        Try
            ' For example, a list from btnNuevo has id 0 and is inserted, while one picked from
            ' the grid is updated.
            If Lista.id = 0 Then
                Lista.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
            Else
                Lista.Update(ClsVariablesSesion.Instancia.getConn, Nothing)
            End If
            ' Reached only when Insert or Update did not throw.
            cambios = True
        Catch ex As Exception
            MessageBox.Show(My.Resources.Resources.ERROR_GUARDAR & vbNewLine & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        ' The cached lists are dropped whether or not the save worked, and RefrescarGrilla reads
        ' them again right after.
        ClsEnumerados.Instancia.lstListaPrecio = Nothing
        RefrescarGrilla()
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    Private Sub FrmListaPrecio_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any close, including the window's close box, reports OK if at least one save succeeded
        ' and Cancel otherwise.
        DialogResult = If(cambios, DialogResult.OK, DialogResult.Cancel)
    End Sub
End Class
