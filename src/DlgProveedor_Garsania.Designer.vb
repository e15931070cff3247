<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgProveedor_Garsania
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgProveedor_Garsania))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtFiltro = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.txtLegajo = New System.Windows.Forms.ToolStripTextBox()
        Me.lblCaractConciliado_pruebav = New System.Windows.Forms.ToolStripLabel()
        Me.tsbBuscar = New System.Windows.Forms.ToolStripButton()
        Me.dgvProveedores = New System.Windows.Forms.DataGridView()
        Me.razon_social = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.apellido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.legajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.domiciliodgvClientes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codigoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.condimpgan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.condicioniva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsProveedor = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnNuevo = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnModificar = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnEliminar = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnGestionProveedor = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSeparador = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCatalogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnConfigurarMonedas = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnTEMPacreditar = New System.Windows.Forms.Button()
        Me.cbxCaractConciliado_pruebav = New System.Windows.Forms.ComboBox()
        Me.lblEncontrados = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dgvProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsProveedor.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.txtFiltro, Me.ToolStripLabel4, Me.txtLegajo, Me.lblCaractConciliado_pruebav, Me.tsbBuscar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(794, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabel1.Text = "Proveedor:"
        '
        'txtFiltro
        '
        Me.txtFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFiltro.Name = "txtFiltro"
        Me.txtFiltro.Size = New System.Drawing.Size(200, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripLabel4.Text = "Legajo:"
        '
        'txtLegajo
        '
        Me.txtLegajo.Name = "txtLegajo"
        Me.txtLegajo.Size = New System.Drawing.Size(100, 25)
        '
        'lblCaractConciliado_pruebav
        '
        Me.lblCaractConciliado_pruebav.Margin = New System.Windows.Forms.Padding(0, 1, 130, 2)
        Me.lblCaractConciliado_pruebav.Name = "lblCaractConciliado_pruebav"
        Me.lblCaractConciliado_pruebav.Size = New System.Drawing.Size(67, 22)
        Me.lblCaractConciliado_pruebav.Text = "Conciliado:"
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
        Me.dgvProveedores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.razon_social, Me.colFNombre, Me.apellido, Me.Nombre, Me.legajo, Me.domiciliodgvClientes, Me.codigoDataGridView, Me.condimpgan, Me.condicioniva})
        Me.dgvProveedores.ContextMenuStrip = Me.cmsProveedor
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProveedores.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvProveedores.Location = New System.Drawing.Point(12, 28)
        Me.dgvProveedores.MultiSelect = False
        Me.dgvProveedores.Name = "dgvProveedores"
        Me.dgvProveedores.ReadOnly = True
        Me.dgvProveedores.RowHeadersVisible = False
        Me.dgvProveedores.RowTemplate.Height = 24
        Me.dgvProveedores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvProveedores.Size = New System.Drawing.Size(770, 249)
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
        Me.colFNombre.DataPropertyName = "fnombre"
        Me.colFNombre.HeaderText = "Nombre Fantasía"
        Me.colFNombre.Name = "colFNombre"
        Me.colFNombre.ReadOnly = True
        Me.colFNombre.Width = 127
        '
        'apellido
        '
        Me.apellido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.apellido.DataPropertyName = "ApellidoProv"
        Me.apellido.HeaderText = "Apellido"
        Me.apellido.Name = "apellido"
        Me.apellido.ReadOnly = True
        Me.apellido.Width = 120
        '
        'Nombre
        '
        Me.Nombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Nombre.DataPropertyName = "NombreProv"
        Me.Nombre.HeaderText = "Nombre"
        Me.Nombre.Name = "Nombre"
        Me.Nombre.ReadOnly = True
        Me.Nombre.Width = 120
        '
        'legajo
        '
        Me.legajo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.legajo.DataPropertyName = "legajo"
        Me.legajo.HeaderText = "Legajo"
        Me.legajo.Name = "legajo"
        Me.legajo.ReadOnly = True
        Me.legajo.Width = 120
        '
        'domiciliodgvClientes
        '
        Me.domiciliodgvClientes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.domiciliodgvClientes.DataPropertyName = "v_domicilio"
        Me.domiciliodgvClientes.HeaderText = "Domicilio"
        Me.domiciliodgvClientes.Name = "domiciliodgvClientes"
        Me.domiciliodgvClientes.ReadOnly = True
        Me.domiciliodgvClientes.Width = 120
        '
        'codigoDataGridView
        '
        Me.codigoDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.codigoDataGridView.DataPropertyName = "codigo"
        Me.codigoDataGridView.HeaderText = "COD"
        Me.codigoDataGridView.Name = "codigoDataGridView"
        Me.codigoDataGridView.ReadOnly = True
        Me.codigoDataGridView.Width = 120
        '
        'condimpgan
        '
        Me.condimpgan.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.condimpgan.DataPropertyName = "condimpgan"
        Me.condimpgan.HeaderText = "Imp. Gan."
        Me.condimpgan.Name = "condimpgan"
        Me.condimpgan.ReadOnly = True
        Me.condimpgan.Width = 90
        '
        'condicioniva
        '
        Me.condicioniva.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.condicioniva.DataPropertyName = "condicioniva"
        Me.condicioniva.HeaderText = "IVA"
        Me.condicioniva.Name = "condicioniva"
        Me.condicioniva.ReadOnly = True
        Me.condicioniva.Width = 53
        '
        'cmsProveedor
        '
        Me.cmsProveedor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevo, Me.btnModificar, Me.btnEliminar, Me.btnGestionProveedor, Me.btnSeparador, Me.btnCatalogo, Me.btnConfigurarMonedas})
        Me.cmsProveedor.Name = "ContextMenuStrip1"
        Me.cmsProveedor.Size = New System.Drawing.Size(196, 164)
        '
        'btnNuevo
        '
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(195, 22)
        Me.btnNuevo.Text = "Nuevo"
        '
        'btnModificar
        '
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(195, 22)
        Me.btnModificar.Text = "Modificar"
        '
        'btnEliminar
        '
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(195, 22)
        Me.btnEliminar.Text = "Eliminar"
        '
        'btnGestionProveedor
        '
        Me.btnGestionProveedor.Name = "btnGestionProveedor"
        Me.btnGestionProveedor.Size = New System.Drawing.Size(195, 22)
        Me.btnGestionProveedor.Text = "Gestión Proveedor"
        '
        'btnSeparador
        '
        Me.btnSeparador.Name = "btnSeparador"
        Me.btnSeparador.Size = New System.Drawing.Size(192, 6)
        '
        'btnCatalogo
        '
        Me.btnCatalogo.Name = "btnCatalogo"
        Me.btnCatalogo.Size = New System.Drawing.Size(195, 22)
        Me.btnCatalogo.Text = "Catálogo de Productos"
        '
        'btnConfigurarMonedas
        '
        Me.btnConfigurarMonedas.Name = "btnConfigurarMonedas"
        Me.btnConfigurarMonedas.Size = New System.Drawing.Size(195, 22)
        Me.btnConfigurarMonedas.Text = "Configurar Monedas"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnAceptar, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancelar, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(618, 283)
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
        'btnTEMPacreditar
        '
        Me.btnTEMPacreditar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTEMPacreditar.Location = New System.Drawing.Point(220, 286)
        Me.btnTEMPacreditar.Name = "btnTEMPacreditar"
        Me.btnTEMPacreditar.Size = New System.Drawing.Size(223, 23)
        Me.btnTEMPacreditar.TabIndex = 6
        Me.btnTEMPacreditar.Text = "Reasentar pagos sin contabilidad"
        Me.btnTEMPacreditar.UseVisualStyleBackColor = True
        Me.btnTEMPacreditar.Visible = False
        '
        'cbxCaractConciliado_pruebav
        '
        Me.cbxCaractConciliado_pruebav.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCaractConciliado_pruebav.FormattingEnabled = True
        Me.cbxCaractConciliado_pruebav.Location = New System.Drawing.Point(494, 2)
        Me.cbxCaractConciliado_pruebav.Name = "cbxCaractConciliado_pruebav"
        Me.cbxCaractConciliado_pruebav.Size = New System.Drawing.Size(115, 21)
        Me.cbxCaractConciliado_pruebav.TabIndex = 7
        '
        'lblEncontrados
        '
        Me.lblEncontrados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblEncontrados.AutoSize = True
        Me.lblEncontrados.ForeColor = System.Drawing.Color.White
        Me.lblEncontrados.Location = New System.Drawing.Point(12, 290)
        Me.lblEncontrados.Name = "lblEncontrados"
        Me.lblEncontrados.Size = New System.Drawing.Size(82, 13)
        Me.lblEncontrados.TabIndex = 8
        Me.lblEncontrados.Text = "Encontrados:"
        '
        'DlgProveedor_Garsania
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 315)
        Me.Controls.Add(Me.lblEncontrados)
        Me.Controls.Add(Me.cbxCaractConciliado_pruebav)
        Me.Controls.Add(Me.btnTEMPacreditar)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.dgvProveedores)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 343)
        Me.Name = "DlgProveedor_Garsania"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Provedores"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgvProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsProveedor.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtFiltro As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtLegajo As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents lblCaractConciliado_pruebav As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cbxCaractConciliado_pruebav As System.Windows.Forms.ComboBox
    Friend WithEvents lblEncontrados As System.Windows.Forms.Label
    Protected Friend WithEvents dgvProveedores As System.Windows.Forms.DataGridView
    Protected Friend WithEvents cmsProveedor As System.Windows.Forms.ContextMenuStrip
    Protected Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents btnModificar As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents btnGestionProveedor As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents btnSeparador As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents btnCatalogo As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Protected Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Protected Friend WithEvents btnTEMPacreditar As System.Windows.Forms.Button
    Protected Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents tsbBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnConfigurarMonedas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents razon_social As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents apellido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents legajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents domiciliodgvClientes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codigoDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents condimpgan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents condicioniva As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
