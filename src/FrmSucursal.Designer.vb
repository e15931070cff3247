<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSucursal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSucursal))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlDatos = New System.Windows.Forms.Panel()
        Me.gbxSucursal = New System.Windows.Forms.GroupBox()
        Me.lblCelular = New System.Windows.Forms.Label()
        Me.txtCelular = New System.Windows.Forms.TextBox()
        Me.chkRetiraWeb = New System.Windows.Forms.CheckBox()
        Me.btnBuscarEnt = New System.Windows.Forms.Button()
        Me.txtPrefijo = New System.Windows.Forms.TextBox()
        Me.clbProductosVenta = New System.Windows.Forms.CheckedListBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtNroSuc = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblProductosVenta = New System.Windows.Forms.Label()
        Me.lblEntidad = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnModificarEntidad = New System.Windows.Forms.Button()
        Me.cbxEmpresa = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cbxLocalidad = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbxProvincia = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbxPais = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.txtDir = New System.Windows.Forms.TextBox()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnEditar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.btnBaja = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.dgvSucursal = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.chkEliminados = New System.Windows.Forms.CheckBox()
        Me.lblMarca = New System.Windows.Forms.Label()
        Me.txtMarca = New System.Windows.Forms.TextBox()
        Me.EmpresaNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nombreDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMarca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.direccionDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.telefonoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocalidadDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.localidad_idDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.empresa_idDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Empresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Localidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstadoFila = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlDatos.SuspendLayout()
        Me.gbxSucursal.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dgvSucursal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlDatos
        '
        Me.pnlDatos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDatos.Controls.Add(Me.gbxSucursal)
        Me.pnlDatos.Controls.Add(Me.ToolStrip1)
        Me.pnlDatos.Location = New System.Drawing.Point(4, 194)
        Me.pnlDatos.Name = "pnlDatos"
        Me.pnlDatos.Size = New System.Drawing.Size(566, 273)
        Me.pnlDatos.TabIndex = 1
        '
        'gbxSucursal
        '
        Me.gbxSucursal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxSucursal.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gbxSucursal.Controls.Add(Me.lblMarca)
        Me.gbxSucursal.Controls.Add(Me.txtMarca)
        Me.gbxSucursal.Controls.Add(Me.lblCelular)
        Me.gbxSucursal.Controls.Add(Me.txtCelular)
        Me.gbxSucursal.Controls.Add(Me.chkRetiraWeb)
        Me.gbxSucursal.Controls.Add(Me.btnBuscarEnt)
        Me.gbxSucursal.Controls.Add(Me.txtPrefijo)
        Me.gbxSucursal.Controls.Add(Me.clbProductosVenta)
        Me.gbxSucursal.Controls.Add(Me.Label10)
        Me.gbxSucursal.Controls.Add(Me.txtNroSuc)
        Me.gbxSucursal.Controls.Add(Me.Label8)
        Me.gbxSucursal.Controls.Add(Me.lblProductosVenta)
        Me.gbxSucursal.Controls.Add(Me.lblEntidad)
        Me.gbxSucursal.Controls.Add(Me.Label9)
        Me.gbxSucursal.Controls.Add(Me.btnModificarEntidad)
        Me.gbxSucursal.Controls.Add(Me.cbxEmpresa)
        Me.gbxSucursal.Controls.Add(Me.Label17)
        Me.gbxSucursal.Controls.Add(Me.cbxLocalidad)
        Me.gbxSucursal.Controls.Add(Me.Label7)
        Me.gbxSucursal.Controls.Add(Me.Label1)
        Me.gbxSucursal.Controls.Add(Me.Label6)
        Me.gbxSucursal.Controls.Add(Me.Label2)
        Me.gbxSucursal.Controls.Add(Me.cbxProvincia)
        Me.gbxSucursal.Controls.Add(Me.Label3)
        Me.gbxSucursal.Controls.Add(Me.cbxPais)
        Me.gbxSucursal.Controls.Add(Me.Label4)
        Me.gbxSucursal.Controls.Add(Me.Label5)
        Me.gbxSucursal.Controls.Add(Me.txtNombre)
        Me.gbxSucursal.Controls.Add(Me.txtDir)
        Me.gbxSucursal.Controls.Add(Me.txtTel)
        Me.gbxSucursal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxSucursal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxSucursal.Location = New System.Drawing.Point(7, 35)
        Me.gbxSucursal.Name = "gbxSucursal"
        Me.gbxSucursal.Size = New System.Drawing.Size(552, 235)
        Me.gbxSucursal.TabIndex = 20
        Me.gbxSucursal.TabStop = False
        Me.gbxSucursal.Text = "Datos "
        '
        'lblCelular
        '
        Me.lblCelular.AutoSize = True
        Me.lblCelular.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCelular.ForeColor = System.Drawing.Color.White
        Me.lblCelular.Location = New System.Drawing.Point(33, 147)
        Me.lblCelular.Name = "lblCelular"
        Me.lblCelular.Size = New System.Drawing.Size(53, 13)
        Me.lblCelular.TabIndex = 190
        Me.lblCelular.Text = "Celular:"
        '
        'txtCelular
        '
        Me.txtCelular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtCelular.Location = New System.Drawing.Point(92, 144)
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Size = New System.Drawing.Size(178, 20)
        Me.txtCelular.TabIndex = 191
        '
        'chkRetiraWeb
        '
        Me.chkRetiraWeb.AutoSize = True
        Me.chkRetiraWeb.Location = New System.Drawing.Point(446, 164)
        Me.chkRetiraWeb.Name = "chkRetiraWeb"
        Me.chkRetiraWeb.Size = New System.Drawing.Size(97, 17)
        Me.chkRetiraWeb.TabIndex = 189
        Me.chkRetiraWeb.Text = "Retira Web"
        Me.chkRetiraWeb.UseVisualStyleBackColor = True
        '
        'btnBuscarEnt
        '
        Me.btnBuscarEnt.Image = CType(resources.GetObject("btnBuscarEnt.Image"), System.Drawing.Image)
        Me.btnBuscarEnt.Location = New System.Drawing.Point(343, 127)
        Me.btnBuscarEnt.Name = "btnBuscarEnt"
        Me.btnBuscarEnt.Size = New System.Drawing.Size(29, 23)
        Me.btnBuscarEnt.TabIndex = 19
        Me.btnBuscarEnt.UseVisualStyleBackColor = True
        '
        'txtPrefijo
        '
        Me.txtPrefijo.Location = New System.Drawing.Point(213, 20)
        Me.txtPrefijo.Name = "txtPrefijo"
        Me.txtPrefijo.Size = New System.Drawing.Size(56, 21)
        Me.txtPrefijo.TabIndex = 22
        '
        'clbProductosVenta
        '
        Me.clbProductosVenta.CheckOnClick = True
        Me.clbProductosVenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbProductosVenta.FormattingEnabled = True
        Me.clbProductosVenta.Location = New System.Drawing.Point(92, 173)
        Me.clbProductosVenta.Name = "clbProductosVenta"
        Me.clbProductosVenta.Size = New System.Drawing.Size(178, 52)
        Me.clbProductosVenta.TabIndex = 188
        Me.clbProductosVenta.Tag = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(158, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Prefijo:"
        '
        'txtNroSuc
        '
        Me.txtNroSuc.Location = New System.Drawing.Point(92, 20)
        Me.txtNroSuc.Name = "txtNroSuc"
        Me.txtNroSuc.Size = New System.Drawing.Size(60, 21)
        Me.txtNroSuc.TabIndex = 21
        Me.txtNroSuc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(283, 131)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Entidad:"
        '
        'lblProductosVenta
        '
        Me.lblProductosVenta.AutoEllipsis = True
        Me.lblProductosVenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductosVenta.ForeColor = System.Drawing.Color.White
        Me.lblProductosVenta.Location = New System.Drawing.Point(15, 170)
        Me.lblProductosVenta.Name = "lblProductosVenta"
        Me.lblProductosVenta.Size = New System.Drawing.Size(71, 55)
        Me.lblProductosVenta.TabIndex = 17
        Me.lblProductosVenta.Text = "Productos para Venta:"
        Me.lblProductosVenta.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEntidad
        '
        Me.lblEntidad.AutoEllipsis = True
        Me.lblEntidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntidad.ForeColor = System.Drawing.Color.White
        Me.lblEntidad.Location = New System.Drawing.Point(410, 131)
        Me.lblEntidad.Name = "lblEntidad"
        Me.lblEntidad.Size = New System.Drawing.Size(136, 19)
        Me.lblEntidad.TabIndex = 20
        Me.lblEntidad.Text = "Apellido y Nombre "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(275, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Empresa:"
        '
        'btnModificarEntidad
        '
        Me.btnModificarEntidad.Location = New System.Drawing.Point(375, 127)
        Me.btnModificarEntidad.Name = "btnModificarEntidad"
        Me.btnModificarEntidad.Size = New System.Drawing.Size(29, 23)
        Me.btnModificarEntidad.TabIndex = 19
        Me.btnModificarEntidad.UseVisualStyleBackColor = True
        '
        'cbxEmpresa
        '
        Me.cbxEmpresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxEmpresa.DropDownWidth = 250
        Me.cbxEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxEmpresa.FormattingEnabled = True
        Me.cbxEmpresa.Location = New System.Drawing.Point(343, 99)
        Me.cbxEmpresa.Name = "cbxEmpresa"
        Me.cbxEmpresa.Size = New System.Drawing.Size(200, 21)
        Me.cbxEmpresa.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 36)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(0, 13)
        Me.Label17.TabIndex = 0
        '
        'cbxLocalidad
        '
        Me.cbxLocalidad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxLocalidad.DropDownWidth = 250
        Me.cbxLocalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxLocalidad.FormattingEnabled = True
        Me.cbxLocalidad.Location = New System.Drawing.Point(343, 73)
        Me.cbxLocalidad.Name = "cbxLocalidad"
        Me.cbxLocalidad.Size = New System.Drawing.Size(200, 21)
        Me.cbxLocalidad.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(302, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "País:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nro Sucursal:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(273, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Provincia:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(29, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nombre:"
        '
        'cbxProvincia
        '
        Me.cbxProvincia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxProvincia.DropDownWidth = 250
        Me.cbxProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxProvincia.FormattingEnabled = True
        Me.cbxProvincia.Location = New System.Drawing.Point(343, 47)
        Me.cbxProvincia.Name = "cbxProvincia"
        Me.cbxProvincia.Size = New System.Drawing.Size(200, 21)
        Me.cbxProvincia.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(21, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Dirección:"
        '
        'cbxPais
        '
        Me.cbxPais.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxPais.DropDownWidth = 250
        Me.cbxPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxPais.FormattingEnabled = True
        Me.cbxPais.Location = New System.Drawing.Point(343, 20)
        Me.cbxPais.Name = "cbxPais"
        Me.cbxPais.Size = New System.Drawing.Size(200, 21)
        Me.cbxPais.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(26, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Teléfono:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(272, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Localidad:"
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtNombre.Location = New System.Drawing.Point(92, 47)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(178, 20)
        Me.txtNombre.TabIndex = 1
        '
        'txtDir
        '
        Me.txtDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDir.Location = New System.Drawing.Point(92, 95)
        Me.txtDir.Name = "txtDir"
        Me.txtDir.Size = New System.Drawing.Size(178, 20)
        Me.txtDir.TabIndex = 2
        '
        'txtTel
        '
        Me.txtTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtTel.Location = New System.Drawing.Point(92, 119)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(178, 20)
        Me.txtTel.TabIndex = 3
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevo, Me.btnEditar, Me.btnEliminar, Me.btnBaja, Me.btnGuardar, Me.btnCancelar})
        Me.ToolStrip1.Location = New System.Drawing.Point(8, 5)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(552, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnNuevo
        '
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(62, 22)
        Me.btnNuevo.Text = "Nuevo"
        '
        'btnEditar
        '
        Me.btnEditar.Image = CType(resources.GetObject("btnEditar.Image"), System.Drawing.Image)
        Me.btnEditar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(78, 22)
        Me.btnEditar.Text = "Modificar"
        '
        'btnEliminar
        '
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(70, 22)
        Me.btnEliminar.Text = "Eliminar"
        '
        'btnBaja
        '
        Me.btnBaja.Image = CType(resources.GetObject("btnBaja.Image"), System.Drawing.Image)
        Me.btnBaja.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBaja.Name = "btnBaja"
        Me.btnBaja.Size = New System.Drawing.Size(86, 22)
        Me.btnBaja.Text = "Dar de Baja"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(69, 22)
        Me.btnGuardar.Text = "Guardar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(73, 22)
        Me.btnCancelar.Text = "Cancelar"
        '
        'dgvSucursal
        '
        Me.dgvSucursal.AllowUserToAddRows = False
        Me.dgvSucursal.AllowUserToDeleteRows = False
        Me.dgvSucursal.AllowUserToResizeRows = False
        Me.dgvSucursal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSucursal.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvSucursal.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvSucursal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvSucursal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmpresaNombre, Me.nombreDataGridView, Me.colMarca, Me.idDataGridView, Me.direccionDataGridView, Me.telefonoDataGridView, Me.LocalidadDataGridView, Me.localidad_idDataGridView, Me.empresa_idDataGridView, Me.Empresa, Me.Localidad, Me.EstadoFila})
        Me.dgvSucursal.Location = New System.Drawing.Point(4, 23)
        Me.dgvSucursal.Name = "dgvSucursal"
        Me.dgvSucursal.ReadOnly = True
        Me.dgvSucursal.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dgvSucursal.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSucursal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSucursal.Size = New System.Drawing.Size(566, 165)
        Me.dgvSucursal.TabIndex = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'chkEliminados
        '
        Me.chkEliminados.AutoSize = True
        Me.chkEliminados.Location = New System.Drawing.Point(4, 3)
        Me.chkEliminados.Name = "chkEliminados"
        Me.chkEliminados.Size = New System.Drawing.Size(125, 17)
        Me.chkEliminados.TabIndex = 7
        Me.chkEliminados.Text = "Mostrar Inactivas"
        Me.chkEliminados.UseVisualStyleBackColor = True
        '
        'lblMarca
        '
        Me.lblMarca.AutoSize = True
        Me.lblMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarca.ForeColor = System.Drawing.Color.White
        Me.lblMarca.Location = New System.Drawing.Point(40, 74)
        Me.lblMarca.Name = "lblMarca"
        Me.lblMarca.Size = New System.Drawing.Size(46, 13)
        Me.lblMarca.TabIndex = 192
        Me.lblMarca.Text = "Marca:"
        Me.ToolTip1.SetToolTip(Me.lblMarca, "Se mostrara en los comprobantes de factura. si esta vacio se tomara la marca de l" &
        "a empresa.")
        '
        'txtMarca
        '
        Me.txtMarca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtMarca.Location = New System.Drawing.Point(92, 71)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Size = New System.Drawing.Size(178, 20)
        Me.txtMarca.TabIndex = 193
        Me.ToolTip1.SetToolTip(Me.txtMarca, "Se mostrara en los comprobantes de factura. si esta vacio se tomara la marca de l" &
        "a empresa.")
        '
        'EmpresaNombre
        '
        Me.EmpresaNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.EmpresaNombre.DataPropertyName = "v_EmpresaNombre"
        Me.EmpresaNombre.HeaderText = "Nombre Empresa"
        Me.EmpresaNombre.Name = "EmpresaNombre"
        Me.EmpresaNombre.ReadOnly = True
        Me.EmpresaNombre.Width = 131
        '
        'nombreDataGridView
        '
        Me.nombreDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nombreDataGridView.DataPropertyName = "nombre"
        Me.nombreDataGridView.HeaderText = "Nombre"
        Me.nombreDataGridView.Name = "nombreDataGridView"
        Me.nombreDataGridView.ReadOnly = True
        Me.nombreDataGridView.Width = 77
        '
        'colMarca
        '
        Me.colMarca.DataPropertyName = "marca"
        Me.colMarca.HeaderText = "Marca"
        Me.colMarca.Name = "colMarca"
        Me.colMarca.ReadOnly = True
        Me.colMarca.Width = 66
        '
        'idDataGridView
        '
        Me.idDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.idDataGridView.DataPropertyName = "nro"
        Me.idDataGridView.HeaderText = "Nro Sucursal"
        Me.idDataGridView.Name = "idDataGridView"
        Me.idDataGridView.ReadOnly = True
        Me.idDataGridView.Width = 105
        '
        'direccionDataGridView
        '
        Me.direccionDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.direccionDataGridView.DataPropertyName = "direccion"
        Me.direccionDataGridView.HeaderText = "Dirección"
        Me.direccionDataGridView.Name = "direccionDataGridView"
        Me.direccionDataGridView.ReadOnly = True
        Me.direccionDataGridView.Width = 85
        '
        'telefonoDataGridView
        '
        Me.telefonoDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.telefonoDataGridView.DataPropertyName = "telefono"
        Me.telefonoDataGridView.HeaderText = "Teléfono"
        Me.telefonoDataGridView.Name = "telefonoDataGridView"
        Me.telefonoDataGridView.ReadOnly = True
        Me.telefonoDataGridView.Width = 80
        '
        'LocalidadDataGridView
        '
        Me.LocalidadDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.LocalidadDataGridView.DataPropertyName = "v_NombreLocalidad"
        Me.LocalidadDataGridView.HeaderText = "Nombre Localidad"
        Me.LocalidadDataGridView.Name = "LocalidadDataGridView"
        Me.LocalidadDataGridView.ReadOnly = True
        Me.LocalidadDataGridView.Width = 118
        '
        'localidad_idDataGridView
        '
        Me.localidad_idDataGridView.DataPropertyName = "localidad_id"
        Me.localidad_idDataGridView.HeaderText = "Localidad_id"
        Me.localidad_idDataGridView.Name = "localidad_idDataGridView"
        Me.localidad_idDataGridView.ReadOnly = True
        Me.localidad_idDataGridView.Visible = False
        Me.localidad_idDataGridView.Width = 102
        '
        'empresa_idDataGridView
        '
        Me.empresa_idDataGridView.DataPropertyName = "empresa_id"
        Me.empresa_idDataGridView.HeaderText = "empresa_id"
        Me.empresa_idDataGridView.Name = "empresa_idDataGridView"
        Me.empresa_idDataGridView.ReadOnly = True
        Me.empresa_idDataGridView.Visible = False
        Me.empresa_idDataGridView.Width = 99
        '
        'Empresa
        '
        Me.Empresa.DataPropertyName = "Empresa"
        Me.Empresa.HeaderText = "Empresa"
        Me.Empresa.Name = "Empresa"
        Me.Empresa.ReadOnly = True
        Me.Empresa.Visible = False
        Me.Empresa.Width = 82
        '
        'Localidad
        '
        Me.Localidad.DataPropertyName = "Localidad"
        Me.Localidad.HeaderText = "Localidad"
        Me.Localidad.Name = "Localidad"
        Me.Localidad.ReadOnly = True
        Me.Localidad.Visible = False
        Me.Localidad.Width = 85
        '
        'EstadoFila
        '
        Me.EstadoFila.DataPropertyName = "EstadoFila"
        Me.EstadoFila.HeaderText = "EstadoFila"
        Me.EstadoFila.Name = "EstadoFila"
        Me.EstadoFila.ReadOnly = True
        Me.EstadoFila.Visible = False
        Me.EstadoFila.Width = 89
        '
        'FrmSucursal
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(576, 469)
        Me.Controls.Add(Me.chkEliminados)
        Me.Controls.Add(Me.pnlDatos)
        Me.Controls.Add(Me.dgvSucursal)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FrmSucursal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sucursal"
        Me.pnlDatos.ResumeLayout(False)
        Me.gbxSucursal.ResumeLayout(False)
        Me.gbxSucursal.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgvSucursal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlDatos As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnEditar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvSucursal As System.Windows.Forms.DataGridView
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents gbxSucursal As System.Windows.Forms.GroupBox
    Friend WithEvents clbProductosVenta As System.Windows.Forms.CheckedListBox
    Friend WithEvents txtPrefijo As System.Windows.Forms.TextBox
    Friend WithEvents txtNroSuc As System.Windows.Forms.TextBox
    Friend WithEvents lblEntidad As System.Windows.Forms.Label
    Friend WithEvents btnBuscarEnt As System.Windows.Forms.Button
    Friend WithEvents lblProductosVenta As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbxEmpresa As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbxLocalidad As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbxProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbxPais As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtDir As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents btnModificarEntidad As Button
    Friend WithEvents chkEliminados As System.Windows.Forms.CheckBox
    Friend WithEvents btnBaja As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkRetiraWeb As CheckBox
    Friend WithEvents lblCelular As Label
    Friend WithEvents txtCelular As TextBox
    Friend WithEvents lblMarca As Label
    Friend WithEvents txtMarca As TextBox
    Friend WithEvents EmpresaNombre As DataGridViewTextBoxColumn
    Friend WithEvents nombreDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents colMarca As DataGridViewTextBoxColumn
    Friend WithEvents idDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents direccionDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents telefonoDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents LocalidadDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents localidad_idDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents empresa_idDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents Empresa As DataGridViewTextBoxColumn
    Friend WithEvents Localidad As DataGridViewTextBoxColumn
    Friend WithEvents EstadoFila As DataGridViewTextBoxColumn
End Class
