<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCliente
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
        Me.lblDomicilio = New System.Windows.Forms.Label()
        Me.txtDomicilio = New System.Windows.Forms.TextBox()
        Me.lblTelefonos = New System.Windows.Forms.Label()
        Me.dgvTelefonos = New System.Windows.Forms.DataGridView()
        Me.colTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCodArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAddTel = New System.Windows.Forms.Button()
        Me.btnEditTel = New System.Windows.Forms.Button()
        Me.btnRemTel = New System.Windows.Forms.Button()
        Me.lblMails = New System.Windows.Forms.Label()
        Me.lbxMail = New System.Windows.Forms.ListBox()
        Me.btnAddMail = New System.Windows.Forms.Button()
        Me.btnRemMail = New System.Windows.Forms.Button()
        Me.lblSucursales = New System.Windows.Forms.Label()
        Me.dgvSucursales = New System.Windows.Forms.DataGridView()
        Me.colSucNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSucDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSucZona = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAddSucursal = New System.Windows.Forms.Button()
        Me.btnRemSucursal = New System.Windows.Forms.Button()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.bgsTelefonos = New System.Windows.Forms.BindingSource(Me.components)
        Me.bgsEmail = New System.Windows.Forms.BindingSource(Me.components)
        Me.bgsSucursales = New System.Windows.Forms.BindingSource(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.dgvTelefonos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSucursales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bgsTelefonos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bgsEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bgsSucursales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblApellido
        '
        Me.lblApellido.AutoSize = True
        Me.lblApellido.Location = New System.Drawing.Point(12, 15)
        Me.lblApellido.Name = "lblApellido"
        Me.lblApellido.Text = "Apellido"
        '
        'txtApellido
        '
        Me.txtApellido.Location = New System.Drawing.Point(110, 12)
        Me.txtApellido.Name = "txtApellido"
        Me.txtApellido.Size = New System.Drawing.Size(260, 20)
        Me.txtApellido.TabIndex = 0
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(400, 15)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(480, 12)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(260, 20)
        Me.txtNombre.TabIndex = 1
        '
        'lblDocumento
        '
        Me.lblDocumento.AutoSize = True
        Me.lblDocumento.Location = New System.Drawing.Point(12, 45)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Text = "Documento"
        '
        'CbxTipoDoc
        '
        Me.CbxTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxTipoDoc.Location = New System.Drawing.Point(110, 42)
        Me.CbxTipoDoc.Name = "CbxTipoDoc"
        Me.CbxTipoDoc.Size = New System.Drawing.Size(80, 21)
        Me.CbxTipoDoc.TabIndex = 2
        '
        'txtDni
        '
        Me.txtDni.Location = New System.Drawing.Point(195, 42)
        Me.txtDni.Name = "txtDni"
        Me.txtDni.Size = New System.Drawing.Size(175, 20)
        Me.txtDni.TabIndex = 3
        '
        'lblCuil
        '
        Me.lblCuil.AutoSize = True
        Me.lblCuil.Location = New System.Drawing.Point(400, 45)
        Me.lblCuil.Name = "lblCuil"
        Me.lblCuil.Text = "CUIL/CUIT"
        '
        'txtCuil
        '
        Me.txtCuil.Location = New System.Drawing.Point(480, 42)
        Me.txtCuil.Name = "txtCuil"
        Me.txtCuil.Size = New System.Drawing.Size(160, 20)
        Me.txtCuil.TabIndex = 4
        '
        'lblDomicilio
        '
        Me.lblDomicilio.AutoSize = True
        Me.lblDomicilio.Location = New System.Drawing.Point(12, 75)
        Me.lblDomicilio.Name = "lblDomicilio"
        Me.lblDomicilio.Text = "Domicilio"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.Location = New System.Drawing.Point(110, 72)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Size = New System.Drawing.Size(630, 20)
        Me.txtDomicilio.TabIndex = 5
        '
        'lblTelefonos
        '
        Me.lblTelefonos.AutoSize = True
        Me.lblTelefonos.Location = New System.Drawing.Point(12, 110)
        Me.lblTelefonos.Name = "lblTelefonos"
        Me.lblTelefonos.Text = "Teléfonos"
        '
        'dgvTelefonos
        '
        Me.dgvTelefonos.AllowUserToAddRows = False
        Me.dgvTelefonos.AllowUserToDeleteRows = False
        Me.dgvTelefonos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTipo, Me.colCodArea, Me.colNumero})
        Me.dgvTelefonos.Location = New System.Drawing.Point(12, 128)
        Me.dgvTelefonos.Name = "dgvTelefonos"
        Me.dgvTelefonos.ReadOnly = True
        Me.dgvTelefonos.RowHeadersVisible = False
        Me.dgvTelefonos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTelefonos.Size = New System.Drawing.Size(500, 150)
        Me.dgvTelefonos.TabIndex = 6
        '
        'colTipo
        '
        Me.colTipo.DataPropertyName = "tipo"
        Me.colTipo.HeaderText = "Tipo"
        Me.colTipo.Name = "colTipo"
        '
        'colCodArea
        '
        Me.colCodArea.DataPropertyName = "cod_area"
        Me.colCodArea.HeaderText = "Cód. Área"
        Me.colCodArea.Name = "colCodArea"
        '
        'colNumero
        '
        Me.colNumero.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colNumero.DataPropertyName = "numero"
        Me.colNumero.HeaderText = "Número"
        Me.colNumero.Name = "colNumero"
        '
        'btnAddTel
        '
        Me.btnAddTel.Location = New System.Drawing.Point(520, 128)
        Me.btnAddTel.Name = "btnAddTel"
        Me.btnAddTel.Size = New System.Drawing.Size(90, 23)
        Me.btnAddTel.TabIndex = 7
        Me.btnAddTel.Text = "Agregar"
        '
        'btnEditTel
        '
        Me.btnEditTel.Location = New System.Drawing.Point(520, 158)
        Me.btnEditTel.Name = "btnEditTel"
        Me.btnEditTel.Size = New System.Drawing.Size(90, 23)
        Me.btnEditTel.TabIndex = 8
        Me.btnEditTel.Text = "Modificar"
        '
        'btnRemTel
        '
        Me.btnRemTel.Location = New System.Drawing.Point(520, 188)
        Me.btnRemTel.Name = "btnRemTel"
        Me.btnRemTel.Size = New System.Drawing.Size(90, 23)
        Me.btnRemTel.TabIndex = 9
        Me.btnRemTel.Text = "Quitar"
        '
        'lblMails
        '
        Me.lblMails.AutoSize = True
        Me.lblMails.Location = New System.Drawing.Point(12, 290)
        Me.lblMails.Name = "lblMails"
        Me.lblMails.Text = "E-mails"
        '
        'lbxMail
        '
        Me.lbxMail.Location = New System.Drawing.Point(12, 308)
        Me.lbxMail.Name = "lbxMail"
        Me.lbxMail.Size = New System.Drawing.Size(500, 82)
        Me.lbxMail.TabIndex = 10
        '
        'btnAddMail
        '
        Me.btnAddMail.Location = New System.Drawing.Point(520, 308)
        Me.btnAddMail.Name = "btnAddMail"
        Me.btnAddMail.Size = New System.Drawing.Size(90, 23)
        Me.btnAddMail.TabIndex = 11
        Me.btnAddMail.Text = "Agregar"
        '
        'btnRemMail
        '
        Me.btnRemMail.Location = New System.Drawing.Point(520, 338)
        Me.btnRemMail.Name = "btnRemMail"
        Me.btnRemMail.Size = New System.Drawing.Size(90, 23)
        Me.btnRemMail.TabIndex = 12
        Me.btnRemMail.Text = "Quitar"
        '
        'lblSucursales
        '
        Me.lblSucursales.AutoSize = True
        Me.lblSucursales.Location = New System.Drawing.Point(12, 400)
        Me.lblSucursales.Name = "lblSucursales"
        Me.lblSucursales.Text = "Sucursales"
        '
        'dgvSucursales
        '
        Me.dgvSucursales.AllowUserToAddRows = False
        Me.dgvSucursales.AllowUserToDeleteRows = False
        Me.dgvSucursales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSucNombre, Me.colSucDireccion, Me.colSucZona})
        Me.dgvSucursales.Location = New System.Drawing.Point(12, 418)
        Me.dgvSucursales.Name = "dgvSucursales"
        Me.dgvSucursales.RowHeadersVisible = False
        Me.dgvSucursales.Size = New System.Drawing.Size(500, 150)
        Me.dgvSucursales.TabIndex = 13
        '
        'colSucNombre
        '
        Me.colSucNombre.DataPropertyName = "nombre"
        Me.colSucNombre.HeaderText = "Nombre"
        Me.colSucNombre.Name = "colSucNombre"
        '
        'colSucDireccion
        '
        Me.colSucDireccion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colSucDireccion.DataPropertyName = "direccion"
        Me.colSucDireccion.HeaderText = "Dirección"
        Me.colSucDireccion.Name = "colSucDireccion"
        '
        'colSucZona
        '
        Me.colSucZona.DataPropertyName = "vZonaNombre"
        Me.colSucZona.HeaderText = "Zona"
        Me.colSucZona.Name = "colSucZona"
        Me.colSucZona.ReadOnly = True
        '
        'btnAddSucursal
        '
        Me.btnAddSucursal.Location = New System.Drawing.Point(520, 418)
        Me.btnAddSucursal.Name = "btnAddSucursal"
        Me.btnAddSucursal.Size = New System.Drawing.Size(90, 23)
        Me.btnAddSucursal.TabIndex = 14
        Me.btnAddSucursal.Text = "Agregar"
        '
        'btnRemSucursal
        '
        Me.btnRemSucursal.Location = New System.Drawing.Point(520, 448)
        Me.btnRemSucursal.Name = "btnRemSucursal"
        Me.btnRemSucursal.Size = New System.Drawing.Size(90, 23)
        Me.btnRemSucursal.TabIndex = 15
        Me.btnRemSucursal.Text = "Quitar"
        '
        'BtnGuardar
        '
        Me.BtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnGuardar.Location = New System.Drawing.Point(620, 648)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(85, 25)
        Me.BtnGuardar.TabIndex = 16
        Me.BtnGuardar.Text = "Guardar"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancelar.CausesValidation = False
        Me.BtnCancelar.Location = New System.Drawing.Point(715, 648)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(85, 25)
        Me.BtnCancelar.TabIndex = 17
        Me.BtnCancelar.Text = "Cancelar"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FrmCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancelar
        Me.ClientSize = New System.Drawing.Size(813, 683)
        Me.Controls.Add(Me.lblApellido)
        Me.Controls.Add(Me.txtApellido)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.lblDocumento)
        Me.Controls.Add(Me.CbxTipoDoc)
        Me.Controls.Add(Me.txtDni)
        Me.Controls.Add(Me.lblCuil)
        Me.Controls.Add(Me.txtCuil)
        Me.Controls.Add(Me.lblDomicilio)
        Me.Controls.Add(Me.txtDomicilio)
        Me.Controls.Add(Me.lblTelefonos)
        Me.Controls.Add(Me.dgvTelefonos)
        Me.Controls.Add(Me.btnAddTel)
        Me.Controls.Add(Me.btnEditTel)
        Me.Controls.Add(Me.btnRemTel)
        Me.Controls.Add(Me.lblMails)
        Me.Controls.Add(Me.lbxMail)
        Me.Controls.Add(Me.btnAddMail)
        Me.Controls.Add(Me.btnRemMail)
        Me.Controls.Add(Me.lblSucursales)
        Me.Controls.Add(Me.dgvSucursales)
        Me.Controls.Add(Me.btnAddSucursal)
        Me.Controls.Add(Me.btnRemSucursal)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Name = "FrmCliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cliente"
        CType(Me.dgvTelefonos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSucursales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bgsTelefonos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bgsEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bgsSucursales, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents txtCuil As System.Windows.Forms.TextBox
    Friend WithEvents lblDomicilio As System.Windows.Forms.Label
    Friend WithEvents txtDomicilio As System.Windows.Forms.TextBox
    Friend WithEvents lblTelefonos As System.Windows.Forms.Label
    Friend WithEvents dgvTelefonos As System.Windows.Forms.DataGridView
    Friend WithEvents colTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCodArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAddTel As System.Windows.Forms.Button
    Friend WithEvents btnEditTel As System.Windows.Forms.Button
    Friend WithEvents btnRemTel As System.Windows.Forms.Button
    Friend WithEvents lblMails As System.Windows.Forms.Label
    Friend WithEvents lbxMail As System.Windows.Forms.ListBox
    Friend WithEvents btnAddMail As System.Windows.Forms.Button
    Friend WithEvents btnRemMail As System.Windows.Forms.Button
    Friend WithEvents lblSucursales As System.Windows.Forms.Label
    Friend WithEvents dgvSucursales As System.Windows.Forms.DataGridView
    Friend WithEvents colSucNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSucDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSucZona As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAddSucursal As System.Windows.Forms.Button
    Friend WithEvents btnRemSucursal As System.Windows.Forms.Button
    Friend WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents bgsTelefonos As System.Windows.Forms.BindingSource
    Friend WithEvents bgsEmail As System.Windows.Forms.BindingSource
    Friend WithEvents bgsSucursales As System.Windows.Forms.BindingSource
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
