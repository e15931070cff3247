<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DlgCliente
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCliente))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvClientes = New System.Windows.Forms.DataGridView()
        Me.colApellido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNroDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDomicilio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvLocalidadCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProvinciaCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTelefonoCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLegajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCategoriaCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colObservacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colActualizacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDomLaboral = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCuil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNacimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEstadoCivil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSexo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAlta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCupo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCasamiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsCliente = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnNuevo = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnModificar = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnBajaCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnReactivarCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnCrearUsuarioEnTiendaNube = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsClientes = New System.Windows.Forms.ToolStrip()
        Me.tsBuscarPor = New System.Windows.Forms.ToolStripDropDownButton()
        Me.btnBuscarPorApellido = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnBuscarPorNombre = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtStrBusqueda = New System.Windows.Forms.ToolStripTextBox()
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.tsSalutaciones = New System.Windows.Forms.ToolStrip()
        Me.tsbClientes = New System.Windows.Forms.ToolStripButton()
        Me.chkVerBajas = New System.Windows.Forms.CheckBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgvClienteSucrusal = New System.Windows.Forms.DataGridView()
        Me.colNombreSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSucursalDomicilio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colZona = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsSucursales = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.splPpal = New System.Windows.Forms.SplitContainer()
        Me.pnlCategoria = New System.Windows.Forms.Panel()
        Me.cbxCategoria = New System.Windows.Forms.ComboBox()
        Me.chkFiltrarCategoria = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsCliente.SuspendLayout()
        Me.tsClientes.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tsSalutaciones.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvClienteSucrusal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.splPpal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splPpal.Panel1.SuspendLayout()
        Me.splPpal.Panel2.SuspendLayout()
        Me.splPpal.SuspendLayout()
        Me.pnlCategoria.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvClientes
        '
        Me.dgvClientes.AllowUserToAddRows = False
        Me.dgvClientes.AllowUserToDeleteRows = False
        Me.dgvClientes.AllowUserToOrderColumns = True
        Me.dgvClientes.AllowUserToResizeRows = False
        Me.dgvClientes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvClientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colApellido, Me.colNombre, Me.colNroDoc, Me.colDomicilio, Me.dgvLocalidadCol, Me.dgvProvinciaCol, Me.dgvTelefonoCol, Me.colLegajo, Me.dgvCategoriaCol, Me.colObservacion, Me.colActualizacion, Me.colDomLaboral, Me.colTipoDoc, Me.colCuil, Me.colNacimiento, Me.colEstadoCivil, Me.colSexo, Me.colMail, Me.colAlta, Me.colCupo, Me.colCasamiento})
        Me.dgvClientes.ContextMenuStrip = Me.cmsCliente
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvClientes.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvClientes.Location = New System.Drawing.Point(0, 0)
        Me.dgvClientes.Name = "dgvClientes"
        Me.dgvClientes.ReadOnly = True
        Me.dgvClientes.RowHeadersVisible = False
        Me.dgvClientes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvClientes.Size = New System.Drawing.Size(784, 247)
        Me.dgvClientes.TabIndex = 1
        '
        'colApellido
        '
        Me.colApellido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colApellido.DataPropertyName = "apellido"
        Me.colApellido.HeaderText = "Apellido"
        Me.colApellido.Name = "colApellido"
        Me.colApellido.ReadOnly = True
        Me.colApellido.Width = 77
        '
        'colNombre
        '
        Me.colNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colNombre.DataPropertyName = "nombre"
        Me.colNombre.HeaderText = "Nombre"
        Me.colNombre.Name = "colNombre"
        Me.colNombre.ReadOnly = True
        Me.colNombre.Width = 77
        '
        'colNroDoc
        '
        Me.colNroDoc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colNroDoc.DataPropertyName = "nro_documento"
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.colNroDoc.DefaultCellStyle = DataGridViewCellStyle2
        Me.colNroDoc.HeaderText = "Nro Doc"
        Me.colNroDoc.Name = "colNroDoc"
        Me.colNroDoc.ReadOnly = True
        Me.colNroDoc.Width = 78
        '
        'colDomicilio
        '
        Me.colDomicilio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colDomicilio.DataPropertyName = "domicilio"
        Me.colDomicilio.HeaderText = "Domicilio"
        Me.colDomicilio.Name = "colDomicilio"
        Me.colDomicilio.ReadOnly = True
        Me.colDomicilio.Width = 130
        '
        'dgvLocalidadCol
        '
        Me.dgvLocalidadCol.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgvLocalidadCol.DataPropertyName = "vLocalidad"
        Me.dgvLocalidadCol.HeaderText = "Localidad"
        Me.dgvLocalidadCol.Name = "dgvLocalidadCol"
        Me.dgvLocalidadCol.ReadOnly = True
        Me.dgvLocalidadCol.Width = 85
        '
        'dgvProvinciaCol
        '
        Me.dgvProvinciaCol.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgvProvinciaCol.DataPropertyName = "vProvincia"
        Me.dgvProvinciaCol.HeaderText = "Provincia"
        Me.dgvProvinciaCol.Name = "dgvProvinciaCol"
        Me.dgvProvinciaCol.ReadOnly = True
        Me.dgvProvinciaCol.Width = 84
        '
        'dgvTelefonoCol
        '
        Me.dgvTelefonoCol.DataPropertyName = "v_telefonosLinea"
        Me.dgvTelefonoCol.HeaderText = "Telefono"
        Me.dgvTelefonoCol.Name = "dgvTelefonoCol"
        Me.dgvTelefonoCol.ReadOnly = True
        '
        'colLegajo
        '
        Me.colLegajo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colLegajo.DataPropertyName = "legajo"
        Me.colLegajo.HeaderText = "Legajo"
        Me.colLegajo.Name = "colLegajo"
        Me.colLegajo.ReadOnly = True
        Me.colLegajo.Width = 70
        '
        'dgvCategoriaCol
        '
        Me.dgvCategoriaCol.DataPropertyName = "vCategorias"
        Me.dgvCategoriaCol.HeaderText = "Categoria"
        Me.dgvCategoriaCol.Name = "dgvCategoriaCol"
        Me.dgvCategoriaCol.ReadOnly = True
        '
        'colObservacion
        '
        Me.colObservacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colObservacion.DataPropertyName = "observacion"
        Me.colObservacion.HeaderText = "Observación"
        Me.colObservacion.Name = "colObservacion"
        Me.colObservacion.ReadOnly = True
        Me.colObservacion.Width = 150
        '
        'colActualizacion
        '
        Me.colActualizacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colActualizacion.DataPropertyName = "fecha_actualizacion"
        Me.colActualizacion.HeaderText = "Actualizacion"
        Me.colActualizacion.Name = "colActualizacion"
        Me.colActualizacion.ReadOnly = True
        Me.colActualizacion.Width = 106
        '
        'colDomLaboral
        '
        Me.colDomLaboral.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colDomLaboral.DataPropertyName = "domicilio_laboral"
        Me.colDomLaboral.HeaderText = "Domicilio Laboral"
        Me.colDomLaboral.Name = "colDomLaboral"
        Me.colDomLaboral.ReadOnly = True
        Me.colDomLaboral.Visible = False
        Me.colDomLaboral.Width = 110
        '
        'colTipoDoc
        '
        Me.colTipoDoc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colTipoDoc.DataPropertyName = "tipo_documento"
        Me.colTipoDoc.HeaderText = "Tipo Doc"
        Me.colTipoDoc.Name = "colTipoDoc"
        Me.colTipoDoc.ReadOnly = True
        Me.colTipoDoc.Visible = False
        '
        'colCuil
        '
        Me.colCuil.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colCuil.DataPropertyName = "cuil"
        Me.colCuil.HeaderText = "Cuil"
        Me.colCuil.Name = "colCuil"
        Me.colCuil.ReadOnly = True
        Me.colCuil.Width = 54
        '
        'colNacimiento
        '
        Me.colNacimiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colNacimiento.DataPropertyName = "v_cumpleanios"
        Me.colNacimiento.HeaderText = "Nacim/Cumpl"
        Me.colNacimiento.Name = "colNacimiento"
        Me.colNacimiento.ReadOnly = True
        Me.colNacimiento.Width = 109
        '
        'colEstadoCivil
        '
        Me.colEstadoCivil.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colEstadoCivil.DataPropertyName = "estado_civil"
        Me.colEstadoCivil.HeaderText = "Estado Civil"
        Me.colEstadoCivil.Name = "colEstadoCivil"
        Me.colEstadoCivil.ReadOnly = True
        Me.colEstadoCivil.Width = 99
        '
        'colSexo
        '
        Me.colSexo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colSexo.DataPropertyName = "sexo"
        Me.colSexo.HeaderText = "Sexo"
        Me.colSexo.Name = "colSexo"
        Me.colSexo.ReadOnly = True
        Me.colSexo.Width = 61
        '
        'colMail
        '
        Me.colMail.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colMail.DataPropertyName = "v_emails"
        Me.colMail.HeaderText = "Mail"
        Me.colMail.Name = "colMail"
        Me.colMail.ReadOnly = True
        Me.colMail.Width = 110
        '
        'colAlta
        '
        Me.colAlta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colAlta.DataPropertyName = "fecha_alta"
        Me.colAlta.HeaderText = "Fecha de Alta"
        Me.colAlta.Name = "colAlta"
        Me.colAlta.ReadOnly = True
        Me.colAlta.Width = 109
        '
        'colCupo
        '
        Me.colCupo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.colCupo.DataPropertyName = "cupo"
        Me.colCupo.HeaderText = "Cupo"
        Me.colCupo.Name = "colCupo"
        Me.colCupo.ReadOnly = True
        Me.colCupo.Width = 5
        '
        'colCasamiento
        '
        Me.colCasamiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colCasamiento.DataPropertyName = "fecha_casamiento"
        Me.colCasamiento.HeaderText = "Fecha de Casamiento"
        Me.colCasamiento.Name = "colCasamiento"
        Me.colCasamiento.ReadOnly = True
        Me.colCasamiento.Width = 155
        '
        'cmsCliente
        '
        Me.cmsCliente.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsCliente.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevo, Me.btnModificar, Me.btnBajaCliente, Me.btnReactivarCliente, Me.btnCrearUsuarioEnTiendaNube})
        Me.cmsCliente.Name = "ContextMenuStrip1"
        Me.cmsCliente.Size = New System.Drawing.Size(236, 134)
        '
        'btnNuevo
        '
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(235, 26)
        Me.btnNuevo.Text = "Nuevo"
        '
        'btnModificar
        '
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(235, 26)
        Me.btnModificar.Text = "Modificar"
        '
        'btnBajaCliente
        '
        Me.btnBajaCliente.Name = "btnBajaCliente"
        Me.btnBajaCliente.Size = New System.Drawing.Size(235, 26)
        Me.btnBajaCliente.Text = "Baja Cliente"
        '
        'btnReactivarCliente
        '
        Me.btnReactivarCliente.Name = "btnReactivarCliente"
        Me.btnReactivarCliente.Size = New System.Drawing.Size(235, 26)
        Me.btnReactivarCliente.Text = "Re-Activar Cliente"
        '
        'btnCrearUsuarioEnTiendaNube
        '
        Me.btnCrearUsuarioEnTiendaNube.Name = "btnCrearUsuarioEnTiendaNube"
        Me.btnCrearUsuarioEnTiendaNube.Size = New System.Drawing.Size(235, 26)
        Me.btnCrearUsuarioEnTiendaNube.Text = "Crear Usuario en Tienda Nube"
        '
        'tsClientes
        '
        Me.tsClientes.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tsClientes.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.tsClientes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsBuscarPor, Me.txtStrBusqueda, Me.btnBuscar})
        Me.tsClientes.Location = New System.Drawing.Point(0, 0)
        Me.tsClientes.Name = "tsClientes"
        Me.tsClientes.Size = New System.Drawing.Size(784, 27)
        Me.tsClientes.TabIndex = 0
        Me.tsClientes.Text = "ToolStrip1"
        '
        'tsBuscarPor
        '
        Me.tsBuscarPor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsBuscarPor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsBuscarPor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnBuscarPorApellido, Me.btnBuscarPorNombre})
        Me.tsBuscarPor.Image = CType(resources.GetObject("tsBuscarPor.Image"), System.Drawing.Image)
        Me.tsBuscarPor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsBuscarPor.Name = "tsBuscarPor"
        Me.tsBuscarPor.Size = New System.Drawing.Size(55, 24)
        Me.tsBuscarPor.Text = "Buscar"
        '
        'btnBuscarPorApellido
        '
        Me.btnBuscarPorApellido.Checked = True
        Me.btnBuscarPorApellido.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btnBuscarPorApellido.Name = "btnBuscarPorApellido"
        Me.btnBuscarPorApellido.Size = New System.Drawing.Size(180, 22)
        Me.btnBuscarPorApellido.Text = "Campo busqueda 1"
        Me.btnBuscarPorApellido.ToolTipText = "Buscar por apellido"
        '
        'btnBuscarPorNombre
        '
        Me.btnBuscarPorNombre.Name = "btnBuscarPorNombre"
        Me.btnBuscarPorNombre.Size = New System.Drawing.Size(180, 22)
        Me.btnBuscarPorNombre.Text = "Campo busqueda 2"
        Me.btnBuscarPorNombre.ToolTipText = "Buscar por nombre"
        '
        'txtStrBusqueda
        '
        Me.txtStrBusqueda.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStrBusqueda.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtStrBusqueda.Name = "txtStrBusqueda"
        Me.txtStrBusqueda.Size = New System.Drawing.Size(200, 27)
        '
        'btnBuscar
        '
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(66, 24)
        Me.btnBuscar.Text = "Buscar"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnAceptar, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancelar, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(611, 25)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 29)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAceptar.Location = New System.Drawing.Point(3, 3)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(78, 23)
        Me.btnAceptar.TabIndex = 0
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Location = New System.Drawing.Point(88, 3)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(78, 23)
        Me.btnCancelar.TabIndex = 1
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'tsSalutaciones
        '
        Me.tsSalutaciones.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.tsSalutaciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbClientes})
        Me.tsSalutaciones.Location = New System.Drawing.Point(0, 0)
        Me.tsSalutaciones.Name = "tsSalutaciones"
        Me.tsSalutaciones.Size = New System.Drawing.Size(784, 25)
        Me.tsSalutaciones.TabIndex = 4
        Me.tsSalutaciones.Text = "ToolStrip1"
        Me.tsSalutaciones.Visible = False
        '
        'tsbClientes
        '
        Me.tsbClientes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClientes.Name = "tsbClientes"
        Me.tsbClientes.Size = New System.Drawing.Size(53, 22)
        Me.tsbClientes.Text = "Clientes"
        '
        'chkVerBajas
        '
        Me.chkVerBajas.AutoSize = True
        Me.chkVerBajas.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.chkVerBajas.Location = New System.Drawing.Point(392, 5)
        Me.chkVerBajas.Name = "chkVerBajas"
        Me.chkVerBajas.Size = New System.Drawing.Size(81, 17)
        Me.chkVerBajas.TabIndex = 5
        Me.chkVerBajas.Text = "Ver Bajas"
        Me.chkVerBajas.UseVisualStyleBackColor = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvClientes)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvClienteSucrusal)
        Me.SplitContainer1.Size = New System.Drawing.Size(784, 473)
        Me.SplitContainer1.SplitterDistance = 247
        Me.SplitContainer1.TabIndex = 6
        '
        'dgvClienteSucrusal
        '
        Me.dgvClienteSucrusal.AllowUserToAddRows = False
        Me.dgvClienteSucrusal.AllowUserToDeleteRows = False
        Me.dgvClienteSucrusal.AllowUserToOrderColumns = True
        Me.dgvClienteSucrusal.AllowUserToResizeRows = False
        Me.dgvClienteSucrusal.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvClienteSucrusal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvClienteSucrusal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNombreSucursal, Me.colSucursalDomicilio, Me.colZona})
        Me.dgvClienteSucrusal.ContextMenuStrip = Me.cmsSucursales
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvClienteSucrusal.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvClienteSucrusal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvClienteSucrusal.Location = New System.Drawing.Point(0, 0)
        Me.dgvClienteSucrusal.Name = "dgvClienteSucrusal"
        Me.dgvClienteSucrusal.ReadOnly = True
        Me.dgvClienteSucrusal.RowHeadersVisible = False
        Me.dgvClienteSucrusal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvClienteSucrusal.Size = New System.Drawing.Size(784, 222)
        Me.dgvClienteSucrusal.TabIndex = 2
        '
        'colNombreSucursal
        '
        Me.colNombreSucursal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colNombreSucursal.DataPropertyName = "nombre"
        Me.colNombreSucursal.HeaderText = "Nombre"
        Me.colNombreSucursal.Name = "colNombreSucursal"
        Me.colNombreSucursal.ReadOnly = True
        Me.colNombreSucursal.Width = 77
        '
        'colSucursalDomicilio
        '
        Me.colSucursalDomicilio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colSucursalDomicilio.DataPropertyName = "direccion"
        Me.colSucursalDomicilio.HeaderText = "Domicilio"
        Me.colSucursalDomicilio.Name = "colSucursalDomicilio"
        Me.colSucursalDomicilio.ReadOnly = True
        '
        'colZona
        '
        Me.colZona.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colZona.DataPropertyName = "vZonaNombre"
        Me.colZona.HeaderText = "Zona"
        Me.colZona.Name = "colZona"
        Me.colZona.ReadOnly = True
        Me.colZona.Width = 61
        '
        'cmsSucursales
        '
        Me.cmsSucursales.Name = "cmsSucursales"
        Me.cmsSucursales.Size = New System.Drawing.Size(61, 4)
        '
        'splPpal
        '
        Me.splPpal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splPpal.Location = New System.Drawing.Point(0, 27)
        Me.splPpal.Name = "splPpal"
        Me.splPpal.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splPpal.Panel1
        '
        Me.splPpal.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'splPpal.Panel2
        '
        Me.splPpal.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.splPpal.Size = New System.Drawing.Size(784, 534)
        Me.splPpal.SplitterDistance = 473
        Me.splPpal.TabIndex = 7
        '
        'pnlCategoria
        '
        Me.pnlCategoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.pnlCategoria.Controls.Add(Me.cbxCategoria)
        Me.pnlCategoria.Controls.Add(Me.chkFiltrarCategoria)
        Me.pnlCategoria.Location = New System.Drawing.Point(515, 1)
        Me.pnlCategoria.Name = "pnlCategoria"
        Me.pnlCategoria.Size = New System.Drawing.Size(259, 25)
        Me.pnlCategoria.TabIndex = 8
        '
        'cbxCategoria
        '
        Me.cbxCategoria.AccessibleName = "Seleccione una Categoría"
        Me.cbxCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCategoria.DropDownWidth = 450
        Me.cbxCategoria.FormattingEnabled = True
        Me.cbxCategoria.Location = New System.Drawing.Point(23, 2)
        Me.cbxCategoria.Name = "cbxCategoria"
        Me.cbxCategoria.Size = New System.Drawing.Size(231, 21)
        Me.cbxCategoria.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cbxCategoria, "Seleccione una Categoría")
        '
        'chkFiltrarCategoria
        '
        Me.chkFiltrarCategoria.AccessibleName = "Filtrar por marca"
        Me.chkFiltrarCategoria.AutoSize = True
        Me.chkFiltrarCategoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.chkFiltrarCategoria.Location = New System.Drawing.Point(3, 5)
        Me.chkFiltrarCategoria.Name = "chkFiltrarCategoria"
        Me.chkFiltrarCategoria.Size = New System.Drawing.Size(15, 14)
        Me.chkFiltrarCategoria.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.chkFiltrarCategoria, "Active el Filtro por Categoría")
        Me.chkFiltrarCategoria.UseVisualStyleBackColor = False
        '
        'DlgCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.pnlCategoria)
        Me.Controls.Add(Me.splPpal)
        Me.Controls.Add(Me.chkVerBajas)
        Me.Controls.Add(Me.tsClientes)
        Me.Controls.Add(Me.tsSalutaciones)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(705, 343)
        Me.Name = "DlgCliente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clientes"
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsCliente.ResumeLayout(False)
        Me.tsClientes.ResumeLayout(False)
        Me.tsClientes.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tsSalutaciones.ResumeLayout(False)
        Me.tsSalutaciones.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvClienteSucrusal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splPpal.Panel1.ResumeLayout(False)
        Me.splPpal.Panel2.ResumeLayout(False)
        CType(Me.splPpal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splPpal.ResumeLayout(False)
        Me.pnlCategoria.ResumeLayout(False)
        Me.pnlCategoria.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Protected WithEvents txtStrBusqueda As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tsSalutaciones As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbClientes As System.Windows.Forms.ToolStripButton
    Protected WithEvents cmsCliente As System.Windows.Forms.ContextMenuStrip
    Protected WithEvents dgvClientes As System.Windows.Forms.DataGridView
    Protected WithEvents btnNuevo As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents btnModificar As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents tsClientes As System.Windows.Forms.ToolStrip
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Protected Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents chkVerBajas As System.Windows.Forms.CheckBox
    Friend WithEvents btnBajaCliente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Protected WithEvents dgvClienteSucrusal As System.Windows.Forms.DataGridView
    Friend WithEvents colNombreSucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSucursalDomicilio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colZona As System.Windows.Forms.DataGridViewTextBoxColumn
    Protected WithEvents cmsSucursales As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents splPpal As System.Windows.Forms.SplitContainer
    Friend WithEvents btnReactivarCliente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCrearUsuarioEnTiendaNube As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlCategoria As System.Windows.Forms.Panel
    Protected WithEvents cbxCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents chkFiltrarCategoria As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents colApellido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNroDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDomicilio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvLocalidadCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvProvinciaCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvTelefonoCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLegajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCategoriaCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colObservacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colActualizacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDomLaboral As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTipoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCuil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNacimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEstadoCivil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSexo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAlta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCupo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCasamiento As DataGridViewTextBoxColumn
    Friend WithEvents tsBuscarPor As ToolStripDropDownButton
    Friend WithEvents btnBuscarPorApellido As ToolStripMenuItem
    Friend WithEvents btnBuscarPorNombre As ToolStripMenuItem
End Class
