<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPadronAsociados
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPadronAsociados))
        Me.btnBuscarPadron = New System.Windows.Forms.Button()
        Me.btnExportarExcel = New System.Windows.Forms.Button()
        Me.lblCantxCat = New System.Windows.Forms.Label()
        Me.lblAltasBajasModif = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NUDCantidadSocios = New System.Windows.Forms.NumericUpDown()
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgvPadronAsociados = New System.Windows.Forms.DataGridView()
        Me.id_cat_afiliadosDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nyaDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cuilDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.domDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSexo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.legajoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipoDocDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dniDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fecha_ingDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JurisdiccionDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIdLocInaes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNombreLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colriesgo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRepet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TelefonoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mailDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IngresoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EgresoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActualizacionDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmtPadronAsociados = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnModificarDatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnEliminarDatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkAltaSocios = New System.Windows.Forms.CheckBox()
        Me.chkBajaSocios = New System.Windows.Forms.CheckBox()
        Me.chkModificacion = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblErrores = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnGenerarInaes = New System.Windows.Forms.ToolStripDropDownButton()
        Me.btnArchAltas = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnArchBajas = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActCodigosLocInaesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.NUDCantidadSocios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPadronAsociados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmtPadronAsociados.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBuscarPadron
        '
        Me.btnBuscarPadron.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarPadron.Location = New System.Drawing.Point(235, 28)
        Me.btnBuscarPadron.Name = "btnBuscarPadron"
        Me.btnBuscarPadron.Size = New System.Drawing.Size(91, 44)
        Me.btnBuscarPadron.TabIndex = 1
        Me.btnBuscarPadron.Text = "Buscar Padron"
        Me.btnBuscarPadron.UseVisualStyleBackColor = True
        '
        'btnExportarExcel
        '
        Me.btnExportarExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportarExcel.Location = New System.Drawing.Point(3, 50)
        Me.btnExportarExcel.Name = "btnExportarExcel"
        Me.btnExportarExcel.Size = New System.Drawing.Size(97, 23)
        Me.btnExportarExcel.TabIndex = 3
        Me.btnExportarExcel.Text = "Generar Excel"
        Me.btnExportarExcel.UseVisualStyleBackColor = True
        '
        'lblCantxCat
        '
        Me.lblCantxCat.AutoSize = True
        Me.lblCantxCat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantxCat.Location = New System.Drawing.Point(6, 20)
        Me.lblCantxCat.Name = "lblCantxCat"
        Me.lblCantxCat.Size = New System.Drawing.Size(165, 17)
        Me.lblCantxCat.TabIndex = 4
        Me.lblCantxCat.Text = "0 Activos y 0 Adherentes"
        '
        'lblAltasBajasModif
        '
        Me.lblAltasBajasModif.AutoSize = True
        Me.lblAltasBajasModif.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltasBajasModif.Location = New System.Drawing.Point(6, 45)
        Me.lblAltasBajasModif.Name = "lblAltasBajasModif"
        Me.lblAltasBajasModif.Size = New System.Drawing.Size(211, 17)
        Me.lblAltasBajasModif.TabIndex = 5
        Me.lblAltasBajasModif.Text = "0 Altas 0 Bajas 0 Modificaciones"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "# Socios por Archivo"
        '
        'NUDCantidadSocios
        '
        Me.NUDCantidadSocios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDCantidadSocios.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NUDCantidadSocios.Location = New System.Drawing.Point(120, 23)
        Me.NUDCantidadSocios.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDCantidadSocios.Minimum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NUDCantidadSocios.Name = "NUDCantidadSocios"
        Me.NUDCantidadSocios.Size = New System.Drawing.Size(81, 20)
        Me.NUDCantidadSocios.TabIndex = 8
        Me.NUDCantidadSocios.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'dtpDesde
        '
        Me.dtpDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDesde.Location = New System.Drawing.Point(35, 52)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(83, 20)
        Me.dtpDesde.TabIndex = 9
        '
        'dtpHasta
        '
        Me.dtpHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpHasta.Location = New System.Drawing.Point(146, 52)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(83, 20)
        Me.dtpHasta.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "de"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(124, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "a"
        '
        'dgvPadronAsociados
        '
        Me.dgvPadronAsociados.AllowUserToAddRows = False
        Me.dgvPadronAsociados.AllowUserToDeleteRows = False
        Me.dgvPadronAsociados.AllowUserToOrderColumns = True
        Me.dgvPadronAsociados.AllowUserToResizeColumns = False
        Me.dgvPadronAsociados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvPadronAsociados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPadronAsociados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_cat_afiliadosDataGridView, Me.nyaDataGridView, Me.cuilDataGridView, Me.domDataGridView, Me.colSexo, Me.legajoDataGridView, Me.tipoDocDataGridView, Me.dniDataGridView, Me.fecha_ingDataGridView, Me.JurisdiccionDataGridView, Me.colIdLocInaes, Me.colNombreLocalidad, Me.Colriesgo, Me.colPep, Me.colRepet, Me.TelefonoDataGridView, Me.mailDataGridView, Me.IngresoDataGridView, Me.EgresoDataGridView, Me.ActualizacionDataGridView})
        Me.dgvPadronAsociados.ContextMenuStrip = Me.cmtPadronAsociados
        Me.dgvPadronAsociados.Location = New System.Drawing.Point(12, 102)
        Me.dgvPadronAsociados.Name = "dgvPadronAsociados"
        Me.dgvPadronAsociados.ReadOnly = True
        Me.dgvPadronAsociados.RowHeadersVisible = False
        Me.dgvPadronAsociados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPadronAsociados.Size = New System.Drawing.Size(924, 451)
        Me.dgvPadronAsociados.TabIndex = 17
        '
        'id_cat_afiliadosDataGridView
        '
        Me.id_cat_afiliadosDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.id_cat_afiliadosDataGridView.DataPropertyName = "vIdCategoriaSocioInnaes"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.id_cat_afiliadosDataGridView.DefaultCellStyle = DataGridViewCellStyle3
        Me.id_cat_afiliadosDataGridView.HeaderText = "Categoria"
        Me.id_cat_afiliadosDataGridView.Name = "id_cat_afiliadosDataGridView"
        Me.id_cat_afiliadosDataGridView.ReadOnly = True
        Me.id_cat_afiliadosDataGridView.Width = 77
        '
        'nyaDataGridView
        '
        Me.nyaDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.nyaDataGridView.DataPropertyName = "AyN"
        Me.nyaDataGridView.HeaderText = "Asociado"
        Me.nyaDataGridView.Name = "nyaDataGridView"
        Me.nyaDataGridView.ReadOnly = True
        Me.nyaDataGridView.Width = 76
        '
        'cuilDataGridView
        '
        Me.cuilDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.cuilDataGridView.DataPropertyName = "cuil"
        Me.cuilDataGridView.HeaderText = "CUIT"
        Me.cuilDataGridView.Name = "cuilDataGridView"
        Me.cuilDataGridView.ReadOnly = True
        Me.cuilDataGridView.Width = 57
        '
        'domDataGridView
        '
        Me.domDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.domDataGridView.DataPropertyName = "domicilio"
        Me.domDataGridView.HeaderText = "Domicilio"
        Me.domDataGridView.Name = "domDataGridView"
        Me.domDataGridView.ReadOnly = True
        Me.domDataGridView.Width = 74
        '
        'colSexo
        '
        Me.colSexo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colSexo.DataPropertyName = "sexo"
        Me.colSexo.HeaderText = "Sexo"
        Me.colSexo.Name = "colSexo"
        Me.colSexo.ReadOnly = True
        Me.colSexo.Width = 56
        '
        'legajoDataGridView
        '
        Me.legajoDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.legajoDataGridView.DataPropertyName = "legajo"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.legajoDataGridView.DefaultCellStyle = DataGridViewCellStyle4
        Me.legajoDataGridView.HeaderText = "Legajo"
        Me.legajoDataGridView.Name = "legajoDataGridView"
        Me.legajoDataGridView.ReadOnly = True
        Me.legajoDataGridView.Width = 64
        '
        'tipoDocDataGridView
        '
        Me.tipoDocDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.tipoDocDataGridView.DataPropertyName = "tipo_documento"
        Me.tipoDocDataGridView.HeaderText = "Tipo"
        Me.tipoDocDataGridView.Name = "tipoDocDataGridView"
        Me.tipoDocDataGridView.ReadOnly = True
        Me.tipoDocDataGridView.Width = 53
        '
        'dniDataGridView
        '
        Me.dniDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dniDataGridView.DataPropertyName = "nro_documento"
        Me.dniDataGridView.HeaderText = "Documento"
        Me.dniDataGridView.Name = "dniDataGridView"
        Me.dniDataGridView.ReadOnly = True
        Me.dniDataGridView.Width = 87
        '
        'fecha_ingDataGridView
        '
        Me.fecha_ingDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.fecha_ingDataGridView.DataPropertyName = "fecha_alta"
        Me.fecha_ingDataGridView.HeaderText = "Ingreso"
        Me.fecha_ingDataGridView.Name = "fecha_ingDataGridView"
        Me.fecha_ingDataGridView.ReadOnly = True
        Me.fecha_ingDataGridView.Width = 67
        '
        'JurisdiccionDataGridView
        '
        Me.JurisdiccionDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.JurisdiccionDataGridView.DataPropertyName = "vCaracteristicaJurisdiccionSocio"
        Me.JurisdiccionDataGridView.HeaderText = "Jurisdiccion"
        Me.JurisdiccionDataGridView.Name = "JurisdiccionDataGridView"
        Me.JurisdiccionDataGridView.ReadOnly = True
        Me.JurisdiccionDataGridView.Width = 87
        '
        'colIdLocInaes
        '
        Me.colIdLocInaes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colIdLocInaes.DataPropertyName = "vIdLocInaes"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colIdLocInaes.DefaultCellStyle = DataGridViewCellStyle5
        Me.colIdLocInaes.HeaderText = "Id Localidad"
        Me.colIdLocInaes.Name = "colIdLocInaes"
        Me.colIdLocInaes.ReadOnly = True
        Me.colIdLocInaes.Width = 90
        '
        'colNombreLocalidad
        '
        Me.colNombreLocalidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colNombreLocalidad.DataPropertyName = "vlocalidad"
        Me.colNombreLocalidad.HeaderText = "Localidad"
        Me.colNombreLocalidad.Name = "colNombreLocalidad"
        Me.colNombreLocalidad.ReadOnly = True
        Me.colNombreLocalidad.Width = 78
        '
        'Colriesgo
        '
        Me.Colriesgo.DataPropertyName = "vCaracteristicaRiesgo"
        Me.Colriesgo.HeaderText = "riesgo"
        Me.Colriesgo.Name = "Colriesgo"
        Me.Colriesgo.ReadOnly = True
        '
        'colPep
        '
        Me.colPep.DataPropertyName = "vCaracteristicaPEP"
        Me.colPep.HeaderText = "PEP"
        Me.colPep.Name = "colPep"
        Me.colPep.ReadOnly = True
        '
        'colRepet
        '
        Me.colRepet.DataPropertyName = "vCaracteristicaRepet"
        Me.colRepet.HeaderText = "Repet"
        Me.colRepet.Name = "colRepet"
        Me.colRepet.ReadOnly = True
        '
        'TelefonoDataGridView
        '
        Me.TelefonoDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.TelefonoDataGridView.DataPropertyName = "v_FirstTelefono"
        Me.TelefonoDataGridView.HeaderText = "Telefono"
        Me.TelefonoDataGridView.Name = "TelefonoDataGridView"
        Me.TelefonoDataGridView.ReadOnly = True
        Me.TelefonoDataGridView.Width = 74
        '
        'mailDataGridView
        '
        Me.mailDataGridView.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.mailDataGridView.DataPropertyName = "v_FirstMail"
        Me.mailDataGridView.HeaderText = "Email"
        Me.mailDataGridView.Name = "mailDataGridView"
        Me.mailDataGridView.ReadOnly = True
        Me.mailDataGridView.Width = 57
        '
        'IngresoDataGridView
        '
        Me.IngresoDataGridView.DataPropertyName = "vFechaIngreso"
        Me.IngresoDataGridView.HeaderText = "Ingreso"
        Me.IngresoDataGridView.Name = "IngresoDataGridView"
        Me.IngresoDataGridView.ReadOnly = True
        '
        'EgresoDataGridView
        '
        Me.EgresoDataGridView.DataPropertyName = "vFechaEgreso"
        Me.EgresoDataGridView.HeaderText = "Egreso"
        Me.EgresoDataGridView.Name = "EgresoDataGridView"
        Me.EgresoDataGridView.ReadOnly = True
        '
        'ActualizacionDataGridView
        '
        Me.ActualizacionDataGridView.DataPropertyName = "vFechaActualizacion"
        Me.ActualizacionDataGridView.HeaderText = "Actualizacion"
        Me.ActualizacionDataGridView.Name = "ActualizacionDataGridView"
        Me.ActualizacionDataGridView.ReadOnly = True
        '
        'cmtPadronAsociados
        '
        Me.cmtPadronAsociados.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnModificarDatos, Me.btnEliminarDatos})
        Me.cmtPadronAsociados.Name = "cmtPadronAsociados"
        Me.cmtPadronAsociados.Size = New System.Drawing.Size(159, 48)
        '
        'btnModificarDatos
        '
        Me.btnModificarDatos.Name = "btnModificarDatos"
        Me.btnModificarDatos.Size = New System.Drawing.Size(158, 22)
        Me.btnModificarDatos.Text = "Modificar Datos"
        '
        'btnEliminarDatos
        '
        Me.btnEliminarDatos.Name = "btnEliminarDatos"
        Me.btnEliminarDatos.Size = New System.Drawing.Size(158, 22)
        Me.btnEliminarDatos.Text = "Eliminar"
        '
        'chkAltaSocios
        '
        Me.chkAltaSocios.AutoSize = True
        Me.chkAltaSocios.Checked = True
        Me.chkAltaSocios.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAltaSocios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAltaSocios.Location = New System.Drawing.Point(12, 23)
        Me.chkAltaSocios.Name = "chkAltaSocios"
        Me.chkAltaSocios.Size = New System.Drawing.Size(44, 17)
        Me.chkAltaSocios.TabIndex = 18
        Me.chkAltaSocios.Text = "Alta"
        Me.chkAltaSocios.UseVisualStyleBackColor = True
        '
        'chkBajaSocios
        '
        Me.chkBajaSocios.AutoSize = True
        Me.chkBajaSocios.Checked = True
        Me.chkBajaSocios.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBajaSocios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBajaSocios.Location = New System.Drawing.Point(62, 23)
        Me.chkBajaSocios.Name = "chkBajaSocios"
        Me.chkBajaSocios.Size = New System.Drawing.Size(47, 17)
        Me.chkBajaSocios.TabIndex = 19
        Me.chkBajaSocios.Text = "Baja"
        Me.chkBajaSocios.UseVisualStyleBackColor = True
        '
        'chkModificacion
        '
        Me.chkModificacion.AutoSize = True
        Me.chkModificacion.Checked = True
        Me.chkModificacion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkModificacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkModificacion.Location = New System.Drawing.Point(115, 23)
        Me.chkModificacion.Name = "chkModificacion"
        Me.chkModificacion.Size = New System.Drawing.Size(86, 17)
        Me.chkModificacion.TabIndex = 20
        Me.chkModificacion.Text = "Modificacion"
        Me.chkModificacion.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dtpHasta)
        Me.GroupBox1.Controls.Add(Me.chkModificacion)
        Me.GroupBox1.Controls.Add(Me.dtpDesde)
        Me.GroupBox1.Controls.Add(Me.chkBajaSocios)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.chkAltaSocios)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btnBuscarPadron)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(337, 90)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtros Padron Asociados"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblErrores)
        Me.GroupBox2.Controls.Add(Me.lblCantxCat)
        Me.GroupBox2.Controls.Add(Me.lblAltasBajasModif)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(355, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(286, 90)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Resumen"
        '
        'lblErrores
        '
        Me.lblErrores.AutoSize = True
        Me.lblErrores.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrores.Location = New System.Drawing.Point(6, 70)
        Me.lblErrores.Name = "lblErrores"
        Me.lblErrores.Size = New System.Drawing.Size(150, 17)
        Me.lblErrores.TabIndex = 6
        Me.lblErrores.Text = "0 Errores encontrados"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ToolStrip1)
        Me.GroupBox3.Controls.Add(Me.btnExportarExcel)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.NUDCantidadSocios)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(647, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(249, 90)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Procesos"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnGenerarInaes})
        Me.ToolStrip1.Location = New System.Drawing.Point(120, 50)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(125, 25)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnGenerarInaes
        '
        Me.btnGenerarInaes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnGenerarInaes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnArchAltas, Me.btnArchBajas, Me.ActCodigosLocInaesToolStripMenuItem})
        Me.btnGenerarInaes.Image = CType(resources.GetObject("btnGenerarInaes.Image"), System.Drawing.Image)
        Me.btnGenerarInaes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGenerarInaes.Name = "btnGenerarInaes"
        Me.btnGenerarInaes.Size = New System.Drawing.Size(91, 22)
        Me.btnGenerarInaes.Text = "Generar Inaes"
        '
        'btnArchAltas
        '
        Me.btnArchAltas.Name = "btnArchAltas"
        Me.btnArchAltas.Size = New System.Drawing.Size(194, 22)
        Me.btnArchAltas.Text = "Arch. Altas"
        '
        'btnArchBajas
        '
        Me.btnArchBajas.Name = "btnArchBajas"
        Me.btnArchBajas.Size = New System.Drawing.Size(194, 22)
        Me.btnArchBajas.Text = "Arch. Bajas"
        '
        'ActCodigosLocInaesToolStripMenuItem
        '
        Me.ActCodigosLocInaesToolStripMenuItem.Name = "ActCodigosLocInaesToolStripMenuItem"
        Me.ActCodigosLocInaesToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ActCodigosLocInaesToolStripMenuItem.Text = "Act. Codigos Loc Inaes"
        Me.ActCodigosLocInaesToolStripMenuItem.Visible = False
        '
        'FrmPadronAsociados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 562)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dgvPadronAsociados)
        Me.Name = "FrmPadronAsociados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Padron Asociados"
        CType(Me.NUDCantidadSocios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPadronAsociados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmtPadronAsociados.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnBuscarPadron As Button
    Friend WithEvents btnExportarExcel As Button
    Friend WithEvents lblCantxCat As Label
    Friend WithEvents lblAltasBajasModif As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents NUDCantidadSocios As NumericUpDown
    Friend WithEvents dtpDesde As DateTimePicker
    Friend WithEvents dtpHasta As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents dgvPadronAsociados As DataGridView
    Friend WithEvents cmtPadronAsociados As ContextMenuStrip
    Friend WithEvents btnModificarDatos As ToolStripMenuItem
    Friend WithEvents chkAltaSocios As CheckBox
    Friend WithEvents chkBajaSocios As CheckBox
    Friend WithEvents chkModificacion As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents lblErrores As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents btnGenerarInaes As ToolStripDropDownButton
    Friend WithEvents btnArchAltas As ToolStripMenuItem
    Friend WithEvents btnArchBajas As ToolStripMenuItem
    Friend WithEvents ActCodigosLocInaesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnEliminarDatos As ToolStripMenuItem
    Friend WithEvents id_cat_afiliadosDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents nyaDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents cuilDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents domDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents colSexo As DataGridViewTextBoxColumn
    Friend WithEvents legajoDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents tipoDocDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents dniDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents fecha_ingDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents JurisdiccionDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents colIdLocInaes As DataGridViewTextBoxColumn
    Friend WithEvents colNombreLocalidad As DataGridViewTextBoxColumn
    Friend WithEvents Colriesgo As DataGridViewTextBoxColumn
    Friend WithEvents colPep As DataGridViewTextBoxColumn
    Friend WithEvents colRepet As DataGridViewTextBoxColumn
    Friend WithEvents TelefonoDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents mailDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents IngresoDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents EgresoDataGridView As DataGridViewTextBoxColumn
    Friend WithEvents ActualizacionDataGridView As DataGridViewTextBoxColumn
End Class
