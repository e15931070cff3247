Partial Class FrmAsociado
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentDatosPersonales()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAsociado))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblPais.Size = New System.Drawing.Size(32, 13)
        Me.lblPais.TabIndex = 74
        Me.lblPais.Text = "País:"
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(635, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 73
        Me.Label9.Text = "IVA:"
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(227, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 71
        Me.Label6.Text = "Nro:"
        Me.lblDocumento.AutoSize = True
        Me.lblDocumento.ForeColor = System.Drawing.Color.White
        Me.lblDocumento.Location = New System.Drawing.Point(27, 66)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(65, 13)
        Me.lblDocumento.TabIndex = 70
        Me.lblDocumento.Text = "Documento:"
        Me.lblEstadoCivil.AutoSize = True
        Me.lblEstadoCivil.ForeColor = System.Drawing.Color.White
        Me.lblEstadoCivil.Location = New System.Drawing.Point(27, 282)
        Me.lblEstadoCivil.Name = "lblEstadoCivil"
        Me.lblEstadoCivil.Size = New System.Drawing.Size(65, 13)
        Me.lblEstadoCivil.TabIndex = 69
        Me.lblEstadoCivil.Text = "Estado Civil:"
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(261, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Sexo:"
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(35, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = "Apellido/s:"
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(35, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "Nombre/s:"
        Me.chkFechaNacimiento.AccessibleName = "Fecha de Nacimiento"
        Me.chkFechaNacimiento.AutoSize = True
        Me.chkFechaNacimiento.Location = New System.Drawing.Point(230, 121)
        Me.chkFechaNacimiento.Name = "chkFechaNacimiento"
        Me.chkFechaNacimiento.Size = New System.Drawing.Size(15, 14)
        Me.chkFechaNacimiento.TabIndex = 6
        Me.chkFechaNacimiento.UseVisualStyleBackColor = True
        Me.txtExdomicilio.AccessibleName = "Ex Domicilio"
        Me.txtExdomicilio.Location = New System.Drawing.Point(105, 252)
        Me.txtExdomicilio.MaxLength = 57
        Me.txtExdomicilio.Name = "txtExdomicilio"
        Me.txtExdomicilio.Size = New System.Drawing.Size(309, 20)
        Me.txtExdomicilio.TabIndex = 19
        Me.lblExDomicilio.AutoSize = True
        Me.lblExDomicilio.ForeColor = System.Drawing.Color.White
        Me.lblExDomicilio.Location = New System.Drawing.Point(28, 255)
        Me.lblExDomicilio.Name = "lblExDomicilio"
        Me.lblExDomicilio.Size = New System.Drawing.Size(64, 13)
        Me.lblExDomicilio.TabIndex = 120
        Me.lblExDomicilio.Text = "ExDomicilio:"
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(7, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 13)
        Me.Label22.TabIndex = 132
        Me.Label22.Text = "Vendedor:"
        Me.cbxVendedor.AccessibleName = "Vendedor"
        Me.cbxVendedor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxVendedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxVendedor.Enabled = False
        Me.cbxVendedor.FormattingEnabled = True
        Me.cbxVendedor.Location = New System.Drawing.Point(70, 4)
        Me.cbxVendedor.Name = "cbxVendedor"
        Me.cbxVendedor.Size = New System.Drawing.Size(212, 21)
        Me.cbxVendedor.TabIndex = 38
        Me.dtpFechaCasamiento.AccessibleName = "Fecha de Aniversario"
        Me.dtpFechaCasamiento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaCasamiento.Location = New System.Drawing.Point(291, 279)
        Me.dtpFechaCasamiento.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaCasamiento.Name = "dtpFechaCasamiento"
        Me.dtpFechaCasamiento.Size = New System.Drawing.Size(106, 20)
        Me.dtpFechaCasamiento.TabIndex = 22
        Me.lstMail.AccessibleName = "Lisa de Emails"
        Me.lstMail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstMail.BackColor = System.Drawing.Color.Gainsboro
        Me.lstMail.ContextMenuStrip = Me.cmtMail
        Me.lstMail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMail.FormattingEnabled = True
        Me.lstMail.Location = New System.Drawing.Point(493, 33)
        Me.lstMail.Name = "lstMail"
        Me.lstMail.Size = New System.Drawing.Size(226, 43)
        Me.lstMail.TabIndex = 33
        Me.cmtMail.AccessibleName = "Emails"
        Me.cmtMail.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmtMail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnMailModificar})
        Me.cmtMail.Name = "cmtMail"
        Me.cmtMail.Size = New System.Drawing.Size(126, 26)
        Me.btnMailModificar.AccessibleName = "Modificar email"
        Me.btnMailModificar.Name = "btnMailModificar"
        Me.btnMailModificar.Size = New System.Drawing.Size(125, 22)
        Me.btnMailModificar.Text = "Modificar"
        Me.tmrBuscar.Interval = 5000
        Me.cbxIva.AccessibleName = "Condicion de IVA"
        Me.cbxIva.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxIva.DropDownWidth = 150
        Me.cbxIva.FormattingEnabled = True
        Me.cbxIva.Location = New System.Drawing.Point(666, 6)
        Me.cbxIva.Name = "cbxIva"
        Me.cbxIva.Size = New System.Drawing.Size(93, 21)
        Me.cbxIva.TabIndex = 31
        Me.cbxProfesion.AccessibleName = "Profesion"
        Me.cbxProfesion.DropDownWidth = 320
        Me.cbxProfesion.FormattingEnabled = True
        Me.cbxProfesion.Location = New System.Drawing.Point(105, 333)
        Me.cbxProfesion.Name = "cbxProfesion"
        Me.cbxProfesion.Size = New System.Drawing.Size(189, 21)
        Me.cbxProfesion.TabIndex = 25
        Me.chkTelefono.AccessibleName = "Telefonos"
        Me.chkTelefono.AutoSize = True
        Me.chkTelefono.Checked = True
        Me.chkTelefono.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTelefono.ForeColor = System.Drawing.Color.White
        Me.chkTelefono.Location = New System.Drawing.Point(9, 387)
        Me.chkTelefono.Name = "chkTelefono"
        Me.chkTelefono.Size = New System.Drawing.Size(76, 17)
        Me.chkTelefono.TabIndex = 27
        Me.chkTelefono.Text = "Teléfonos:"
        Me.chkTelefono.UseVisualStyleBackColor = True
        Me.chkMail.AccessibleName = "Emails"
        Me.chkMail.AutoSize = True
        Me.chkMail.Checked = True
        Me.chkMail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMail.ForeColor = System.Drawing.Color.White
        Me.chkMail.Location = New System.Drawing.Point(438, 33)
        Me.chkMail.Name = "chkMail"
        Me.chkMail.Size = New System.Drawing.Size(48, 17)
        Me.chkMail.TabIndex = 32
        Me.chkMail.Text = "Mail:"
        Me.chkMail.UseVisualStyleBackColor = True
        Me.lklNacimiento.AccessibleDescription = "Nacimiento"
        Me.lklNacimiento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lklNacimiento.LinkColor = System.Drawing.Color.LightSteelBlue
        Me.lklNacimiento.Location = New System.Drawing.Point(6, 120)
        Me.lklNacimiento.Name = "lklNacimiento"
        Me.lklNacimiento.Size = New System.Drawing.Size(47, 13)
        Me.lklNacimiento.TabIndex = 6
        Me.lklNacimiento.TabStop = True
        Me.lklNacimiento.Text = "Nacim"
        Me.lklNacimiento.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lklNacimiento.VisitedLinkColor = System.Drawing.Color.LightSteelBlue
        Me.lklCumpleaños.AccessibleName = "Cumpleaños"
        Me.lklCumpleaños.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lklCumpleaños.LinkColor = System.Drawing.Color.LightSteelBlue
        Me.lklCumpleaños.Location = New System.Drawing.Point(59, 121)
        Me.lklCumpleaños.Name = "lklCumpleaños"
        Me.lklCumpleaños.Size = New System.Drawing.Size(47, 13)
        Me.lklCumpleaños.TabIndex = 7
        Me.lklCumpleaños.TabStop = True
        Me.lklCumpleaños.Text = "Cumpl"
        Me.lklCumpleaños.VisitedLinkColor = System.Drawing.Color.LightSteelBlue
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(50, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(9, 13)
        Me.Label8.TabIndex = 79
        Me.Label8.Text = "|"
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(91, 120)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(10, 13)
        Me.Label26.TabIndex = 79
        Me.Label26.Text = ":"
        Me.nudDia.Location = New System.Drawing.Point(106, 117)
        Me.nudDia.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.nudDia.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDia.Name = "nudDia"
        Me.nudDia.Size = New System.Drawing.Size(37, 20)
        Me.nudDia.TabIndex = 8
        Me.nudDia.Value = New Decimal(New Integer() {31, 0, 0, 0})
        Me.nudDia.Visible = False
        Me.nudMes.Location = New System.Drawing.Point(162, 117)
        Me.nudMes.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudMes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMes.Name = "nudMes"
        Me.nudMes.Size = New System.Drawing.Size(37, 20)
        Me.nudMes.TabIndex = 10
        Me.nudMes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMes.Visible = False
        Me.lblSepCumpl.AutoSize = True
        Me.lblSepCumpl.ForeColor = System.Drawing.Color.White
        Me.lblSepCumpl.Location = New System.Drawing.Point(146, 121)
        Me.lblSepCumpl.Name = "lblSepCumpl"
        Me.lblSepCumpl.Size = New System.Drawing.Size(12, 13)
        Me.lblSepCumpl.TabIndex = 9
        Me.lblSepCumpl.Text = "/"
        Me.lblSepCumpl.Visible = False
        Me.tbcAsociado.AccessibleName = "Datos del Cliente"
        Me.tbcAsociado.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcAsociado.Controls.Add(Me.tabAsociado)
        Me.tbcAsociado.Controls.Add(Me.tabRelaciones)
        Me.tbcAsociado.Controls.Add(Me.tabDatosComple)
        Me.tbcAsociado.Controls.Add(Me.TabDatosNutricionales)
        Me.tbcAsociado.Controls.Add(Me.TabFidelizacion)
        Me.tbcAsociado.Location = New System.Drawing.Point(5, 3)
        Me.tbcAsociado.Name = "tbcAsociado"
        Me.tbcAsociado.SelectedIndex = 0
        Me.tbcAsociado.Size = New System.Drawing.Size(775, 563)
        Me.tbcAsociado.TabIndex = 0
        Me.tabAsociado.AccessibleName = "Informacion del  Cliente"
        Me.tabAsociado.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.tabAsociado.Controls.Add(Me.btnAutorizarBloquearCliente)
        Me.tabAsociado.Controls.Add(Me.spcLegajo)
        Me.tabAsociado.Controls.Add(Me.lblRUC)
        Me.tabAsociado.Controls.Add(Me.mtbRUC)
        Me.tabAsociado.Controls.Add(Me.lbliibb)
        Me.tabAsociado.Controls.Add(Me.cbxiibb)
        Me.tabAsociado.Controls.Add(Me.btnBuscarCuit)
        Me.tabAsociado.Controls.Add(Me.btnAutorizaCredito)
        Me.tabAsociado.Controls.Add(Me.btnMailBajar)
        Me.tabAsociado.Controls.Add(Me.btnMailSubir)
        Me.tabAsociado.Controls.Add(Me.lblImporteCuota)
        Me.tabAsociado.Controls.Add(Me.spcCobradorObserv)
        Me.tabAsociado.Controls.Add(Me.btnModificarCuota)
        Me.tabAsociado.Controls.Add(Me.chkCategoria)
        Me.tabAsociado.Controls.Add(Me.lblCategoria)
        Me.tabAsociado.Controls.Add(Me.cbxCategoria)
        Me.tabAsociado.Controls.Add(Me.lblEdad)
        Me.tabAsociado.Controls.Add(Me.lnkEdad)
        Me.tabAsociado.Controls.Add(Me.txtApellido)
        Me.tabAsociado.Controls.Add(Me.Label3)
        Me.tabAsociado.Controls.Add(Me.lblPais)
        Me.tabAsociado.Controls.Add(Me.nudMes)
        Me.tabAsociado.Controls.Add(Me.Label9)
        Me.tabAsociado.Controls.Add(Me.nudDia)
        Me.tabAsociado.Controls.Add(Me.Label1)
        Me.tabAsociado.Controls.Add(Me.lklCumpleaños)
        Me.tabAsociado.Controls.Add(Me.lblDocumento)
        Me.tabAsociado.Controls.Add(Me.lklNacimiento)
        Me.tabAsociado.Controls.Add(Me.btnBloqueoSucursal)
        Me.tabAsociado.Controls.Add(Me.dtpFechaNacimiento)
        Me.tabAsociado.Controls.Add(Me.cbxIva)
        Me.tabAsociado.Controls.Add(Me.Label8)
        Me.tabAsociado.Controls.Add(Me.btoDelMail)
        Me.tabAsociado.Controls.Add(Me.Label26)
        Me.tabAsociado.Controls.Add(Me.btoAddMail)
        Me.tabAsociado.Controls.Add(Me.Label6)
        Me.tabAsociado.Controls.Add(Me.lstMail)
        Me.tabAsociado.Controls.Add(Me.Label11)
        Me.tabAsociado.Controls.Add(Me.dtpFechaCasamiento)
        Me.tabAsociado.Controls.Add(Me.Label2)
        Me.tabAsociado.Controls.Add(Me.lblNroLegajo)
        Me.tabAsociado.Controls.Add(Me.lblSepCumpl)
        Me.tabAsociado.Controls.Add(Me.cbxSexo)
        Me.tabAsociado.Controls.Add(Me.Label12)
        Me.tabAsociado.Controls.Add(Me.Label14)
        Me.tabAsociado.Controls.Add(Me.cbxSucursal)
        Me.tabAsociado.Controls.Add(Me.lblEstadoCivil)
        Me.tabAsociado.Controls.Add(Me.Label23)
        Me.tabAsociado.Controls.Add(Me.cbxProvincia)
        Me.tabAsociado.Controls.Add(Me.cbxLocalidad)
        Me.tabAsociado.Controls.Add(Me.txtCupo)
        Me.tabAsociado.Controls.Add(Me.txtDomicilio)
        Me.tabAsociado.Controls.Add(Me.Label21)
        Me.tabAsociado.Controls.Add(Me.lblCUIL)
        Me.tabAsociado.Controls.Add(Me.cbxOcupacion)
        Me.tabAsociado.Controls.Add(Me.txtNombre)
        Me.tabAsociado.Controls.Add(Me.cbxProfesion)
        Me.tabAsociado.Controls.Add(Me.dtpFechaAlta)
        Me.tabAsociado.Controls.Add(Me.Label24)
        Me.tabAsociado.Controls.Add(Me.Label16)
        Me.tabAsociado.Controls.Add(Me.CheckBoxAniversario)
        Me.tabAsociado.Controls.Add(Me.chkMail)
        Me.tabAsociado.Controls.Add(Me.txtExdomicilio)
        Me.tabAsociado.Controls.Add(Me.cbxPais)
        Me.tabAsociado.Controls.Add(Me.lblDomicilioLaboral)
        Me.tabAsociado.Controls.Add(Me.Label25)
        Me.tabAsociado.Controls.Add(Me.gbxFoto)
        Me.tabAsociado.Controls.Add(Me.Label69)
        Me.tabAsociado.Controls.Add(Me.chkTelefono)
        Me.tabAsociado.Controls.Add(Me.lblExDomicilio)
        Me.tabAsociado.Controls.Add(Me.txtDocumento)
        Me.tabAsociado.Controls.Add(Me.DGVlst_Telefono)
        Me.tabAsociado.Controls.Add(Me.Label70)
        Me.tabAsociado.Controls.Add(Me.cbxTipoDocumento)
        Me.tabAsociado.Controls.Add(Me.mtbCuil)
        Me.tabAsociado.Controls.Add(Me.chkFechaNacimiento)
        Me.tabAsociado.Controls.Add(Me.txtDomicilioLaboral1)
        Me.tabAsociado.Controls.Add(Me.cbxEstado)
        Me.tabAsociado.Controls.Add(Me.cbxEstadoCivil)
        Me.tabAsociado.Controls.Add(Me.pnlFechaBloqueo)
        Me.tabAsociado.Controls.Add(Me.chkBloquearCliente)
        Me.tabAsociado.Location = New System.Drawing.Point(4, 22)
        Me.tabAsociado.Name = "tabAsociado"
        Me.tabAsociado.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAsociado.Size = New System.Drawing.Size(767, 537)
        Me.tabAsociado.TabIndex = 0
        Me.tabAsociado.Text = "Asociado"
        Me.btnAutorizarBloquearCliente.AccessibleName = "Autorización bloquear cliente"
        Me.btnAutorizarBloquearCliente.Image = CType(resources.GetObject("btnAutorizarBloquearCliente.Image"), System.Drawing.Image)
        Me.btnAutorizarBloquearCliente.Location = New System.Drawing.Point(438, 122)
        Me.btnAutorizarBloquearCliente.Name = "btnAutorizarBloquearCliente"
        Me.btnAutorizarBloquearCliente.Size = New System.Drawing.Size(24, 24)
        Me.btnAutorizarBloquearCliente.TabIndex = 153
        Me.btnAutorizarBloquearCliente.UseVisualStyleBackColor = True
        Me.chkBloquearCliente.AccessibleName = "Bloquear cliente"
        Me.chkBloquearCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkBloquearCliente.AutoSize = True
        Me.chkBloquearCliente.ForeColor = System.Drawing.SystemColors.Control
        Me.chkBloquearCliente.Location = New System.Drawing.Point(463, 128)
        Me.chkBloquearCliente.Name = "chkBloquearCliente"
        Me.chkBloquearCliente.Size = New System.Drawing.Size(102, 17)
        Me.chkBloquearCliente.TabIndex = 149
        Me.chkBloquearCliente.Text = "Bloquear cliente"
        Me.chkBloquearCliente.UseVisualStyleBackColor = True
        Me.spcLegajo.IsSplitterFixed = True
        Me.spcLegajo.Location = New System.Drawing.Point(100, 83)
        Me.spcLegajo.Name = "spcLegajo"
        '
        'spcLegajo.Panel1
        '
        Me.spcLegajo.Panel1.Controls.Add(Me.txtPrefijoLegajo)
        '
        'spcLegajo.Panel2
        '
        Me.spcLegajo.Panel2.Controls.Add(Me.btnAutorizarEditLegajo)
        Me.spcLegajo.Panel2.Controls.Add(Me.txtLegajo)
        Me.spcLegajo.Size = New System.Drawing.Size(145, 32)
        Me.spcLegajo.SplitterDistance = 29
        Me.spcLegajo.SplitterWidth = 1
        Me.spcLegajo.TabIndex = 148
        Me.txtPrefijoLegajo.AccessibleName = "Numero de Legajo"
        Me.txtPrefijoLegajo.Location = New System.Drawing.Point(6, 7)
        Me.txtPrefijoLegajo.MaxLength = 11
        Me.txtPrefijoLegajo.Name = "txtPrefijoLegajo"
        Me.txtPrefijoLegajo.Size = New System.Drawing.Size(28, 20)
        Me.txtPrefijoLegajo.TabIndex = 149
        Me.btnAutorizarEditLegajo.Image = CType(resources.GetObject("btnAutorizarEditLegajo.Image"), System.Drawing.Image)
        Me.btnAutorizarEditLegajo.Location = New System.Drawing.Point(78, 4)
        Me.btnAutorizarEditLegajo.Name = "btnAutorizarEditLegajo"
        Me.btnAutorizarEditLegajo.Size = New System.Drawing.Size(24, 24)
        Me.btnAutorizarEditLegajo.TabIndex = 149
        Me.btnAutorizarEditLegajo.UseVisualStyleBackColor = True
        Me.lblRUC.AutoSize = True
        Me.lblRUC.ForeColor = System.Drawing.Color.White
        Me.lblRUC.Location = New System.Drawing.Point(460, 18)
        Me.lblRUC.Name = "lblRUC"
        Me.lblRUC.Size = New System.Drawing.Size(33, 13)
        Me.lblRUC.TabIndex = 146
        Me.lblRUC.Text = "RUC:"
        Me.mtbRUC.Location = New System.Drawing.Point(501, 12)
        Me.mtbRUC.Mask = "########-#"
        Me.mtbRUC.Name = "mtbRUC"
        Me.mtbRUC.Size = New System.Drawing.Size(81, 20)
        Me.mtbRUC.TabIndex = 147
        Me.lbliibb.AutoSize = True
        Me.lbliibb.ForeColor = System.Drawing.Color.White
        Me.lbliibb.Location = New System.Drawing.Point(608, 184)
        Me.lbliibb.Name = "lbliibb"
        Me.lbliibb.Size = New System.Drawing.Size(33, 13)
        Me.lbliibb.TabIndex = 145
        Me.lbliibb.Text = "IIBB: "
        Me.cbxiibb.AccessibleName = "Condicion Ingresos Brutos"
        Me.cbxiibb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxiibb.FormattingEnabled = True
        Me.cbxiibb.Location = New System.Drawing.Point(642, 180)
        Me.cbxiibb.Name = "cbxiibb"
        Me.cbxiibb.Size = New System.Drawing.Size(118, 21)
        Me.cbxiibb.TabIndex = 144
        Me.btnBuscarCuit.AccessibleName = "Buscar Cuil"
        Me.btnBuscarCuit.Image = My.Resources.Resources.buscar
        Me.btnBuscarCuit.Location = New System.Drawing.Point(603, 4)
        Me.btnBuscarCuit.Name = "btnBuscarCuit"
        Me.btnBuscarCuit.Size = New System.Drawing.Size(26, 23)
        Me.btnBuscarCuit.TabIndex = 143
        Me.ToolTip1.SetToolTip(Me.btnBuscarCuit, "Buscar Cuil/Cuit en los registros de Afip")
        Me.btnBuscarCuit.UseVisualStyleBackColor = True
        Me.btnAutorizaCredito.AccessibleName = "Autorizar Credito"
        Me.btnAutorizaCredito.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAutorizaCredito.Image = CType(resources.GetObject("btnAutorizaCredito.Image"), System.Drawing.Image)
        Me.btnAutorizaCredito.Location = New System.Drawing.Point(592, 91)
        Me.btnAutorizaCredito.Name = "btnAutorizaCredito"
        Me.btnAutorizaCredito.Size = New System.Drawing.Size(24, 24)
        Me.btnAutorizaCredito.TabIndex = 142
        Me.btnAutorizaCredito.UseVisualStyleBackColor = True
        Me.btnMailBajar.AccessibleName = "Ordenar email - Abajo"
        Me.btnMailBajar.Location = New System.Drawing.Point(464, 71)
        Me.btnMailBajar.Name = "btnMailBajar"
        Me.btnMailBajar.Size = New System.Drawing.Size(22, 18)
        Me.btnMailBajar.TabIndex = 141
        Me.ToolTip1.SetToolTip(Me.btnMailBajar, "Bajar")
        Me.btnMailBajar.UseVisualStyleBackColor = True
        Me.btnMailSubir.AccessibleName = "Ordenar email - Arriba"
        Me.btnMailSubir.Location = New System.Drawing.Point(464, 51)
        Me.btnMailSubir.Name = "btnMailSubir"
        Me.btnMailSubir.Size = New System.Drawing.Size(22, 18)
        Me.btnMailSubir.TabIndex = 141
        Me.ToolTip1.SetToolTip(Me.btnMailSubir, "Subir")
        Me.btnMailSubir.UseVisualStyleBackColor = True
        Me.lblImporteCuota.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblImporteCuota.AutoEllipsis = True
        Me.lblImporteCuota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteCuota.Location = New System.Drawing.Point(627, 98)
        Me.lblImporteCuota.Name = "lblImporteCuota"
        Me.lblImporteCuota.Size = New System.Drawing.Size(93, 13)
        Me.lblImporteCuota.TabIndex = 140
        Me.lblImporteCuota.Text = "Cuota: $0"
        Me.lblImporteCuota.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.spcCobradorObserv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spcCobradorObserv.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.spcCobradorObserv.IsSplitterFixed = True
        Me.spcCobradorObserv.Location = New System.Drawing.Point(423, 204)
        Me.spcCobradorObserv.Name = "spcCobradorObserv"
        Me.spcCobradorObserv.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcCobradorObserv.Panel1
        '
        Me.spcCobradorObserv.Panel1.Controls.Add(Me.cbxVendedor)
        Me.spcCobradorObserv.Panel1.Controls.Add(Me.Label22)
        Me.spcCobradorObserv.Panel1.Controls.Add(Me.btnBloqueoVendedor)
        '
        'spcCobradorObserv.Panel2
        '
        Me.spcCobradorObserv.Panel2.Controls.Add(Me.Label18)
        Me.spcCobradorObserv.Panel2.Controls.Add(Me.txtObservaciones)
        Me.spcCobradorObserv.Size = New System.Drawing.Size(338, 151)
        Me.spcCobradorObserv.SplitterDistance = 30
        Me.spcCobradorObserv.TabIndex = 139
        Me.btnBloqueoVendedor.AccessibleName = "Autorizar Cambiar Vendedor"
        Me.btnBloqueoVendedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBloqueoVendedor.Image = CType(resources.GetObject("btnBloqueoVendedor.Image"), System.Drawing.Image)
        Me.btnBloqueoVendedor.Location = New System.Drawing.Point(288, 3)
        Me.btnBloqueoVendedor.Name = "btnBloqueoVendedor"
        Me.btnBloqueoVendedor.Size = New System.Drawing.Size(24, 24)
        Me.btnBloqueoVendedor.TabIndex = 40
        Me.btnBloqueoVendedor.UseVisualStyleBackColor = True
        Me.btnModificarCuota.AccessibleName = "Modificar Cuota"
        Me.btnModificarCuota.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModificarCuota.Location = New System.Drawing.Point(726, 88)
        Me.btnModificarCuota.Name = "btnModificarCuota"
        Me.btnModificarCuota.Size = New System.Drawing.Size(33, 32)
        Me.btnModificarCuota.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.btnModificarCuota, "Modificar Cuota Societaria")
        Me.btnModificarCuota.UseVisualStyleBackColor = True
        Me.chkCategoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCategoria.AutoSize = True
        Me.chkCategoria.Location = New System.Drawing.Point(744, 157)
        Me.chkCategoria.Name = "chkCategoria"
        Me.chkCategoria.Size = New System.Drawing.Size(15, 14)
        Me.chkCategoria.TabIndex = 138
        Me.chkCategoria.UseVisualStyleBackColor = True
        Me.lblCategoria.AutoSize = True
        Me.lblCategoria.ForeColor = System.Drawing.Color.White
        Me.lblCategoria.Location = New System.Drawing.Point(429, 158)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(57, 13)
        Me.lblCategoria.TabIndex = 137
        Me.lblCategoria.Text = "Categoría:"
        Me.cbxCategoria.AccessibleName = "Catagoria del Cliente"
        Me.cbxCategoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCategoria.Enabled = False
        Me.cbxCategoria.FormattingEnabled = True
        Me.cbxCategoria.Location = New System.Drawing.Point(493, 155)
        Me.cbxCategoria.Name = "cbxCategoria"
        Me.cbxCategoria.Size = New System.Drawing.Size(245, 21)
        Me.cbxCategoria.TabIndex = 136
        Me.lblEdad.AutoSize = True
        Me.lblEdad.ForeColor = System.Drawing.Color.White
        Me.lblEdad.Location = New System.Drawing.Point(107, 122)
        Me.lblEdad.Name = "lblEdad"
        Me.lblEdad.Size = New System.Drawing.Size(31, 13)
        Me.lblEdad.TabIndex = 135
        Me.lblEdad.Text = "edad"
        Me.lnkEdad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkEdad.LinkColor = System.Drawing.Color.LightSteelBlue
        Me.lnkEdad.Location = New System.Drawing.Point(7, 133)
        Me.lnkEdad.Name = "lnkEdad"
        Me.lnkEdad.Size = New System.Drawing.Size(40, 18)
        Me.lnkEdad.TabIndex = 134
        Me.lnkEdad.TabStop = True
        Me.lnkEdad.Text = "Edad"
        Me.lnkEdad.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lnkEdad.VisitedLinkColor = System.Drawing.Color.LightSteelBlue
        Me.btnBloqueoSucursal.Image = CType(resources.GetObject("btnBloqueoSucursal.Image"), System.Drawing.Image)
        Me.btnBloqueoSucursal.Location = New System.Drawing.Point(300, 304)
        Me.btnBloqueoSucursal.Name = "btnBloqueoSucursal"
        Me.btnBloqueoSucursal.Size = New System.Drawing.Size(24, 24)
        Me.btnBloqueoSucursal.TabIndex = 24
        Me.btnBloqueoSucursal.UseVisualStyleBackColor = True
        Me.btoDelMail.AccessibleName = "Quitar Email"
        Me.btoDelMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btoDelMail.Image = CType(resources.GetObject("btoDelMail.Image"), System.Drawing.Image)
        Me.btoDelMail.Location = New System.Drawing.Point(725, 60)
        Me.btoDelMail.Name = "btoDelMail"
        Me.btoDelMail.Size = New System.Drawing.Size(36, 23)
        Me.btoDelMail.TabIndex = 35
        Me.btoDelMail.UseVisualStyleBackColor = True
        Me.btoAddMail.AccessibleName = "Agregar Email"
        Me.btoAddMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btoAddMail.Image = CType(resources.GetObject("btoAddMail.Image"), System.Drawing.Image)
        Me.btoAddMail.Location = New System.Drawing.Point(725, 33)
        Me.btoAddMail.Name = "btoAddMail"
        Me.btoAddMail.Size = New System.Drawing.Size(36, 23)
        Me.btoAddMail.TabIndex = 34
        Me.btoAddMail.UseVisualStyleBackColor = True
        Me.pnlFechaBloqueo.Controls.Add(Me.lblApartirDe)
        Me.pnlFechaBloqueo.Controls.Add(Me.dtpFechaBloqueo)
        Me.pnlFechaBloqueo.Location = New System.Drawing.Point(558, 118)
        Me.pnlFechaBloqueo.Name = "pnlFechaBloqueo"
        Me.pnlFechaBloqueo.Size = New System.Drawing.Size(188, 30)
        Me.pnlFechaBloqueo.TabIndex = 152
        Me.lblApartirDe.AccessibleName = "a partir de"
        Me.lblApartirDe.AutoSize = True
        Me.lblApartirDe.ForeColor = System.Drawing.Color.White
        Me.lblApartirDe.Location = New System.Drawing.Point(1, 11)
        Me.lblApartirDe.Name = "lblApartirDe"
        Me.lblApartirDe.Size = New System.Drawing.Size(56, 13)
        Me.lblApartirDe.TabIndex = 151
        Me.lblApartirDe.Text = "a partir del"
        Me.dtpFechaBloqueo.AccessibleName = "Fecha de bloque del cliente"
        Me.dtpFechaBloqueo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaBloqueo.Location = New System.Drawing.Point(57, 7)
        Me.dtpFechaBloqueo.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaBloqueo.Name = "dtpFechaBloqueo"
        Me.dtpFechaBloqueo.Size = New System.Drawing.Size(106, 20)
        Me.dtpFechaBloqueo.TabIndex = 150
        Me.tabRelaciones.AccessibleName = "Vinculos o relaciones del cliente"
        Me.tabRelaciones.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.tabRelaciones.Controls.Add(Me.gbxEjemploRelacion)
        Me.tabRelaciones.Controls.Add(Me.gbxEditarVinculos)
        Me.tabRelaciones.Controls.Add(Me.GroupBox6)
        Me.tabRelaciones.Location = New System.Drawing.Point(4, 22)
        Me.tabRelaciones.Name = "tabRelaciones"
        Me.tabRelaciones.Padding = New System.Windows.Forms.Padding(3)
        Me.tabRelaciones.Size = New System.Drawing.Size(767, 537)
        Me.tabRelaciones.TabIndex = 2
        Me.tabRelaciones.Text = "Relaciones"
        Me.gbxEjemploRelacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxEjemploRelacion.Controls.Add(Me.lblEjemploRelacion)
        Me.gbxEjemploRelacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxEjemploRelacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxEjemploRelacion.Location = New System.Drawing.Point(444, 174)
        Me.gbxEjemploRelacion.Name = "gbxEjemploRelacion"
        Me.gbxEjemploRelacion.Size = New System.Drawing.Size(317, 100)
        Me.gbxEjemploRelacion.TabIndex = 63
        Me.gbxEjemploRelacion.TabStop = False
        Me.gbxEjemploRelacion.Text = "Ejemplo:"
        Me.lblEjemploRelacion.AccessibleName = "Ejemplo de vinculo o relacion"
        Me.lblEjemploRelacion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEjemploRelacion.ForeColor = System.Drawing.Color.White
        Me.lblEjemploRelacion.Location = New System.Drawing.Point(6, 23)
        Me.lblEjemploRelacion.Name = "lblEjemploRelacion"
        Me.lblEjemploRelacion.Size = New System.Drawing.Size(305, 68)
        Me.lblEjemploRelacion.TabIndex = 0
        Me.lblEjemploRelacion.Text = "La entidad APELLIDO Y NOMBRE es HIJO/A de la entidad APELLIDO Y NOMBRE"
        Me.gbxEditarVinculos.AccessibleName = "Seccion editar vinculos"
        Me.gbxEditarVinculos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxEditarVinculos.Controls.Add(Me.lblEntidadRelacion)
        Me.gbxEditarVinculos.Controls.Add(Me.lblEntidadBuscada)
        Me.gbxEditarVinculos.Controls.Add(Me.btnBuscar)
        Me.gbxEditarVinculos.Controls.Add(Me.cbxTipoRelacion)
        Me.gbxEditarVinculos.Controls.Add(Me.btnAgregarRelacion)
        Me.gbxEditarVinculos.Controls.Add(Me.btnCancelarRelacion)
        Me.gbxEditarVinculos.Controls.Add(Me.Label74)
        Me.gbxEditarVinculos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxEditarVinculos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxEditarVinculos.Location = New System.Drawing.Point(444, 6)
        Me.gbxEditarVinculos.Name = "gbxEditarVinculos"
        Me.gbxEditarVinculos.Size = New System.Drawing.Size(317, 149)
        Me.gbxEditarVinculos.TabIndex = 62
        Me.gbxEditarVinculos.TabStop = False
        Me.gbxEditarVinculos.Text = "Editar Vínculos"
        Me.lblEntidadRelacion.AccessibleName = "Entidad"
        Me.lblEntidadRelacion.AutoSize = True
        Me.lblEntidadRelacion.ForeColor = System.Drawing.Color.White
        Me.lblEntidadRelacion.Location = New System.Drawing.Point(3, 42)
        Me.lblEntidadRelacion.Name = "lblEntidadRelacion"
        Me.lblEntidadRelacion.Size = New System.Drawing.Size(54, 13)
        Me.lblEntidadRelacion.TabIndex = 64
        Me.lblEntidadRelacion.Text = "Entidad:"
        Me.lblEntidadBuscada.AccessibleName = "Apellido y Nombre"
        Me.lblEntidadBuscada.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEntidadBuscada.AutoEllipsis = True
        Me.lblEntidadBuscada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEntidadBuscada.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntidadBuscada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblEntidadBuscada.Location = New System.Drawing.Point(57, 39)
        Me.lblEntidadBuscada.Name = "lblEntidadBuscada"
        Me.lblEntidadBuscada.Size = New System.Drawing.Size(254, 45)
        Me.lblEntidadBuscada.TabIndex = 63
        Me.lblEntidadBuscada.Text = "Apellido y Nombre"
        Me.btnBuscar.AccessibleName = "Buscar Persona"
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.ForeColor = System.Drawing.Color.Black
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuscar.Location = New System.Drawing.Point(181, 13)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(126, 23)
        Me.btnBuscar.TabIndex = 10
        Me.btnBuscar.Text = "Buscar Personas"
        Me.btnBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBuscar.UseVisualStyleBackColor = True
        Me.cbxTipoRelacion.AccessibleName = "Tipo de Vinculo"
        Me.cbxTipoRelacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTipoRelacion.FormattingEnabled = True
        Me.cbxTipoRelacion.Location = New System.Drawing.Point(111, 93)
        Me.cbxTipoRelacion.Name = "cbxTipoRelacion"
        Me.cbxTipoRelacion.Size = New System.Drawing.Size(196, 21)
        Me.cbxTipoRelacion.TabIndex = 20
        Me.btnAgregarRelacion.AccessibleName = "Agregar Relacion o Vinculo"
        Me.btnAgregarRelacion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarRelacion.ForeColor = System.Drawing.Color.Black
        Me.btnAgregarRelacion.Image = CType(resources.GetObject("btnAgregarRelacion.Image"), System.Drawing.Image)
        Me.btnAgregarRelacion.Location = New System.Drawing.Point(216, 120)
        Me.btnAgregarRelacion.Name = "btnAgregarRelacion"
        Me.btnAgregarRelacion.Size = New System.Drawing.Size(34, 23)
        Me.btnAgregarRelacion.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.btnAgregarRelacion, "Confirmar")
        Me.btnAgregarRelacion.UseVisualStyleBackColor = True
        Me.btnCancelarRelacion.AccessibleName = "Quitar Relacion o Vinculo"
        Me.btnCancelarRelacion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarRelacion.ForeColor = System.Drawing.Color.Black
        Me.btnCancelarRelacion.Image = CType(resources.GetObject("btnCancelarRelacion.Image"), System.Drawing.Image)
        Me.btnCancelarRelacion.Location = New System.Drawing.Point(265, 120)
        Me.btnCancelarRelacion.Name = "btnCancelarRelacion"
        Me.btnCancelarRelacion.Size = New System.Drawing.Size(34, 23)
        Me.btnCancelarRelacion.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.btnCancelarRelacion, "Cancelar")
        Me.btnCancelarRelacion.UseVisualStyleBackColor = True
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(3, 96)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(99, 13)
        Me.Label74.TabIndex = 48
        Me.Label74.Text = "Tipo de Vínculo:"
        Me.GroupBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.dgvPersonasRelacionadas)
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(431, 531)
        Me.GroupBox6.TabIndex = 61
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Vínculos del Asociado"
        Me.dgvPersonasRelacionadas.AccessibleName = "Vinculos Cliente"
        Me.dgvPersonasRelacionadas.AllowUserToAddRows = False
        Me.dgvPersonasRelacionadas.AllowUserToDeleteRows = False
        Me.dgvPersonasRelacionadas.AllowUserToOrderColumns = True
        Me.dgvPersonasRelacionadas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvPersonasRelacionadas.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPersonasRelacionadas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPersonasRelacionadas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPersonasRelacionadas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Apellido, Me.DataGridViewTextBoxColumn1, Me.aniversario, Me.cumpleanios})
        Me.dgvPersonasRelacionadas.ContextMenuStrip = Me.cmsRelaciones
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPersonasRelacionadas.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvPersonasRelacionadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPersonasRelacionadas.GridColor = System.Drawing.Color.White
        Me.dgvPersonasRelacionadas.Location = New System.Drawing.Point(3, 17)
        Me.dgvPersonasRelacionadas.Name = "dgvPersonasRelacionadas"
        Me.dgvPersonasRelacionadas.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPersonasRelacionadas.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPersonasRelacionadas.RowHeadersVisible = False
        Me.dgvPersonasRelacionadas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPersonasRelacionadas.Size = New System.Drawing.Size(425, 511)
        Me.dgvPersonasRelacionadas.TabIndex = 54
        Me.Apellido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Apellido.DataPropertyName = "AyN"
        Me.Apellido.HeaderText = "Apellido"
        Me.Apellido.Name = "Apellido"
        Me.Apellido.ReadOnly = True
        Me.Apellido.Width = 77
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "relacion"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Vínculos"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 79
        Me.aniversario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.aniversario.DataPropertyName = "Cumpleanios"
        Me.aniversario.HeaderText = "Cumpleaños"
        Me.aniversario.Name = "aniversario"
        Me.aniversario.ReadOnly = True
        Me.aniversario.Width = 103
        Me.cumpleanios.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cumpleanios.DataPropertyName = "Aniversario"
        Me.cumpleanios.HeaderText = "Aniversario"
        Me.cumpleanios.Name = "cumpleanios"
        Me.cumpleanios.ReadOnly = True
        Me.cumpleanios.Width = 97
        Me.cmsRelaciones.AccessibleName = "Relaciones o vinculos"
        Me.cmsRelaciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnQuitarRelacion, Me.btnModificarRelacion, Me.btnModificarDatos})
        Me.cmsRelaciones.Name = "cmsRelaciones"
        Me.cmsRelaciones.Size = New System.Drawing.Size(174, 70)
        Me.btnQuitarRelacion.AccessibleName = "Quitar"
        Me.btnQuitarRelacion.Name = "btnQuitarRelacion"
        Me.btnQuitarRelacion.Size = New System.Drawing.Size(173, 22)
        Me.btnQuitarRelacion.Text = "Quitar"
        Me.btnModificarRelacion.AccessibleName = "Modificar"
        Me.btnModificarRelacion.Name = "btnModificarRelacion"
        Me.btnModificarRelacion.Size = New System.Drawing.Size(173, 22)
        Me.btnModificarRelacion.Text = "Modificar Relación"
        Me.btnModificarDatos.Name = "btnModificarDatos"
        Me.btnModificarDatos.Size = New System.Drawing.Size(173, 22)
        Me.btnModificarDatos.Text = "Modificar Datos"
        Me.tabDatosComple.AccessibleName = "Datos complementarios del cliente"
        Me.tabDatosComple.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.tabDatosComple.Controls.Add(Me.gbxAutorizacion)
        Me.tabDatosComple.Controls.Add(Me.gbxDatosPropietario)
        Me.tabDatosComple.Controls.Add(Me.gbxCuentasBancarias)
        Me.tabDatosComple.Controls.Add(Me.gbxCreditos)
        Me.tabDatosComple.Controls.Add(Me.gbxDatosLaborales)
        Me.tabDatosComple.Controls.Add(Me.gbxResidencia)
        Me.tabDatosComple.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDatosComple.Location = New System.Drawing.Point(4, 22)
        Me.tabDatosComple.Name = "tabDatosComple"
        Me.tabDatosComple.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDatosComple.Size = New System.Drawing.Size(767, 537)
        Me.tabDatosComple.TabIndex = 1
        Me.tabDatosComple.Text = "Datos Complementarios"
        Me.gbxAutorizacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxAutorizacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gbxAutorizacion.Controls.Add(Me.chkAutoriza)
        Me.gbxAutorizacion.Controls.Add(Me.lblAutoriza)
        Me.gbxAutorizacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxAutorizacion.Location = New System.Drawing.Point(7, 370)
        Me.gbxAutorizacion.Name = "gbxAutorizacion"
        Me.gbxAutorizacion.Size = New System.Drawing.Size(347, 44)
        Me.gbxAutorizacion.TabIndex = 4
        Me.gbxAutorizacion.TabStop = False
        Me.gbxAutorizacion.Text = "Autorización"
        Me.chkAutoriza.AccessibleName = "Autoriza a la empresa a dar referencias comerciales suyas a otros comercios"
        Me.chkAutoriza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAutoriza.AutoSize = True
        Me.chkAutoriza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkAutoriza.Location = New System.Drawing.Point(321, 15)
        Me.chkAutoriza.Name = "chkAutoriza"
        Me.chkAutoriza.Size = New System.Drawing.Size(15, 14)
        Me.chkAutoriza.TabIndex = 0
        Me.chkAutoriza.UseVisualStyleBackColor = True
        Me.lblAutoriza.AccessibleName = "Autorizar"
        Me.lblAutoriza.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAutoriza.AutoEllipsis = True
        Me.lblAutoriza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblAutoriza.ForeColor = System.Drawing.Color.White
        Me.lblAutoriza.Location = New System.Drawing.Point(7, 12)
        Me.lblAutoriza.Name = "lblAutoriza"
        Me.lblAutoriza.Size = New System.Drawing.Size(331, 28)
        Me.lblAutoriza.TabIndex = 4
        Me.lblAutoriza.Text = "¿Autoriza a la empresa a dar referencias comerciales suyas a otros comercios?"
        Me.lblAutoriza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.gbxDatosPropietario.AccessibleName = "Seccion datos del propietario"
        Me.gbxDatosPropietario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxDatosPropietario.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gbxDatosPropietario.Controls.Add(Me.txtValor)
        Me.gbxDatosPropietario.Controls.Add(Me.Label83)
        Me.gbxDatosPropietario.Controls.Add(Me.txtPatente)
        Me.gbxDatosPropietario.Controls.Add(Me.Label84)
        Me.gbxDatosPropietario.Controls.Add(Me.txtModelo)
        Me.gbxDatosPropietario.Controls.Add(Me.cbxTipoPropiedadRodado)
        Me.gbxDatosPropietario.Controls.Add(Me.txtMarca)
        Me.gbxDatosPropietario.Controls.Add(Me.txtAyNAcreedorHipotecario)
        Me.gbxDatosPropietario.Controls.Add(Me.Label80)
        Me.gbxDatosPropietario.Controls.Add(Me.Label81)
        Me.gbxDatosPropietario.Controls.Add(Me.Label82)
        Me.gbxDatosPropietario.Controls.Add(Me.txtGravamen2)
        Me.gbxDatosPropietario.Controls.Add(Me.txtGravamen1)
        Me.gbxDatosPropietario.Controls.Add(Me.txtRentaMensual2)
        Me.gbxDatosPropietario.Controls.Add(Me.txtRentaMensual1)
        Me.gbxDatosPropietario.Controls.Add(Me.txtValor2)
        Me.gbxDatosPropietario.Controls.Add(Me.txtValor1)
        Me.gbxDatosPropietario.Controls.Add(Me.txtUbicacion2)
        Me.gbxDatosPropietario.Controls.Add(Me.txtUbicacion1)
        Me.gbxDatosPropietario.Controls.Add(Me.Label79)
        Me.gbxDatosPropietario.Controls.Add(Me.Label89)
        Me.gbxDatosPropietario.Controls.Add(Me.Label87)
        Me.gbxDatosPropietario.Controls.Add(Me.Label85)
        Me.gbxDatosPropietario.Controls.Add(Me.Label88)
        Me.gbxDatosPropietario.Controls.Add(Me.Label86)
        Me.gbxDatosPropietario.Controls.Add(Me.Label63)
        Me.gbxDatosPropietario.Controls.Add(Me.Label78)
        Me.gbxDatosPropietario.Controls.Add(Me.Label76)
        Me.gbxDatosPropietario.Controls.Add(Me.Label75)
        Me.gbxDatosPropietario.Controls.Add(Me.cbxTipoPropietario)
        Me.gbxDatosPropietario.Controls.Add(Me.cbxTipoPropiedad)
        Me.gbxDatosPropietario.Controls.Add(Me.Label27)
        Me.gbxDatosPropietario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxDatosPropietario.Location = New System.Drawing.Point(360, 164)
        Me.gbxDatosPropietario.Name = "gbxDatosPropietario"
        Me.gbxDatosPropietario.Size = New System.Drawing.Size(376, 250)
        Me.gbxDatosPropietario.TabIndex = 3
        Me.gbxDatosPropietario.TabStop = False
        Me.gbxDatosPropietario.Text = "Datos de Propietario"
        Me.txtValor.AccessibleName = "Valor"
        Me.txtValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValor.Location = New System.Drawing.Point(61, 218)
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(84, 20)
        Me.txtValor.TabIndex = 15
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Location = New System.Drawing.Point(6, 221)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(40, 13)
        Me.Label83.TabIndex = 98
        Me.Label83.Text = "Valor:$"
        Me.txtPatente.AccessibleName = "Patente"
        Me.txtPatente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPatente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtPatente.Location = New System.Drawing.Point(273, 187)
        Me.txtPatente.Name = "txtPatente"
        Me.txtPatente.Size = New System.Drawing.Size(94, 20)
        Me.txtPatente.TabIndex = 14
        Me.Label84.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Location = New System.Drawing.Point(220, 190)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(47, 13)
        Me.Label84.TabIndex = 96
        Me.Label84.Text = "Patente:"
        Me.txtModelo.AccessibleName = "Modelo"
        Me.txtModelo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtModelo.Location = New System.Drawing.Point(60, 187)
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Size = New System.Drawing.Size(154, 20)
        Me.txtModelo.TabIndex = 13
        Me.cbxTipoPropiedadRodado.AccessibleName = "Tipo de propiedad del rodado"
        Me.cbxTipoPropiedadRodado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxTipoPropiedadRodado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTipoPropiedadRodado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxTipoPropiedadRodado.FormattingEnabled = True
        Me.cbxTipoPropiedadRodado.Location = New System.Drawing.Point(220, 156)
        Me.cbxTipoPropiedadRodado.Name = "cbxTipoPropiedadRodado"
        Me.cbxTipoPropiedadRodado.Size = New System.Drawing.Size(147, 21)
        Me.cbxTipoPropiedadRodado.TabIndex = 12
        Me.txtMarca.AccessibleName = "Rodado Marca"
        Me.txtMarca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMarca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtMarca.Location = New System.Drawing.Point(94, 156)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Size = New System.Drawing.Size(120, 20)
        Me.txtMarca.TabIndex = 11
        Me.txtAyNAcreedorHipotecario.AccessibleName = "Nombre  del Acreedor Hipotecario"
        Me.txtAyNAcreedorHipotecario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAyNAcreedorHipotecario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtAyNAcreedorHipotecario.Location = New System.Drawing.Point(125, 125)
        Me.txtAyNAcreedorHipotecario.Name = "txtAyNAcreedorHipotecario"
        Me.txtAyNAcreedorHipotecario.Size = New System.Drawing.Size(242, 20)
        Me.txtAyNAcreedorHipotecario.TabIndex = 10
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(6, 190)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(45, 13)
        Me.Label80.TabIndex = 91
        Me.Label80.Text = "Modelo:"
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(7, 158)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(81, 13)
        Me.Label81.TabIndex = 90
        Me.Label81.Text = "Rodado Marca:"
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Location = New System.Drawing.Point(6, 128)
        Me.Label82.Name = "Label82"
    End Sub

End Class
