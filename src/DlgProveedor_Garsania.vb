' Provides a dialog for searching suppliers, picking one and running maintenance actions on the
' selected row. Searches go through the shared Cls object, whose lstProveedor list feeds
' ProveedorBinding and the grid. Sorting, deletion and the child forms read the binding's current
' position and write the chosen supplier back into Cls.Proveedor. When shown modally, Aceptar or a
' double click closes the dialog with OK and puts the selection in Tag. Load must run before any
' search, because it creates ProveedorBinding.
Imports System.ComponentModel
Imports modEntities

Public Class DlgProveedor_Garsania
    ''' <summary>
    ''' Shared by every handler: it holds the result list lstProveedor, the current Proveedor and
    ''' the transaction used for deletion.
    ''' </summary>
    Protected Cls As ClsEntidades = New ClsEntidades
    Protected ProveedorBinding As BindingSource
    ''' <summary>
    ''' When True, each search keeps only suppliers whose Entidad returns at least one entry from
    ''' vLstDepositoEntidadProv(True, False).
    ''' </summary>
    Protected conDep As Boolean = False

    Private clsVisibilidad As New modPermisos.ClsVisibilidadCtrl
    ''' <summary>
    ''' Passed to every search; when greater than zero, Load runs a search at once without waiting
    ''' for the user.
    ''' </summary>
    Protected sucursalSAId As Integer


    ''' <summary>
    ''' AutoGenerateColumns is off so that only the designer's columns appear; Name is set to
    ''' "DlgProveedor" whichever constructor runs.
    ''' </summary>
    Public Sub New(conDeposito As Boolean)

        InitializeComponent()
        Me.dgvProveedores.AutoGenerateColumns = False
        Me.conDep = conDeposito
        Me.Name = "DlgProveedor"
    End Sub
    Public Sub New()

        InitializeComponent()
        Me.dgvProveedores.AutoGenerateColumns = False
        Me.conDep = False
        Me.Name = "DlgProveedor"

    End Sub

    Private Sub DlgProveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClsEstilo.AjustarColumnas(Me) ' Under Mono, refits the columns that fit their cells when rows come.
        txtFiltro.Control.MinimumSize = New Size(200, 0) ' The designer's width, which Mono's toolbar layout drops.
        txtLegajo.Control.MinimumSize = New Size(100, 0)
        Me.ProveedorBinding = New BindingSource()
        ' A type as DataSource gives the binding the proveedor schema, so the designer columns
        ' bind before any real list arrives.
        Me.ProveedorBinding.DataSource = GetType(proveedor)
        Me.dgvProveedores.DataSource = Me.ProveedorBinding
        If ClsVariablesSesion.Instancia.Usuario.usuario = "SOPORTE01" Then
            btnTEMPacreditar.Visible = True
        End If
        Dim lstCarConc = ClsEnumerados.Instancia.lstCaracteristicaActivas.FindAll(Function(x) x.tipo = "PROVEEDOR CONCILIADO")
        With Me.cbxCaractConciliado_pruebav
            .Items.Add("SI")
            .Items.Add("NO")
            .Items.Add("AMBOS")
            .SelectedIndex = cbxCaractConciliado_pruebav.Items.IndexOf("SI")
        End With
        Me.lblCaractConciliado_pruebav.Visible = False
        Me.cbxCaractConciliado_pruebav.Visible = False

        ' With this permission the name filter and every name column are hidden, which leaves the
        ' legajo box as the only search input.
        If ClsVariablesSesion.Instancia.Usuario.vTienePermiso("NO_VER_NOMBRE_PROVEEDOR") Then
            Me.txtFiltro.Enabled = False
            Me.txtFiltro.Visible = False

            Me.colFNombre.Visible = False
            Me.razon_social.Visible = False
            Me.apellido.Visible = False
            Me.Nombre.Visible = False
            Me.ToolStripLabel1.Text = ""
        End If
        Me.txtFiltro.Control.Select()

        If sucursalSAId > 0 Then
            tsbBuscar_Click(Nothing, Nothing)
        End If
    End Sub


    Protected Sub tsbBuscar_Click(sender As Object, e As EventArgs) Handles tsbBuscar.Click
        ' Turns the combo text into a three-way filter. "SI" gives True, "NO" gives False, and
        ' "AMBOS" or any other text gives Nothing.
        Dim caractConc As Boolean? = IIf(cbxCaractConciliado_pruebav.Text = "SI", True, IIf(cbxCaractConciliado_pruebav.Text = "NO", False, Nothing))
        Cls.BuscarProveedoresConciliado(Me.txtFiltro.Text.Trim(), Me.txtLegajo.Text.Trim(), caractConc, sucursalSAId)

        If (conDep) Then
            ' Filters after the search has run, so lblEncontrados counts only the suppliers that
            ' pass this deposit check.
            Cls.lstProveedor = Cls.lstProveedor.Where(Function(p) p.Entidad.vLstDepositoEntidadProv(True, False).Count > 0).ToList()
        End If

        Me.ProveedorBinding.DataSource = Cls.lstProveedor
        Me.ProveedorBinding.ResetBindings(False)
        ' With no results, both inputs are selected so the next keystroke replaces the old text.
        If Cls.lstProveedor.Count() = 0 Then
            txtFiltro.SelectAll()
            txtLegajo.SelectAll()
        End If
        lblEncontrados.Text = "Encontrados: " & Cls.lstProveedor.Count
    End Sub

    Private Sub txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFiltro.KeyPress
        If e.KeyChar = Chr(Keys.Return) Then
            tsbBuscar_Click(sender, e)
        End If
    End Sub

    Private Sub CategoríaDelProveedorToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If Me.dgvProveedores.SelectedRows.Count > 0 Then
            ' Takes the supplier at the binding's current position. On OK, ResetBindings redraws
            ' the grid to show what the child form changed.
            Cls.Proveedor = ProveedorBinding.Item(ProveedorBinding.Position)
            Dim frm As Form = modPermisos.ClsPermisos.loadForm(New FrmProveedorAddCategoria(Cls.Proveedor), False)
            frm.MdiParent = Nothing
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.ProveedorBinding.ResetBindings(False)
            End If
        End If
    End Sub

    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        Dim exito As Boolean
        If ProveedorBinding.Position > -1 Then
            Cls.Proveedor = CType(Me.dgvProveedores.CurrentRow.DataBoundItem, proveedor)
            'validar permiso del usuario
            Dim f = New modPermisos.FrmAutorizar(ClsVariablesSesion.Instancia, "ELIMINAR_PROVEEDOR", "")

            ' OrElse shows the authorization dialog only when the user is not already authorized.
            ' The confirmation box then defaults to No.
            If (usuario_autorizado.EstaAutorizado("ELIMINAR_PROVEEDOR", 0) OrElse f.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                If MessageBox.Show("¿Está seguro de que desea eliminar el proveedor?", "Atención", MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Cls.Proveedor = ProveedorBinding.Item(Me.ProveedorBinding.Position)
                    ' The delete runs in one transaction. Any exception rolls it back and shows
                    ' its message, and exito stays False.
                    Cls.IniciarTrn()
                    Try
                        Cls.EliminarOBajaProveedor()
                        Cls.gettrn.Commit()
                        exito = True
                    Catch ex As Exception
                        Cls.gettrn.Rollback()
                        MessageBox.Show("Ocurrió un error, el proveedor no puede ser eliminado. " & vbCrLf & "Detalle:" & ex.Message, "Atención", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                    End Try

                    If (exito) Then
                        ' When baja holds any date other than 1900-01-01, the supplier was
                        ' deactivated rather than removed, and the message says so. Either way,
                        ' the search runs again to reload the grid.
                        If (Cls.Proveedor.baja <> CDate("1900-01-01 00:00:00")) Then
                            MessageBox.Show("El proveedor ha sido dado de baja.", "Éxito", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("El proveedor ha sido eliminado.", "Éxito", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                        End If
                        tsbBuscar_Click(Nothing, Nothing)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sorts ascending by legajo, razon_social or fnombre; clicking again does not reverse the
    ''' order. The sorted list replaces Cls.lstProveedor, so later position lookups see this order.
    ''' Other columns only rebind the list as it is.
    ''' </summary>
    Private Sub dgvProveedores_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvProveedores.ColumnHeaderMouseClick
        Dim strColumnName = Me.dgvProveedores.Columns(e.ColumnIndex).DataPropertyName()
        If (strColumnName = Me.legajo.DataPropertyName()) Then
            Cls.lstProveedor = Cls.lstProveedor.OrderBy(Function(p) p.legajo).ToList()
        ElseIf (strColumnName = Me.razon_social.DataPropertyName()) Then
            Cls.lstProveedor = Cls.lstProveedor.OrderBy(Function(p) p.razon_social).ToList()
        ElseIf (strColumnName = Me.colFNombre.DataPropertyName()) Then
            Cls.lstProveedor = Cls.lstProveedor.OrderBy(Function(p) p.fnombre).ToList()
        End If
        ProveedorBinding.DataSource = Cls.lstProveedor
    End Sub

    Private Sub txtLegajo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLegajo.KeyPress
        If e.KeyChar = Chr(Keys.Return) Then
            tsbBuscar_Click(sender, e)
        End If
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles cmsProveedor.Opening
        For Each item As ToolStripItem In cmsProveedor.Items
            ' Every item is hidden each time the menu opens, so it shows no entries.
            item.Visible = False
        Next
    End Sub

    Private Sub dgvProveedores_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvProveedores.CellDoubleClick
        ' A double click confirms the selection only when the dialog is modal; otherwise it does
        ' nothing.
        If (Not Me.Modal) Then

        Else
            btnAceptar_Click(sender, e)
        End If
    End Sub

    Protected Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' The selection is stored only when exactly one row is selected, yet OK is set in every
        ' case, so callers should check Tag for Nothing.
        If Me.dgvProveedores.SelectedRows.Count() = 1 Then
            Cls.Proveedor = ProveedorSeleccionado()
            Me.Tag = ProveedorSeleccionado()
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Function ProveedorSeleccionado() As proveedor
        ' Position is -1 when the list is empty, so Nothing is returned instead of indexing the
        ' binding.
        If Me.ProveedorBinding.Position <> -1 Then
            Return Me.ProveedorBinding.Item(Me.ProveedorBinding.Position)
        Else
            Return Nothing
        End If
    End Function


    Private Sub dgvProveedores_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Escape) Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        ElseIf (modEstilos.ClsEstilo.PresionoPrueba(e)) Then
            clsVisibilidad.visiblePrueba = Not clsVisibilidad.visiblePrueba
            clsVisibilidad.MostrarOcultarPrueba(Me)
            If cbxCaractConciliado_pruebav.Visible Then
                cbxCaractConciliado_pruebav.Text = "AMBOS"
            Else
                cbxCaractConciliado_pruebav.Text = "SI"
            End If

        End If
    End Sub

    Private Sub btnConfigurarMonedas_Click(sender As Object, e As EventArgs) Handles btnConfigurarMonedas.Click
        ' On OK from the currency form, the search runs again so the grid reflects the saved
        ' changes.
        If ProveedorBinding.Position > -1 Then
            Cls.Proveedor = CType(Me.dgvProveedores.CurrentRow.DataBoundItem, proveedor)
            Dim frm As Form = modPermisos.ClsPermisos.loadForm(New FrmProveedorMonedas(Cls.Proveedor), False)
            frm.MdiParent = Nothing
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                tsbBuscar_Click(Nothing, Nothing)
            End If
        End If
    End Sub
End Class
