<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmEntidad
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

    'Requerido por el Diseñador de Windows Forms; los formularios heredados también lo usan.
    Protected components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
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
        Me.txtCuil = New System.Windows.Forms.TextBox()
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
        Me.lblTelefonos = New System.Windows.Forms.Label()
        Me.dgvTelefonos = New System.Windows.Forms.DataGridView()
        Me.btnAddTel = New System.Windows.Forms.Button()
        Me.btnEditTel = New System.Windows.Forms.Button()
        Me.btnRemTel = New System.Windows.Forms.Button()
        Me.lblMails = New System.Windows.Forms.Label()
        Me.lbxMail = New System.Windows.Forms.ListBox()
        Me.btnAddMail = New System.Windows.Forms.Button()
        Me.btnRemMail = New System.Windows.Forms.Button()
        Me.PbFoto = New System.Windows.Forms.PictureBox()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.colTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCodArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colObservaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TelefonoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.dgvTelefonos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelefonoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblApellido
        '
        Me.lblApellido.Text = "Apellido:"
        Me.lblApellido.AutoSize = True
        Me.lblApellido.Location = New System.Drawing.Point(12, 15)
        Me.lblApellido.Name = "lblApellido"
        Me.lblApellido.Size = New System.Drawing.Size(85, 13)
        Me.lblApellido.TabIndex = 0
        '
        'txtApellido
        '
        Me.txtApellido.MaxLength = 100
        Me.txtApellido.Location = New System.Drawing.Point(100, 12)
        Me.txtApellido.Name = "txtApellido"
        Me.txtApellido.Size = New System.Drawing.Size(220, 20)
        Me.txtApellido.TabIndex = 1
        '
        'lblNombre
        '
        Me.lblNombre.Text = "Nombre:"
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(12, 39)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(85, 13)
        Me.lblNombre.TabIndex = 2
        '
        'txtNombre
        '
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Location = New System.Drawing.Point(100, 36)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(220, 20)
        Me.txtNombre.TabIndex = 3
        '
        'lblDocumento
        '
        Me.lblDocumento.Text = "Documento:"
        Me.lblDocumento.AutoSize = True
        Me.lblDocumento.Location = New System.Drawing.Point(12, 63)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(85, 13)
        Me.lblDocumento.TabIndex = 4
        '
        'CbxTipoDoc
        '
        Me.CbxTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxTipoDoc.Location = New System.Drawing.Point(100, 60)
        Me.CbxTipoDoc.Name = "CbxTipoDoc"
        Me.CbxTipoDoc.Size = New System.Drawing.Size(80, 21)
        Me.CbxTipoDoc.TabIndex = 5
        '
        'txtDni
        '
        Me.txtDni.MaxLength = 15
        Me.txtDni.Location = New System.Drawing.Point(185, 60)
        Me.txtDni.Name = "txtDni"
        Me.txtDni.Size = New System.Drawing.Size(135, 20)
        Me.txtDni.TabIndex = 6
        '
        'lblCuil
        '
        Me.lblCuil.Text = "CUIL/CUIT:"
        Me.lblCuil.AutoSize = True
        Me.lblCuil.Location = New System.Drawing.Point(12, 87)
        Me.lblCuil.Name = "lblCuil"
        Me.lblCuil.Size = New System.Drawing.Size(85, 13)
        Me.lblCuil.TabIndex = 7
        '
        'txtCuil
        '
        Me.txtCuil.MaxLength = 13
        Me.txtCuil.Location = New System.Drawing.Point(100, 84)
        Me.txtCuil.Name = "txtCuil"
        Me.txtCuil.Size = New System.Drawing.Size(110, 20)
        Me.txtCuil.TabIndex = 8
        '
        'lblSexo
        '
        Me.lblSexo.Text = "Sexo:"
        Me.lblSexo.AutoSize = True
        Me.lblSexo.Location = New System.Drawing.Point(12, 111)
        Me.lblSexo.Name = "lblSexo"
        Me.lblSexo.Size = New System.Drawing.Size(85, 13)
        Me.lblSexo.TabIndex = 9
        '
        'CbxSexo
        '
        Me.CbxSexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxSexo.Location = New System.Drawing.Point(100, 108)
        Me.CbxSexo.Name = "CbxSexo"
        Me.CbxSexo.Size = New System.Drawing.Size(110, 21)
        Me.CbxSexo.TabIndex = 10
        '
        'lblEstadoCivil
        '
        Me.lblEstadoCivil.Text = "Estado civil:"
        Me.lblEstadoCivil.AutoSize = True
        Me.lblEstadoCivil.Location = New System.Drawing.Point(12, 135)
        Me.lblEstadoCivil.Name = "lblEstadoCivil"
        Me.lblEstadoCivil.Size = New System.Drawing.Size(85, 13)
        Me.lblEstadoCivil.TabIndex = 11
        '
        'CbxEstadoCivil
        '
        Me.CbxEstadoCivil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxEstadoCivil.Location = New System.Drawing.Point(100, 132)
        Me.CbxEstadoCivil.Name = "CbxEstadoCivil"
        Me.CbxEstadoCivil.Size = New System.Drawing.Size(130, 21)
        Me.CbxEstadoCivil.TabIndex = 12
        '
        'CheckBoxFechaNacimiento
        '
        Me.CheckBoxFechaNacimiento.Text = "Fecha nac.:"
        Me.CheckBoxFechaNacimiento.UseVisualStyleBackColor = True
        Me.CheckBoxFechaNacimiento.Location = New System.Drawing.Point(12, 157)
        Me.CheckBoxFechaNacimiento.Name = "CheckBoxFechaNacimiento"
        Me.CheckBoxFechaNacimiento.Size = New System.Drawing.Size(85, 17)
        Me.CheckBoxFechaNacimiento.TabIndex = 13
        '
        'dtpFechaNac
        '
        Me.dtpFechaNac.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaNac.Enabled = False
        Me.dtpFechaNac.Location = New System.Drawing.Point(100, 156)
        Me.dtpFechaNac.Name = "dtpFechaNac"
        Me.dtpFechaNac.Size = New System.Drawing.Size(110, 20)
        Me.dtpFechaNac.TabIndex = 14
        '
        'lblIva
        '
        Me.lblIva.Text = "Condición IVA:"
        Me.lblIva.AutoSize = True
        Me.lblIva.Location = New System.Drawing.Point(12, 183)
        Me.lblIva.Name = "lblIva"
        Me.lblIva.Size = New System.Drawing.Size(85, 13)
        Me.lblIva.TabIndex = 15
        '
        'cbxIva
        '
        Me.cbxIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxIva.Location = New System.Drawing.Point(100, 180)
        Me.cbxIva.Name = "cbxIva"
        Me.cbxIva.Size = New System.Drawing.Size(220, 21)
        Me.cbxIva.TabIndex = 16
        '
        'lblDomicilio
        '
        Me.lblDomicilio.Text = "Domicilio:"
        Me.lblDomicilio.AutoSize = True
        Me.lblDomicilio.Location = New System.Drawing.Point(12, 207)
        Me.lblDomicilio.Name = "lblDomicilio"
        Me.lblDomicilio.Size = New System.Drawing.Size(85, 13)
        Me.lblDomicilio.TabIndex = 17
        '
        'txtDomicilio
        '
        Me.txtDomicilio.MaxLength = 200
        Me.txtDomicilio.Location = New System.Drawing.Point(100, 204)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Size = New System.Drawing.Size(330, 20)
        Me.txtDomicilio.TabIndex = 18
        '
        'lblPais
        '
        Me.lblPais.Text = "País:"
        Me.lblPais.AutoSize = True
        Me.lblPais.Location = New System.Drawing.Point(12, 231)
        Me.lblPais.Name = "lblPais"
        Me.lblPais.Size = New System.Drawing.Size(85, 13)
        Me.lblPais.TabIndex = 19
        '
        'Cbxpais
        '
        Me.Cbxpais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbxpais.DisplayMember = "nombre"
        Me.Cbxpais.ValueMember = "id"
        Me.Cbxpais.Location = New System.Drawing.Point(100, 228)
        Me.Cbxpais.Name = "Cbxpais"
        Me.Cbxpais.Size = New System.Drawing.Size(130, 21)
        Me.Cbxpais.TabIndex = 20
        '
        'lblProvincia
        '
        Me.lblProvincia.Text = "Provincia:"
        Me.lblProvincia.AutoSize = True
        Me.lblProvincia.Location = New System.Drawing.Point(236, 231)
        Me.lblProvincia.Name = "lblProvincia"
        Me.lblProvincia.Size = New System.Drawing.Size(60, 13)
        Me.lblProvincia.TabIndex = 21
        '
        'CbxProvincia
        '
        Me.CbxProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxProvincia.Location = New System.Drawing.Point(300, 228)
        Me.CbxProvincia.Name = "CbxProvincia"
        Me.CbxProvincia.Size = New System.Drawing.Size(130, 21)
        Me.CbxProvincia.TabIndex = 22
        '
        'lblLocalidad
        '
        Me.lblLocalidad.Text = "Localidad:"
        Me.lblLocalidad.AutoSize = True
        Me.lblLocalidad.Location = New System.Drawing.Point(12, 255)
        Me.lblLocalidad.Name = "lblLocalidad"
        Me.lblLocalidad.Size = New System.Drawing.Size(85, 13)
        Me.lblLocalidad.TabIndex = 23
        '
        'CbxLocalidad
        '
        Me.CbxLocalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxLocalidad.Location = New System.Drawing.Point(100, 252)
        Me.CbxLocalidad.Name = "CbxLocalidad"
        Me.CbxLocalidad.Size = New System.Drawing.Size(330, 21)
        Me.CbxLocalidad.TabIndex = 24
        '
        'lblObservaciones
        '
        Me.lblObservaciones.Text = "Observación:"
        Me.lblObservaciones.AutoSize = True
        Me.lblObservaciones.Location = New System.Drawing.Point(12, 279)
        Me.lblObservaciones.Name = "lblObservaciones"
        Me.lblObservaciones.Size = New System.Drawing.Size(85, 13)
        Me.lblObservaciones.TabIndex = 25
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Location = New System.Drawing.Point(100, 276)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(330, 36)
        Me.txtObservaciones.TabIndex = 26
        '
        'lblTelefonos
        '
        Me.lblTelefonos.Text = "Teléfonos:"
        Me.lblTelefonos.AutoSize = True
        Me.lblTelefonos.Location = New System.Drawing.Point(12, 318)
        Me.lblTelefonos.Name = "lblTelefonos"
        Me.lblTelefonos.Size = New System.Drawing.Size(85, 13)
        Me.lblTelefonos.TabIndex = 27
        '
        'dgvTelefonos
        '
        Me.dgvTelefonos.AllowUserToAddRows = False
        Me.dgvTelefonos.AllowUserToDeleteRows = False
        Me.dgvTelefonos.ReadOnly = True
        Me.dgvTelefonos.RowHeadersVisible = False
        Me.dgvTelefonos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTelefonos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTipo, Me.colCodArea, Me.colNumero, Me.colObservaciones})
        Me.dgvTelefonos.Location = New System.Drawing.Point(12, 334)
        Me.dgvTelefonos.Name = "dgvTelefonos"
        Me.dgvTelefonos.Size = New System.Drawing.Size(330, 90)
        Me.dgvTelefonos.TabIndex = 28
        '
        'btnAddTel
        '
        Me.btnAddTel.Text = "Agregar"
        Me.btnAddTel.UseVisualStyleBackColor = True
        Me.btnAddTel.Location = New System.Drawing.Point(350, 334)
        Me.btnAddTel.Name = "btnAddTel"
        Me.btnAddTel.Size = New System.Drawing.Size(80, 25)
        Me.btnAddTel.TabIndex = 29
        '
        'btnEditTel
        '
        Me.btnEditTel.Text = "Modificar"
        Me.btnEditTel.UseVisualStyleBackColor = True
        Me.btnEditTel.Location = New System.Drawing.Point(350, 362)
        Me.btnEditTel.Name = "btnEditTel"
        Me.btnEditTel.Size = New System.Drawing.Size(80, 25)
        Me.btnEditTel.TabIndex = 30
        '
        'btnRemTel
        '
        Me.btnRemTel.Text = "Quitar"
        Me.btnRemTel.UseVisualStyleBackColor = True
        Me.btnRemTel.Location = New System.Drawing.Point(350, 390)
        Me.btnRemTel.Name = "btnRemTel"
        Me.btnRemTel.Size = New System.Drawing.Size(80, 25)
        Me.btnRemTel.TabIndex = 31
        '
        'lblMails
        '
        Me.lblMails.Text = "E-mails:"
        Me.lblMails.AutoSize = True
        Me.lblMails.Location = New System.Drawing.Point(12, 430)
        Me.lblMails.Name = "lblMails"
        Me.lblMails.Size = New System.Drawing.Size(85, 13)
        Me.lblMails.TabIndex = 32
        '
        'lbxMail
        '
        Me.lbxMail.FormattingEnabled = True
        Me.lbxMail.DisplayMember = "v_email"
        Me.lbxMail.ValueMember = "id"
        Me.lbxMail.Location = New System.Drawing.Point(12, 446)
        Me.lbxMail.Name = "lbxMail"
        Me.lbxMail.Size = New System.Drawing.Size(330, 56)
        Me.lbxMail.TabIndex = 33
        '
        'btnAddMail
        '
        Me.btnAddMail.Text = "Agregar"
        Me.btnAddMail.UseVisualStyleBackColor = True
        Me.btnAddMail.Location = New System.Drawing.Point(350, 446)
        Me.btnAddMail.Name = "btnAddMail"
        Me.btnAddMail.Size = New System.Drawing.Size(80, 25)
        Me.btnAddMail.TabIndex = 34
        '
        'btnRemMail
        '
        Me.btnRemMail.Text = "Quitar"
        Me.btnRemMail.UseVisualStyleBackColor = True
        Me.btnRemMail.Location = New System.Drawing.Point(350, 474)
        Me.btnRemMail.Name = "btnRemMail"
        Me.btnRemMail.Size = New System.Drawing.Size(80, 25)
        Me.btnRemMail.TabIndex = 35
        '
        'PbFoto
        '
        Me.PbFoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PbFoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbFoto.TabStop = False
        Me.PbFoto.Location = New System.Drawing.Point(330, 12)
        Me.PbFoto.Name = "PbFoto"
        Me.PbFoto.Size = New System.Drawing.Size(100, 100)
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnGuardar.Text = "&Guardar"
        Me.BtnGuardar.UseVisualStyleBackColor = True
        Me.BtnGuardar.Location = New System.Drawing.Point(274, 527)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(75, 25)
        Me.BtnGuardar.TabIndex = 37
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancelar.Text = "&Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        Me.BtnCancelar.Location = New System.Drawing.Point(355, 527)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(75, 25)
        Me.BtnCancelar.TabIndex = 38
        '
        'colTipo
        '
        Me.colTipo.DataPropertyName = "tipo"
        Me.colTipo.HeaderText = "Tipo"
        Me.colTipo.Name = "colTipo"
        Me.colTipo.ReadOnly = True
        Me.colTipo.Width = 70
        '
        'colCodArea
        '
        Me.colCodArea.DataPropertyName = "cod_area"
        Me.colCodArea.HeaderText = "Área"
        Me.colCodArea.Name = "colCodArea"
        Me.colCodArea.ReadOnly = True
        Me.colCodArea.Width = 50
        '
        'colNumero
        '
        Me.colNumero.DataPropertyName = "numero"
        Me.colNumero.HeaderText = "Número"
        Me.colNumero.Name = "colNumero"
        Me.colNumero.ReadOnly = True
        Me.colNumero.Width = 90
        '
        'colObservaciones
        '
        Me.colObservaciones.DataPropertyName = "observaciones"
        Me.colObservaciones.HeaderText = "Observaciones"
        Me.colObservaciones.Name = "colObservaciones"
        Me.colObservaciones.ReadOnly = True
        Me.colObservaciones.Width = 120
        '
        'TelefonoBindingSource
        '
        Me.TelefonoBindingSource.DataSource = GetType(modEntities.telefono)
        '
        'FrmEntidad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancelar
        Me.ClientSize = New System.Drawing.Size(442, 562)
        Me.Controls.Add(Me.lblApellido)
        Me.Controls.Add(Me.txtApellido)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.lblDocumento)
        Me.Controls.Add(Me.CbxTipoDoc)
        Me.Controls.Add(Me.txtDni)
        Me.Controls.Add(Me.lblCuil)
        Me.Controls.Add(Me.txtCuil)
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
        Me.Controls.Add(Me.lblTelefonos)
        Me.Controls.Add(Me.dgvTelefonos)
        Me.Controls.Add(Me.btnAddTel)
        Me.Controls.Add(Me.btnEditTel)
        Me.Controls.Add(Me.btnRemTel)
        Me.Controls.Add(Me.lblMails)
        Me.Controls.Add(Me.lbxMail)
        Me.Controls.Add(Me.btnAddMail)
        Me.Controls.Add(Me.btnRemMail)
        Me.Controls.Add(Me.PbFoto)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmEntidad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ficha de la persona"
        CType(Me.dgvTelefonos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelefonoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents txtCuil As System.Windows.Forms.TextBox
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
    Friend WithEvents lblTelefonos As System.Windows.Forms.Label
    Friend WithEvents dgvTelefonos As System.Windows.Forms.DataGridView
    Friend WithEvents btnAddTel As System.Windows.Forms.Button
    Friend WithEvents btnEditTel As System.Windows.Forms.Button
    Friend WithEvents btnRemTel As System.Windows.Forms.Button
    Friend WithEvents lblMails As System.Windows.Forms.Label
    Friend WithEvents lbxMail As System.Windows.Forms.ListBox
    Friend WithEvents btnAddMail As System.Windows.Forms.Button
    Friend WithEvents btnRemMail As System.Windows.Forms.Button
    Friend WithEvents PbFoto As System.Windows.Forms.PictureBox
    Friend WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents colTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCodArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colObservaciones As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelefonoBindingSource As System.Windows.Forms.BindingSource
End Class
