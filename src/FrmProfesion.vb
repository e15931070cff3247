' Maintains professions through a grid and an edit panel, switching between browse and edit modes
' with CerrarTodo. Selecting a row copies its bound entity into cls.Profesion and the edit fields.
' New and Edit set the entity's EstadoFila to "N" or "U". Save copies the fields back and calls
' cls.PersistirProfesion, then reloads the grid filtered by the search text. Delete marks the
' selected entity "D" and persists it at once, and save also updates
' ClsEnumerados.Instancia.Profesiones.
Imports modEntities
Public Class FrmProfesion

    Dim cls As New ClsEntidades

    Public Sub New()
        InitializeComponent()
        gridProfesion.AutoGenerateColumns = False
    End Sub

    ''' <summary>
    ''' Sets the shared session that Load reads for style, icon and today's date; column
    ''' auto-generation is switched off in Load instead.
    ''' </summary>
    Public Sub New(ByVal VariableSesion As ClsVariablesSesion)
        InitializeComponent()
        ClsVariablesSesion.Instancia = VariableSesion
    End Sub

    Private Sub FrmProfesion_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        txtbuscar.Control.MinimumSize = New Size(200, 0) ' The designer's width, which Mono's toolbar layout drops.
        Icon = modFunciones.FuncUtiles.Bytes2Icon(ClsVariablesSesion.Instancia.Sucursal.pic_icon)

        gridProfesion.AutoGenerateColumns = False
        CerrarTodo(True)
        gridProfesion.ClearSelection()
        cls.CargarGrid(Me.txtbuscar.Text, gridProfesion)
        txtbuscar.Control.Select()

    End Sub

    ''' <summary>
    ''' True gives browse mode: panel, date picker, Save and Cancel are disabled, while New, Edit,
    ''' Delete and the grid are enabled; False reverses every one. The profession error mark is
    ''' cleared either way.
    ''' </summary>
    Private Sub CerrarTodo(ByVal valor As Boolean)
        gbxProfesion.Enabled = Not valor
        btnGuardar.Enabled = Not valor
        btnCancelar.Enabled = Not valor
        dtpDiaCelebracion.Enabled = Not valor

        btnEditar.Enabled = valor
        btnNuevo.Enabled = valor
        btnEliminar.Enabled = valor
        gridProfesion.Enabled = valor

        ErrorProvider1.SetError(txtProfesion, "")
    End Sub


    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' An empty name sets the error and returns before CerrarTodo, so the form stays in edit
        ' mode for correction.
        If Me.txtProfesion.Text <> "" Then
            With cls.Profesion
                .profesion = txtProfesion.Text
                .fecha_celebracion = dtpDiaCelebracion.Value
                cls.PersistirProfesion()
                ' After persisting, a new entity is added to the shared list and a deleted one is
                ' removed. The flag then goes back to "" so a later save does not repeat the
                ' insert.
                If .EstadoFila = "N" Then
                    ClsEnumerados.Instancia.Profesiones.Add(cls.Profesion)
                ElseIf .EstadoFila = "D" Then
                    ClsEnumerados.Instancia.Profesiones.Remove(cls.Profesion)
                End If
                .EstadoFila = ""
            End With
            cls.CargarGrid(Me.txtbuscar.Text, Me.gridProfesion)
        Else
            ErrorProvider1.SetError(txtProfesion, "Ingrese profesión.")
            Return
        End If
        CerrarTodo(True)
    End Sub

    Private Sub toolBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click

        gridProfesion.ClearSelection()
        cls.CargarGrid(txtbuscar.Text, gridProfesion)
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        CerrarTodo(False)
        ' Marks the entity loaded by the last selection for update when Save runs.
        cls.Profesion.EstadoFila = "U"
        gridProfesion.Enabled = False
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        CerrarTodo(False)
        Me.txtProfesion.Text = ""
        cls.Profesion = Nothing
        cls.Profesion.EstadoFila = "N"
        gridProfesion.Enabled = False
    End Sub

    Private Sub gridProfesion_SelectionChanged(sender As Object, e As EventArgs) Handles gridProfesion.SelectionChanged
        If gridProfesion.SelectedRows.Count > 0 Then
            cls.Profesion = gridProfesion.CurrentRow.DataBoundItem
            txtProfesion.Text = cls.Profesion.profesion
            ' A date of 1900-01-01 is read as unset, so the picker shows the session's current
            ' date instead.
            If cls.Profesion.fecha_celebracion = Date.Parse("1900-01-01 00:00:00") Then
                dtpDiaCelebracion.Value = ClsVariablesSesion.Instancia.FechaHoy
            Else
                dtpDiaCelebracion.Value = cls.Profesion.fecha_celebracion
            End If
        End If
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        If gridProfesion.SelectedRows.Count > 0 Then
            ' The name in the prompt comes from the entity loaded by the last selection change.
            ' The next line reads the current row again before marking it.
            If MessageBox.Show("¿Esta seguro que desea eliminar la profesion " & cls.Profesion.profesion & "?", "Atencion", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                cls.Profesion = gridProfesion.CurrentRow.DataBoundItem
                cls.Profesion.EstadoFila = "D"
                Try
                    cls.PersistirProfesion()
                    cls.CargarGrid(txtbuscar.Text, gridProfesion)
                Catch ex As Exception
                    ' A persistence failure shows the full exception text and skips the grid
                    ' reload.
                    MessageBox.Show(ex.ToString, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        CerrarTodo(True)
        ' Rerunning the selection handler reloads the fields from the current row and discards
        ' typed edits. With an empty grid, the typed values stay.
        If gridProfesion.RowCount > 0 Then gridProfesion_SelectionChanged(Nothing, Nothing)
    End Sub


End Class
