<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DlgProveedor
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgProveedor))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tsProveedor = New System.Windows.Forms.ToolStrip()
        Me.lblProveedor = New System.Windows.Forms.ToolStripLabel()
        Me.txtFiltro = New System.Windows.Forms.ToolStripTextBox()
        Me.lblLegajo = New System.Windows.Forms.ToolStripLabel()
        Me.txtLegajo = New System.Windows.Forms.ToolStripTextBox()
        Me.tsbBuscar = New System.Windows.Forms.ToolStripButton()
        Me.dgvProveedores = New System.Windows.Forms.DataGridView()
        Me.razon_social = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.apellido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.domiciliodgvClientes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.legajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProvincia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codigoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvColcondicioniva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsProveedor = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NuevaEntidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliminarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CatalogoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.tsProveedor.SuspendLayout()
        CType(Me.dgvProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsProveedor.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsProveedor
        '
        Me.tsProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tsProveedor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblProveedor, Me.txtFiltro, Me.lblLegajo, Me.txtLegajo, Me.tsbBuscar})
        Me.tsProveedor.Location = New System.Drawing.Point(0, 0)
        Me.tsProveedor.Name = "tsProveedor"
        Me.tsProveedor.Size = New System.Drawing.Size(794, 25)
        Me.tsProveedor.TabIndex = 3
        Me.tsProveedor.Text = "ToolStrip1"
        '
        'lblProveedor
        '
        Me.lblProveedor.Name = "lblProveedor"
        Me.lblProveedor.Size = New System.Drawing.Size(64, 22)
        Me.lblProveedor.Text = "Proveedor:"
        '
        'txtFiltro
        '
        Me.txtFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFiltro.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtFiltro.Name = "txtFiltro"
        Me.txtFiltro.Size = New System.Drawing.Size(200, 25)
        '
        'lblLegajo
        '
        Me.lblLegajo.Name = "lblLegajo"
        Me.lblLegajo.Size = New System.Drawing.Size(45, 22)
        Me.lblLegajo.Text = "Legajo:"
        '
        'txtLegajo
        '
        Me.txtLegajo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtLegajo.Name = "txtLegajo"
        Me.txtLegajo.Size = New System.Drawing.Size(100, 25)
        '
        'tsbBuscar
        '
        Me.tsbBuscar.Image = CType(resources.GetObject("tsbBuscar.Image"), System.Drawing.Image)
        Me.tsbBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBuscar.Name = "tsbBuscar"
        Me.tsbBuscar.Size = New System.Drawing.Size(62, 22)
        Me.tsbBuscar.Text = "Buscar"
        '
        'dgvProveedores
        '
        Me.dgvProveedores.AllowUserToAddRows = False
        Me.dgvProveedores.AllowUserToDeleteRows = False
        Me.dgvProveedores.AllowUserToOrderColumns = True
        Me.dgvProveedores.AllowUserToResizeRows = False
        Me.dgvProveedores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvProveedores.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvProveedores.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvProveedores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.razon_social, Me.colFNombre, Me.apellido, Me.Nombre, Me.domiciliodgvClientes, Me.legajo, Me.colProvincia, Me.codigoDataGridView, Me.dgvColcondicioniva})
        Me.dgvProveedores.ContextMenuStrip = Me.cmsProveedor
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProveedores.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvProveedores.Location = New System.Drawing.Point(0, 28)
        Me.dgvProveedores.MultiSelect = False
        Me.dgvProveedores.Name = "dgvProveedores"
        Me.dgvProveedores.ReadOnly = True
        Me.dgvProveedores.RowHeadersVisible = False
        Me.dgvProveedores.RowTemplate.Height = 24
        Me.dgvProveedores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvProveedores.Size = New System.Drawing.Size(794, 249)
        Me.dgvProveedores.TabIndex = 4
        '
        'razon_social
        '
        Me.razon_social.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.razon_social.DataPropertyName = "razon_social"
        Me.razon_social.HeaderText = "Razón Social"
        Me.razon_social.Name = "razon_social"
        Me.razon_social.ReadOnly = True
        Me.razon_social.Width = 105
        '
        'colFNombre
        '
        Me.colFNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colFNombre.DataPropertyName = "cuil"
        Me.colFNombre.HeaderText = "CUIT/CUIL"
        Me.colFNombre.Name = "colFNombre"
        Me.colFNombre.ReadOnly = True
        Me.colFNombre.Visible = False
        '
        'apellido
        '
        Me.apellido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.apellido.DataPropertyName = "ApellidoProv"
        Me.apellido.HeaderText = "Apellido"
        Me.apellido.Name = "apellido"
        Me.apellido.ReadOnly = True
        Me.apellido.Width = 77
        '
        'Nombre
        '
        Me.Nombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Nombre.DataPropertyName = "NombreProv"
        Me.Nombre.HeaderText = "Nombre"
        Me.Nombre.Name = "Nombre"
        Me.Nombre.ReadOnly = True
        Me.Nombre.Width = 77
        '
        'domiciliodgvClientes
        '
        Me.domiciliodgvClientes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.domiciliodgvClientes.DataPropertyName = "v_domicilio"
        Me.domiciliodgvClientes.FillWeight = 130.0!
        Me.domiciliodgvClientes.HeaderText = "Domicilio"
        Me.domiciliodgvClientes.Name = "domiciliodgvClientes"
        Me.domiciliodgvClientes.ReadOnly = True
        Me.domiciliodgvClientes.Width = 120
        '
        'legajo
        '
        Me.legajo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.legajo.DataPropertyName = "legajo"
        Me.legajo.HeaderText = "Legajo"
        Me.legajo.Name = "legajo"
        Me.legajo.ReadOnly = True
        Me.legajo.Width = 70
        '
        'colProvincia
        '
        Me.colProvincia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colProvincia.DataPropertyName = "vProvincia"
        Me.colProvincia.HeaderText = "Provincia"
        Me.colProvincia.Name = "colProvincia"
        Me.colProvincia.ReadOnly = True
        Me.colProvincia.Width = 84
        '
        'codigoDataGridView
        '
        Me.codigoDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.codigoDataGridView.DataPropertyName = "codigo"
        Me.codigoDataGridView.HeaderText = "COD"
        Me.codigoDataGridView.Name = "codigoDataGridView"
        Me.codigoDataGridView.ReadOnly = True
        Me.codigoDataGridView.Width = 59
        '
        'dgvColcondicioniva
        '
        Me.dgvColcondicioniva.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgvColcondicioniva.DataPropertyName = "condicioniva"
        Me.dgvColcondicioniva.HeaderText = "Cond. IVA"
        Me.dgvColcondicioniva.Name = "dgvColcondicioniva"
        Me.dgvColcondicioniva.ReadOnly = True
        Me.dgvColcondicioniva.Width = 91
        '
        'cmsProveedor
        '
        Me.cmsProveedor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevaEntidadToolStripMenuItem, Me.ModificarToolStripMenuItem, Me.EliminarToolStripMenuItem, Me.CatalogoToolStripMenuItem})
        Me.cmsProveedor.Name = "ContextMenuStrip1"
        Me.cmsProveedor.Size = New System.Drawing.Size(181, 114)
        '
        'NuevaEntidadToolStripMenuItem
        '
        Me.NuevaEntidadToolStripMenuItem.Image = CType(resources.GetObject("NuevaEntidadToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NuevaEntidadToolStripMenuItem.Name = "NuevaEntidadToolStripMenuItem"
        Me.NuevaEntidadToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.NuevaEntidadToolStripMenuItem.Text = "Nuevo"
        '
        'ModificarToolStripMenuItem
        '
        Me.ModificarToolStripMenuItem.Image = CType(resources.GetObject("ModificarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModificarToolStripMenuItem.Name = "ModificarToolStripMenuItem"
        Me.ModificarToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ModificarToolStripMenuItem.Text = "Modificar"
        '
        'EliminarToolStripMenuItem
        '
        Me.EliminarToolStripMenuItem.Image = CType(resources.GetObject("EliminarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EliminarToolStripMenuItem.Name = "EliminarToolStripMenuItem"
        Me.EliminarToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EliminarToolStripMenuItem.Text = "Eliminar"
        '
        'CatalogoToolStripMenuItem
        '
        Me.CatalogoToolStripMenuItem.Name = "CatalogoToolStripMenuItem"
        Me.CatalogoToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CatalogoToolStripMenuItem.Text = "Catalogo"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnAceptar, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancelar, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(624, 283)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 29)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAceptar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAceptar.Location = New System.Drawing.Point(3, 3)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(78, 23)
        Me.btnAceptar.TabIndex = 0
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancelar.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Location = New System.Drawing.Point(88, 3)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(78, 23)
        Me.btnCancelar.TabIndex = 1
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'DlgProveedor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 315)
        Me.Controls.Add(Me.tsProveedor)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.dgvProveedores)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 343)
        Me.Name = "DlgProveedor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Provedores"
        Me.tsProveedor.ResumeLayout(False)
        Me.tsProveedor.PerformLayout()
        CType(Me.dgvProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsProveedor.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tsProveedor As ToolStrip
    Protected WithEvents lblProveedor As ToolStripLabel
    Protected WithEvents txtFiltro As ToolStripTextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnAceptar As Button
    Friend WithEvents btnCancelar As Button
    Protected WithEvents lblLegajo As ToolStripLabel
    Protected WithEvents txtLegajo As ToolStripTextBox
    Protected WithEvents cmsProveedor As ContextMenuStrip
    Protected WithEvents NuevaEntidadToolStripMenuItem As ToolStripMenuItem
    Protected WithEvents ModificarToolStripMenuItem As ToolStripMenuItem
    Protected WithEvents EliminarToolStripMenuItem As ToolStripMenuItem
    Protected WithEvents CatalogoToolStripMenuItem As ToolStripMenuItem
    Protected WithEvents tsbBuscar As ToolStripButton
    Protected WithEvents dgvProveedores As DataGridView
    Friend WithEvents razon_social As DataGridViewTextBoxColumn
    Friend WithEvents colFNombre As DataGridViewTextBoxColumn
    Friend WithEvents apellido As DataGridViewTextBoxColumn
    Friend WithEvents Nombre As DataGridViewTextBoxColumn
    Friend WithEvents domiciliodgvClientes As DataGridViewTextBoxColumn
    Friend WithEvents legajo As DataGridViewTextBoxColumn
    Friend WithEvents colProvincia As DataGridViewTextBoxColumn
    Friend WithEvents codigoDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents dgvColcondicioniva As DataGridViewTextBoxColumn
End Class
