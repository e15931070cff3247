Imports modEntities

''' <summary>
''' The characteristics of one type: lists them, adds, modifies and deletes them, and, when opened to pick,
''' returns the chosen ones in Tag as a List(Of caracteristica).
''' </summary>
Public Class FrmCaracteristica
    ''' <summary>
    ''' Each call to Cargar replaces this source's list, and its Count decides whether Editar,
    ''' Eliminar and Seleccionar can be enabled.
    ''' </summary>
    Private ReadOnly bsCaracteristicas As New BindingSource
    Private ReadOnly seleccionar As Boolean
    ''' <summary>
    ''' Only the second constructor sets this, so a form built with the first one allows a single
    ''' selected row.
    ''' </summary>
    Private ReadOnly multiSeleccion As Boolean
    ''' <summary>The extra fields shown besides the description: COLOR, IMAGEN, DETALLE.</summary>
    Private ReadOnly campos As List(Of String)
    ''' <summary>The type as stored: prefix "." type when a prefix is given.</summary>
    Private ReadOnly tipo As String
    ''' <summary>
    ''' The row between Nuevo or Editar and Guardar; after Editar it is the grid's own object, so
    ''' Guardar writes into the listed item.
    ''' </summary>
    Private Caracteristica As caracteristica
    ''' <summary>
    ''' An ARGB value, kept apart from the panel so Guardar stores exactly what Mostrar or btnColor
    ''' last set; 0 means no color.
    ''' </summary>
    Private colorElegido As Integer

    ''' <summary>campos: the extra fields to show, comma separated; prefijo and tipo: the type; titulo: the caption ("" for the type's name).</summary>
    Public Sub New(seleccionar As Boolean, campos As String, prefijo As String, tipo As String, titulo As String)
        InitializeComponent()
        Me.seleccionar = seleccionar
        ' For example, "color, Imagen" gives COLOR and IMAGEN; an empty string gives one empty
        ' entry, which matches no field, so only the description shows.
        Me.campos = campos.ToUpper.Split(","c).Select(Function(c) c.Trim).ToList
        Me.tipo = New ClsCaracteristicaTipo With {.PrefijoTipo = prefijo, .CaracteristicaTipo = tipo}.CaracteristicaTipoConPrefijo
        Me.Text = If(String.IsNullOrWhiteSpace(titulo), "Características - " & Me.tipo, titulo)
    End Sub

    ''' <summary>Opens the characteristics of tipo with the description only; multiSeleccion lets several be picked.</summary>
    Public Sub New(VariableSesion As ClsVariablesSesion, seleccionar As Boolean, tipo As String, multiSeleccion As Boolean)
        Me.New(seleccionar, "", "", tipo, "")
        ' This replaces the shared session instance that Load and every data call below read.
        ClsVariablesSesion.Instancia = VariableSesion
        Me.multiSeleccion = multiSeleccion
    End Sub

    Private Sub FrmCaracteristica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        dgvCaracteristicas.MultiSelect = multiSeleccion
        ' Each extra field's label, input and button show only when its exact upper-cased name is
        ' in campos.
        colDetalle.Visible = campos.Contains("DETALLE")
        lblDetalle.Visible = campos.Contains("DETALLE")
        txtDetalle.Visible = campos.Contains("DETALLE")
        lblColor.Visible = campos.Contains("COLOR")
        pnlColor.Visible = campos.Contains("COLOR")
        btnColor.Visible = campos.Contains("COLOR")
        lblImagen.Visible = campos.Contains("IMAGEN")
        picImagen.Visible = campos.Contains("IMAGEN")
        btnImagen.Visible = campos.Contains("IMAGEN")
        btnSeleccionar.Visible = seleccionar
        ' Cargar runs before the grid is bound, so its MostrarActual finds no current row and
        ' shows blank fields.
        Cargar()
        dgvCaracteristicas.DataSource = bsCaracteristicas
        ' This runs after the list is loaded, so the Count checks see the rows.
        CerrarTodo(True)
    End Sub

    Private Sub Cargar()
        ' Mono fails when the new list is shorter than the position it keeps from the old one.
        bsCaracteristicas.Position = 0
        ' The whole list is read again from the database on each call.
        bsCaracteristicas.DataSource = caracteristica.FillListByTipo(tipo, ClsVariablesSesion.Instancia.getConn)
        MostrarActual()
    End Sub

    ''' <summary>True: browse (grid, Nuevo, Modificar, Eliminar and Seleccionar on); False: editing.</summary>
    Private Sub CerrarTodo(valor As Boolean)
        dgvCaracteristicas.Enabled = valor
        gbxCaracteristica.Enabled = Not valor
        btnGuardar.Enabled = Not valor
        btnCancelar.Enabled = Not valor
        btnNuevo.Enabled = valor
        ' These stay off on an empty list because their handlers act on the selected row.
        btnEditar.Enabled = valor AndAlso bsCaracteristicas.Count > 0
        btnEliminar.Enabled = valor AndAlso bsCaracteristicas.Count > 0
        btnSeleccionar.Enabled = valor AndAlso bsCaracteristicas.Count > 0
        ErrorProvider1.SetError(txtDescripcion, "")
    End Sub

    Private ReadOnly Property Seleccionada As caracteristica
        Get
            ' Nothing when the grid has no current row.
            Return TryCast(dgvCaracteristicas.CurrentRow?.DataBoundItem, caracteristica)
        End Get
    End Property

    Private Sub MostrarActual()
        ' With no selection a blank characteristic is shown, which clears every field.
        Mostrar(If(Seleccionada, New caracteristica))
    End Sub

    Private Sub Mostrar(c As caracteristica)
        txtDescripcion.Text = c.descripcion
        txtDetalle.Text = c.detalle
        colorElegido = c.color
        ' Only 0 shows the system color; opaque black is -16777216 as ARGB, not 0, so it still
        ' shows as black.
        pnlColor.BackColor = If(c.color = 0, SystemColors.Control, Color.FromArgb(c.color))
        picImagen.Image = If(c.imagen Is Nothing, Nothing, modFunciones.FuncUtiles.Bytes2Image(c.imagen))
    End Sub

    Private Sub dgvCaracteristicas_SelectionChanged(sender As Object, e As EventArgs) Handles dgvCaracteristicas.SelectionChanged
        ' The grid is disabled while editing, so this only refreshes the fields in browse mode.
        MostrarActual()
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        ' The type is set here because Guardar does not set it; Guardar inserts when EstadoFila is
        ' "N".
        Caracteristica = New caracteristica With {.tipo = tipo}
        Mostrar(Caracteristica)
        CerrarTodo(False)
        txtDescripcion.Focus()
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        Caracteristica = Seleccionada
        ' Marked "U" so Guardar takes the Update branch.
        Caracteristica.EstadoFila = "U"
        CerrarTodo(False)
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Typed values were never written to the object, so showing the current row again discards
        ' them.
        CerrarTodo(True)
        MostrarActual()
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' CerrarTodo clears this error on the next mode change.
        If txtDescripcion.Text.Trim = "" Then
            ErrorProvider1.SetError(txtDescripcion, "Ingrese la descripción.")
            Exit Sub
        End If
        With Caracteristica
            .descripcion = txtDescripcion.Text.Trim
            .detalle = txtDetalle.Text.Trim
            .color = colorElegido
            .imagen = If(picImagen.Image Is Nothing, Nothing, modFunciones.FuncUtiles.Image2Bytes(picImagen.Image))
            If .EstadoFila = "N" Then
                .Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
            Else
                .Update(ClsVariablesSesion.Instancia.getConn, Nothing)
            End If
        End With
        ' The id is read before Cargar replaces the list, so the saved row can be found in the new
        ' one.
        Dim id = Caracteristica.id
        Cargar()
        ' If the saved id sits at index 4 of the reloaded list, Position becomes 4 and the grid
        ' moves to it.
        bsCaracteristicas.Position = bsCaracteristicas.List.Cast(Of caracteristica).ToList.FindIndex(Function(c) c.id = id)
        CerrarTodo(True)
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        Dim c = Seleccionada
        If MessageBox.Show("¿Está seguro que desea eliminar la característica " & c.descripcion & "?", "Atención",
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            c.Delete(ClsVariablesSesion.Instancia.getConn, Nothing)
            Cargar()
            ' Called again so the buttons go off when the last row was deleted.
            CerrarTodo(True)
        End If
    End Sub

    Private Sub btnColor_Click(sender As Object, e As EventArgs) Handles btnColor.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            ' Stored in the same ARGB form that Mostrar reads back with Color.FromArgb.
            colorElegido = ColorDialog1.Color.ToArgb
            pnlColor.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub btnImagen_Click(sender As Object, e As EventArgs) Handles btnImagen.Click
        ' The picture is only shown here; it is stored as bytes at Guardar.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then picImagen.Image = Image.FromFile(OpenFileDialog1.FileName)
    End Sub

    Private Sub btnSeleccionar_Click(sender As Object, e As EventArgs) Handles btnSeleccionar.Click
        ' Rows are ordered by their place in the grid, not by the order in which they were
        ' selected.
        Tag = dgvCaracteristicas.SelectedRows.Cast(Of DataGridViewRow).OrderBy(Function(r) r.Index).
            Select(Function(r) CType(r.DataBoundItem, caracteristica)).ToList
        ' OK tells the caller that Tag holds the chosen list.
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
