Partial Class FrmAsociado
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentDatosCrediticios()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAsociado))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label82.Size = New System.Drawing.Size(110, 13)
        Me.Label82.TabIndex = 89
        Me.Label82.Text = "Acreedor Hipotecario:"
        Me.txtGravamen2.AccessibleName = "Gravamen segunda ubicacion"
        Me.txtGravamen2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGravamen2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtGravamen2.Location = New System.Drawing.Point(316, 88)
        Me.txtGravamen2.Name = "txtGravamen2"
        Me.txtGravamen2.Size = New System.Drawing.Size(51, 20)
        Me.txtGravamen2.TabIndex = 9
        Me.txtGravamen1.AccessibleName = "Gravamen"
        Me.txtGravamen1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGravamen1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtGravamen1.Location = New System.Drawing.Point(316, 63)
        Me.txtGravamen1.Name = "txtGravamen1"
        Me.txtGravamen1.Size = New System.Drawing.Size(51, 20)
        Me.txtGravamen1.TabIndex = 5
        Me.txtRentaMensual2.AccessibleName = "Valor renta mensual segunda ubicacion"
        Me.txtRentaMensual2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRentaMensual2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtRentaMensual2.Location = New System.Drawing.Point(247, 88)
        Me.txtRentaMensual2.Name = "txtRentaMensual2"
        Me.txtRentaMensual2.Size = New System.Drawing.Size(51, 20)
        Me.txtRentaMensual2.TabIndex = 8
        Me.txtRentaMensual1.AccessibleName = "Renta mensual"
        Me.txtRentaMensual1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRentaMensual1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtRentaMensual1.Location = New System.Drawing.Point(247, 63)
        Me.txtRentaMensual1.Name = "txtRentaMensual1"
        Me.txtRentaMensual1.Size = New System.Drawing.Size(51, 20)
        Me.txtRentaMensual1.TabIndex = 4
        Me.txtValor2.AccessibleName = "Valor segunda ubicacion"
        Me.txtValor2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValor2.Location = New System.Drawing.Point(177, 88)
        Me.txtValor2.Name = "txtValor2"
        Me.txtValor2.Size = New System.Drawing.Size(51, 20)
        Me.txtValor2.TabIndex = 7
        Me.txtValor1.AccessibleName = "Valor"
        Me.txtValor1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValor1.Location = New System.Drawing.Point(177, 63)
        Me.txtValor1.Name = "txtValor1"
        Me.txtValor1.Size = New System.Drawing.Size(51, 20)
        Me.txtValor1.TabIndex = 3
        Me.txtUbicacion2.AccessibleName = "Segunda ubicacion"
        Me.txtUbicacion2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUbicacion2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtUbicacion2.Location = New System.Drawing.Point(22, 94)
        Me.txtUbicacion2.Name = "txtUbicacion2"
        Me.txtUbicacion2.Size = New System.Drawing.Size(135, 20)
        Me.txtUbicacion2.TabIndex = 6
        Me.txtUbicacion1.AccessibleName = "Ubicacion"
        Me.txtUbicacion1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUbicacion1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtUbicacion1.Location = New System.Drawing.Point(22, 63)
        Me.txtUbicacion1.Name = "txtUbicacion1"
        Me.txtUbicacion1.Size = New System.Drawing.Size(135, 20)
        Me.txtUbicacion1.TabIndex = 2
        Me.Label79.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(313, 45)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(56, 13)
        Me.Label79.TabIndex = 52
        Me.Label79.Text = "Gravamen"
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Location = New System.Drawing.Point(7, 92)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(16, 13)
        Me.Label89.TabIndex = 50
        Me.Label89.Text = "2-"
        Me.Label87.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Location = New System.Drawing.Point(163, 92)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(13, 13)
        Me.Label87.TabIndex = 50
        Me.Label87.Text = "$"
        Me.Label85.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Location = New System.Drawing.Point(236, 92)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(13, 13)
        Me.Label85.TabIndex = 50
        Me.Label85.Text = "$"
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Location = New System.Drawing.Point(7, 66)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(16, 13)
        Me.Label88.TabIndex = 50
        Me.Label88.Text = "1-"
        Me.Label86.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Location = New System.Drawing.Point(163, 66)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(13, 13)
        Me.Label86.TabIndex = 50
        Me.Label86.Text = "$"
        Me.Label63.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(236, 66)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(13, 13)
        Me.Label63.TabIndex = 50
        Me.Label63.Text = "$"
        Me.Label78.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(233, 45)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(79, 13)
        Me.Label78.TabIndex = 50
        Me.Label78.Text = "Renta Mensual"
        Me.Label76.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(187, 45)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(31, 13)
        Me.Label76.TabIndex = 48
        Me.Label76.Text = "Valor"
        Me.Label75.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(56, 45)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(55, 13)
        Me.Label75.TabIndex = 47
        Me.Label75.Text = "Ubicación"
        Me.cbxTipoPropietario.AccessibleName = "Tipo Propietario"
        Me.cbxTipoPropietario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTipoPropietario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxTipoPropietario.FormattingEnabled = True
        Me.cbxTipoPropietario.Location = New System.Drawing.Point(227, 17)
        Me.cbxTipoPropietario.Name = "cbxTipoPropietario"
        Me.cbxTipoPropietario.Size = New System.Drawing.Size(140, 21)
        Me.cbxTipoPropietario.TabIndex = 1
        Me.cbxTipoPropiedad.AccessibleName = "Tipo de Propiedad"
        Me.cbxTipoPropiedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxTipoPropiedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTipoPropiedad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxTipoPropiedad.FormattingEnabled = True
        Me.cbxTipoPropiedad.Location = New System.Drawing.Point(110, 17)
        Me.cbxTipoPropiedad.Name = "cbxTipoPropiedad"
        Me.cbxTipoPropiedad.Size = New System.Drawing.Size(111, 21)
        Me.cbxTipoPropiedad.TabIndex = 0
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(7, 20)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(97, 13)
        Me.Label27.TabIndex = 43
        Me.Label27.Text = "Tipo de Propiedad:"
        Me.gbxCuentasBancarias.AccessibleName = "Seccion cuentas bancarias"
        Me.gbxCuentasBancarias.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbxCuentasBancarias.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gbxCuentasBancarias.Controls.Add(Me.lbxCuentaBancaria)
        Me.gbxCuentasBancarias.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxCuentasBancarias.Location = New System.Drawing.Point(7, 8)
        Me.gbxCuentasBancarias.Name = "gbxCuentasBancarias"
        Me.gbxCuentasBancarias.Size = New System.Drawing.Size(283, 150)
        Me.gbxCuentasBancarias.TabIndex = 0
        Me.gbxCuentasBancarias.TabStop = False
        Me.gbxCuentasBancarias.Text = "Cuentas Bancarias"
        Me.lbxCuentaBancaria.AccessibleName = "Cuentas Bancarias"
        Me.lbxCuentaBancaria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbxCuentaBancaria.BackColor = System.Drawing.Color.Gainsboro
        Me.lbxCuentaBancaria.ContextMenuStrip = Me.cmsCuentaBancaria
        Me.lbxCuentaBancaria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxCuentaBancaria.FormattingEnabled = True
        Me.lbxCuentaBancaria.Location = New System.Drawing.Point(9, 19)
        Me.lbxCuentaBancaria.Name = "lbxCuentaBancaria"
        Me.lbxCuentaBancaria.Size = New System.Drawing.Size(268, 82)
        Me.lbxCuentaBancaria.TabIndex = 0
        Me.cmsCuentaBancaria.AccessibleName = "Cuestas Bancarias"
        Me.cmsCuentaBancaria.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsCuentaBancaria.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCtaBancNueva, Me.btnCtaBancModificar, Me.btnCtaBancEliminar})
        Me.cmsCuentaBancaria.Name = "cmtCuentaBancaria"
        Me.cmsCuentaBancaria.Size = New System.Drawing.Size(130, 82)
        Me.btnCtaBancNueva.AccessibleName = "Nuevo"
        Me.btnCtaBancNueva.Image = CType(resources.GetObject("btnCtaBancNueva.Image"), System.Drawing.Image)
        Me.btnCtaBancNueva.Name = "btnCtaBancNueva"
        Me.btnCtaBancNueva.Size = New System.Drawing.Size(129, 26)
        Me.btnCtaBancNueva.Text = "Nuevo"
        Me.btnCtaBancModificar.AccessibleName = "Modificar"
        Me.btnCtaBancModificar.Image = CType(resources.GetObject("btnCtaBancModificar.Image"), System.Drawing.Image)
        Me.btnCtaBancModificar.Name = "btnCtaBancModificar"
        Me.btnCtaBancModificar.Size = New System.Drawing.Size(129, 26)
        Me.btnCtaBancModificar.Text = "Modificar"
        Me.btnCtaBancEliminar.AccessibleName = "Eliminar"
        Me.btnCtaBancEliminar.Image = CType(resources.GetObject("btnCtaBancEliminar.Image"), System.Drawing.Image)
        Me.btnCtaBancEliminar.Name = "btnCtaBancEliminar"
        Me.btnCtaBancEliminar.Size = New System.Drawing.Size(129, 26)
        Me.btnCtaBancEliminar.Text = "Eliminar"
        Me.gbxCreditos.AccessibleName = "Seccion Creditos: referencias comerciales o casas donde tuvo credito"
        Me.gbxCreditos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxCreditos.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gbxCreditos.Controls.Add(Me.Label29)
        Me.gbxCreditos.Controls.Add(Me.Label32)
        Me.gbxCreditos.Controls.Add(Me.Label34)
        Me.gbxCreditos.Controls.Add(Me.Label35)
        Me.gbxCreditos.Controls.Add(Me.Label39)
        Me.gbxCreditos.Controls.Add(Me.Label40)
        Me.gbxCreditos.Controls.Add(Me.Label47)
        Me.gbxCreditos.Controls.Add(Me.Label48)
        Me.gbxCreditos.Controls.Add(Me.txtContacto3)
        Me.gbxCreditos.Controls.Add(Me.txtTEParticular3)
        Me.gbxCreditos.Controls.Add(Me.txtDomicilio3)
        Me.gbxCreditos.Controls.Add(Me.txtCasa3)
        Me.gbxCreditos.Controls.Add(Me.txtContacto2)
        Me.gbxCreditos.Controls.Add(Me.txtTEParticular2)
        Me.gbxCreditos.Controls.Add(Me.txtDomicilio2)
        Me.gbxCreditos.Controls.Add(Me.txtCasa2)
        Me.gbxCreditos.Controls.Add(Me.txtContacto1)
        Me.gbxCreditos.Controls.Add(Me.txtTEParticular1)
        Me.gbxCreditos.Controls.Add(Me.txtDomicilio1)
        Me.gbxCreditos.Controls.Add(Me.txtCasa1)
        Me.gbxCreditos.Controls.Add(Me.Label68)
        Me.gbxCreditos.Controls.Add(Me.Label77)
        Me.gbxCreditos.Controls.Add(Me.Label65)
        Me.gbxCreditos.Controls.Add(Me.Label64)
        Me.gbxCreditos.Controls.Add(Me.Label66)
        Me.gbxCreditos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxCreditos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxCreditos.Location = New System.Drawing.Point(7, 420)
        Me.gbxCreditos.Name = "gbxCreditos"
        Me.gbxCreditos.Size = New System.Drawing.Size(729, 111)
        Me.gbxCreditos.TabIndex = 5
        Me.gbxCreditos.TabStop = False
        Me.gbxCreditos.Text = "Créditos"
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(504, 87)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(63, 13)
        Me.Label29.TabIndex = 92
        Me.Label29.Text = "Contacto:"
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(504, 61)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(63, 13)
        Me.Label32.TabIndex = 91
        Me.Label32.Text = "Contacto:"
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(376, 87)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 13)
        Me.Label34.TabIndex = 90
        Me.Label34.Text = "Tel.:"
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(376, 61)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 13)
        Me.Label35.TabIndex = 89
        Me.Label35.Text = "Tel.:"
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(194, 61)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 13)
        Me.Label39.TabIndex = 88
        Me.Label39.Text = "Domicilio:"
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(194, 87)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(64, 13)
        Me.Label40.TabIndex = 87
        Me.Label40.Text = "Domicilio:"
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(20, 87)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(41, 13)
        Me.Label47.TabIndex = 86
        Me.Label47.Text = "Casa:"
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(20, 61)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 13)
        Me.Label48.TabIndex = 85
        Me.Label48.Text = "Casa:"
        Me.txtContacto3.AccessibleName = "Tercer Contacto"
        Me.txtContacto3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtContacto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtContacto3.Location = New System.Drawing.Point(573, 84)
        Me.txtContacto3.Name = "txtContacto3"
        Me.txtContacto3.Size = New System.Drawing.Size(147, 20)
        Me.txtContacto3.TabIndex = 11
        Me.txtTEParticular3.AccessibleName = "Tercer Telefono"
        Me.txtTEParticular3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTEParticular3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtTEParticular3.Location = New System.Drawing.Point(415, 84)
        Me.txtTEParticular3.Name = "txtTEParticular3"
        Me.txtTEParticular3.Size = New System.Drawing.Size(83, 20)
        Me.txtTEParticular3.TabIndex = 10
        Me.txtDomicilio3.AccessibleName = "Tercer domicilio"
        Me.txtDomicilio3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDomicilio3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDomicilio3.Location = New System.Drawing.Point(264, 84)
        Me.txtDomicilio3.Name = "txtDomicilio3"
        Me.txtDomicilio3.Size = New System.Drawing.Size(106, 20)
        Me.txtDomicilio3.TabIndex = 9
        Me.txtCasa3.AccessibleName = "Tercera Casa"
        Me.txtCasa3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtCasa3.Location = New System.Drawing.Point(67, 84)
        Me.txtCasa3.Name = "txtCasa3"
        Me.txtCasa3.Size = New System.Drawing.Size(121, 20)
        Me.txtCasa3.TabIndex = 8
        Me.txtContacto2.AccessibleName = "Segundo Contacto"
        Me.txtContacto2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtContacto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtContacto2.Location = New System.Drawing.Point(573, 58)
        Me.txtContacto2.Name = "txtContacto2"
        Me.txtContacto2.Size = New System.Drawing.Size(147, 20)
        Me.txtContacto2.TabIndex = 7
        Me.txtTEParticular2.AccessibleName = "Segundo Telefono"
        Me.txtTEParticular2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTEParticular2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtTEParticular2.Location = New System.Drawing.Point(415, 58)
        Me.txtTEParticular2.Name = "txtTEParticular2"
        Me.txtTEParticular2.Size = New System.Drawing.Size(83, 20)
        Me.txtTEParticular2.TabIndex = 6
        Me.txtDomicilio2.AccessibleName = "Segundo Domicilio"
        Me.txtDomicilio2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDomicilio2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDomicilio2.Location = New System.Drawing.Point(264, 58)
        Me.txtDomicilio2.Name = "txtDomicilio2"
        Me.txtDomicilio2.Size = New System.Drawing.Size(106, 20)
        Me.txtDomicilio2.TabIndex = 5
        Me.txtCasa2.AccessibleName = "Segunda Casa"
        Me.txtCasa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtCasa2.Location = New System.Drawing.Point(67, 58)
        Me.txtCasa2.Name = "txtCasa2"
        Me.txtCasa2.Size = New System.Drawing.Size(121, 20)
        Me.txtCasa2.TabIndex = 4
        Me.txtContacto1.AccessibleName = "Contacto"
        Me.txtContacto1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtContacto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtContacto1.Location = New System.Drawing.Point(573, 32)
        Me.txtContacto1.Name = "txtContacto1"
        Me.txtContacto1.Size = New System.Drawing.Size(147, 20)
        Me.txtContacto1.TabIndex = 3
        Me.txtTEParticular1.AccessibleName = "Telefono"
        Me.txtTEParticular1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTEParticular1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtTEParticular1.Location = New System.Drawing.Point(415, 32)
        Me.txtTEParticular1.Name = "txtTEParticular1"
        Me.txtTEParticular1.Size = New System.Drawing.Size(83, 20)
        Me.txtTEParticular1.TabIndex = 2
        Me.txtDomicilio1.AccessibleName = "Domicilio"
        Me.txtDomicilio1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDomicilio1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDomicilio1.Location = New System.Drawing.Point(264, 32)
        Me.txtDomicilio1.Name = "txtDomicilio1"
        Me.txtDomicilio1.Size = New System.Drawing.Size(106, 20)
        Me.txtDomicilio1.TabIndex = 1
        Me.txtCasa1.AccessibleName = "Casa"
        Me.txtCasa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtCasa1.Location = New System.Drawing.Point(67, 32)
        Me.txtCasa1.Name = "txtCasa1"
        Me.txtCasa1.Size = New System.Drawing.Size(121, 20)
        Me.txtCasa1.TabIndex = 0
        Me.Label68.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(504, 35)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(63, 13)
        Me.Label68.TabIndex = 62
        Me.Label68.Text = "Contacto:"
        Me.Label77.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(376, 35)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(32, 13)
        Me.Label77.TabIndex = 61
        Me.Label77.Text = "Tel.:"
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(194, 35)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(64, 13)
        Me.Label65.TabIndex = 60
        Me.Label65.Text = "Domicilio:"
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(20, 35)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(41, 13)
        Me.Label64.TabIndex = 59
        Me.Label64.Text = "Casa:"
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(20, 13)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(318, 13)
        Me.Label66.TabIndex = 55
        Me.Label66.Text = "Referencias Comerciales o Casas donde tuvo Crédito:"
        Me.gbxDatosLaborales.AccessibleName = "Seccion datos laborares"
        Me.gbxDatosLaborales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxDatosLaborales.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gbxDatosLaborales.Controls.Add(Me.btnTrabLocalidad)
        Me.gbxDatosLaborales.Controls.Add(Me.txtTrabAntiguedad)
        Me.gbxDatosLaborales.Controls.Add(Me.chkTrabAntiguedad)
        Me.gbxDatosLaborales.Controls.Add(Me.chkTrabIngreso)
        Me.gbxDatosLaborales.Controls.Add(Me.txtTrabOficina)
        Me.gbxDatosLaborales.Controls.Add(Me.txtTrabSector)
        Me.gbxDatosLaborales.Controls.Add(Me.txtOtrosIngresos)
        Me.gbxDatosLaborales.Controls.Add(Me.txtIngresosDemostrables)
        Me.gbxDatosLaborales.Controls.Add(Me.txtIngresosMensuales)
        Me.gbxDatosLaborales.Controls.Add(Me.txtObservacionesDatosLaborales)
        Me.gbxDatosLaborales.Controls.Add(Me.Label46)
        Me.gbxDatosLaborales.Controls.Add(Me.Label45)
        Me.gbxDatosLaborales.Controls.Add(Me.Label44)
        Me.gbxDatosLaborales.Controls.Add(Me.Label43)
        Me.gbxDatosLaborales.Controls.Add(Me.txtNroBeneficiario)
        Me.gbxDatosLaborales.Controls.Add(Me.Label42)
        Me.gbxDatosLaborales.Controls.Add(Me.txtJubiladoCaja)
        Me.gbxDatosLaborales.Controls.Add(Me.Label41)
        Me.gbxDatosLaborales.Controls.Add(Me.cbxRelacionLaboral)
        Me.gbxDatosLaborales.Controls.Add(Me.Label91)
        Me.gbxDatosLaborales.Controls.Add(Me.lblTrabLocalidad)
        Me.gbxDatosLaborales.Controls.Add(Me.Label37)
        Me.gbxDatosLaborales.Controls.Add(Me.Label90)
        Me.gbxDatosLaborales.Controls.Add(Me.Label38)
        Me.gbxDatosLaborales.Controls.Add(Me.dtpFechaIngreso)
        Me.gbxDatosLaborales.Controls.Add(Me.txtLugarTrabajo)
        Me.gbxDatosLaborales.Controls.Add(Me.Label36)
        Me.gbxDatosLaborales.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxDatosLaborales.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxDatosLaborales.Location = New System.Drawing.Point(7, 164)
        Me.gbxDatosLaborales.Name = "gbxDatosLaborales"
        Me.gbxDatosLaborales.Size = New System.Drawing.Size(347, 203)
        Me.gbxDatosLaborales.TabIndex = 2
        Me.gbxDatosLaborales.TabStop = False
        Me.gbxDatosLaborales.Text = "Datos Laborales"
        Me.btnTrabLocalidad.AccessibleName = "Buscar Localidad"
        Me.btnTrabLocalidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTrabLocalidad.Location = New System.Drawing.Point(132, 67)
        Me.btnTrabLocalidad.Name = "btnTrabLocalidad"
        Me.btnTrabLocalidad.Size = New System.Drawing.Size(26, 26)
        Me.btnTrabLocalidad.TabIndex = 4
        Me.btnTrabLocalidad.UseVisualStyleBackColor = True
        Me.txtTrabAntiguedad.AccessibleName = "Antiguedad"
        Me.txtTrabAntiguedad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTrabAntiguedad.Location = New System.Drawing.Point(257, 69)
        Me.txtTrabAntiguedad.Name = "txtTrabAntiguedad"
        Me.txtTrabAntiguedad.Size = New System.Drawing.Size(79, 21)
        Me.txtTrabAntiguedad.TabIndex = 6
        Me.chkTrabAntiguedad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTrabAntiguedad.AutoSize = True
        Me.chkTrabAntiguedad.Location = New System.Drawing.Point(165, 71)
        Me.chkTrabAntiguedad.Name = "chkTrabAntiguedad"
        Me.chkTrabAntiguedad.Size = New System.Drawing.Size(95, 17)
        Me.chkTrabAntiguedad.TabIndex = 5
        Me.chkTrabAntiguedad.Text = "Antigüedad:"
        Me.chkTrabAntiguedad.UseVisualStyleBackColor = True
        Me.chkTrabIngreso.AccessibleName = "Fecha de ingreso"
        Me.chkTrabIngreso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTrabIngreso.AutoSize = True
        Me.chkTrabIngreso.Location = New System.Drawing.Point(165, 45)
        Me.chkTrabIngreso.Name = "chkTrabIngreso"
        Me.chkTrabIngreso.Size = New System.Drawing.Size(75, 17)
        Me.chkTrabIngreso.TabIndex = 2
        Me.chkTrabIngreso.Text = "Ingreso:"
        Me.chkTrabIngreso.UseVisualStyleBackColor = True
        Me.txtTrabOficina.AccessibleName = "Oficina"
        Me.txtTrabOficina.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTrabOficina.Location = New System.Drawing.Point(214, 96)
        Me.txtTrabOficina.Name = "txtTrabOficina"
        Me.txtTrabOficina.Size = New System.Drawing.Size(122, 21)
        Me.txtTrabOficina.TabIndex = 8
        Me.txtTrabSector.AccessibleName = "Sector"
        Me.txtTrabSector.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTrabSector.Location = New System.Drawing.Point(69, 96)
        Me.txtTrabSector.Name = "txtTrabSector"
        Me.txtTrabSector.Size = New System.Drawing.Size(89, 21)
        Me.txtTrabSector.TabIndex = 7
        Me.txtOtrosIngresos.AccessibleName = "Otros ingresos"
        Me.txtOtrosIngresos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtOtrosIngresos.Location = New System.Drawing.Point(115, 175)
        Me.txtOtrosIngresos.Name = "txtOtrosIngresos"
        Me.txtOtrosIngresos.Size = New System.Drawing.Size(70, 20)
        Me.txtOtrosIngresos.TabIndex = 13
        Me.txtIngresosDemostrables.AccessibleName = "Ingresos demostrables"
        Me.txtIngresosDemostrables.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIngresosDemostrables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtIngresosDemostrables.Location = New System.Drawing.Point(278, 149)
        Me.txtIngresosDemostrables.Name = "txtIngresosDemostrables"
        Me.txtIngresosDemostrables.Size = New System.Drawing.Size(58, 20)
        Me.txtIngresosDemostrables.TabIndex = 12
        Me.txtIngresosMensuales.AccessibleName = "Ingresos Mensulaes"
        Me.txtIngresosMensuales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtIngresosMensuales.Location = New System.Drawing.Point(115, 149)
        Me.txtIngresosMensuales.Name = "txtIngresosMensuales"
        Me.txtIngresosMensuales.Size = New System.Drawing.Size(70, 20)
        Me.txtIngresosMensuales.TabIndex = 11
        Me.txtObservacionesDatosLaborales.AccessibleName = "Observaciones"
        Me.txtObservacionesDatosLaborales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtObservacionesDatosLaborales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtObservacionesDatosLaborales.Location = New System.Drawing.Point(245, 175)
        Me.txtObservacionesDatosLaborales.Multiline = True
        Me.txtObservacionesDatosLaborales.Name = "txtObservacionesDatosLaborales"
        Me.txtObservacionesDatosLaborales.Size = New System.Drawing.Size(91, 20)
        Me.txtObservacionesDatosLaborales.TabIndex = 14
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(186, 178)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(53, 13)
        Me.Label46.TabIndex = 51
        Me.Label46.Text = "Observ:"
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(33, 178)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(77, 13)
        Me.Label45.TabIndex = 49
        Me.Label45.Text = "Otros Ing.:$"
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(184, 153)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(98, 13)
        Me.Label44.TabIndex = 47
        Me.Label44.Text = "Demostrables:$"
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(9, 153)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(101, 13)
        Me.Label43.TabIndex = 45
        Me.Label43.Text = "Ing.Mensuales:$"
        Me.txtNroBeneficiario.AccessibleName = "Numero de Beneficiario"
        Me.txtNroBeneficiario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtNroBeneficiario.Location = New System.Drawing.Point(115, 123)
        Me.txtNroBeneficiario.Name = "txtNroBeneficiario"
        Me.txtNroBeneficiario.Size = New System.Drawing.Size(70, 20)
        Me.txtNroBeneficiario.TabIndex = 9
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(7, 126)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(103, 13)
        Me.Label42.TabIndex = 43
        Me.Label42.Text = "Nro.Beneficiario:"
        Me.txtJubiladoCaja.AccessibleName = "Jubilado - Caja"
        Me.txtJubiladoCaja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJubiladoCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtJubiladoCaja.Location = New System.Drawing.Point(278, 123)
        Me.txtJubiladoCaja.Name = "txtJubiladoCaja"
        Me.txtJubiladoCaja.Size = New System.Drawing.Size(58, 20)
        Me.txtJubiladoCaja.TabIndex = 10
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(186, 126)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(90, 13)
        Me.Label41.TabIndex = 41
        Me.Label41.Text = "Jubilado-Caja:"
        Me.cbxRelacionLaboral.AccessibleName = "Relacion laboral"
        Me.cbxRelacionLaboral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxRelacionLaboral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxRelacionLaboral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxRelacionLaboral.FormattingEnabled = True
        Me.cbxRelacionLaboral.Location = New System.Drawing.Point(72, 41)
        Me.cbxRelacionLaboral.Name = "cbxRelacionLaboral"
        Me.cbxRelacionLaboral.Size = New System.Drawing.Size(89, 21)
        Me.cbxRelacionLaboral.TabIndex = 1
        Me.Label91.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Location = New System.Drawing.Point(157, 99)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(51, 13)
        Me.Label91.TabIndex = 39
        Me.Label91.Text = "Oficina:"
        Me.lblTrabLocalidad.AccessibleName = "Localidad"
        Me.lblTrabLocalidad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTrabLocalidad.AutoEllipsis = True
        Me.lblTrabLocalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrabLocalidad.ForeColor = System.Drawing.Color.White
        Me.lblTrabLocalidad.Location = New System.Drawing.Point(69, 74)
        Me.lblTrabLocalidad.Name = "lblTrabLocalidad"
        Me.lblTrabLocalidad.Size = New System.Drawing.Size(57, 13)
        Me.lblTrabLocalidad.TabIndex = 39
        Me.lblTrabLocalidad.Text = "(Buscar...)"
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(6, 74)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(65, 13)
        Me.Label37.TabIndex = 39
        Me.Label37.Text = "Localidad:"
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Location = New System.Drawing.Point(7, 99)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(49, 13)
        Me.Label90.TabIndex = 39
        Me.Label90.Text = "Sector:"
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(6, 44)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(60, 13)
        Me.Label38.TabIndex = 39
        Me.Label38.Text = "Relación:"
        Me.dtpFechaIngreso.AccessibleName = "Fecha de ingreso"
        Me.dtpFechaIngreso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpFechaIngreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpFechaIngreso.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaIngreso.Location = New System.Drawing.Point(241, 43)
        Me.dtpFechaIngreso.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaIngreso.Name = "dtpFechaIngreso"
        Me.dtpFechaIngreso.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaIngreso.TabIndex = 3
        Me.txtLugarTrabajo.AccessibleName = "Lugar de trabajo"
        Me.txtLugarTrabajo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLugarTrabajo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtLugarTrabajo.Location = New System.Drawing.Point(117, 17)
        Me.txtLugarTrabajo.Name = "txtLugarTrabajo"
        Me.txtLugarTrabajo.Size = New System.Drawing.Size(219, 20)
        Me.txtLugarTrabajo.TabIndex = 0
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(6, 20)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(109, 13)
        Me.Label36.TabIndex = 35
        Me.Label36.Text = "Lugar de Trabajo:"
        Me.gbxResidencia.AccessibleName = "Seccion residencias"
        Me.gbxResidencia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxResidencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gbxResidencia.Controls.Add(Me.lblOtroEstado)
        Me.gbxResidencia.Controls.Add(Me.txtOtrosCasos)
        Me.gbxResidencia.Controls.Add(Me.txtPropietario)
        Me.gbxResidencia.Controls.Add(Me.Label28)
        Me.gbxResidencia.Controls.Add(Me.dtpFechaFin)
        Me.gbxResidencia.Controls.Add(Me.lblFechaHasta)
        Me.gbxResidencia.Controls.Add(Me.dtpHabitaDesde)
        Me.gbxResidencia.Controls.Add(Me.Label15)
        Me.gbxResidencia.Controls.Add(Me.cbxPagoPropiedad)
        Me.gbxResidencia.Controls.Add(Me.Label33)
        Me.gbxResidencia.Controls.Add(Me.txtDomicilioDatosCrediticios)
        Me.gbxResidencia.Controls.Add(Me.Label31)
        Me.gbxResidencia.Controls.Add(Me.cbxEstadoPropiedad)
        Me.gbxResidencia.Controls.Add(Me.Label30)
        Me.gbxResidencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxResidencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxResidencia.Location = New System.Drawing.Point(296, 8)
        Me.gbxResidencia.Name = "gbxResidencia"
        Me.gbxResidencia.Size = New System.Drawing.Size(440, 150)
        Me.gbxResidencia.TabIndex = 1
        Me.gbxResidencia.TabStop = False
        Me.gbxResidencia.Text = "Residencia"
        Me.lblOtroEstado.AutoSize = True
        Me.lblOtroEstado.Enabled = False
        Me.lblOtroEstado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtroEstado.ForeColor = System.Drawing.Color.White
        Me.lblOtroEstado.Location = New System.Drawing.Point(228, 97)
        Me.lblOtroEstado.Name = "lblOtroEstado"
        Me.lblOtroEstado.Size = New System.Drawing.Size(79, 13)
        Me.lblOtroEstado.TabIndex = 38
        Me.lblOtroEstado.Text = "Otro estado:"
        Me.txtOtrosCasos.AccessibleName = "Otro Estado"
        Me.txtOtrosCasos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOtrosCasos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtOtrosCasos.Location = New System.Drawing.Point(309, 94)
        Me.txtOtrosCasos.Multiline = True
        Me.txtOtrosCasos.Name = "txtOtrosCasos"
        Me.txtOtrosCasos.Size = New System.Drawing.Size(124, 20)
        Me.txtOtrosCasos.TabIndex = 7
        Me.txtPropietario.AccessibleName = "Propietario"
        Me.txtPropietario.Enabled = False
        Me.txtPropietario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtPropietario.Location = New System.Drawing.Point(100, 94)
        Me.txtPropietario.Name = "txtPropietario"
        Me.txtPropietario.Size = New System.Drawing.Size(122, 20)
        Me.txtPropietario.TabIndex = 6
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(23, 97)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(74, 13)
        Me.Label28.TabIndex = 35
        Me.Label28.Text = "Propietario:"
        Me.dtpFechaFin.AccessibleName = "Reside hasta"
        Me.dtpFechaFin.Enabled = False
        Me.dtpFechaFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaFin.Location = New System.Drawing.Point(274, 68)
        Me.dtpFechaFin.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaFin.Name = "dtpFechaFin"
        Me.dtpFechaFin.Size = New System.Drawing.Size(106, 20)
        Me.dtpFechaFin.TabIndex = 5
        Me.lblFechaHasta.AutoSize = True
        Me.lblFechaHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaHasta.ForeColor = System.Drawing.Color.White
        Me.lblFechaHasta.Location = New System.Drawing.Point(224, 74)
        Me.lblFechaHasta.Name = "lblFechaHasta"
        Me.lblFechaHasta.Size = New System.Drawing.Size(44, 13)
        Me.lblFechaHasta.TabIndex = 33
        Me.lblFechaHasta.Text = "Hasta:"
        Me.dtpHabitaDesde.AccessibleName = "Reside desde"
        Me.dtpHabitaDesde.Enabled = False
        Me.dtpHabitaDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpHabitaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpHabitaDesde.Location = New System.Drawing.Point(100, 68)
        Me.dtpHabitaDesde.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpHabitaDesde.Name = "dtpHabitaDesde"
        Me.dtpHabitaDesde.Size = New System.Drawing.Size(106, 20)
        Me.dtpHabitaDesde.TabIndex = 4
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(9, 74)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 13)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "Reside desde:"
        Me.cbxPagoPropiedad.AccessibleName = "Pago de la propiedad"
        Me.cbxPagoPropiedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxPagoPropiedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPagoPropiedad.Enabled = False
        Me.cbxPagoPropiedad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxPagoPropiedad.FormattingEnabled = True
        Me.cbxPagoPropiedad.Location = New System.Drawing.Point(274, 41)
        Me.cbxPagoPropiedad.Name = "cbxPagoPropiedad"
        Me.cbxPagoPropiedad.Size = New System.Drawing.Size(157, 21)
        Me.cbxPagoPropiedad.TabIndex = 3
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(228, 44)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 13)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Pago:"
        Me.txtDomicilioDatosCrediticios.AccessibleName = "Domicilio"
        Me.txtDomicilioDatosCrediticios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDomicilioDatosCrediticios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDomicilioDatosCrediticios.Location = New System.Drawing.Point(100, 15)
        Me.txtDomicilioDatosCrediticios.Name = "txtDomicilioDatosCrediticios"
        Me.txtDomicilioDatosCrediticios.Size = New System.Drawing.Size(331, 20)
        Me.txtDomicilioDatosCrediticios.TabIndex = 0
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(33, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 13)
        Me.Label31.TabIndex = 27
        Me.Label31.Text = "Domicilio:"
        Me.cbxEstadoPropiedad.AccessibleName = "Estado de la propiedad"
        Me.cbxEstadoPropiedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxEstadoPropiedad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxEstadoPropiedad.FormattingEnabled = True
        Me.cbxEstadoPropiedad.Location = New System.Drawing.Point(100, 41)
        Me.cbxEstadoPropiedad.Name = "cbxEstadoPropiedad"
        Me.cbxEstadoPropiedad.Size = New System.Drawing.Size(122, 21)
        Me.cbxEstadoPropiedad.TabIndex = 1
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(47, 44)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(50, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Estado:"
        Me.TabDatosNutricionales.AccessibleName = "Datos nutricionales"
        Me.TabDatosNutricionales.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TabDatosNutricionales.Controls.Add(Me.gbxIntoleranciasEspecificas)
        Me.TabDatosNutricionales.Controls.Add(Me.gbxComplementoNutricion)
        Me.TabDatosNutricionales.Controls.Add(Me.gbxIntoleranciasGenerales)
        Me.TabDatosNutricionales.Controls.Add(Me.gbxDiagnostico)
        Me.TabDatosNutricionales.Controls.Add(Me.gbxTipoDieta)
        Me.TabDatosNutricionales.Location = New System.Drawing.Point(4, 22)
        Me.TabDatosNutricionales.Name = "TabDatosNutricionales"
        Me.TabDatosNutricionales.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDatosNutricionales.Size = New System.Drawing.Size(767, 537)
        Me.TabDatosNutricionales.TabIndex = 3
        Me.TabDatosNutricionales.Text = "Datos Nutricionales"
        Me.gbxIntoleranciasEspecificas.AccessibleName = "Seccion Intolerancias Especificas"
        Me.gbxIntoleranciasEspecificas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxIntoleranciasEspecificas.Controls.Add(Me.dgvProductos)
        Me.gbxIntoleranciasEspecificas.Controls.Add(Me.btnAgregar)
        Me.gbxIntoleranciasEspecificas.Controls.Add(Me.btnBuscarProducto)
        Me.gbxIntoleranciasEspecificas.Controls.Add(Me.txtDescProd)
        Me.gbxIntoleranciasEspecificas.Controls.Add(Me.Label61)
        Me.gbxIntoleranciasEspecificas.ForeColor = System.Drawing.Color.White
        Me.gbxIntoleranciasEspecificas.Location = New System.Drawing.Point(466, 279)
        Me.gbxIntoleranciasEspecificas.Name = "gbxIntoleranciasEspecificas"
        Me.gbxIntoleranciasEspecificas.Size = New System.Drawing.Size(270, 199)
        Me.gbxIntoleranciasEspecificas.TabIndex = 270
        Me.gbxIntoleranciasEspecificas.TabStop = False
        Me.gbxIntoleranciasEspecificas.Text = "Intolerancias Específicas"
        Me.dgvProductos.AccessibleName = "Listado de alimentos o productos"
        Me.dgvProductos.AllowUserToAddRows = False
        Me.dgvProductos.AllowUserToDeleteRows = False
        Me.dgvProductos.AllowUserToResizeRows = False
        Me.dgvProductos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvProductos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvProductos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvProductos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProductos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.productoid, Me.Plato})
        Me.dgvProductos.ContextMenuStrip = Me.cmsProductos
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProductos.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvProductos.Location = New System.Drawing.Point(6, 44)
        Me.dgvProductos.Name = "dgvProductos"
        Me.dgvProductos.ReadOnly = True
        Me.dgvProductos.RowHeadersVisible = False
        Me.dgvProductos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvProductos.Size = New System.Drawing.Size(258, 149)
        Me.dgvProductos.TabIndex = 20
        Me.productoid.DataPropertyName = "cliente_intolerancia_producto_id"
        Me.productoid.HeaderText = "productoid"
        Me.productoid.Name = "productoid"
    End Sub

End Class
