<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmClientesDuplicados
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClientesDuplicados))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmsClientes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnUtilizarEste = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnDarDeBaja = New System.Windows.Forms.ToolStripMenuItem()
        Me.spcTodo = New System.Windows.Forms.SplitContainer()
        Me.spcIzquierdo = New System.Windows.Forms.SplitContainer()
        Me.chkVerCamposVacios = New System.Windows.Forms.CheckBox()
        Me.lblDemora = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lklPorDni = New System.Windows.Forms.LinkLabel()
        Me.lklPorCuil = New System.Windows.Forms.LinkLabel()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.lklPorNombre = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.spcGrillaGridFinder = New System.Windows.Forms.SplitContainer()
        Me.dgvRepetidos = New System.Windows.Forms.DataGridView()
        Me.colAyN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCuilRepetidos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDNI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblBuscarEnGrilla = New System.Windows.Forms.Label()
        Me.pnlGridFinder = New System.Windows.Forms.Panel()
        Me.GridFinder1 = New modFunciones.GridFinder()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pbxPreferido = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvClientes = New System.Windows.Forms.DataGridView()
        Me.colCliComunicaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliPreferido = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colCliReemplazar = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colCliApellido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliDni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCuilCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliActualizacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliDomicilio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliDomLaboral = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliExDomi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliLegajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliSexo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliCumpleanos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliProfesion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliOcupacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliTelefonos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliMails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliVinculos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliCuil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliCupo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCliPersonalidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnModificar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.lklReestablecer = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsClientes.SuspendLayout()
        CType(Me.spcTodo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcTodo.Panel1.SuspendLayout()
        Me.spcTodo.Panel2.SuspendLayout()
        Me.spcTodo.SuspendLayout()
        CType(Me.spcIzquierdo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcIzquierdo.Panel1.SuspendLayout()
        Me.spcIzquierdo.Panel2.SuspendLayout()
        Me.spcIzquierdo.SuspendLayout()
        CType(Me.spcGrillaGridFinder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcGrillaGridFinder.Panel1.SuspendLayout()
        Me.spcGrillaGridFinder.Panel2.SuspendLayout()
        Me.spcGrillaGridFinder.SuspendLayout()
        CType(Me.dgvRepetidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridFinder.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxPreferido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmsClientes
        '
        Me.cmsClientes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnUtilizarEste, Me.btnDarDeBaja})
        Me.cmsClientes.Name = "cmsClientes"
        Me.cmsClientes.Size = New System.Drawing.Size(135, 48)
        '
        'btnUtilizarEste
        '
        Me.btnUtilizarEste.Name = "btnUtilizarEste"
        Me.btnUtilizarEste.Size = New System.Drawing.Size(134, 22)
        Me.btnUtilizarEste.Text = "Utilizar éste"
        '
        'btnDarDeBaja
        '
        Me.btnDarDeBaja.Name = "btnDarDeBaja"
        Me.btnDarDeBaja.Size = New System.Drawing.Size(134, 22)
        Me.btnDarDeBaja.Text = "Dar de Baja"
        '
        'spcTodo
        '
        Me.spcTodo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.spcTodo.Location = New System.Drawing.Point(1, 42)
        Me.spcTodo.Name = "spcTodo"
        '
        'spcTodo.Panel1
        '
        Me.spcTodo.Panel1.Controls.Add(Me.spcIzquierdo)
        '
        'spcTodo.Panel2
        '
        Me.spcTodo.Panel2.Controls.Add(Me.Label10)
        Me.spcTodo.Panel2.Controls.Add(Me.Label8)
        Me.spcTodo.Panel2.Controls.Add(Me.Label5)
        Me.spcTodo.Panel2.Controls.Add(Me.Label4)
        Me.spcTodo.Panel2.Controls.Add(Me.PictureBox2)
        Me.spcTodo.Panel2.Controls.Add(Me.PictureBox1)
        Me.spcTodo.Panel2.Controls.Add(Me.pbxPreferido)
        Me.spcTodo.Panel2.Controls.Add(Me.Label11)
        Me.spcTodo.Panel2.Controls.Add(Me.Label9)
        Me.spcTodo.Panel2.Controls.Add(Me.Label6)
        Me.spcTodo.Panel2.Controls.Add(Me.Label3)
        Me.spcTodo.Panel2.Controls.Add(Me.Label2)
        Me.spcTodo.Panel2.Controls.Add(Me.dgvClientes)
        Me.spcTodo.Panel2.Controls.Add(Me.btnModificar)
        Me.spcTodo.Panel2.Controls.Add(Me.btnCancelar)
        Me.spcTodo.Panel2.Controls.Add(Me.lklReestablecer)
        Me.spcTodo.Size = New System.Drawing.Size(1028, 521)
        Me.spcTodo.SplitterDistance = 303
        Me.spcTodo.TabIndex = 1
        '
        'spcIzquierdo
        '
        Me.spcIzquierdo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcIzquierdo.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.spcIzquierdo.IsSplitterFixed = True
        Me.spcIzquierdo.Location = New System.Drawing.Point(0, 0)
        Me.spcIzquierdo.Name = "spcIzquierdo"
        Me.spcIzquierdo.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcIzquierdo.Panel1
        '
        Me.spcIzquierdo.Panel1.Controls.Add(Me.chkVerCamposVacios)
        Me.spcIzquierdo.Panel1.Controls.Add(Me.lblDemora)
        Me.spcIzquierdo.Panel1.Controls.Add(Me.Label12)
        Me.spcIzquierdo.Panel1.Controls.Add(Me.lklPorDni)
        Me.spcIzquierdo.Panel1.Controls.Add(Me.lklPorCuil)
        Me.spcIzquierdo.Panel1.Controls.Add(Me.btnBuscar)
        Me.spcIzquierdo.Panel1.Controls.Add(Me.lklPorNombre)
        Me.spcIzquierdo.Panel1.Controls.Add(Me.Label1)
        '
        'spcIzquierdo.Panel2
        '
        Me.spcIzquierdo.Panel2.Controls.Add(Me.spcGrillaGridFinder)
        Me.spcIzquierdo.Size = New System.Drawing.Size(303, 521)
        Me.spcIzquierdo.SplitterDistance = 55
        Me.spcIzquierdo.SplitterWidth = 1
        Me.spcIzquierdo.TabIndex = 28
        '
        'chkVerCamposVacios
        '
        Me.chkVerCamposVacios.AutoSize = True
        Me.chkVerCamposVacios.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chkVerCamposVacios.Location = New System.Drawing.Point(9, 41)
        Me.chkVerCamposVacios.Name = "chkVerCamposVacios"
        Me.chkVerCamposVacios.Size = New System.Drawing.Size(127, 16)
        Me.chkVerCamposVacios.TabIndex = 28
        Me.chkVerCamposVacios.Text = "Ver campos vacios"
        Me.chkVerCamposVacios.UseVisualStyleBackColor = True
        '
        'lblDemora
        '
        Me.lblDemora.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDemora.AutoSize = True
        Me.lblDemora.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemora.ForeColor = System.Drawing.Color.LightCoral
        Me.lblDemora.Location = New System.Drawing.Point(70, 2)
        Me.lblDemora.Name = "lblDemora"
        Me.lblDemora.Size = New System.Drawing.Size(233, 12)
        Me.lblDemora.TabIndex = 3
        Me.lblDemora.Text = "La búsqueda puede demorar varios segundos."
        Me.lblDemora.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(152, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(12, 13)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "|"
        '
        'lklPorDni
        '
        Me.lklPorDni.AutoSize = True
        Me.lklPorDni.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lklPorDni.LinkColor = System.Drawing.Color.LightSteelBlue
        Me.lklPorDni.Location = New System.Drawing.Point(105, 18)
        Me.lklPorDni.Name = "lklPorDni"
        Me.lklPorDni.Size = New System.Drawing.Size(30, 14)
        Me.lklPorDni.TabIndex = 23
        Me.lklPorDni.TabStop = True
        Me.lklPorDni.Text = "DNI"
        Me.ToolTip1.SetToolTip(Me.lklPorDni, "Busca coincidencias por DNI")
        '
        'lklPorCuil
        '
        Me.lklPorCuil.AutoSize = True
        Me.lklPorCuil.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lklPorCuil.LinkColor = System.Drawing.Color.LightSteelBlue
        Me.lklPorCuil.Location = New System.Drawing.Point(170, 18)
        Me.lklPorCuil.Name = "lklPorCuil"
        Me.lklPorCuil.Size = New System.Drawing.Size(37, 14)
        Me.lklPorCuil.TabIndex = 26
        Me.lklPorCuil.TabStop = True
        Me.lklPorCuil.Text = "CUIL"
        Me.ToolTip1.SetToolTip(Me.lklPorCuil, "Busca coincidencias por CUIL")
        '
        'btnBuscar
        '
        Me.btnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBuscar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(229, 19)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(71, 23)
        Me.btnBuscar.TabIndex = 22
        Me.btnBuscar.Text = "Buscar"
        Me.btnBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnBuscar, "La búsqueda puede demorar varios segundos.")
        Me.btnBuscar.UseVisualStyleBackColor = True
        '
        'lklPorNombre
        '
        Me.lklPorNombre.AutoSize = True
        Me.lklPorNombre.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lklPorNombre.LinkColor = System.Drawing.Color.LightSteelBlue
        Me.lklPorNombre.Location = New System.Drawing.Point(7, 18)
        Me.lklPorNombre.Name = "lklPorNombre"
        Me.lklPorNombre.Size = New System.Drawing.Size(56, 14)
        Me.lklPorNombre.TabIndex = 24
        Me.lklPorNombre.TabStop = True
        Me.lklPorNombre.Text = "Nombre"
        Me.ToolTip1.SetToolTip(Me.lklPorNombre, "Busca coincidencias por nombre y apellido")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(87, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(12, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "|"
        '
        'spcGrillaGridFinder
        '
        Me.spcGrillaGridFinder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcGrillaGridFinder.Location = New System.Drawing.Point(0, 0)
        Me.spcGrillaGridFinder.Name = "spcGrillaGridFinder"
        Me.spcGrillaGridFinder.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcGrillaGridFinder.Panel1
        '
        Me.spcGrillaGridFinder.Panel1.Controls.Add(Me.dgvRepetidos)
        Me.spcGrillaGridFinder.Panel1.Controls.Add(Me.lblBuscarEnGrilla)
        '
        'spcGrillaGridFinder.Panel2
        '
        Me.spcGrillaGridFinder.Panel2.Controls.Add(Me.pnlGridFinder)
        Me.spcGrillaGridFinder.Size = New System.Drawing.Size(303, 465)
        Me.spcGrillaGridFinder.SplitterDistance = 398
        Me.spcGrillaGridFinder.TabIndex = 0
        '
        'dgvRepetidos
        '
        Me.dgvRepetidos.AllowUserToAddRows = False
        Me.dgvRepetidos.AllowUserToDeleteRows = False
        Me.dgvRepetidos.AllowUserToResizeRows = False
        Me.dgvRepetidos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRepetidos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvRepetidos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvRepetidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRepetidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colAyN, Me.colCuilRepetidos, Me.colDNI})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRepetidos.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRepetidos.Location = New System.Drawing.Point(3, 3)
        Me.dgvRepetidos.MultiSelect = False
        Me.dgvRepetidos.Name = "dgvRepetidos"
        Me.dgvRepetidos.ReadOnly = True
        Me.dgvRepetidos.RowHeadersVisible = False
        Me.dgvRepetidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRepetidos.Size = New System.Drawing.Size(303, 377)
        Me.dgvRepetidos.TabIndex = 21
        '
        'colAyN
        '
        Me.colAyN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colAyN.DataPropertyName = "AyN"
        Me.colAyN.HeaderText = "Apellido y Nombre"
        Me.colAyN.Name = "colAyN"
        Me.colAyN.ReadOnly = True
        '
        'colCuilRepetidos
        '
        Me.colCuilRepetidos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colCuilRepetidos.DataPropertyName = "cuil"
        Me.colCuilRepetidos.HeaderText = "CUIL"
        Me.colCuilRepetidos.Name = "colCuilRepetidos"
        Me.colCuilRepetidos.ReadOnly = True
        Me.colCuilRepetidos.Visible = False
        '
        'colDNI
        '
        Me.colDNI.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDNI.DataPropertyName = "nro_documento"
        Me.colDNI.HeaderText = "DNI"
        Me.colDNI.Name = "colDNI"
        Me.colDNI.ReadOnly = True
        Me.colDNI.Visible = False
        '
        'lblBuscarEnGrilla
        '
        Me.lblBuscarEnGrilla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBuscarEnGrilla.AutoSize = True
        Me.lblBuscarEnGrilla.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuscarEnGrilla.ForeColor = System.Drawing.Color.White
        Me.lblBuscarEnGrilla.Location = New System.Drawing.Point(6, 383)
        Me.lblBuscarEnGrilla.Name = "lblBuscarEnGrilla"
        Me.lblBuscarEnGrilla.Size = New System.Drawing.Size(112, 12)
        Me.lblBuscarEnGrilla.TabIndex = 22
        Me.lblBuscarEnGrilla.Text = "F3=Buscar el la grilla"
        '
        'pnlGridFinder
        '
        Me.pnlGridFinder.Controls.Add(Me.GridFinder1)
        Me.pnlGridFinder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridFinder.Location = New System.Drawing.Point(0, 0)
        Me.pnlGridFinder.Name = "pnlGridFinder"
        Me.pnlGridFinder.Size = New System.Drawing.Size(303, 63)
        Me.pnlGridFinder.TabIndex = 0
        '
        'GridFinder1
        '
        Me.GridFinder1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFinder1.Location = New System.Drawing.Point(3, 3)
        Me.GridFinder1.Name = "GridFinder1"
        Me.GridFinder1.Size = New System.Drawing.Size(297, 62)
        Me.GridFinder1.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(9, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 20)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Utilizar éste"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(35, 111)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Clientes Sin Cambio:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(35, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(157, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Clientes A Reemplazar:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(35, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Cliente Preferido:"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(8, 108)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 21)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 81)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'pbxPreferido
        '
        Me.pbxPreferido.BackColor = System.Drawing.Color.DarkGreen
        Me.pbxPreferido.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbxPreferido.Image = CType(resources.GetObject("pbxPreferido.Image"), System.Drawing.Image)
        Me.pbxPreferido.Location = New System.Drawing.Point(8, 54)
        Me.pbxPreferido.Name = "pbxPreferido"
        Me.pbxPreferido.Size = New System.Drawing.Size(22, 21)
        Me.pbxPreferido.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbxPreferido.TabIndex = 25
        Me.pbxPreferido.TabStop = False
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoEllipsis = True
        Me.Label11.Location = New System.Drawing.Point(94, 136)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(615, 30)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "El dato seleccionado se asigna al cliente Preferido. Para teléfonos, mails y vínc" & _
    "ulos se agregan a los que ya posee."
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoEllipsis = True
        Me.Label9.Location = New System.Drawing.Point(180, 111)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(389, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "No serán reemplazados ni modificados."
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoEllipsis = True
        Me.Label6.Location = New System.Drawing.Point(189, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(537, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Serán eliminados, y sus operaciones (ventas, pagos, etc) transferidas al client" & _
    "e ""Preferido""."
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.Location = New System.Drawing.Point(157, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(556, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Cliente a conservar. Para elegirlo tenga en cuenta su información y las operacion" & _
    "es realizadas."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(723, 34)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "En la lista de abajo marque cuáles clientes serán reemplazados y cuál se conserva" & _
    "rá. Añada al cliente Preferido los datos que no desea perder de los demás client" & _
    "es."
        '
        'dgvClientes
        '
        Me.dgvClientes.AllowUserToAddRows = False
        Me.dgvClientes.AllowUserToDeleteRows = False
        Me.dgvClientes.AllowUserToResizeRows = False
        Me.dgvClientes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvClientes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvClientes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvClientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvClientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCliComunicaciones, Me.colCliPreferido, Me.colCliReemplazar, Me.colCliApellido, Me.colCliNombre, Me.colCliDni, Me.colCuilCliente, Me.colCliActualizacion, Me.colCliDomicilio, Me.colCliDomLaboral, Me.colCliExDomi, Me.colCliLegajo, Me.colCliSexo, Me.colCliCumpleanos, Me.colCliLocalidad, Me.colCliProfesion, Me.colCliOcupacion, Me.colCliTelefonos, Me.colCliMails, Me.colCliVinculos, Me.colCliCuil, Me.colCliIva, Me.colCliCupo, Me.colCliEstado, Me.colCliPersonalidad})
        Me.dgvClientes.ContextMenuStrip = Me.cmsClientes
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvClientes.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvClientes.Location = New System.Drawing.Point(3, 202)
        Me.dgvClientes.MultiSelect = False
        Me.dgvClientes.Name = "dgvClientes"
        Me.dgvClientes.ReadOnly = True
        Me.dgvClientes.RowHeadersVisible = False
        Me.dgvClientes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvClientes.Size = New System.Drawing.Size(715, 316)
        Me.dgvClientes.TabIndex = 13
        '
        'colCliComunicaciones
        '
        Me.colCliComunicaciones.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliComunicaciones.DataPropertyName = "v_cant_comunicaciones"
        Me.colCliComunicaciones.HeaderText = "#"
        Me.colCliComunicaciones.Name = "colCliComunicaciones"
        Me.colCliComunicaciones.ReadOnly = True
        Me.colCliComunicaciones.ToolTipText = "Cantidad de operaciones del cliente"
        Me.colCliComunicaciones.Width = 30
        '
        'colCliPreferido
        '
        Me.colCliPreferido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliPreferido.HeaderText = ""
        Me.colCliPreferido.Image = CType(resources.GetObject("colCliPreferido.Image"), System.Drawing.Image)
        Me.colCliPreferido.Name = "colCliPreferido"
        Me.colCliPreferido.ReadOnly = True
        Me.colCliPreferido.Width = 20
        '
        'colCliReemplazar
        '
        Me.colCliReemplazar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliReemplazar.HeaderText = ""
        Me.colCliReemplazar.Image = CType(resources.GetObject("colCliReemplazar.Image"), System.Drawing.Image)
        Me.colCliReemplazar.Name = "colCliReemplazar"
        Me.colCliReemplazar.ReadOnly = True
        Me.colCliReemplazar.Width = 20
        '
        'colCliApellido
        '
        Me.colCliApellido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliApellido.DataPropertyName = "apellido"
        Me.colCliApellido.HeaderText = "Apellido"
        Me.colCliApellido.Name = "colCliApellido"
        Me.colCliApellido.ReadOnly = True
        Me.colCliApellido.Width = 80
        '
        'colCliNombre
        '
        Me.colCliNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliNombre.DataPropertyName = "nombre"
        Me.colCliNombre.HeaderText = "Nombre"
        Me.colCliNombre.Name = "colCliNombre"
        Me.colCliNombre.ReadOnly = True
        '
        'colCliDni
        '
        Me.colCliDni.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colCliDni.DataPropertyName = "nro_documento"
        Me.colCliDni.HeaderText = "DNI"
        Me.colCliDni.Name = "colCliDni"
        Me.colCliDni.ReadOnly = True
        Me.colCliDni.Width = 54
        '
        'colCuilCliente
        '
        Me.colCuilCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colCuilCliente.DataPropertyName = "cuil"
        Me.colCuilCliente.HeaderText = "CUIL"
        Me.colCuilCliente.Name = "colCuilCliente"
        Me.colCuilCliente.ReadOnly = True
        Me.colCuilCliente.Width = 60
        '
        'colCliActualizacion
        '
        Me.colCliActualizacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colCliActualizacion.DataPropertyName = "fecha_actualizacion"
        Me.colCliActualizacion.HeaderText = "Actualizacion"
        Me.colCliActualizacion.Name = "colCliActualizacion"
        Me.colCliActualizacion.ReadOnly = True
        Me.colCliActualizacion.Width = 106
        '
        'colCliDomicilio
        '
        Me.colCliDomicilio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliDomicilio.DataPropertyName = "domicilio"
        Me.colCliDomicilio.HeaderText = "Domicilio"
        Me.colCliDomicilio.Name = "colCliDomicilio"
        Me.colCliDomicilio.ReadOnly = True
        Me.colCliDomicilio.Width = 130
        '
        'colCliDomLaboral
        '
        Me.colCliDomLaboral.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliDomLaboral.DataPropertyName = "domicilio_laboral"
        Me.colCliDomLaboral.HeaderText = "Dom Laboral"
        Me.colCliDomLaboral.Name = "colCliDomLaboral"
        Me.colCliDomLaboral.ReadOnly = True
        Me.colCliDomLaboral.Width = 130
        '
        'colCliExDomi
        '
        Me.colCliExDomi.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliExDomi.DataPropertyName = "exdomicilio"
        Me.colCliExDomi.HeaderText = "Ex Domicilio"
        Me.colCliExDomi.Name = "colCliExDomi"
        Me.colCliExDomi.ReadOnly = True
        Me.colCliExDomi.Width = 130
        '
        'colCliLegajo
        '
        Me.colCliLegajo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliLegajo.DataPropertyName = "legajo"
        Me.colCliLegajo.HeaderText = "Legajo"
        Me.colCliLegajo.Name = "colCliLegajo"
        Me.colCliLegajo.ReadOnly = True
        Me.colCliLegajo.Width = 80
        '
        'colCliSexo
        '
        Me.colCliSexo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliSexo.DataPropertyName = "sexo"
        Me.colCliSexo.HeaderText = "Sexo"
        Me.colCliSexo.Name = "colCliSexo"
        Me.colCliSexo.ReadOnly = True
        Me.colCliSexo.Width = 60
        '
        'colCliCumpleanos
        '
        Me.colCliCumpleanos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliCumpleanos.DataPropertyName = "v_cumpleanios"
        Me.colCliCumpleanos.HeaderText = "Cumpleaños"
        Me.colCliCumpleanos.Name = "colCliCumpleanos"
        Me.colCliCumpleanos.ReadOnly = True
        Me.colCliCumpleanos.Width = 80
        '
        'colCliLocalidad
        '
        Me.colCliLocalidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliLocalidad.DataPropertyName = "v_Ciudad"
        Me.colCliLocalidad.HeaderText = "Localidad"
        Me.colCliLocalidad.Name = "colCliLocalidad"
        Me.colCliLocalidad.ReadOnly = True
        '
        'colCliProfesion
        '
        Me.colCliProfesion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliProfesion.DataPropertyName = "ProfesionNombre"
        Me.colCliProfesion.HeaderText = "Profesión"
        Me.colCliProfesion.Name = "colCliProfesion"
        Me.colCliProfesion.ReadOnly = True
        '
        'colCliOcupacion
        '
        Me.colCliOcupacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliOcupacion.DataPropertyName = "v_ocupacion"
        Me.colCliOcupacion.HeaderText = "Ocupación"
        Me.colCliOcupacion.Name = "colCliOcupacion"
        Me.colCliOcupacion.ReadOnly = True
        '
        'colCliTelefonos
        '
        Me.colCliTelefonos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliTelefonos.DataPropertyName = "v_telefonos"
        Me.colCliTelefonos.HeaderText = "Teléfonos"
        Me.colCliTelefonos.Name = "colCliTelefonos"
        Me.colCliTelefonos.ReadOnly = True
        Me.colCliTelefonos.Width = 130
        '
        'colCliMails
        '
        Me.colCliMails.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliMails.DataPropertyName = "v_emails"
        Me.colCliMails.HeaderText = "Mails"
        Me.colCliMails.Name = "colCliMails"
        Me.colCliMails.ReadOnly = True
        Me.colCliMails.Width = 130
        '
        'colCliVinculos
        '
        Me.colCliVinculos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliVinculos.DataPropertyName = "v_Vinculos"
        Me.colCliVinculos.HeaderText = "Vínculos"
        Me.colCliVinculos.Name = "colCliVinculos"
        Me.colCliVinculos.ReadOnly = True
        Me.colCliVinculos.Width = 150
        '
        'colCliCuil
        '
        Me.colCliCuil.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliCuil.DataPropertyName = "cuil"
        Me.colCliCuil.HeaderText = "Cuil"
        Me.colCliCuil.Name = "colCliCuil"
        Me.colCliCuil.ReadOnly = True
        '
        'colCliIva
        '
        Me.colCliIva.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliIva.DataPropertyName = "iva"
        Me.colCliIva.HeaderText = "Iva"
        Me.colCliIva.Name = "colCliIva"
        Me.colCliIva.ReadOnly = True
        '
        'colCliCupo
        '
        Me.colCliCupo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliCupo.DataPropertyName = "cupo"
        Me.colCliCupo.HeaderText = "Cupo"
        Me.colCliCupo.Name = "colCliCupo"
        Me.colCliCupo.ReadOnly = True
        '
        'colCliEstado
        '
        Me.colCliEstado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliEstado.DataPropertyName = "v_EstadoDescripcion"
        Me.colCliEstado.HeaderText = "Estado"
        Me.colCliEstado.Name = "colCliEstado"
        Me.colCliEstado.ReadOnly = True
        Me.colCliEstado.Width = 130
        '
        'colCliPersonalidad
        '
        Me.colCliPersonalidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCliPersonalidad.DataPropertyName = "personalidad"
        Me.colCliPersonalidad.HeaderText = "Personalidad"
        Me.colCliPersonalidad.Name = "colCliPersonalidad"
        Me.colCliPersonalidad.ReadOnly = True
        '
        'btnModificar
        '
        Me.btnModificar.ForeColor = System.Drawing.Color.DarkRed
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.Location = New System.Drawing.Point(3, 173)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(98, 23)
        Me.btnModificar.TabIndex = 15
        Me.btnModificar.Text = "Modificar"
        Me.btnModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnModificar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.Location = New System.Drawing.Point(107, 173)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(98, 23)
        Me.btnCancelar.TabIndex = 16
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'lklReestablecer
        '
        Me.lklReestablecer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lklReestablecer.AutoSize = True
        Me.lklReestablecer.LinkColor = System.Drawing.Color.LightSteelBlue
        Me.lklReestablecer.Location = New System.Drawing.Point(218, 183)
        Me.lklReestablecer.Name = "lklReestablecer"
        Me.lklReestablecer.Size = New System.Drawing.Size(186, 13)
        Me.lklReestablecer.TabIndex = 17
        Me.lklReestablecer.TabStop = True
        Me.lklReestablecer.Text = "Reestablecer valores originales"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(13, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(251, 23)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Depurador de Clientes"
        '
        'FrmClientesDuplicados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1029, 562)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.spcTodo)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmClientesDuplicados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Depurador de Clientes"
        Me.cmsClientes.ResumeLayout(False)
        Me.spcTodo.Panel1.ResumeLayout(False)
        Me.spcTodo.Panel2.ResumeLayout(False)
        Me.spcTodo.Panel2.PerformLayout()
        CType(Me.spcTodo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcTodo.ResumeLayout(False)
        Me.spcIzquierdo.Panel1.ResumeLayout(False)
        Me.spcIzquierdo.Panel1.PerformLayout()
        Me.spcIzquierdo.Panel2.ResumeLayout(False)
        CType(Me.spcIzquierdo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcIzquierdo.ResumeLayout(False)
        Me.spcGrillaGridFinder.Panel1.ResumeLayout(False)
        Me.spcGrillaGridFinder.Panel1.PerformLayout()
        Me.spcGrillaGridFinder.Panel2.ResumeLayout(False)
        CType(Me.spcGrillaGridFinder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcGrillaGridFinder.ResumeLayout(False)
        CType(Me.dgvRepetidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridFinder.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxPreferido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmsClientes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnUtilizarEste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents spcTodo As System.Windows.Forms.SplitContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lklPorNombre As System.Windows.Forms.LinkLabel
    Friend WithEvents dgvRepetidos As System.Windows.Forms.DataGridView
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents lklPorDni As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbxPreferido As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvClientes As System.Windows.Forms.DataGridView
    Friend WithEvents btnModificar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents lklReestablecer As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblDemora As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lklPorCuil As System.Windows.Forms.LinkLabel
    Friend WithEvents colAyN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCuilRepetidos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDNI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliComunicaciones As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliPreferido As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colCliReemplazar As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colCliApellido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliDni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCuilCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliActualizacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliDomicilio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliDomLaboral As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliExDomi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliLegajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliSexo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliCumpleanos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliLocalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliProfesion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliOcupacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliTelefonos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliMails As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliVinculos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliCuil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliCupo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCliPersonalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents spcIzquierdo As System.Windows.Forms.SplitContainer
    Friend WithEvents spcGrillaGridFinder As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlGridFinder As System.Windows.Forms.Panel
    Friend WithEvents GridFinder1 As modFunciones.GridFinder
    Friend WithEvents lblBuscarEnGrilla As System.Windows.Forms.Label
    Friend WithEvents chkVerCamposVacios As System.Windows.Forms.CheckBox
    Friend WithEvents btnDarDeBaja As System.Windows.Forms.ToolStripMenuItem
End Class
