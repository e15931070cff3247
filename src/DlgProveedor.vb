' Provides a supplier search-and-pick dialog with context-menu actions to create, edit and delete
' suppliers. A search fills Cls.lstProveedor through Cls.BuscarProveedores, optionally narrows it,
' and binds it to the grid through bgsProveedor. ProveedorSeleccionado reads the binding position,
' and selecting or accepting copies that supplier into Cls.Proveedor and the form's Tag.
' bgsProveedor is only created in the Load handler, so searching and selection depend on Load
' having run first.
Imports modEntities
Imports modPermisos

Public Class DlgProveedor
    ''' <summary>
    ''' Shared holder for the search results (lstProveedor), the current Proveedor and the
    ''' transaction used when deleting.
    ''' </summary>
    Protected Cls As New ClsEntidades
    Protected bgsProveedor As BindingSource
    ''' <summary>
    ''' When True, searches keep only suppliers whose entity has at least one entry in
    ''' lst_DepositoEntidad.
    ''' </summary>
    Dim conDep As Boolean = False

    Public Sub New(ByVal conDeposito As Boolean)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Columns come from the designer, so auto-generation is off to stop the binding adding one
        ' column per proveedor property.
        dgvProveedores.AutoGenerateColumns = False
        conDep = conDeposito
    End Sub

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        dgvProveedores.AutoGenerateColumns = False
        conDep = False
    End Sub

    Private Sub DlgProveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        txtFiltro.Control.MinimumSize = New Size(200, 0) ' The designer's width, which Mono's toolbar layout drops.
        txtLegajo.Control.MinimumSize = New Size(100, 0)

        EliminarToolStripMenuItem.Image = My.Resources.Resources.lock

        bgsProveedor = New BindingSource
        ' Binding to the type gives the grid its schema before any search has returned data.
        bgsProveedor.DataSource = GetType(proveedor)
        dgvProveedores.DataSource = bgsProveedor

        txtFiltro.Control.Select()
    End Sub

    Public Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' With no single selected row, Cls.Proveedor and Tag keep their previous values, yet the
        ' dialog still closes with OK.
        If dgvProveedores.SelectedRows.Count = 1 Then
            Cls.Proveedor = ProveedorSeleccionado()
            ' Callers read the chosen supplier back from Tag.
            Me.Tag = ProveedorSeleccionado()
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Public Overridable Sub tsbBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbBuscar.Click
        Cls.BuscarProveedores(txtFiltro.Text.Trim, txtLegajo.Text.Trim)
        If conDep Then
            ' For example, if the search returns five suppliers and two have deposit entries, only
            ' those two remain.
            Cls.lstProveedor = Cls.lstProveedor.Where(Function(p) p.Entidad.lst_DepositoEntidad.Count > 0).ToList
        End If

        ' A new SortList replaces the data source on every search, so the previous position and
        ' sort are discarded.
        bgsProveedor.DataSource = New SortList(Of proveedor)(Cls.lstProveedor)

        If bgsProveedor.List.Count > 0 Then
            bgsProveedor.ResetBindings(False)
            dgvProveedores.Focus()
        Else
            MessageBox.Show("No se encontraron resultados.", "Sin Resultados", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Selecting both boxes lets the user type a new query straight over the old one.
            txtFiltro.SelectAll()
            txtLegajo.SelectAll()
        End If
    End Sub

    Private Sub txt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFiltro.KeyPress, txtLegajo.KeyPress
        ' Enter (character 13) in either text box runs the search.
        If e.KeyChar = Chr(13) Then
            tsbBuscar_Click(sender, e)
        End If
    End Sub

    Public Function ProveedorSeleccionado() As proveedor
        ' Position is -1 when the list is empty, and the upper-bound check keeps an out-of-range
        ' position from reaching Item.
        If bgsProveedor.Position <> -1 AndAlso bgsProveedor.Position < bgsProveedor.Count Then
            Return bgsProveedor.Item(bgsProveedor.Position)
        Else
            Return Nothing
        End If
    End Function

    Private Sub dgvProveedores_SelectionChanged(sender As Object, e As EventArgs) Handles dgvProveedores.SelectionChanged
        ' Keeps Cls.Proveedor in step with the grid, so it holds Nothing when nothing is current.
        Cls.Proveedor = ProveedorSeleccionado()
    End Sub

    Private Sub dgvProveedores_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvProveedores.CellDoubleClick
        Me.btnAceptar_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Although named for the grid, this handles the form's KeyDown, and Escape cancels the dialog.
    ''' </summary>
    Private Sub dgvProveedores_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Sub NuevaEntidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NuevaEntidadToolStripMenuItem.Click
        Dim frmProveedor As Form = ClsPermisos.loadForm(New FrmProveedor(ClsVariablesSesion.Instancia), True)

        If frmProveedor.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' FrmProveedor hands the created supplier back through Tag.
            Dim proveedorNuevo As proveedor = frmProveedor.Tag

            ' A supplier with a positive legajo is found again by that number; otherwise the
            ' filter becomes razon_social, apellido and nombre joined by spaces.
            If proveedorNuevo.legajo > 0 Then
                txtLegajo.Text = proveedorNuevo.legajo
            Else
                txtFiltro.Text = proveedorNuevo.razon_social & " " & proveedorNuevo.Entidad.apellido & " " & proveedorNuevo.Entidad.nombre
            End If

            ' Re-runs the search so the new supplier appears in the grid.
            tsbBuscar_Click(Nothing, Nothing)
        End If
        frmProveedor.Dispose()
    End Sub

    Private Sub ModificarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModificarToolStripMenuItem.Click
        If dgvProveedores.SelectedRows.Count > 0 Then
            Dim frmProv As Form = ClsPermisos.loadForm(New FrmProveedor(ProveedorSeleccionado(), ClsVariablesSesion.Instancia), False)
            ' A form shown modally with ShowDialog cannot be an MDI child, so the parent is
            ' cleared first.
            frmProv.MdiParent = Nothing
            If frmProv.ShowDialog() = Windows.Forms.DialogResult.OK Then
                tsbBuscar_Click(Nothing, Nothing)
            End If
            frmProv.Dispose()
        End If
    End Sub

    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
        If bgsProveedor.Position > -1 Then
            If ClsPermisos.EstaAutorizadoPara(ClsVariablesSesion.Instancia.Usuario,
                                              "ELIMINAR_PROVEEDOR", True, "",
                                              "Creado dinamicamente, agregar descripcion") Then
                If MessageBox.Show("¿Está seguro de que desea eliminar el proveedor?",
                                   "Atención",
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.None,
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                    Dim resultado As Boolean

                    ' The supplier at the current position becomes Cls.Proveedor, which
                    ' EliminarOBajaProveedor acts on.
                    Cls.Proveedor = bgsProveedor.Item(bgsProveedor.Position)

                    ' The transaction is committed only if the removal succeeds; any exception
                    ' rolls it back and leaves resultado False, so no success message or refresh
                    ' follows.
                    Cls.IniciarTrn()
                    Try
                        Cls.EliminarOBajaProveedor()
                        Cls.gettrn.Commit()
                        resultado = True

                    Catch ex As Exception
                        Cls.gettrn.Rollback()
                        MessageBox.Show("Ocurrió un error, el proveedor no puede ser eliminado. " & vbNewLine & "Detalle:" & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                    If resultado Then
                        ' A baja date other than 1900-01-01 means the supplier was deactivated
                        ' rather than removed.
                        If CDate(Cls.Proveedor.baja) <> CDate("1900-01-01 00:00:00") Then
                            MessageBox.Show("El proveedor ha sido dado de baja.", "Éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("El proveedor ha sido eliminado.", "Éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        End If


                        tsbBuscar_Click(Nothing, Nothing)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub cmsProveedor_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsProveedor.Opening
        For Each item As ToolStripItem In cmsProveedor.Items
            item.Visible = True
            ' Every item is enabled only while the grid has a current row; the next line then
            ' always enables creating a new supplier.
            item.Enabled = (dgvProveedores.CurrentRow IsNot Nothing)
        Next
        NuevaEntidadToolStripMenuItem.Enabled = True
        Dim cat As Boolean = False
        ' Any failure reading the parameter is swallowed, leaving cat False so the catalog item
        ' stays hidden.
        Try
            cat = parametro.GetValor("USA CATALOGO PROVEEDOR", "0", "", ClsEnumerados.Acceso.Publico, "SISTEMA")

        Catch ex As Exception

        End Try
        CatalogoToolStripMenuItem.Visible = cat

    End Sub
End Class
