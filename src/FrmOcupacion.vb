' Keeps a list of occupations, each with a celebration date, through a grid and an edit panel.
' cls.CargarGrid fills the grid, filtered by the search text. Picking a row copies the bound item
' into cls.Ocupacion and the edit fields. CerrarTodo switches between browse mode and edit mode.
' EstadoFila marks the pending action ("N" new, "U" update, "D" delete) before
' cls.PreservarOcupacion is called. The shared list ClsEnumerados.Instancia.Ocupaciones is then
' updated to match. A row must be selected, or Nuevo pressed, before Guardar.
Imports modEntities
Public Class FrmOcupacion
    Dim cls As New ClsEntidades
    Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub
    Sub New(ByVal VariableSesion As ClsVariablesSesion)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' The given session becomes the shared ClsVariablesSesion.Instancia. Load reads it for
        ' styling, and Nuevo reads it for today's date.
        ClsVariablesSesion.Instancia = VariableSesion
    End Sub
    Private Sub FrmOcupacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        txtbuscar.Control.MinimumSize = New Size(200, 0) ' The designer's width, which Mono's toolbar layout drops.
        gridOcupacion.AutoGenerateColumns = False
        ' The form starts in browse mode, so the edit panel stays locked until Nuevo or Editar is
        ' pressed.
        CerrarTodo(True)
        gridOcupacion.ClearSelection()
        cls.CargarGrid(txtbuscar.Text, gridOcupacion)
        txtbuscar.Control.Select()
    End Sub
    ''' <summary>
    ''' True means browse mode: the grid and Nuevo/Editar/Eliminar are on, and the edit panel and
    ''' Guardar/Cancelar are off. False is the reverse. Either way, any error shown on the
    ''' occupation box is cleared.
    ''' </summary>
    Private Sub CerrarTodo(ByRef valor As Boolean)
        gbxOcupacion.Enabled = Not valor
        gridOcupacion.Enabled = valor
        btnEditar.Enabled = valor
        btnNuevo.Enabled = valor
        btnEliminar.Enabled = valor
        btnGuardar.Enabled = Not valor
        btnCancelar.Enabled = Not valor
        ErrorProvider1.SetError(txtOcupacion, "")
    End Sub
    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        gridOcupacion.ClearSelection()
        cls.CargarGrid(txtbuscar.Text, gridOcupacion)
    End Sub
    Private Sub gridOcupacion_SelectionChanged(sender As Object, e As EventArgs) Handles gridOcupacion.SelectionChanged
        If gridOcupacion.SelectedRows.Count > 0 Then
            ' The bound row object itself becomes the current entity, so a save changes the item
            ' the grid shows.
            cls.Ocupacion = gridOcupacion.CurrentRow.DataBoundItem
            With cls.Ocupacion
                txtOcupacion.Text = .ocupacion
                dtpDiaCelebracion.Value = .fecha_celebracion
            End With
        End If
    End Sub
    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        CerrarTodo(False)
        cls.Ocupacion.EstadoFila = "U"
    End Sub
    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        If txtOcupacion.Text <> "" Then
            With cls.Ocupacion
                ' The old values are kept so that a failed save can put them back on the object.
                Dim ocupacionAnterior = .ocupacion
                Dim fechaAnterior = .fecha_celebracion
                .ocupacion = txtOcupacion.Text
                .fecha_celebracion = dtpDiaCelebracion.Value
                Try
                    cls.PreservarOcupacion()
                    ' The shared list changes only after PreservarOcupacion returns without an
                    ' exception. The row state is cleared after that.
                    If .EstadoFila = "N" Then
                        ClsEnumerados.Instancia.Ocupaciones.Add(cls.Ocupacion)
                    ElseIf .EstadoFila = "D" Then
                        ClsEnumerados.Instancia.Ocupaciones.Remove(cls.Ocupacion)
                    End If
                    .EstadoFila = Nothing
                Catch ex As Exception
                    .ocupacion = ocupacionAnterior
                    .fecha_celebracion = fechaAnterior
                    MessageBox.Show("Ha ocurrido un error al  guardar.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            End With
        Else
            ErrorProvider1.SetError(txtOcupacion, "Ingrese ocupación.")
            Exit Sub
        End If
        ' The grid reloads and the form returns to browse mode only on success. The validation and
        ' error paths exit earlier and stay in edit mode.
        cls.CargarGrid(txtbuscar.Text, gridOcupacion)
        CerrarTodo(True)
    End Sub
    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        txtOcupacion.Text = ""
        cls.Ocupacion = Nothing
        cls.Ocupacion.EstadoFila = "N"
        dtpDiaCelebracion.Value = ClsVariablesSesion.Instancia.FechaHoy
        CerrarTodo(False)
    End Sub
    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        If gridOcupacion.SelectedRows.Count > 0 Then
            ' The prompt names cls.Ocupacion, which the selection handler set from the current
            ' row.
            If MessageBox.Show("¿Esta seguro que desea eliminar la ocupacion " & cls.Ocupacion.ocupacion & "?", "Atencion", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                cls.Ocupacion = gridOcupacion.CurrentRow.DataBoundItem
                cls.Ocupacion.EstadoFila = "D"
                Try
                    cls.PreservarOcupacion()
                    ClsEnumerados.Instancia.Ocupaciones.Remove(cls.Ocupacion)
                    cls.CargarGrid(txtbuscar.Text, gridOcupacion)
                Catch ex As Exception
                    MessageBox.Show("Ha ocurrido un error al  guardar.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        CerrarTodo(True)
        If gridOcupacion.RowCount > 0 Then
            ' This refills the edit fields from the current row and drops any unsaved typing. If
            ' no row is selected, the fields keep what they hold.
            gridOcupacion_SelectionChanged(Nothing, Nothing)
        End If
    End Sub
End Class
