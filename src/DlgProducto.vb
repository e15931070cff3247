' Provides a product picker. The user filters by description, barcode, supplier code and category,
' and ClsProducto's search results appear in the grid through a binding source. The constructor's
' flag sets the mode. In stock mode one row is picked and a quantity is checked against its
' vSucursalStock; otherwise several rows can be picked. On OK the choice is left in Tag, as a
' producto or a List(Of producto), with DialogResult OK.
Imports modEntities
Imports modEstilos

Public Class DlgProducto

#Region "Atributos"
    Private Cls As New ClsProducto
    Private bgsProducto As New BindingSource
    Private bgsPropiedades As New BindingSource
    ''' <summary>
    ''' Category selected in the combo on load; a value above zero also makes Load run a search at
    ''' once.
    ''' </summary>
    Private RubPadreId As Integer
    ''' <summary>
    ''' Products passed to FindProductos with every search; empty when the first constructor is
    ''' used.
    ''' </summary>
    Private lstProdNot As New List(Of producto)
    Private codBus As String
    Private descBus As String
#End Region

#Region "Constructores"
    Public Sub New(mostrarStock As Boolean)
        InitializeComponent()
        Me.VerStock(mostrarStock)
    End Sub
    ''' <summary>
    ''' Filters are set here, before Load runs, so Load's check sees them and searches straight
    ''' away.
    ''' </summary>
    Public Sub New(rubroPadreId As Integer, listProductosNoBuscar As List(Of modEntities.producto), codigoBusqueda As String, descripcionBusqueda As String, mostrarStock As Boolean)
        InitializeComponent()
        RubPadreId = rubroPadreId
        lstProdNot = listProductosNoBuscar
        Me.VerStock(mostrarStock)
        Me.txtCodBar.Text = codigoBusqueda
        Me.txtDescripcion.Text = descripcionBusqueda
    End Sub
#End Region

