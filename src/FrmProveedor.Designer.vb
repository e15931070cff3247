<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmProveedor
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblApellido = New System.Windows.Forms.Label()
        Me.txtApellido = New System.Windows.Forms.TextBox()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.lblDocumento = New System.Windows.Forms.Label()
        Me.CbxTipoDoc = New System.Windows.Forms.ComboBox()
        Me.txtDni = New System.Windows.Forms.TextBox()
        Me.lblCuil = New System.Windows.Forms.Label()
        Me.mtbCuil = New System.Windows.Forms.MaskedTextBox()
        Me.mtbRUC = New System.Windows.Forms.MaskedTextBox()
        Me.lblSexo = New System.Windows.Forms.Label()
        Me.CbxSexo = New System.Windows.Forms.ComboBox()
        Me.lblEstadoCivil = New System.Windows.Forms.Label()
        Me.CbxEstadoCivil = New System.Windows.Forms.ComboBox()
        Me.CheckBoxFechaNacimiento = New System.Windows.Forms.CheckBox()
        Me.dtpFechaNac = New System.Windows.Forms.DateTimePicker()
        Me.lblIva = New System.Windows.Forms.Label()
        Me.cbxIva = New System.Windows.Forms.ComboBox()
        Me.lblDomicilio = New System.Windows.Forms.Label()
        Me.txtDomicilio = New System.Windows.Forms.TextBox()
        Me.lblPais = New System.Windows.Forms.Label()
        Me.Cbxpais = New System.Windows.Forms.ComboBox()
        Me.lblProvincia = New System.Windows.Forms.Label()
        Me.CbxProvincia = New System.Windows.Forms.ComboBox()
        Me.lblLocalidad = New System.Windows.Forms.Label()
        Me.CbxLocalidad = New System.Windows.Forms.ComboBox()
        Me.lblObservaciones = New System.Windows.Forms.Label()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.lblRazonSocial = New System.Windows.Forms.Label()
        Me.txtRazonSocial = New System.Windows.Forms.TextBox()
        Me.lblFnombre = New System.Windows.Forms.Label()
        Me.txtFnombre = New System.Windows.Forms.TextBox()
        Me.lblLegajo = New System.Windows.Forms.Label()
        Me.txtLegajo = New System.Windows.Forms.TextBox()
        Me.lblCodigo = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.lblCondImpGan = New System.Windows.Forms.Label()
        Me.cbxCondImpGan = New System.Windows.Forms.ComboBox()
        Me.btnCategorias = New System.Windows.Forms.Button()
        Me.ltbCategorias = New System.Windows.Forms.ListBox()
        Me.lblTelefonos = New System.Windows.Forms.Label()
        Me.btnAddTel = New System.Windows.Forms.Button()
        Me.btnEditTel = New System.Windows.Forms.Button()
        Me.btnRemTel = New System.Windows.Forms.Button()
        Me.dgvTelefonos = New System.Windows.Forms.DataGridView()
        Me.lblMails = New System.Windows.Forms.Label()
        Me.btnAddMail = New System.Windows.Forms.Button()
        Me.btnRemMail = New System.Windows.Forms.Button()
        Me.lbxMail = New System.Windows.Forms.ListBox()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.colTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCodArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.dgvTelefonos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblApellido
        '
        Me.lblApellido.AutoSize = True
        Me.lblApellido.Text = "Apellido:"
        Me.lblApellido.Location = New System.Drawing.Point(12, 18)
        Me.lblApellido.Name = "lblApellido"
        Me.lblApellido.TabIndex = 0
        '
        'txtApellido
        '
        Me.txtApellido.MaxLength = 100
        Me.txtApellido.Location = New System.Drawing.Point(100, 15)
        Me.txtApellido.Name = "txtApellido"
        Me.txtApellido.Size = New System.Drawing.Size(220, 20)
        Me.txtApellido.TabIndex = 1
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Text = "Nombre:"
        Me.lblNombre.Location = New System.Drawing.Point(12, 45)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.TabIndex = 2
        '
        'txtNombre
        '
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Location = New System.Drawing.Point(100, 42)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(220, 20)
        Me.txtNombre.TabIndex = 3
        '
        'lblDocumento
        '
        Me.lblDocumento.AutoSize = True
        Me.lblDocumento.Text = "Documento:"
        Me.lblDocumento.Location = New System.Drawing.Point(12, 72)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.TabIndex = 4
        '
        'CbxTipoDoc
        '
        Me.CbxTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxTipoDoc.Location = New System.Drawing.Point(100, 69)
        Me.CbxTipoDoc.Name = "CbxTipoDoc"
        Me.CbxTipoDoc.Size = New System.Drawing.Size(70, 21)
        Me.CbxTipoDoc.TabIndex = 5
        '
        'txtDni
        '
        Me.txtDni.MaxLength = 11
        Me.txtDni.Location = New System.Drawing.Point(175, 69)
        Me.txtDni.Name = "txtDni"
        Me.txtDni.Size = New System.Drawing.Size(145, 20)
        Me.txtDni.TabIndex = 6
        '
        'lblCuil
        '
        Me.lblCuil.AutoSize = True
        Me.lblCuil.Text = "CUIT/CUIL:"
        Me.lblCuil.Location = New System.Drawing.Point(12, 99)
        Me.lblCuil.Name = "lblCuil"
        Me.lblCuil.TabIndex = 7
        '
        'mtbCuil
        '
        Me.mtbCuil.Mask = "99-99999999-9"
        Me.mtbCuil.Location = New System.Drawing.Point(100, 96)
        Me.mtbCuil.Name = "mtbCuil"
        Me.mtbCuil.Size = New System.Drawing.Size(120, 20)
        Me.mtbCuil.TabIndex = 8
        '
        'mtbRUC
        '
        Me.mtbRUC.Mask = "########-#"
        Me.mtbRUC.Visible = False
        Me.mtbRUC.Location = New System.Drawing.Point(100, 96)
        Me.mtbRUC.Name = "mtbRUC"
        Me.mtbRUC.Size = New System.Drawing.Size(120, 20)
        Me.mtbRUC.TabIndex = 9
        '
        'lblSexo
        '
        Me.lblSexo.AutoSize = True
        Me.lblSexo.Text = "Sexo:"
        Me.lblSexo.Location = New System.Drawing.Point(12, 126)
        Me.lblSexo.Name = "lblSexo"
        Me.lblSexo.TabIndex = 10
        '
        'CbxSexo
        '
        Me.CbxSexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxSexo.Location = New System.Drawing.Point(100, 123)
        Me.CbxSexo.Name = "CbxSexo"
        Me.CbxSexo.Size = New System.Drawing.Size(220, 21)
        Me.CbxSexo.TabIndex = 11
        '
        'lblEstadoCivil
        '
        Me.lblEstadoCivil.AutoSize = True
        Me.lblEstadoCivil.Text = "Estado civil:"
        Me.lblEstadoCivil.Location = New System.Drawing.Point(12, 153)
        Me.lblEstadoCivil.Name = "lblEstadoCivil"
        Me.lblEstadoCivil.TabIndex = 12
        '
        'CbxEstadoCivil
        '
        Me.CbxEstadoCivil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxEstadoCivil.Location = New System.Drawing.Point(100, 150)
        Me.CbxEstadoCivil.Name = "CbxEstadoCivil"
        Me.CbxEstadoCivil.Size = New System.Drawing.Size(220, 21)
        Me.CbxEstadoCivil.TabIndex = 13
        '
        'CheckBoxFechaNacimiento
        '
        Me.CheckBoxFechaNacimiento.Checked = True
        Me.CheckBoxFechaNacimiento.Text = "Fecha nac.:"
        Me.CheckBoxFechaNacimiento.Location = New System.Drawing.Point(12, 177)
        Me.CheckBoxFechaNacimiento.Name = "CheckBoxFechaNacimiento"
        Me.CheckBoxFechaNacimiento.Size = New System.Drawing.Size(85, 17)
        Me.CheckBoxFechaNacimiento.TabIndex = 14
        '
        'dtpFechaNac
        '
        Me.dtpFechaNac.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFechaNac.Location = New System.Drawing.Point(100, 177)
        Me.dtpFechaNac.Name = "dtpFechaNac"
        Me.dtpFechaNac.Size = New System.Drawing.Size(120, 20)
        Me.dtpFechaNac.TabIndex = 15
        '
        'lblIva
        '
        Me.lblIva.AutoSize = True
        Me.lblIva.Text = "Condición IVA:"
        Me.lblIva.Location = New System.Drawing.Point(12, 207)
        Me.lblIva.Name = "lblIva"
        Me.lblIva.TabIndex = 16
        '
        'cbxIva
        '
        Me.cbxIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxIva.Location = New System.Drawing.Point(100, 204)
        Me.cbxIva.Name = "cbxIva"
        Me.cbxIva.Size = New System.Drawing.Size(220, 21)
        Me.cbxIva.TabIndex = 17
        '
        'lblDomicilio
        '
        Me.lblDomicilio.AutoSize = True
        Me.lblDomicilio.Text = "Domicilio:"
        Me.lblDomicilio.Location = New System.Drawing.Point(12, 234)
        Me.lblDomicilio.Name = "lblDomicilio"
        Me.lblDomicilio.TabIndex = 18
        '
        'txtDomicilio
        '
        Me.txtDomicilio.MaxLength = 200
        Me.txtDomicilio.Location = New System.Drawing.Point(100, 231)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Size = New System.Drawing.Size(220, 20)
        Me.txtDomicilio.TabIndex = 19
        '
        'lblPais
        '
        Me.lblPais.AutoSize = True
        Me.lblPais.Text = "País:"
        Me.lblPais.Location = New System.Drawing.Point(12, 261)
        Me.lblPais.Name = "lblPais"
        Me.lblPais.TabIndex = 20
        '
        'Cbxpais
        '
        Me.Cbxpais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbxpais.DisplayMember = "nombre"
        Me.Cbxpais.ValueMember = "id"
        Me.Cbxpais.Location = New System.Drawing.Point(100, 258)
        Me.Cbxpais.Name = "Cbxpais"
        Me.Cbxpais.Size = New System.Drawing.Size(220, 21)
        Me.Cbxpais.TabIndex = 21
        '
        'lblProvincia
        '
        Me.lblProvincia.AutoSize = True
        Me.lblProvincia.Text = "Provincia:"
        Me.lblProvincia.Location = New System.Drawing.Point(12, 288)
        Me.lblProvincia.Name = "lblProvincia"
        Me.lblProvincia.TabIndex = 22
        '
        'CbxProvincia
        '
        Me.CbxProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxProvincia.DisplayMember = "nombre"
        Me.CbxProvincia.ValueMember = "id"
        Me.CbxProvincia.Location = New System.Drawing.Point(100, 285)
        Me.CbxProvincia.Name = "CbxProvincia"
        Me.CbxProvincia.Size = New System.Drawing.Size(220, 21)
        Me.CbxProvincia.TabIndex = 23
        '
        'lblLocalidad
        '
        Me.lblLocalidad.AutoSize = True
        Me.lblLocalidad.Text = "Localidad:"
        Me.lblLocalidad.Location = New System.Drawing.Point(12, 315)
        Me.lblLocalidad.Name = "lblLocalidad"
        Me.lblLocalidad.TabIndex = 24
        '
        'CbxLocalidad
        '
        Me.CbxLocalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxLocalidad.DisplayMember = "nombre"
        Me.CbxLocalidad.ValueMember = "id"
        Me.CbxLocalidad.Location = New System.Drawing.Point(100, 312)
        Me.CbxLocalidad.Name = "CbxLocalidad"
        Me.CbxLocalidad.Size = New System.Drawing.Size(220, 21)
        Me.CbxLocalidad.TabIndex = 25
        '
        'lblObservaciones
        '
        Me.lblObservaciones.AutoSize = True
        Me.lblObservaciones.Text = "Observaciones:"
        Me.lblObservaciones.Location = New System.Drawing.Point(12, 342)
        Me.lblObservaciones.Name = "lblObservaciones"
        Me.lblObservaciones.TabIndex = 26
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Location = New System.Drawing.Point(100, 339)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(220, 50)
        Me.txtObservaciones.TabIndex = 27
        '
        'lblRazonSocial
        '
        Me.lblRazonSocial.AutoSize = True
        Me.lblRazonSocial.Text = "Razón social:"
        Me.lblRazonSocial.Location = New System.Drawing.Point(345, 18)
        Me.lblRazonSocial.Name = "lblRazonSocial"
        Me.lblRazonSocial.TabIndex = 28
        '
        'txtRazonSocial
        '
        Me.txtRazonSocial.MaxLength = 60
        Me.txtRazonSocial.Location = New System.Drawing.Point(440, 15)
        Me.txtRazonSocial.Name = "txtRazonSocial"
        Me.txtRazonSocial.Size = New System.Drawing.Size(300, 20)
        Me.txtRazonSocial.TabIndex = 29
        '
        'lblFnombre
        '
        Me.lblFnombre.AutoSize = True
        Me.lblFnombre.Text = "Nom. fantasía:"
        Me.lblFnombre.Location = New System.Drawing.Point(345, 45)
        Me.lblFnombre.Name = "lblFnombre"
        Me.lblFnombre.TabIndex = 30
        '
        'txtFnombre
        '
        Me.txtFnombre.MaxLength = 60
        Me.txtFnombre.Location = New System.Drawing.Point(440, 42)
        Me.txtFnombre.Name = "txtFnombre"
        Me.txtFnombre.Size = New System.Drawing.Size(300, 20)
        Me.txtFnombre.TabIndex = 31
        '
        'lblLegajo
        '
        Me.lblLegajo.AutoSize = True
        Me.lblLegajo.Text = "Legajo:"
        Me.lblLegajo.Location = New System.Drawing.Point(345, 72)
        Me.lblLegajo.Name = "lblLegajo"
        Me.lblLegajo.TabIndex = 32
        '
        'txtLegajo
        '
        Me.txtLegajo.Location = New System.Drawing.Point(440, 69)
        Me.txtLegajo.Name = "txtLegajo"
        Me.txtLegajo.Size = New System.Drawing.Size(80, 20)
        Me.txtLegajo.TabIndex = 33
        '
        'lblCodigo
        '
        Me.lblCodigo.AutoSize = True
        Me.lblCodigo.Text = "Código:"
        Me.lblCodigo.Location = New System.Drawing.Point(540, 72)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.TabIndex = 34
        '
        'txtCodigo
        '
        Me.txtCodigo.MaxLength = 100
        Me.txtCodigo.Location = New System.Drawing.Point(600, 69)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(140, 20)
        Me.txtCodigo.TabIndex = 35
        '
        'lblCondImpGan
        '
        Me.lblCondImpGan.AutoSize = True
        Me.lblCondImpGan.Text = "Imp. ganancias:"
        Me.lblCondImpGan.Location = New System.Drawing.Point(345, 99)
        Me.lblCondImpGan.Name = "lblCondImpGan"
        Me.lblCondImpGan.TabIndex = 36
        '
        'cbxCondImpGan
        '
        Me.cbxCondImpGan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCondImpGan.Items.AddRange(New Object() {"SI", "NO"})
        Me.cbxCondImpGan.Location = New System.Drawing.Point(440, 96)
        Me.cbxCondImpGan.Name = "cbxCondImpGan"
        Me.cbxCondImpGan.Size = New System.Drawing.Size(70, 21)
        Me.cbxCondImpGan.TabIndex = 37
        '
        'btnCategorias
        '
        Me.btnCategorias.Text = "Categorías"
        Me.btnCategorias.UseVisualStyleBackColor = True
        Me.btnCategorias.Location = New System.Drawing.Point(345, 123)
        Me.btnCategorias.Name = "btnCategorias"
        Me.btnCategorias.Size = New System.Drawing.Size(85, 23)
        Me.btnCategorias.TabIndex = 38
        '
        'ltbCategorias
        '
        Me.ltbCategorias.DisplayMember = "CategoriaArbol"
        Me.ltbCategorias.Location = New System.Drawing.Point(440, 123)
        Me.ltbCategorias.Name = "ltbCategorias"
        Me.ltbCategorias.Size = New System.Drawing.Size(300, 56)
        Me.ltbCategorias.TabIndex = 39
        '
        'lblTelefonos
        '
        Me.lblTelefonos.AutoSize = True
        Me.lblTelefonos.Text = "Teléfonos:"
        Me.lblTelefonos.Location = New System.Drawing.Point(345, 190)
        Me.lblTelefonos.Name = "lblTelefonos"
        Me.lblTelefonos.TabIndex = 40
        '
        'btnAddTel
        '
        Me.btnAddTel.Text = "Agregar"
        Me.btnAddTel.UseVisualStyleBackColor = True
        Me.btnAddTel.Location = New System.Drawing.Point(345, 207)
        Me.btnAddTel.Name = "btnAddTel"
        Me.btnAddTel.Size = New System.Drawing.Size(85, 23)
        Me.btnAddTel.TabIndex = 41
        '
        'btnEditTel
        '
        Me.btnEditTel.Text = "Modificar"
        Me.btnEditTel.UseVisualStyleBackColor = True
        Me.btnEditTel.Location = New System.Drawing.Point(345, 234)
        Me.btnEditTel.Name = "btnEditTel"
        Me.btnEditTel.Size = New System.Drawing.Size(85, 23)
        Me.btnEditTel.TabIndex = 42
        '
        'btnRemTel
        '
        Me.btnRemTel.Text = "Quitar"
        Me.btnRemTel.UseVisualStyleBackColor = True
        Me.btnRemTel.Location = New System.Drawing.Point(345, 261)
        Me.btnRemTel.Name = "btnRemTel"
        Me.btnRemTel.Size = New System.Drawing.Size(85, 23)
        Me.btnRemTel.TabIndex = 43
        '
        'dgvTelefonos
        '
        Me.dgvTelefonos.AllowUserToAddRows = False
        Me.dgvTelefonos.AllowUserToDeleteRows = False
        Me.dgvTelefonos.ReadOnly = True
        Me.dgvTelefonos.RowHeadersVisible = False
        Me.dgvTelefonos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTelefonos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTipo, Me.colCodArea, Me.colNumero})
        Me.dgvTelefonos.Location = New System.Drawing.Point(440, 187)
        Me.dgvTelefonos.Name = "dgvTelefonos"
        Me.dgvTelefonos.Size = New System.Drawing.Size(300, 100)
        Me.dgvTelefonos.TabIndex = 44
        '
        'lblMails
        '
        Me.lblMails.AutoSize = True
        Me.lblMails.Text = "Mails:"
        Me.lblMails.Location = New System.Drawing.Point(345, 300)
        Me.lblMails.Name = "lblMails"
        Me.lblMails.TabIndex = 45
        '
        'btnAddMail
        '
        Me.btnAddMail.Text = "Agregar"
        Me.btnAddMail.UseVisualStyleBackColor = True
        Me.btnAddMail.Location = New System.Drawing.Point(345, 317)
        Me.btnAddMail.Name = "btnAddMail"
        Me.btnAddMail.Size = New System.Drawing.Size(85, 23)
        Me.btnAddMail.TabIndex = 46
        '
        'btnRemMail
        '
        Me.btnRemMail.Text = "Quitar"
        Me.btnRemMail.UseVisualStyleBackColor = True
        Me.btnRemMail.Location = New System.Drawing.Point(345, 344)
        Me.btnRemMail.Name = "btnRemMail"
        Me.btnRemMail.Size = New System.Drawing.Size(85, 23)
        Me.btnRemMail.TabIndex = 47
        '
        'lbxMail
        '
        Me.lbxMail.DisplayMember = "v_email"
        Me.lbxMail.Location = New System.Drawing.Point(440, 297)
        Me.lbxMail.Name = "lbxMail"
        Me.lbxMail.Size = New System.Drawing.Size(300, 69)
        Me.lbxMail.TabIndex = 48
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Text = "Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        Me.BtnGuardar.Location = New System.Drawing.Point(560, 400)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(85, 25)
        Me.BtnGuardar.TabIndex = 49
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Text = "Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        Me.BtnCancelar.Location = New System.Drawing.Point(655, 400)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(85, 25)
        Me.BtnCancelar.TabIndex = 50
        '
        'colTipo
        '
        Me.colTipo.DataPropertyName = "tipo"
        Me.colTipo.HeaderText = "Tipo"
        Me.colTipo.Name = "colTipo"
        Me.colTipo.ReadOnly = True
        Me.colTipo.Width = 90
        '
        'colCodArea
        '
        Me.colCodArea.DataPropertyName = "cod_area"
        Me.colCodArea.HeaderText = "Cód. área"
        Me.colCodArea.Name = "colCodArea"
        Me.colCodArea.ReadOnly = True
        Me.colCodArea.Width = 70
        '
        'colNumero
        '
        Me.colNumero.DataPropertyName = "numero"
        Me.colNumero.HeaderText = "Número"
        Me.colNumero.Name = "colNumero"
        Me.colNumero.ReadOnly = True
        Me.colNumero.Width = 120
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FrmProveedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancelar
        Me.ClientSize = New System.Drawing.Size(754, 437)
        Me.Controls.Add(Me.lblApellido)
        Me.Controls.Add(Me.txtApellido)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.lblDocumento)
        Me.Controls.Add(Me.CbxTipoDoc)
        Me.Controls.Add(Me.txtDni)
        Me.Controls.Add(Me.lblCuil)
        Me.Controls.Add(Me.mtbCuil)
        Me.Controls.Add(Me.mtbRUC)
        Me.Controls.Add(Me.lblSexo)
        Me.Controls.Add(Me.CbxSexo)
        Me.Controls.Add(Me.lblEstadoCivil)
        Me.Controls.Add(Me.CbxEstadoCivil)
        Me.Controls.Add(Me.CheckBoxFechaNacimiento)
        Me.Controls.Add(Me.dtpFechaNac)
        Me.Controls.Add(Me.lblIva)
        Me.Controls.Add(Me.cbxIva)
        Me.Controls.Add(Me.lblDomicilio)
        Me.Controls.Add(Me.txtDomicilio)
        Me.Controls.Add(Me.lblPais)
        Me.Controls.Add(Me.Cbxpais)
        Me.Controls.Add(Me.lblProvincia)
        Me.Controls.Add(Me.CbxProvincia)
        Me.Controls.Add(Me.lblLocalidad)
        Me.Controls.Add(Me.CbxLocalidad)
        Me.Controls.Add(Me.lblObservaciones)
        Me.Controls.Add(Me.txtObservaciones)
        Me.Controls.Add(Me.lblRazonSocial)
        Me.Controls.Add(Me.txtRazonSocial)
        Me.Controls.Add(Me.lblFnombre)
        Me.Controls.Add(Me.txtFnombre)
        Me.Controls.Add(Me.lblLegajo)
        Me.Controls.Add(Me.txtLegajo)
        Me.Controls.Add(Me.lblCodigo)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.lblCondImpGan)
        Me.Controls.Add(Me.cbxCondImpGan)
        Me.Controls.Add(Me.btnCategorias)
        Me.Controls.Add(Me.ltbCategorias)
        Me.Controls.Add(Me.lblTelefonos)
        Me.Controls.Add(Me.btnAddTel)
        Me.Controls.Add(Me.btnEditTel)
        Me.Controls.Add(Me.btnRemTel)
        Me.Controls.Add(Me.dgvTelefonos)
        Me.Controls.Add(Me.lblMails)
        Me.Controls.Add(Me.btnAddMail)
        Me.Controls.Add(Me.btnRemMail)
        Me.Controls.Add(Me.lbxMail)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmProveedor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ficha Proveedor"
        CType(Me.dgvTelefonos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblApellido As System.Windows.Forms.Label
    Friend WithEvents txtApellido As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents lblDocumento As System.Windows.Forms.Label
    Friend WithEvents CbxTipoDoc As System.Windows.Forms.ComboBox
    Friend WithEvents txtDni As System.Windows.Forms.TextBox
    Friend WithEvents lblCuil As System.Windows.Forms.Label
    Friend WithEvents mtbCuil As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtbRUC As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblSexo As System.Windows.Forms.Label
    Friend WithEvents CbxSexo As System.Windows.Forms.ComboBox
    Friend WithEvents lblEstadoCivil As System.Windows.Forms.Label
    Friend WithEvents CbxEstadoCivil As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxFechaNacimiento As System.Windows.Forms.CheckBox
    Friend WithEvents dtpFechaNac As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblIva As System.Windows.Forms.Label
    Friend WithEvents cbxIva As System.Windows.Forms.ComboBox
    Friend WithEvents lblDomicilio As System.Windows.Forms.Label
    Friend WithEvents txtDomicilio As System.Windows.Forms.TextBox
    Friend WithEvents lblPais As System.Windows.Forms.Label
    Friend WithEvents Cbxpais As System.Windows.Forms.ComboBox
    Friend WithEvents lblProvincia As System.Windows.Forms.Label
    Friend WithEvents CbxProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents lblLocalidad As System.Windows.Forms.Label
    Friend WithEvents CbxLocalidad As System.Windows.Forms.ComboBox
    Friend WithEvents lblObservaciones As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents lblRazonSocial As System.Windows.Forms.Label
    Friend WithEvents txtRazonSocial As System.Windows.Forms.TextBox
    Friend WithEvents lblFnombre As System.Windows.Forms.Label
    Friend WithEvents txtFnombre As System.Windows.Forms.TextBox
    Friend WithEvents lblLegajo As System.Windows.Forms.Label
    Friend WithEvents txtLegajo As System.Windows.Forms.TextBox
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents lblCondImpGan As System.Windows.Forms.Label
    Friend WithEvents cbxCondImpGan As System.Windows.Forms.ComboBox
    Friend WithEvents btnCategorias As System.Windows.Forms.Button
    Friend WithEvents ltbCategorias As System.Windows.Forms.ListBox
    Friend WithEvents lblTelefonos As System.Windows.Forms.Label
    Friend WithEvents btnAddTel As System.Windows.Forms.Button
    Friend WithEvents btnEditTel As System.Windows.Forms.Button
    Friend WithEvents btnRemTel As System.Windows.Forms.Button
    Friend WithEvents dgvTelefonos As System.Windows.Forms.DataGridView
    Friend WithEvents lblMails As System.Windows.Forms.Label
    Friend WithEvents btnAddMail As System.Windows.Forms.Button
    Friend WithEvents btnRemMail As System.Windows.Forms.Button
    Friend WithEvents lbxMail As System.Windows.Forms.ListBox
    Friend WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents colTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCodArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
