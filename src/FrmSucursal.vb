' Lists a company's branches in a grid and lets the user create, edit, delete, deactivate or
' reactivate them. A BindingSource feeds the grid from the shared branch lists on Instancia.
' Selecting a row fills the detail panel through CargarPanel, and the edit and new buttons switch
' to edit mode through cerrarTodo(False). Guardar copies the panel into cls.Sucursal and persists
' it with a row state of "N", "U" or "D"; after each persist the lists are cleared and rebound by
' cargarSucursales. Two settings read with GetValor decide whether the product checklist and the
' web checkbox appear, and the layout closes up the space of any that are hidden.
Imports modEntities.ClsEnumerados
Imports modEntities.parametro
Imports modEntities

Public Class FrmSucursal
    ''' <summary>
    ''' Sole link between the grid and the branch list; CargarPanel and btnEditar read the current
    ''' branch from its Position.
    ''' </summary>
    Dim sucursalBinding As New BindingSource
    ''' <summary>
    ''' Holds the branch being edited in cls.Sucursal, supplies the company list and performs the
    ''' save.
    ''' </summary>
    Dim cls As New ClsEntidades
    Public Sub New()
        InitializeComponent()
        dgvSucursal.AutoGenerateColumns = False
    End Sub

    ''' <summary>
    ''' Replaces the session singleton with the one passed in, so the styling and settings read in
    ''' Load use it. Load sets AutoGenerateColumns as well, so both constructors end with the same
    ''' grid setup.
    ''' </summary>
    Public Sub New(VariableSesion As modEntities.ClsVariablesSesion)
        InitializeComponent()
        modEntities.ClsVariablesSesion.Instancia = VariableSesion
    End Sub

    Private Sub FrmSucursal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, modEntities.ClsVariablesSesion.Instancia)
        Me.btnModificarEntidad.Image = My.Resources.modif
        dgvSucursal.AutoGenerateColumns = False

        sucursalBinding.DataSource = Instancia.lst_SucursalActivas
        dgvSucursal.DataSource = sucursalBinding
        ' Runs after the grid is bound, because mostarColumnaMarca inspects the grid's rows rather
        ' than the list.
        colMarca.Visible = CBool(mostarColumnaMarca())
        With Me.cbxEmpresa
            .DisplayMember = "razonsocial"
            .ValueMember = "id"
            .DataSource = cls.lstEmpresa
        End With

        ' The setting is a comma-separated list. Each value becomes one checklist item, checked
        ' when the current branch's additional data holds it; "A,B" gives two items.
        Dim valoresPetenencia = GetValor("PRODUCTO PERTENECE", "", "Valores posibles que permiten diferenciar productos para que se filtren en una sucursal u otra. Si no se diferencian, dejar vacío.")
        If valoresPetenencia.Trim.Length > 0 Then
            With Me.clbProductosVenta
                .DataSource = valoresPetenencia.Split(","c).ToList
                For i = 0 To .Items.Count - 1
                    .SetItemChecked(i, cls.Sucursal.hasAdicional("Productos para venta", CStr(.Items(i))))
                Next
            End With
        Else
            ' With no values, the checklist row is hidden. The panel moves down and the grid grows
            ' by the web checkbox's height, so the grid fills the gap.
            clbProductosVenta.Visible = False
            lblProductosVenta.Visible = False
            With pnlDatos
                .Height -= chkRetiraWeb.Height
                .Top += chkRetiraWeb.Height
            End With
            With dgvSucursal
                .Height += chkRetiraWeb.Height
            End With
        End If

        Dim conVentaWeb = GetValor("TIENE VENTA WEB", "0", "Permite indicar si aparece el check Web Administrar en Sucursales, Marcas, Rubros y Depósitos. 1= El check es visible. 0= El check  no se visualiza.", Acceso.Usuario, "VENTA")
        ' Only a setting equal to 1 keeps the web checkbox. The second shift runs only when the
        ' checklist is also hidden, so with both hidden the panel moves down by twice the checkbox
        ' height.
        If conVentaWeb <> 1 Then
            chkRetiraWeb.Visible = False
            If Not clbProductosVenta.Visible Then

                pnlDatos.Height -= chkRetiraWeb.Height
                pnlDatos.Top += chkRetiraWeb.Height
                dgvSucursal.Height += chkRetiraWeb.Height
            End If
        End If
        ' The form opens in browse mode, with the grid active and the editing group locked.
        cerrarTodo(True)
    End Sub

    ''' <summary>
    ''' True means browse mode: grid, new, edit and delete are enabled while the editing group, save
    ''' and cancel are disabled. False inverts this. The three error markers are always cleared so
    ''' old validation messages do not carry over.
    ''' </summary>
    Private Sub cerrarTodo(ByVal valor As Boolean)
        dgvSucursal.Enabled = valor
        gbxSucursal.Enabled = Not valor
        btnGuardar.Enabled = Not valor
        btnCancelar.Enabled = Not valor
        btnEliminar.Enabled = valor
        btnEditar.Enabled = valor
        btnNuevo.Enabled = valor
        ErrorProvider1.SetError(txtNroSuc, "")
        ErrorProvider1.SetError(txtNombre, "")
        ErrorProvider1.SetError(lblEntidad, "")
    End Sub

    Private Sub gridSucursal_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvSucursal.SelectionChanged
        ' A selected row fills the panel from the binding position; no selection blanks it.
        If dgvSucursal.SelectedRows.Count > 0 Then
            CargarPanel(False)
        Else
            CargarPanel(True)
        End If
    End Sub

    Private Sub cbxPais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxPais.SelectedIndexChanged
        ' Country, province and locality combos cascade; each handler rebinds the child list from
        ' the selected parent and does nothing when no item is selected.
        If Me.cbxPais.SelectedValue Is Nothing Then Exit Sub
        Me.cbxProvincia.DataSource = CType(Me.cbxPais.SelectedItem, pais).Provincias
    End Sub
    Private Sub cbxProvincia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxProvincia.SelectedIndexChanged
        If Me.cbxProvincia.SelectedValue Is Nothing Then Exit Sub
        Me.cbxLocalidad.DataSource = CType(Me.cbxProvincia.SelectedItem, modEntities.provincia).Localidades
    End Sub

    Private Sub btnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditar.Click
        ' Takes the branch at the binding position and marks it "U" so the save updates it.
        cls.Sucursal = CType(sucursalBinding.Item(sucursalBinding.Position), modEntities.sucursal)
        cls.Sucursal.EstadoFila = "U"c
        cerrarTodo(False)
        CargarPanel(False)
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        cls.Sucursal = Nothing
        ' "N" marks the branch to be inserted on save.
        cls.Sucursal.EstadoFila = "N"c
        cerrarTodo(False)
        CargarPanel(True)
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' Checks run in order and only the first failure sets an error, so the user sees one
        ' message at a time. Nothing is saved until all checks pass; for example "12a" fails the
        ' integer parse.
        If txtNroSuc.Text.Trim.Equals("") Or txtNroSuc.Text.Length = 0 Then
            ErrorProvider1.SetError(txtNroSuc, "Ingrese número de sucursal.")
        ElseIf Not Integer.TryParse(txtNroSuc.Text, Nothing) Then
            ErrorProvider1.SetError(txtNroSuc, "Ingrese número de sucursal.")
        ElseIf txtNombre.Text.Trim.Equals("") Or txtNombre.Text.Length = 0 Then
            ErrorProvider1.SetError(txtNombre, "Ingrese nombre de sucursal.")
        ElseIf lblEntidad.Text.Trim.Equals("") Then
            ErrorProvider1.SetError(lblEntidad, "Ingrese una entidad.")
        Else
            ' The entity id is not copied here; btnBuscarEnt already stored it on cls.Sucursal.
            With cls.Sucursal
                .nro = CInt(txtNroSuc.Text)
                .nombre = txtNombre.Text
                .marca = txtMarca.Text
                .direccion = txtDir.Text
                .telefono = txtTel.Text
                .celular = txtCelular.Text

                .empresa_id = CInt(cbxEmpresa.SelectedValue)
                .localidad_id = CInt(cbxLocalidad.SelectedValue)
                .setAdicional("prefijo", txtPrefijo.Text)
                ' The checked values are stored as a string array under this additional key.
                .setAdicional("Productos para Venta", CType(clbProductosVenta.CheckedItems, System.Collections.IEnumerable).Cast(Of Object).Select(Function(i) CStr(i)).ToArray)
                ' Stored as "1" or "0"; CargarPanel reads it back through IsNumeric and CBool.
                .setAdicional("web", CStr(If(chkRetiraWeb.Checked, 1, 0)))
            End With
            Try
                cls.PerisistirSucursal()
                ' Both shared lists are cleared and the current view is loaded again, so the grid
                ' binds to the lists as they are after the save, not to the list it showed
                ' before.
                Instancia.lst_SucursalActivas = Nothing
                Instancia.lst_Sucursal = Nothing
                ' Reloads whichever view the deleted-branches checkbox currently selects.
                cargarSucursales(Not chkEliminados.Checked)
                cerrarTodo(True)
            Catch ex As Exception
                MessageBox.Show("Ha ocurrido un error al  guardar.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        cerrarTodo(True)
        ' Refills the panel from the selected row, discarding anything typed during the edit.
        If dgvSucursal.RowCount > 0 Then Call gridSucursal_SelectionChanged(Nothing, Nothing)

    End Sub

    Private Sub btnBuscarEnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarEnt.Click
        ' The dialog returns the chosen entity in its Tag. Both the object and its id are set on
        ' the branch, and the label is updated.
        Using dlg As New DlgEntidad("Todos")
        With dlg
            If .ShowDialog() = DialogResult.OK Then
                cls.Sucursal.Entidad = CType(dlg.Tag, modEntities.entidad)
                cls.Sucursal.entidad_id = cls.Sucursal.Entidad.id
                MostrarEntidad(cls.Sucursal.Entidad)
            End If
        End With
        End Using
    End Sub

    Private Sub MostrarEntidad(ByVal Entidad As modEntities.entidad)
        ' Only an entity with an id above zero is shown by name and can be modified; otherwise a
        ' placeholder appears.
        If Entidad.id > 0 Then
            lblEntidad.Text = Entidad.AyN
            btnModificarEntidad.Enabled = True
        Else
            lblEntidad.Text = "(Seleccione una entidad...)"
            btnModificarEntidad.Enabled = False
        End If
    End Sub

    Private Sub btnModificarEntidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarEntidad.Click
        Dim f = New FrmPersona(cls.Sucursal.Entidad, False)
        ' On OK the label is redrawn from cls.Sucursal.Entidad.
        If f.ShowDialog() = DialogResult.OK Then
            MostrarEntidad(cls.Sucursal.Entidad)
        End If
    End Sub


    Private Sub FrmSucursal_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click

        If dgvSucursal.SelectedRows.Count > 0 Then
            ' Deletion takes the branch from the current row's bound item, not from the binding
            ' position.
            cls.Sucursal = CType(dgvSucursal.CurrentRow.DataBoundItem, modEntities.sucursal)
            Select Case MessageBox.Show("¿Esta seguro que desea eliminar la Sucursal " & cls.Sucursal.nombre & "?", "Atencion", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    cls.Sucursal.EstadoFila = "D"c
                    Try
                        cls.PerisistirSucursal()
                        Instancia.lst_SucursalActivas = Nothing
                        Instancia.lst_Sucursal = Nothing
                        If chkEliminados.Checked Then
                            cargarSucursales(False)
                        Else
                            cargarSucursales(True)
                        End If
                        sucursalBinding.ResetBindings(False)
                        ' The brand column is re-evaluated because the deleted branch may have
                        ' been the only one with a brand.
                        colMarca.Visible = CBool(mostarColumnaMarca())
                        MessageBox.Show("la operación se realizó con exito.", "Sucursal", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        MessageBox.Show(ex.ToString)
                    End Try
            End Select
        End If
    End Sub

    ''' <summary>
    ''' True blanks the text fields and the entity label. False fills them from the branch at the
    ''' binding position. The company and location combos are set only in the False branch.
    ''' </summary>
    Private Sub CargarPanel(ByVal limpiar As Boolean)
        If limpiar Then
            txtNroSuc.Text = ""

            txtDir.Text = ""
            txtNombre.Text = ""
            txtMarca.Text = ""
            txtTel.Text = ""
            txtCelular.Text = ""
            lblEntidad.Text = ""
            txtPrefijo.Text = ""
            MostrarEntidad(New entidad)
        Else
            Dim f = CType(sucursalBinding.Item(sucursalBinding.Position), modEntities.sucursal)
            txtNroSuc.Text = CStr(f.nro)
            txtDir.Text = f.direccion
            txtNombre.Text = f.nombre
            txtMarca.Text = f.marca
            txtTel.Text = f.telefono
            txtCelular.Text = f.celular
            txtPrefijo.Text = f.vPrefijo

            MostrarEntidad(f.Entidad)
            With Me.cbxPais
                .DisplayMember = "nombre"
                .ValueMember = "id"
                .DataSource = Instancia.Paises
            End With
            ' Country, then province, then locality: each child list comes from the parent's
            ' selected item, so setting them in another order would bind the wrong lists.
            Me.cbxPais.SelectedValue = f.Localidad.Provincia.Pais.id
            With Me.cbxProvincia
                .DisplayMember = "nombre"
                .ValueMember = "id"
                .DataSource = (Me.cbxPais.SelectedItem).Provincias
            End With
            Me.cbxProvincia.SelectedValue = f.Localidad.Provincia.id
            With Me.cbxLocalidad
                .DisplayMember = "nombre"
                .ValueMember = "id"
                .DataSource = Me.cbxProvincia.SelectedItem.Localidades
            End With
            Me.cbxLocalidad.SelectedValue = f.localidad_id
            Me.cbxEmpresa.SelectedValue = f.empresa_id
            ' A missing or non-numeric value counts as unchecked.
            If IsNumeric(f.getAdicional("web")) Then
                Me.chkRetiraWeb.Checked = CBool(f.getAdicional("web"))
            Else
                Me.chkRetiraWeb.Checked = False
            End If
        End If
    End Sub

    Private Sub chkEliminados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEliminados.CheckedChanged
        ' Switches the grid between active and inactive branches and relabels the button to match.
        If chkEliminados.Checked Then
            cargarSucursales(False)
            btnBaja.Text = "Reactivar"
        Else
            cargarSucursales(True)
            btnBaja.Text = "Dar de Baja"
        End If
    End Sub

    Private Sub cargarSucursales(ByVal activas As Boolean)
        ' Under Mono the grid keeps the old position while the new list binds, past the end of a shorter one.
        sucursalBinding.Position = 0
        If activas Then
            sucursalBinding.DataSource = Instancia.lst_SucursalActivas
        Else
            ' The inactive view is built by filtering the full list for branches whose activa is
            ' False.
            sucursalBinding.DataSource = ClsEnumerados.Instancia.lst_Sucursal.FindAll(Function(x As sucursal) Not x.activa)
        End If
        sucursalBinding.ResetBindings(False)
        colMarca.Visible = CBool(mostarColumnaMarca())
    End Sub

    ''' <summary>
    ''' True when at least one grid row has a non-blank brand cell. For example, with two rows where
    ''' only one has "X", the column is shown.
    ''' </summary>
    Private Function mostarColumnaMarca()
        If dgvSucursal.Rows.Count > 0 Then
            Return (From r As DataGridViewRow In dgvSucursal.Rows Where Not String.IsNullOrWhiteSpace(CType(r.Cells(colMarca.Index).Value, String))).ToList.Count > 0
        Else
            Return False
        End If
    End Function


    Private Sub btnBaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaja.Click
        ' Acts only when exactly one row is selected.
        If dgvSucursal.SelectedRows.Count = 1 Then
            cls.Sucursal = CType(dgvSucursal.CurrentRow.DataBoundItem, modEntities.sucursal)


            ' In the active view, the last remaining row cannot be deactivated, so at least one
            ' active branch always stays listed.
            If chkEliminados.Checked = False AndAlso dgvSucursal.Rows.Count = 1 Then
                MessageBox.Show("Debe existir al menos una sucursal activa, no se puede continuar.", "Sucursal", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim msg As String = ""
            If cls.Sucursal.activa Then
                msg = String.Format("¿Esta seguro que desea dar de baja en la Sucursal {0}?", cls.Sucursal.nombre)
            Else
                msg = String.Format("¿Esta seguro que desea Reactivar la Sucursal {0}?", cls.Sucursal.nombre)
            End If

            Select Case MessageBox.Show(msg, "Atencion", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case DialogResult.Yes

                    ' Flips activa and saves it as an update. The same button deactivates or
                    ' reactivates depending on the branch's current state.
                    cls.Sucursal.EstadoFila = "U"c
                    If cls.Sucursal.activa Then
                        cls.Sucursal.activa = False
                    Else
                        cls.Sucursal.activa = True
                    End If
                    Try
                        cls.PerisistirSucursal()
                        Instancia.lst_Sucursal = Nothing
                        Instancia.lst_SucursalActivas = Nothing

                        If chkEliminados.Checked Then
                            cargarSucursales(False)
                        Else
                            cargarSucursales(True)
                        End If
                        MessageBox.Show("la operación se realizó con exito.", "Sucursal", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        MessageBox.Show(ex.ToString)
                    End Try
            End Select
        End If

    End Sub


End Class
