<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUsuario
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUsuario))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblUsuario = New System.Windows.Forms.Label()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.btnSetearClave = New System.Windows.Forms.Button()
        Me.trvSucursal = New System.Windows.Forms.TreeView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkUsuarioActivo = New System.Windows.Forms.CheckBox()
        Me.chkBaja = New System.Windows.Forms.CheckBox()
        Me.cbxIva = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LblFotoEntidad = New System.Windows.Forms.Label()
        Me.PbFoto = New System.Windows.Forms.PictureBox()
        Me.btnRemMail = New System.Windows.Forms.Button()
        Me.btnAddMail = New System.Windows.Forms.Button()
        Me.lbxMail = New System.Windows.Forms.ListBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.mtbCuil = New System.Windows.Forms.MaskedTextBox()
        Me.lblCUIL = New System.Windows.Forms.Label()
        Me.CheckBoxFechaNacimiento = New System.Windows.Forms.CheckBox()
        Me.dgvTelefonos = New System.Windows.Forms.DataGridView()
        Me.TipoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodAreaDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HorarioMananaDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HorarioTardeDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ObservacionesDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.entidad_idDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstadoFilaDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsTelefonos = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnAddTel = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnEditTel = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnRemTel = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtApellido = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CbxLocalidad = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CbxProvincia = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CbxEstadoCivil = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CbxSexo = New System.Windows.Forms.ComboBox()
        Me.Cbxpais = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtDomicilio = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.dtpFechaNac = New System.Windows.Forms.DateTimePicker()
        Me.CbxTipoDoc = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtDni = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.lblRUC = New System.Windows.Forms.Label()
        Me.mtbRUC = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudNroUsuario = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTelefonos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsTelefonos.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNroUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblUsuario
        '
        Me.lblUsuario.AutoSize = True
        Me.lblUsuario.Location = New System.Drawing.Point(351, 22)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(47, 13)
        Me.lblUsuario.TabIndex = 65
        Me.lblUsuario.Text = "Usuario"
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(544, 14)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(236, 20)
        Me.txtUsuario.TabIndex = 195
        '
        'btnSetearClave
        '
        Me.btnSetearClave.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetearClave.ForeColor = System.Drawing.Color.Black
        Me.btnSetearClave.Location = New System.Drawing.Point(544, 68)
        Me.btnSetearClave.Name = "btnSetearClave"
        Me.btnSetearClave.Size = New System.Drawing.Size(236, 23)
        Me.btnSetearClave.TabIndex = 196
        Me.btnSetearClave.Text = "Setear Clave por Defecto"
        Me.btnSetearClave.UseVisualStyleBackColor = True
        '
        'trvSucursal
        '
        Me.trvSucursal.CheckBoxes = True
        Me.trvSucursal.Location = New System.Drawing.Point(544, 100)
        Me.trvSucursal.Name = "trvSucursal"
        Me.trvSucursal.Size = New System.Drawing.Size(236, 167)
        Me.trvSucursal.TabIndex = 197
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(487, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 198
        Me.Label8.Text = "Sucursal:"
        '
        'chkUsuarioActivo
        '
        Me.chkUsuarioActivo.AutoSize = True
        Me.chkUsuarioActivo.Checked = True
        Me.chkUsuarioActivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUsuarioActivo.Location = New System.Drawing.Point(544, 273)
        Me.chkUsuarioActivo.Name = "chkUsuarioActivo"
        Me.chkUsuarioActivo.Size = New System.Drawing.Size(101, 17)
        Me.chkUsuarioActivo.TabIndex = 199
        Me.chkUsuarioActivo.Text = "Usuario Activo?"
        Me.chkUsuarioActivo.UseVisualStyleBackColor = True
        '
        'chkBaja
        '
        Me.chkBaja.AutoSize = True
        Me.chkBaja.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBaja.Location = New System.Drawing.Point(15, 650)
        Me.chkBaja.Name = "chkBaja"
        Me.chkBaja.Size = New System.Drawing.Size(53, 17)
        Me.chkBaja.TabIndex = 307
        Me.chkBaja.Text = "Baja?"
        Me.chkBaja.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBaja.UseVisualStyleBackColor = True
        '
        'cbxIva
        '
        Me.cbxIva.DropDownHeight = 200
        Me.cbxIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxIva.DropDownWidth = 150
        Me.cbxIva.FormattingEnabled = True
        Me.cbxIva.IntegralHeight = False
        Me.cbxIva.Items.AddRange(New Object() {"CONSUMIDOR FINAL", "EXENTO", "EXTRANJERO", "RESPONSABLE INSCRIPTO", "MONOTRIBUTISTA", "RESPONSABLE NO INSCRIPTO", "SUJETO NO CATEGORIZADO"})
        Me.cbxIva.Location = New System.Drawing.Point(265, 123)
        Me.cbxIva.Name = "cbxIva"
        Me.cbxIva.Size = New System.Drawing.Size(140, 21)
        Me.cbxIva.TabIndex = 305
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(223, 128)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(36, 13)
        Me.Label43.TabIndex = 306
        Me.Label43.Text = "I.V.A.:"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.LblFotoEntidad)
        Me.GroupBox2.Controls.Add(Me.PbFoto)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(84, 487)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(321, 174)
        Me.GroupBox2.TabIndex = 304
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Foto "
        '
        'LblFotoEntidad
        '
        Me.LblFotoEntidad.AutoSize = True
        Me.LblFotoEntidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblFotoEntidad.ForeColor = System.Drawing.Color.White
        Me.LblFotoEntidad.Location = New System.Drawing.Point(252, 20)
        Me.LblFotoEntidad.Name = "LblFotoEntidad"
        Me.LblFotoEntidad.Size = New System.Drawing.Size(40, 15)
        Me.LblFotoEntidad.TabIndex = 1
        Me.LblFotoEntidad.Text = "Quitar"
        '
        'PbFoto
        '
        Me.PbFoto.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.PbFoto.Image = CType(resources.GetObject("PbFoto.Image"), System.Drawing.Image)
        Me.PbFoto.Location = New System.Drawing.Point(95, 17)
        Me.PbFoto.Name = "PbFoto"
        Me.PbFoto.Size = New System.Drawing.Size(150, 150)
        Me.PbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbFoto.TabIndex = 0
        Me.PbFoto.TabStop = False
        '
        'btnRemMail
        '
        Me.btnRemMail.Image = CType(resources.GetObject("btnRemMail.Image"), System.Drawing.Image)
        Me.btnRemMail.Location = New System.Drawing.Point(365, 397)
        Me.btnRemMail.Name = "btnRemMail"
        Me.btnRemMail.Size = New System.Drawing.Size(36, 23)
        Me.btnRemMail.TabIndex = 303
        Me.btnRemMail.UseVisualStyleBackColor = True
        '
        'btnAddMail
        '
        Me.btnAddMail.Image = CType(resources.GetObject("btnAddMail.Image"), System.Drawing.Image)
        Me.btnAddMail.Location = New System.Drawing.Point(365, 369)
        Me.btnAddMail.Name = "btnAddMail"
        Me.btnAddMail.Size = New System.Drawing.Size(36, 23)
        Me.btnAddMail.TabIndex = 302
        Me.btnAddMail.UseVisualStyleBackColor = True
        '
        'lbxMail
        '
        Me.lbxMail.BackColor = System.Drawing.Color.Gainsboro
        Me.lbxMail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxMail.FormattingEnabled = True
        Me.lbxMail.Location = New System.Drawing.Point(76, 368)
        Me.lbxMail.Name = "lbxMail"
        Me.lbxMail.Size = New System.Drawing.Size(285, 56)
        Me.lbxMail.TabIndex = 301
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(41, 368)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(29, 13)
        Me.Label40.TabIndex = 300
        Me.Label40.Text = "Mail:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(3, 430)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(81, 13)
        Me.Label41.TabIndex = 299
        Me.Label41.Text = "Observaciones:"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Location = New System.Drawing.Point(4, 446)
        Me.txtObservaciones.MaxLength = 30
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(399, 35)
        Me.txtObservaciones.TabIndex = 298
        '
        'mtbCuil
        '
        Me.mtbCuil.Location = New System.Drawing.Point(77, 123)
        Me.mtbCuil.Mask = "99-99999999-9"
        Me.mtbCuil.Name = "mtbCuil"
        Me.mtbCuil.Size = New System.Drawing.Size(107, 20)
        Me.mtbCuil.TabIndex = 297
        '
        'lblCUIL
        '
        Me.lblCUIL.AutoSize = True
        Me.lblCUIL.ForeColor = System.Drawing.Color.White
        Me.lblCUIL.Location = New System.Drawing.Point(23, 128)
        Me.lblCUIL.Name = "lblCUIL"
        Me.lblCUIL.Size = New System.Drawing.Size(47, 13)
        Me.lblCUIL.TabIndex = 296
        Me.lblCUIL.Text = "Cuit/Cuil"
        '
        'CheckBoxFechaNacimiento
        '
        Me.CheckBoxFechaNacimiento.AutoSize = True
        Me.CheckBoxFechaNacimiento.Location = New System.Drawing.Point(386, 178)
        Me.CheckBoxFechaNacimiento.Name = "CheckBoxFechaNacimiento"
        Me.CheckBoxFechaNacimiento.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxFechaNacimiento.TabIndex = 295
        Me.CheckBoxFechaNacimiento.UseVisualStyleBackColor = True
        '
        'dgvTelefonos
        '
        Me.dgvTelefonos.AllowUserToAddRows = False
        Me.dgvTelefonos.AllowUserToDeleteRows = False
        Me.dgvTelefonos.AllowUserToOrderColumns = True
        Me.dgvTelefonos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvTelefonos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvTelefonos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTelefonos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TipoDataGridView, Me.CodAreaDataGridView, Me.NumeroDataGridView, Me.HorarioMananaDataGridView, Me.HorarioTardeDataGridView, Me.ObservacionesDataGridView, Me.entidad_idDataGridView, Me.idDataGridView, Me.EstadoFilaDataGridView})
        Me.dgvTelefonos.ContextMenuStrip = Me.cmsTelefonos
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTelefonos.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvTelefonos.Location = New System.Drawing.Point(6, 204)
        Me.dgvTelefonos.Name = "dgvTelefonos"
        Me.dgvTelefonos.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTelefonos.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvTelefonos.RowHeadersVisible = False
        Me.dgvTelefonos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTelefonos.Size = New System.Drawing.Size(397, 148)
        Me.dgvTelefonos.TabIndex = 289
        '
        'TipoDataGridView
        '
        Me.TipoDataGridView.DataPropertyName = "tipo"
        Me.TipoDataGridView.HeaderText = "Tipo"
        Me.TipoDataGridView.Name = "TipoDataGridView"
        Me.TipoDataGridView.ReadOnly = True
        Me.TipoDataGridView.Width = 75
        '
        'CodAreaDataGridView
        '
        Me.CodAreaDataGridView.DataPropertyName = "cod_area"
        Me.CodAreaDataGridView.HeaderText = "Area"
        Me.CodAreaDataGridView.Name = "CodAreaDataGridView"
        Me.CodAreaDataGridView.ReadOnly = True
        Me.CodAreaDataGridView.Width = 40
        '
        'NumeroDataGridView
        '
        Me.NumeroDataGridView.DataPropertyName = "numero"
        Me.NumeroDataGridView.HeaderText = "Numero"
        Me.NumeroDataGridView.Name = "NumeroDataGridView"
        Me.NumeroDataGridView.ReadOnly = True
        Me.NumeroDataGridView.Width = 60
        '
        'HorarioMananaDataGridView
        '
        Me.HorarioMananaDataGridView.DataPropertyName = "horario_manana"
        Me.HorarioMananaDataGridView.HeaderText = "Mañana"
        Me.HorarioMananaDataGridView.Name = "HorarioMananaDataGridView"
        Me.HorarioMananaDataGridView.ReadOnly = True
        Me.HorarioMananaDataGridView.Width = 70
        '
        'HorarioTardeDataGridView
        '
        Me.HorarioTardeDataGridView.DataPropertyName = "horario_tarde"
        Me.HorarioTardeDataGridView.HeaderText = "Tarde"
        Me.HorarioTardeDataGridView.Name = "HorarioTardeDataGridView"
        Me.HorarioTardeDataGridView.ReadOnly = True
        Me.HorarioTardeDataGridView.Width = 70
        '
        'ObservacionesDataGridView
        '
        Me.ObservacionesDataGridView.DataPropertyName = "observaciones"
        Me.ObservacionesDataGridView.HeaderText = "Observaciones"
        Me.ObservacionesDataGridView.Name = "ObservacionesDataGridView"
        Me.ObservacionesDataGridView.ReadOnly = True
        '
        'entidad_idDataGridView
        '
        Me.entidad_idDataGridView.DataPropertyName = "entidad_id"
        Me.entidad_idDataGridView.HeaderText = "entidad_id"
        Me.entidad_idDataGridView.Name = "entidad_idDataGridView"
        Me.entidad_idDataGridView.ReadOnly = True
        Me.entidad_idDataGridView.Visible = False
        '
        'idDataGridView
        '
        Me.idDataGridView.DataPropertyName = "id"
        Me.idDataGridView.HeaderText = "id"
        Me.idDataGridView.Name = "idDataGridView"
        Me.idDataGridView.ReadOnly = True
        Me.idDataGridView.Visible = False
        '
        'EstadoFilaDataGridView
        '
        Me.EstadoFilaDataGridView.DataPropertyName = "EstadoFila"
        Me.EstadoFilaDataGridView.HeaderText = "EstadoFila"
        Me.EstadoFilaDataGridView.Name = "EstadoFilaDataGridView"
        Me.EstadoFilaDataGridView.ReadOnly = True
        Me.EstadoFilaDataGridView.Visible = False
        '
        'cmsTelefonos
        '
        Me.cmsTelefonos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAddTel, Me.btnEditTel, Me.btnRemTel})
        Me.cmsTelefonos.Name = "cmsTelefonos"
        Me.cmsTelefonos.Size = New System.Drawing.Size(126, 70)
        '
        'btnAddTel
        '
        Me.btnAddTel.Image = CType(resources.GetObject("btnAddTel.Image"), System.Drawing.Image)
        Me.btnAddTel.Name = "btnAddTel"
        Me.btnAddTel.Size = New System.Drawing.Size(125, 22)
        Me.btnAddTel.Text = "Agregar"
        '
        'btnEditTel
        '
        Me.btnEditTel.Image = CType(resources.GetObject("btnEditTel.Image"), System.Drawing.Image)
        Me.btnEditTel.Name = "btnEditTel"
        Me.btnEditTel.Size = New System.Drawing.Size(125, 22)
        Me.btnEditTel.Text = "Modificar"
        '
        'btnRemTel
        '
        Me.btnRemTel.Image = CType(resources.GetObject("btnRemTel.Image"), System.Drawing.Image)
        Me.btnRemTel.Name = "btnRemTel"
        Me.btnRemTel.Size = New System.Drawing.Size(125, 22)
        Me.btnRemTel.Text = "Quitar"
        '
        'txtApellido
        '
        Me.txtApellido.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtApellido.Location = New System.Drawing.Point(76, 15)
        Me.txtApellido.MaxLength = 50
        Me.txtApellido.Name = "txtApellido"
        Me.txtApellido.Size = New System.Drawing.Size(107, 20)
        Me.txtApellido.TabIndex = 272
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(10, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 13)
        Me.Label18.TabIndex = 274
        Me.Label18.Text = "Apellido /s:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(14, 180)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 13)
        Me.Label29.TabIndex = 294
        Me.Label29.Text = "Localidad:"
        '
        'txtNombre
        '
        Me.txtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNombre.Location = New System.Drawing.Point(265, 14)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(138, 20)
        Me.txtNombre.TabIndex = 273
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(205, 153)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(54, 13)
        Me.Label30.TabIndex = 293
        Me.Label30.Text = "Provincia:"
        '
        'CbxLocalidad
        '
        Me.CbxLocalidad.DropDownWidth = 200
        Me.CbxLocalidad.FormattingEnabled = True
        Me.CbxLocalidad.Location = New System.Drawing.Point(76, 177)
        Me.CbxLocalidad.Name = "CbxLocalidad"
        Me.CbxLocalidad.Size = New System.Drawing.Size(107, 21)
        Me.CbxLocalidad.TabIndex = 287
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(38, 153)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(30, 13)
        Me.Label31.TabIndex = 292
        Me.Label31.Text = "Pais:"
        '
        'CbxProvincia
        '
        Me.CbxProvincia.DropDownWidth = 200
        Me.CbxProvincia.FormattingEnabled = True
        Me.CbxProvincia.Location = New System.Drawing.Point(265, 150)
        Me.CbxProvincia.Name = "CbxProvincia"
        Me.CbxProvincia.Size = New System.Drawing.Size(138, 21)
        Me.CbxProvincia.TabIndex = 284
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(196, 18)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 13)
        Me.Label33.TabIndex = 276
        Me.Label33.Text = "Nombre /s:"
        '
        'CbxEstadoCivil
        '
        Me.CbxEstadoCivil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxEstadoCivil.FormattingEnabled = True
        Me.CbxEstadoCivil.Location = New System.Drawing.Point(77, 42)
        Me.CbxEstadoCivil.Name = "CbxEstadoCivil"
        Me.CbxEstadoCivil.Size = New System.Drawing.Size(106, 21)
        Me.CbxEstadoCivil.TabIndex = 275
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(5, 47)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 13)
        Me.Label34.TabIndex = 280
        Me.Label34.Text = "Estado Civil:"
        '
        'CbxSexo
        '
        Me.CbxSexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxSexo.DropDownWidth = 170
        Me.CbxSexo.FormattingEnabled = True
        Me.CbxSexo.Location = New System.Drawing.Point(265, 41)
        Me.CbxSexo.Name = "CbxSexo"
        Me.CbxSexo.Size = New System.Drawing.Size(138, 21)
        Me.CbxSexo.TabIndex = 277
        '
        'Cbxpais
        '
        Me.Cbxpais.DropDownWidth = 200
        Me.Cbxpais.FormattingEnabled = True
        Me.Cbxpais.Location = New System.Drawing.Point(77, 150)
        Me.Cbxpais.Name = "Cbxpais"
        Me.Cbxpais.Size = New System.Drawing.Size(106, 21)
        Me.Cbxpais.TabIndex = 283
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(222, 47)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(34, 13)
        Me.Label35.TabIndex = 282
        Me.Label35.Text = "Sexo:"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(19, 72)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(52, 13)
        Me.Label36.TabIndex = 285
        Me.Label36.Text = "Domicilio:"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.Location = New System.Drawing.Point(77, 69)
        Me.txtDomicilio.MaxLength = 57
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Size = New System.Drawing.Size(326, 20)
        Me.txtDomicilio.TabIndex = 278
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(196, 180)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(63, 13)
        Me.Label37.TabIndex = 286
        Me.Label37.Text = "Nacimiento:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(17, 100)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(54, 13)
        Me.Label38.TabIndex = 291
        Me.Label38.Text = "Tipo Doc:"
        '
        'dtpFechaNac
        '
        Me.dtpFechaNac.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaNac.Location = New System.Drawing.Point(265, 177)
        Me.dtpFechaNac.Name = "dtpFechaNac"
        Me.dtpFechaNac.Size = New System.Drawing.Size(117, 20)
        Me.dtpFechaNac.TabIndex = 288
        '
        'CbxTipoDoc
        '
        Me.CbxTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxTipoDoc.FormattingEnabled = True
        Me.CbxTipoDoc.Location = New System.Drawing.Point(77, 96)
        Me.CbxTipoDoc.Name = "CbxTipoDoc"
        Me.CbxTipoDoc.Size = New System.Drawing.Size(106, 21)
        Me.CbxTipoDoc.TabIndex = 279
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(203, 100)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(56, 13)
        Me.Label39.TabIndex = 290
        Me.Label39.Text = "Nro. Doc.:"
        '
        'txtDni
        '
        Me.txtDni.Location = New System.Drawing.Point(265, 96)
        Me.txtDni.MaxLength = 10
        Me.txtDni.Name = "txtDni"
        Me.txtDni.Size = New System.Drawing.Size(138, 20)
        Me.txtDni.TabIndex = 281
        Me.txtDni.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(492, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 308
        Me.Label1.Text = "Usuario:"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'BtnCancelar
        '
        Me.BtnCancelar.ForeColor = System.Drawing.Color.Black
        Me.BtnCancelar.Location = New System.Drawing.Point(726, 647)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancelar.TabIndex = 311
        Me.BtnCancelar.Text = "&Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        '
        'BtnGuardar
        '
        Me.BtnGuardar.ForeColor = System.Drawing.Color.Black
        Me.BtnGuardar.Location = New System.Drawing.Point(638, 647)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(75, 23)
        Me.BtnGuardar.TabIndex = 310
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        '
        'lblRUC
        '
        Me.lblRUC.AutoSize = True
        Me.lblRUC.ForeColor = System.Drawing.Color.White
        Me.lblRUC.Location = New System.Drawing.Point(43, 134)
        Me.lblRUC.Name = "lblRUC"
        Me.lblRUC.Size = New System.Drawing.Size(33, 13)
        Me.lblRUC.TabIndex = 312
        Me.lblRUC.Text = "RUC:"
        '
        'mtbRUC
        '
        Me.mtbRUC.Location = New System.Drawing.Point(84, 128)
        Me.mtbRUC.Mask = "########-#"
        Me.mtbRUC.Name = "mtbRUC"
        Me.mtbRUC.Size = New System.Drawing.Size(81, 20)
        Me.mtbRUC.TabIndex = 313
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(469, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 317
        Me.Label2.Text = "Nro. Usuario:"
        '
        'nudNroUsuario
        '
        Me.nudNroUsuario.Location = New System.Drawing.Point(544, 40)
        Me.nudNroUsuario.Name = "nudNroUsuario"
        Me.nudNroUsuario.Size = New System.Drawing.Size(60, 20)
        Me.nudNroUsuario.TabIndex = 318
        '
        'FrmUsuario
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(813, 682)
        Me.Controls.Add(Me.nudNroUsuario)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblRUC)
        Me.Controls.Add(Me.mtbRUC)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkBaja)
        Me.Controls.Add(Me.cbxIva)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnRemMail)
        Me.Controls.Add(Me.btnAddMail)
        Me.Controls.Add(Me.lbxMail)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.txtObservaciones)
        Me.Controls.Add(Me.mtbCuil)
        Me.Controls.Add(Me.lblCUIL)
        Me.Controls.Add(Me.CheckBoxFechaNacimiento)
        Me.Controls.Add(Me.dgvTelefonos)
        Me.Controls.Add(Me.txtApellido)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.CbxLocalidad)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.CbxProvincia)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.CbxEstadoCivil)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.CbxSexo)
        Me.Controls.Add(Me.Cbxpais)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.txtDomicilio)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.dtpFechaNac)
        Me.Controls.Add(Me.CbxTipoDoc)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.txtDni)
        Me.Controls.Add(Me.chkUsuarioActivo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtUsuario)
        Me.Controls.Add(Me.trvSucursal)
        Me.Controls.Add(Me.btnSetearClave)
        Me.ForeColor = System.Drawing.Color.White
        Me.MaximumSize = New System.Drawing.Size(829, 721)
        Me.MinimumSize = New System.Drawing.Size(829, 721)
        Me.Name = "FrmUsuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTelefonos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsTelefonos.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNroUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUsuario As System.Windows.Forms.Label
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents btnSetearClave As System.Windows.Forms.Button
    Friend WithEvents trvSucursal As System.Windows.Forms.TreeView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkUsuarioActivo As System.Windows.Forms.CheckBox
    Friend WithEvents chkBaja As System.Windows.Forms.CheckBox
    Friend WithEvents cbxIva As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFotoEntidad As System.Windows.Forms.Label
    Friend WithEvents PbFoto As System.Windows.Forms.PictureBox
    Friend WithEvents btnRemMail As System.Windows.Forms.Button
    Friend WithEvents btnAddMail As System.Windows.Forms.Button
    Friend WithEvents lbxMail As System.Windows.Forms.ListBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents mtbCuil As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblCUIL As System.Windows.Forms.Label
    Friend WithEvents CheckBoxFechaNacimiento As System.Windows.Forms.CheckBox
    Friend WithEvents dgvTelefonos As System.Windows.Forms.DataGridView
    Friend WithEvents TipoDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodAreaDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HorarioMananaDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HorarioTardeDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ObservacionesDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents entidad_idDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstadoFilaDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtApellido As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents CbxLocalidad As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents CbxProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents CbxEstadoCivil As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents CbxSexo As System.Windows.Forms.ComboBox
    Friend WithEvents Cbxpais As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtDomicilio As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents dtpFechaNac As System.Windows.Forms.DateTimePicker
    Friend WithEvents CbxTipoDoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtDni As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmsTelefonos As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnAddTel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEditTel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnRemTel As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents BtnCancelar As System.Windows.Forms.Button
    Protected WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents lblRUC As System.Windows.Forms.Label
    Friend WithEvents mtbRUC As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudNroUsuario As System.Windows.Forms.NumericUpDown

End Class