#Region "Metodos"
    ''' <summary>
    ''' One flag drives the stock columns and the quantity controls, while MultiSelect gets its
    ''' inverse. btnAceptar later reads txtCantidad.Visible to decide whether Tag holds one product
    ''' or a list.
    ''' </summary>
    Private Sub VerStock(Mostrar As Boolean)
        Me.colStock.Visible = Mostrar
        Me.lblCantidad.Visible = Mostrar
        Me.colUnidad.Visible = Mostrar
        Me.txtCantidad.Visible = Mostrar
        Me.lblMagnitud.Visible = Mostrar
        Me.dgvProductos.MultiSelect = Not Mostrar
    End Sub
#End Region

#Region "Form"
    Private Sub DlgProducto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        txtDescripcion.Control.MinimumSize = New Size(200, 0) ' The designer's width, which Mono's toolbar layout drops.
        txtCodProveedor.Control.MinimumSize = New Size(80, 0)
        txtCodBar.Control.MinimumSize = New Size(100, 0)
        ' Mono measures the toolbar's labels in its wider menu font, so Buscar would lie under the rubro combo: the combo then starts after it, keeping its right edge.
        If cbxRubro.Left < btnBuscar.Bounds.Right Then cbxRubro.Bounds = Rectangle.FromLTRB(btnBuscar.Bounds.Right + 3, cbxRubro.Top, cbxRubro.Right, cbxRubro.Bottom)
        ' Only the columns built in the designer are shown.
        dgvProductos.AutoGenerateColumns = False
        bgsProducto.DataSource = Cls.lstProducto
        dgvProductos.DataSource = bgsProducto
        txtDescripcion.Control.Select()
        With Me.cbxRubro
            .ValueMember = "id"
            .DisplayMember = "DescripcionModif"
            ' SelectedValue is set after DataSource, so the id can match an item in the loaded
            ' list.
            .DataSource = Cls.GetArbolRubros(0, "")
            .SelectedValue = RubPadreId
        End With
        ' Any preset filter starts a search, so the dialog opens with results already shown.
        If txtCodBar.TextLength > 0 Or txtCodProveedor.TextLength > 0 Or txtDescripcion.TextLength > 0 Or RubPadreId > 0 Then
            btnBuscar_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' Runs txtCantidad_Validating, so a non-positive or non-numeric quantity keeps the dialog
        ' open.
        If Me.ValidateChildren Then
            If txtCantidad.Visible Then
                Cls.Producto = ProductoSeleccionado()
                Me.Tag = Cls.Producto
                ' The text is converted implicitly for the comparison. With stock 5 and quantity 7
                ' the error is shown and the dialog stays open, though Tag already holds the
                ' product.
                If Convert.ToDouble(Cls.Producto.vSucursalStock) >= txtCantidad.Text Then
                    Cls.Producto.v_CantidadSeleccionada = txtCantidad.Text
                    ErrorProvider1.SetError(txtCantidad, Nothing)
                Else
                    ErrorProvider1.SetError(txtCantidad, "El stock debe ser mayor o igual que la cantidad seleccionada.")
                    Exit Sub
                End If
            Else
                ' Collects the bound producto of each selected row, in SelectedRows order.
                Dim DataGridViewRow As List(Of modEntities.producto) = dgvProductos.SelectedRows.Cast(Of Object).[Select](Function(r) DirectCast(r, DataGridViewRow)).[Select](Function(r) DirectCast(r.DataBoundItem, producto)).ToList()
                Me.Tag = DataGridViewRow
            End If
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub dgvProductos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvProductos.CellDoubleClick
        ' A double-click goes through the same validation and result path as OK.
        btnAceptar_Click(sender, e)
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        ' Filters are trimmed; the combo's SelectedValue is passed as the category.
        Cls.FindProductos(txtDescripcion.Text.Trim, txtCodBar.Text.Trim, txtCodProveedor.Text.Trim, cbxRubro.SelectedValue, lstProdNot)
        ' The binding source is pointed at Cls.lstProducto again after each search, so the grid
        ' shows the current result list.
        bgsProducto.DataSource = Cls.lstProducto
        If bgsProducto.List.Count > 0 Then
            bgsProducto.ResetBindings(False)
        Else
            MessageBox.Show("No se encontraron resultados para la busqueda", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Selecting the filter text lets the user type a new search over it.
            txtDescripcion.SelectAll()
            txtCodBar.SelectAll()
            txtCodProveedor.SelectAll()
        End If
    End Sub

    Private Sub txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodBar.KeyPress, txtCodProveedor.KeyPress, txtDescripcion.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            btnBuscar_Click(sender, e)
        End If
    End Sub

    Private Sub DlgProducto_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            btnCancelar_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Position is -1 when the list is empty, and then Nothing is returned.
    ''' </summary>
    Public Function ProductoSeleccionado() As producto
        If bgsProducto.Position <> -1 Then
            Return bgsProducto.Item(bgsProducto.Position)
        Else
            Return Nothing
        End If
    End Function

#End Region

#Region "Controles"
    Private Sub dgvProductos_SelectionChanged(sender As Object, e As EventArgs) Handles dgvProductos.SelectionChanged
        ' Guards against an empty list, where ProductoSeleccionado would return Nothing.
        If bgsProducto.Count > 0 Then
            Me.lblMagnitud.Text = ProductoSeleccionado.vProductoCantidadMagnitud
        End If
    End Sub
    Private Sub btnModificar_Click(sender As Object, e As EventArgs) Handles btnModificar.Click
    End Sub
    Private Sub txtCantidad_Leave(sender As Object, e As EventArgs) Handles txtCantidad.Leave
        If txtCantidad.TextLength > 0 Then
            ' Rounds to 4 decimals, e.g. 2.123456 becomes 2.1235. An empty box becomes 0, which
            ' validation then rejects.
            If IsNumeric(txtCantidad.Text) Then txtCantidad.Text = Math.Round(Convert.ToDecimal(txtCantidad.Text), 4)
        Else
            txtCantidad.Text = 0
        End If
    End Sub

    Private Sub txtCantidad_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtCantidad.Validating
        ' Only checked in stock mode. Cancelling keeps the focus in the box until a positive
        ' number is entered.
        If Me.txtCantidad.Visible AndAlso (Not IsNumeric(txtCantidad.Text) OrElse txtCantidad.Text <= 0) Then
            Me.ErrorProvider1.SetError(sender, "Indique la cantidad")
            e.Cancel = True
        Else
            Me.ErrorProvider1.SetError(sender, Nothing)
        End If
    End Sub
#End Region
End Class
