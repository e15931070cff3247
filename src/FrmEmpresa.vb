Imports modEntities

''' <summary>
''' Every handler works on cls.Empresa: selection, Editar, Eliminar and Cancelar point it at the
''' grid's own bound object, while Nuevo replaces it. MostrarEmpresa and Guardar move values between
''' that object and the text boxes.
''' </summary>
Public Class FrmEmpresa

    Dim cls As New ClsEntidades

    Public Sub New(ByVal VariableSesion As ClsVariablesSesion)
        InitializeComponent()
        ' The session goes into the shared ClsVariablesSesion.Instancia here, before Load reads it
        ' to apply the style.
        ClsVariablesSesion.Instancia = VariableSesion
    End Sub

    Private Sub FrmEmpresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        ' Column generation is turned off before the first binding, so the grid shows only its
        ' predefined columns.
        dgvEmpresa.AutoGenerateColumns = False
        CargarGrid()
        ' The form opens in browse mode: the grid is usable and the data fields are locked.
        CerrarTodo(True)
    End Sub

    Private Sub CargarGrid()
        ' Rebinding after each successful save shows the list as cls.lstEmpresa now holds it.
        dgvEmpresa.DataSource = cls.lstEmpresa
    End Sub

    ''' <summary>True: browse mode (grid and Nuevo/Modificar/Eliminar on, data off). False: edit mode.</summary>
    Private Sub CerrarTodo(ByVal valor As Boolean)
        gbxEmpresa.Enabled = Not valor
        btnGuardar.Enabled = Not valor
        btnCancelar.Enabled = Not valor
        btnNuevo.Enabled = valor
        btnEditar.Enabled = valor
        btnEliminar.Enabled = valor
        dgvEmpresa.Enabled = valor
        ' Clears a "razón social" error left by a failed save whenever the mode switches.
        ErrorProvider1.SetError(txtRazonSocial, "")
    End Sub

    Private Sub MostrarEmpresa()
        With cls.Empresa
            txtRazonSocial.Text = .razonsocial
            txtCuit.Text = .cuit
            txtDomicilio.Text = .domicilio
        End With
    End Sub

    Private Sub dgvEmpresa_SelectionChanged(sender As Object, e As EventArgs) Handles dgvEmpresa.SelectionChanged
        ' SelectionChanged also fires while the grid is being bound and has no current row, so
        ' both checks guard the cast.
        If dgvEmpresa.SelectedRows.Count > 0 AndAlso dgvEmpresa.CurrentRow IsNot Nothing Then
            cls.Empresa = CType(dgvEmpresa.CurrentRow.DataBoundItem, empresa)
            MostrarEmpresa()
        End If
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        cls.Empresa = Nothing
        ' "N" marks the record as new, matching "U" for Editar and "D" for Eliminar, so
        ' PersistirEmpresa can tell what to do.
        cls.Empresa.EstadoFila = "N"
        MostrarEmpresa()
        CerrarTodo(False)
        txtRazonSocial.Select()
    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        If dgvEmpresa.SelectedRows.Count > 0 Then
            ' The grid's own item is edited in place, so after a save the grid shows the new
            ' values of that same object.
            cls.Empresa = CType(dgvEmpresa.CurrentRow.DataBoundItem, empresa)
            cls.Empresa.EstadoFila = "U"
            CerrarTodo(False)
        End If
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' An empty or blank razón social blocks the save and stays flagged until CerrarTodo clears
        ' it.
        If txtRazonSocial.Text.Trim = "" Then
            ErrorProvider1.SetError(txtRazonSocial, "Ingrese la razón social.")
            Return
        End If
        With cls.Empresa
            .razonsocial = txtRazonSocial.Text.Trim
            .cuit = txtCuit.Text.Trim
            .domicilio = txtDomicilio.Text.Trim
        End With
        ' Only a successful save reloads the grid and returns to browse mode; otherwise the typed
        ' values stay in edit mode.
        If cls.PersistirEmpresa() Then
            CargarGrid()
            CerrarTodo(True)
        End If
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        If dgvEmpresa.SelectedRows.Count > 0 Then
            cls.Empresa = CType(dgvEmpresa.CurrentRow.DataBoundItem, empresa)
            If MessageBox.Show("¿Está seguro que desea eliminar la empresa " & cls.Empresa.razonsocial & "?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                cls.Empresa.EstadoFila = "D"
                ' Deletion happens in browse mode, so no mode switch follows, and the grid reloads
                ' only on success.
                If cls.PersistirEmpresa() Then CargarGrid()
            End If
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        CerrarTodo(True)
        ' Cancel re-reads the current row's object, overwriting the typed text; after Nuevo this
        ' drops the new record.
        If dgvEmpresa.CurrentRow IsNot Nothing Then
            cls.Empresa = CType(dgvEmpresa.CurrentRow.DataBoundItem, empresa)
            MostrarEmpresa()
        End If
    End Sub

End Class
