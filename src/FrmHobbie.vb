' A Windows Forms screen for listing, searching, creating, editing and deleting hobby records. The
' grid is bound through a BindingSource to the shared Hobbies list on ClsEnumerados.Instancia.
' Selecting a row copies that item into cls.Hobbie and into the edit fields. The Editar, Nuevo and
' Eliminar buttons mark cls.Hobbie with a row-state character ('U', 'N' or 'D') before
' cls.PersistirHobbie is called. cerrarTodo switches the form between browsing and editing.
Imports modEntidad.ClsEntidades

Public Class FrmHobbie
    Dim cls As New ClsEntidades
    Dim BindHobbie As New BindingSource
    ''' <summary>
    ''' The session is stored in the shared Instancia, which is where the load handler reads it for
    ''' style and icon; this replaces whatever session Instancia held before.
    ''' </summary>
    Public Sub New(VariableSesion As modEntities.ClsVariablesSesion)
        Call Me.InitializeComponent()
        modEntities.ClsVariablesSesion.Instancia = VariableSesion
    End Sub

    Private Sub FrmHobbie_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        modEstilos.ClsEstilo.AplicarEstilo(Me, modEntities.ClsVariablesSesion.Instancia)
        txtbuscar.Control.MinimumSize = New Size(200, 0) ' The designer's width, which Mono's toolbar layout drops.
        Me.Icon = modFunciones.FuncUtiles.Bytes2Icon(modEntities.ClsVariablesSesion.Instancia.Sucursal.pic_icon)

        ' Binding through a BindingSource lets later code refresh the grid with ResetBindings or
        ' swap DataSource without rebinding dgvHobbie.
        BindHobbie.DataSource = modEntities.ClsEnumerados.Instancia.Hobbies
        dgvHobbie.DataSource = BindHobbie
        cerrarTodo(True)

        txtbuscar.Control.Select()

    End Sub

    ''' <summary>
    ''' True puts the form in browse mode, with the grid and the Nuevo, Editar and Eliminar buttons
    ''' enabled and the edit group, Guardar and Cancelar disabled; False reverses every one of
    ''' these. Clearing the error keeps a stale "Ingrese Hobbie." from lingering.
    ''' </summary>
    Private Sub cerrarTodo(ByVal valor As Boolean)
        btnGuardar.Enabled = Not (valor)
        btnCancelar.Enabled = Not (valor)
        gbxHobbie.Enabled = Not (valor)
        dgvHobbie.Enabled = valor
        btnEliminar.Enabled = valor
        btnEditar.Enabled = valor
        btnNuevo.Enabled = valor
        ErrorProvider1.SetError(txtHobbie, "")
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' With an empty name the error is shown and the method exits before cerrarTodo, so the
        ' form stays in edit mode.
        If txtHobbie.Text <> "" Then
            ' EstadoFila is not set here; it keeps the value given by Editar or Nuevo.
            With cls.Hobbie
                .nombre = txtHobbie.Text
                .fecha_celebracion = dtpDiaCelebracion.Value()
            End With
            cls.PersistirHobbie()
        Else
            ErrorProvider1.SetError(txtHobbie, "Ingrese Hobbie.")
            Exit Sub
        End If


        ' False means item values changed but the list's schema did not, so the grid repaints its
        ' rows.
        BindHobbie.ResetBindings(False)
        cerrarTodo(True)

    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        ' A non-empty search shows only what FindHobbie returns from the full shared list, and an
        ' empty one restores the full list.
        If txtbuscar.Text <> "" Then
            BindHobbie.DataSource = cls.FindHobbie(txtbuscar.Text, modEntities.ClsEnumerados.Instancia.Hobbies)
        Else
            BindHobbie.DataSource = modEntities.ClsEnumerados.Instancia.Hobbies
        End If

        BindHobbie.ResetBindings(False)

    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        cls.Hobbie.EstadoFila = "U"c
        cerrarTodo(False)
    End Sub

    Private Sub dgvHobbie_SelectionChanged(sender As Object, e As EventArgs) Handles dgvHobbie.SelectionChanged
        If dgvHobbie.SelectedRows.Count > 0 Then
            ' BindingSource.Position follows the grid's current row, so this is the item the user
            ' selected.
            cls.Hobbie = BindHobbie.Item(BindHobbie.Position)
            txtHobbie.Text = cls.Hobbie.nombre
            dtpDiaCelebracion.Value = cls.Hobbie.fecha_celebracion
        End If
    End Sub


    Private Sub btnNuevo_Click_1(sender As Object, e As EventArgs) Handles btnNuevo.Click
        txtHobbie.Text = ""
        cls.Hobbie = Nothing
        cls.Hobbie.EstadoFila = "N"c
        cerrarTodo(False)
    End Sub
    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        If dgvHobbie.SelectedRows.Count > 0 Then
            If MessageBox.Show("¿Esta seguro que desea eliminar la Hobbie " & cls.Hobbie.nombre & "?", "Atencion", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The item is re-read from the grid's current row so that the deleted record is
                ' the one highlighted.
                cls.Hobbie = CType(dgvHobbie.CurrentRow.DataBoundItem, modEntities.hobbie)
                cls.Hobbie.EstadoFila = "D"c
                Try
                    cls.PersistirHobbie()
                    BindHobbie.ResetBindings(False)
                    MessageBox.Show("la operación se realizó con exito.", "Hobbie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    ' On failure the full exception text is shown and the bindings are not
                    ' refreshed.
                    MessageBox.Show(ex.ToString)
                End Try
            End If

        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        cerrarTodo(True)
        ' Calling the selection handler directly reloads the fields from the current row, which
        ' discards any unsaved edits; the handler never reads its arguments, so Nothing is
        ' harmless.
        If dgvHobbie.RowCount > 0 Then dgvHobbie_SelectionChanged(Nothing, Nothing)
    End Sub

    Private Sub txtHobbie_TextChanged(sender As Object, e As EventArgs) Handles txtHobbie.TextChanged

    End Sub

    Private Sub dgvHobbie_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvHobbie.CellContentClick

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub dtpDiaCelebracion_ValueChanged(sender As Object, e As EventArgs) Handles dtpDiaCelebracion.ValueChanged

    End Sub

    Private Sub gbxHobbie_Enter(sender As Object, e As EventArgs) Handles gbxHobbie.Enter

    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub ToolStrip2_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip2.ItemClicked

    End Sub
End Class
