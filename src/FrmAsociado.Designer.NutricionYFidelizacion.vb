Partial Class FrmAsociado
    Inherits System.Windows.Forms.Form

    'OJO: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar mediante el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentNutricionYFidelizacion()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAsociado))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.productoid.ReadOnly = True
        Me.productoid.Visible = False
        Me.Plato.DataPropertyName = "vProducto"
        Me.Plato.HeaderText = "Alimento"
        Me.Plato.Name = "Plato"
        Me.Plato.ReadOnly = True
        Me.Plato.Width = 350
        Me.cmsProductos.AccessibleName = "Producto o  alimento"
        Me.cmsProductos.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsProductos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EliminarToolStripMenuItem})
        Me.cmsProductos.Name = "cmsProductos"
        Me.cmsProductos.Size = New System.Drawing.Size(118, 26)
        '
        'EliminarToolStripMenuItem
        '
        Me.EliminarToolStripMenuItem.AccessibleName = "Eliminar producto"
        Me.EliminarToolStripMenuItem.Name = "EliminarToolStripMenuItem"
        Me.EliminarToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.EliminarToolStripMenuItem.Text = "Eliminar"
        '
        'btnAgregar
        '
        Me.btnAgregar.AccessibleName = "Agregar Alimento"
        Me.btnAgregar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAgregar.Image = CType(resources.GetObject("btnAgregar.Image"), System.Drawing.Image)
        Me.btnAgregar.Location = New System.Drawing.Point(232, 16)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(32, 23)
        Me.btnAgregar.TabIndex = 26
        Me.btnAgregar.Tag = "agregar"
        Me.btnAgregar.UseVisualStyleBackColor = True
        Me.btnAgregar.Visible = False
        '
        'btnBuscarProducto
        '
        Me.btnBuscarProducto.AccessibleName = "Buscar producto o alimento"
        Me.btnBuscarProducto.ForeColor = System.Drawing.Color.Black
        Me.btnBuscarProducto.Image = CType(resources.GetObject("btnBuscarProducto.Image"), System.Drawing.Image)
        Me.btnBuscarProducto.Location = New System.Drawing.Point(6, 18)
        Me.btnBuscarProducto.Name = "btnBuscarProducto"
        Me.btnBuscarProducto.Size = New System.Drawing.Size(74, 23)
        Me.btnBuscarProducto.TabIndex = 10
        Me.btnBuscarProducto.Text = "Alimento"
        Me.btnBuscarProducto.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btnBuscarProducto, "Buscar Alimento")
        Me.btnBuscarProducto.UseVisualStyleBackColor = True
        '
        'txtDescProd
        '
        Me.txtDescProd.AccessibleName = "descripcion del producto o alimento"
        Me.txtDescProd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescProd.Location = New System.Drawing.Point(142, 18)
        Me.txtDescProd.Name = "txtDescProd"
        Me.txtDescProd.ReadOnly = True
        Me.txtDescProd.Size = New System.Drawing.Size(84, 20)
        Me.txtDescProd.TabIndex = 1
        Me.txtDescProd.Visible = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(86, 21)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(50, 13)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "Alimento:"
        Me.Label61.Visible = False
        '
        'gbxComplementoNutricion
        '
        Me.gbxComplementoNutricion.AccessibleName = "Seccion datos complementarios nutricion"
        Me.gbxComplementoNutricion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxComplementoNutricion.Controls.Add(Me.cbxAlimentacionActual)
        Me.gbxComplementoNutricion.Controls.Add(Me.txtObsAlimenticio)
        Me.gbxComplementoNutricion.Controls.Add(Me.Label52)
        Me.gbxComplementoNutricion.Controls.Add(Me.txtExpDietas)
        Me.gbxComplementoNutricion.Controls.Add(Me.Label53)
        Me.gbxComplementoNutricion.Controls.Add(Me.Label54)
        Me.gbxComplementoNutricion.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.gbxComplementoNutricion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxComplementoNutricion.Location = New System.Drawing.Point(6, 483)
        Me.gbxComplementoNutricion.Name = "gbxComplementoNutricion"
        Me.gbxComplementoNutricion.Size = New System.Drawing.Size(730, 78)
        Me.gbxComplementoNutricion.TabIndex = 280
        Me.gbxComplementoNutricion.TabStop = False
        Me.gbxComplementoNutricion.Text = "Complementario"
        '
        'cbxAlimentacionActual
        '
        Me.cbxAlimentacionActual.AccessibleName = "Como es su alimentacion actual"
        Me.cbxAlimentacionActual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxAlimentacionActual.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxAlimentacionActual.DropDownWidth = 250
        Me.cbxAlimentacionActual.FormattingEnabled = True
        Me.cbxAlimentacionActual.Location = New System.Drawing.Point(563, 17)
        Me.cbxAlimentacionActual.Name = "cbxAlimentacionActual"
        Me.cbxAlimentacionActual.Size = New System.Drawing.Size(161, 22)
        Me.cbxAlimentacionActual.TabIndex = 20
        '
        'txtObsAlimenticio
        '
        Me.txtObsAlimenticio.AccessibleName = "Observaciones"
        Me.txtObsAlimenticio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObsAlimenticio.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txtObsAlimenticio.Location = New System.Drawing.Point(117, 45)
        Me.txtObsAlimenticio.MaxLength = 100
        Me.txtObsAlimenticio.Name = "txtObsAlimenticio"
        Me.txtObsAlimenticio.Size = New System.Drawing.Size(607, 22)
        Me.txtObsAlimenticio.TabIndex = 30
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(15, 49)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(96, 13)
        Me.Label52.TabIndex = 243
        Me.Label52.Text = "Observaciones:"
        '
        'txtExpDietas
        '
        Me.txtExpDietas.AccessibleName = "Experiencia en dietas o planes alimentarios"
        Me.txtExpDietas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExpDietas.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.txtExpDietas.Location = New System.Drawing.Point(253, 17)
        Me.txtExpDietas.MaxLength = 100
        Me.txtExpDietas.Name = "txtExpDietas"
        Me.txtExpDietas.Size = New System.Drawing.Size(141, 22)
        Me.txtExpDietas.TabIndex = 10
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(15, 21)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(232, 13)
        Me.Label53.TabIndex = 241
        Me.Label53.Text = "Experiencia dietas/planes alimentarios:"
        '
        'Label54
        '
        Me.Label54.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(400, 21)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(157, 13)
        Me.Label54.TabIndex = 239
        Me.Label54.Text = "Como es su alimentación?"
        '
        'gbxIntoleranciasGenerales
        '
        Me.gbxIntoleranciasGenerales.AccessibleName = "Seccion Intolerancias Generales"
        Me.gbxIntoleranciasGenerales.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxIntoleranciasGenerales.Controls.Add(Me.clbIntolerancia)
        Me.gbxIntoleranciasGenerales.ForeColor = System.Drawing.Color.White
        Me.gbxIntoleranciasGenerales.Location = New System.Drawing.Point(466, 148)
        Me.gbxIntoleranciasGenerales.Name = "gbxIntoleranciasGenerales"
        Me.gbxIntoleranciasGenerales.Size = New System.Drawing.Size(270, 125)
        Me.gbxIntoleranciasGenerales.TabIndex = 260
        Me.gbxIntoleranciasGenerales.TabStop = False
        Me.gbxIntoleranciasGenerales.Text = "Intolerancias Genereales"
        '
        'clbIntolerancia
        '
        Me.clbIntolerancia.AccessibleName = "Listado de intoleracias generales"
        Me.clbIntolerancia.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clbIntolerancia.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.clbIntolerancia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.clbIntolerancia.CheckOnClick = True
        Me.clbIntolerancia.ColumnWidth = 120
        Me.clbIntolerancia.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.clbIntolerancia.ForeColor = System.Drawing.Color.White
        Me.clbIntolerancia.FormattingEnabled = True
        Me.clbIntolerancia.Location = New System.Drawing.Point(6, 24)
        Me.clbIntolerancia.MultiColumn = True
        Me.clbIntolerancia.Name = "clbIntolerancia"
        Me.clbIntolerancia.Size = New System.Drawing.Size(258, 96)
        Me.clbIntolerancia.TabIndex = 10
        '
        'gbxDiagnostico
        '
        Me.gbxDiagnostico.AccessibleName = "Seccion Diagnostico"
        Me.gbxDiagnostico.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxDiagnostico.Controls.Add(Me.dgvEntidadCaracteristicas)
        Me.gbxDiagnostico.Controls.Add(Me.btnBuscarDiagMed)
        Me.gbxDiagnostico.Controls.Add(Me.lblDiagNutric)
        Me.gbxDiagnostico.Controls.Add(Me.txtImc)
        Me.gbxDiagnostico.Controls.Add(Me.Label60)
        Me.gbxDiagnostico.Controls.Add(Me.Label58)
        Me.gbxDiagnostico.Controls.Add(Me.Label55)
        Me.gbxDiagnostico.Controls.Add(Me.txtEstatura)
        Me.gbxDiagnostico.Controls.Add(Me.Label50)
        Me.gbxDiagnostico.Controls.Add(Me.Label49)
        Me.gbxDiagnostico.Controls.Add(Me.txtPeso)
        Me.gbxDiagnostico.Controls.Add(Me.Label59)
        Me.gbxDiagnostico.Controls.Add(Me.lblDiagnosticoNutricional)
        Me.gbxDiagnostico.Controls.Add(Me.Label62)
        Me.gbxDiagnostico.Controls.Add(Me.lblDiagnosticoMedico)
        Me.gbxDiagnostico.Controls.Add(Me.txtDiagMed)
        Me.gbxDiagnostico.Controls.Add(Me.txtMedTrat)
        Me.gbxDiagnostico.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.gbxDiagnostico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxDiagnostico.Location = New System.Drawing.Point(6, 5)
        Me.gbxDiagnostico.Name = "gbxDiagnostico"
        Me.gbxDiagnostico.Size = New System.Drawing.Size(732, 138)
        Me.gbxDiagnostico.TabIndex = 241
        Me.gbxDiagnostico.TabStop = False
        Me.gbxDiagnostico.Text = "Diagnóstico"
        '
        'dgvEntidadCaracteristicas
        '
        Me.dgvEntidadCaracteristicas.AccessibleName = "Caracteristicas"
        Me.dgvEntidadCaracteristicas.AllowUserToAddRows = False
        Me.dgvEntidadCaracteristicas.AllowUserToDeleteRows = False
        Me.dgvEntidadCaracteristicas.AllowUserToResizeRows = False
        Me.dgvEntidadCaracteristicas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvEntidadCaracteristicas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvEntidadCaracteristicas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvEntidadCaracteristicas.ColumnHeadersVisible = False
        Me.dgvEntidadCaracteristicas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3})
        Me.dgvEntidadCaracteristicas.ContextMenuStrip = Me.cmsCaracteristicas
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEntidadCaracteristicas.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvEntidadCaracteristicas.Location = New System.Drawing.Point(142, 57)
        Me.dgvEntidadCaracteristicas.Name = "dgvEntidadCaracteristicas"
        Me.dgvEntidadCaracteristicas.ReadOnly = True
        Me.dgvEntidadCaracteristicas.RowHeadersVisible = False
        Me.dgvEntidadCaracteristicas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEntidadCaracteristicas.Size = New System.Drawing.Size(149, 75)
        Me.dgvEntidadCaracteristicas.TabIndex = 244
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "vCaracteristica"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Alimento"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 5
        '
        'cmsCaracteristicas
        '
        Me.cmsCaracteristicas.AccessibleName = "Caracteristicas"
        Me.cmsCaracteristicas.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsCaracteristicas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnQuitarCaracteristica})
        Me.cmsCaracteristicas.Name = "cmsCaracteristicas"
        Me.cmsCaracteristicas.Size = New System.Drawing.Size(108, 26)
        '
        'btnQuitarCaracteristica
        '
        Me.btnQuitarCaracteristica.AccessibleName = "Quitar Caracteristica"
        Me.btnQuitarCaracteristica.Name = "btnQuitarCaracteristica"
        Me.btnQuitarCaracteristica.Size = New System.Drawing.Size(107, 22)
        Me.btnQuitarCaracteristica.Text = "Quitar"
        '
        'btnBuscarDiagMed
        '
        Me.btnBuscarDiagMed.AccessibleName = "Buscar Diagnostico Medico"
        Me.btnBuscarDiagMed.Image = CType(resources.GetObject("btnBuscarDiagMed.Image"), System.Drawing.Image)
        Me.btnBuscarDiagMed.Location = New System.Drawing.Point(105, 76)
        Me.btnBuscarDiagMed.Name = "btnBuscarDiagMed"
        Me.btnBuscarDiagMed.Size = New System.Drawing.Size(26, 26)
        Me.btnBuscarDiagMed.TabIndex = 243
        Me.btnBuscarDiagMed.UseVisualStyleBackColor = True
        '
        'lblDiagNutric
        '
        Me.lblDiagNutric.AccessibleName = "Diagnostico Nutricional"
        Me.lblDiagNutric.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDiagNutric.AutoEllipsis = True
        Me.lblDiagNutric.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiagNutric.ForeColor = System.Drawing.Color.White
        Me.lblDiagNutric.Location = New System.Drawing.Point(602, 22)
        Me.lblDiagNutric.Name = "lblDiagNutric"
        Me.lblDiagNutric.Size = New System.Drawing.Size(122, 14)
        Me.lblDiagNutric.TabIndex = 242
        Me.lblDiagNutric.Text = "(Indicar peso y estatura)"
        '
        'txtImc
        '
        Me.txtImc.AccessibleName = "Indice de masa corporal"
        Me.txtImc.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtImc.Location = New System.Drawing.Point(415, 19)
        Me.txtImc.MaxLength = 100
        Me.txtImc.Name = "txtImc"
        Me.txtImc.ReadOnly = True
        Me.txtImc.Size = New System.Drawing.Size(62, 21)
        Me.txtImc.TabIndex = 30
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(374, 23)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(35, 13)
        Me.Label60.TabIndex = 241
        Me.Label60.Text = "IMC:"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Verdana", 7.25!)
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(339, 23)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(30, 12)
        Me.Label58.TabIndex = 239
        Me.Label58.Text = "mts."
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Verdana", 7.25!)
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(166, 23)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(33, 12)
        Me.Label55.TabIndex = 238
        Me.Label55.Text = "Kgrs."
        '
        'txtEstatura
        '
        Me.txtEstatura.AccessibleName = "Estatura"
        Me.txtEstatura.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtEstatura.Location = New System.Drawing.Point(271, 19)
        Me.txtEstatura.MaxLength = 100
        Me.txtEstatura.Name = "txtEstatura"
        Me.txtEstatura.Size = New System.Drawing.Size(62, 21)
        Me.txtEstatura.TabIndex = 20
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(15, 23)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(77, 13)
        Me.Label50.TabIndex = 200
        Me.Label50.Text = "Peso actual:"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(206, 23)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(59, 13)
        Me.Label49.TabIndex = 198
        Me.Label49.Text = "Estatura:"
        '
        'txtPeso
        '
        Me.txtPeso.AccessibleName = "Peso Actual"
        Me.txtPeso.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtPeso.Location = New System.Drawing.Point(98, 19)
        Me.txtPeso.MaxLength = 100
        Me.txtPeso.Name = "txtPeso"
        Me.txtPeso.Size = New System.Drawing.Size(62, 21)
        Me.txtPeso.TabIndex = 10
        '
        'Label59
        '
        Me.Label59.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(297, 60)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(100, 13)
        Me.Label59.TabIndex = 237
        Me.Label59.Text = "Médico tratante:"
        '
        'lblDiagnosticoNutricional
        '
        Me.lblDiagnosticoNutricional.AutoSize = True
        Me.lblDiagnosticoNutricional.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblDiagnosticoNutricional.ForeColor = System.Drawing.Color.White
        Me.lblDiagnosticoNutricional.Location = New System.Drawing.Point(483, 23)
        Me.lblDiagnosticoNutricional.Name = "lblDiagnosticoNutricional"
        Me.lblDiagnosticoNutricional.Size = New System.Drawing.Size(113, 13)
        Me.lblDiagnosticoNutricional.TabIndex = 226
        Me.lblDiagnosticoNutricional.Text = "Diagn. Nutricional:"
        '
        'Label62
        '
        Me.Label62.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(345, 89)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(52, 13)
        Me.Label62.TabIndex = 225
        Me.Label62.Text = "Detalle:"
        '
        'lblDiagnosticoMedico
        '
        Me.lblDiagnosticoMedico.AutoSize = True
        Me.lblDiagnosticoMedico.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblDiagnosticoMedico.ForeColor = System.Drawing.Color.White
        Me.lblDiagnosticoMedico.Location = New System.Drawing.Point(15, 59)
        Me.lblDiagnosticoMedico.Name = "lblDiagnosticoMedico"
        Me.lblDiagnosticoMedico.Size = New System.Drawing.Size(121, 13)
        Me.lblDiagnosticoMedico.TabIndex = 225
        Me.lblDiagnosticoMedico.Text = "Diagnóstico Médico:"
        '
        'txtDiagMed
        '
        Me.txtDiagMed.AccessibleName = "Detalles"
        Me.txtDiagMed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDiagMed.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDiagMed.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtDiagMed.Location = New System.Drawing.Point(403, 86)
        Me.txtDiagMed.MaxLength = 50
        Me.txtDiagMed.Multiline = True
        Me.txtDiagMed.Name = "txtDiagMed"
        Me.txtDiagMed.Size = New System.Drawing.Size(321, 46)
        Me.txtDiagMed.TabIndex = 50
        '
        'txtMedTrat
        '
        Me.txtMedTrat.AccessibleName = "Medico Tratante"
        Me.txtMedTrat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMedTrat.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtMedTrat.Location = New System.Drawing.Point(403, 57)
        Me.txtMedTrat.MaxLength = 57
        Me.txtMedTrat.Name = "txtMedTrat"
        Me.txtMedTrat.Size = New System.Drawing.Size(321, 21)
        Me.txtMedTrat.TabIndex = 60
        '
        'gbxTipoDieta
        '
        Me.gbxTipoDieta.AccessibleName = "Seccion Tipos de Dietas"
        Me.gbxTipoDieta.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxTipoDieta.Controls.Add(Me.flpDietas)
        Me.gbxTipoDieta.Controls.Add(Me.txtOtraDieta)
        Me.gbxTipoDieta.Controls.Add(Me.Label51)
        Me.gbxTipoDieta.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.gbxTipoDieta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxTipoDieta.Location = New System.Drawing.Point(6, 148)
        Me.gbxTipoDieta.Name = "gbxTipoDieta"
        Me.gbxTipoDieta.Size = New System.Drawing.Size(454, 330)
        Me.gbxTipoDieta.TabIndex = 250
        Me.gbxTipoDieta.TabStop = False
        Me.gbxTipoDieta.Text = "Tipo de Dieta"
        '
        'flpDietas
        '
        Me.flpDietas.AccessibleName = "Dietas"
        Me.flpDietas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flpDietas.AutoScroll = True
        Me.flpDietas.Location = New System.Drawing.Point(6, 21)
        Me.flpDietas.Name = "flpDietas"
        Me.flpDietas.Size = New System.Drawing.Size(442, 272)
        Me.flpDietas.TabIndex = 223
        '
        'txtOtraDieta
        '
        Me.txtOtraDieta.AccessibleName = "Observaciones"
        Me.txtOtraDieta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOtraDieta.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtOtraDieta.Location = New System.Drawing.Point(117, 299)
        Me.txtOtraDieta.MaxLength = 100
        Me.txtOtraDieta.Name = "txtOtraDieta"
        Me.txtOtraDieta.Size = New System.Drawing.Size(331, 21)
        Me.txtOtraDieta.TabIndex = 20
        '
        'Label51
        '
        Me.Label51.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(15, 302)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(96, 13)
        Me.Label51.TabIndex = 222
        Me.Label51.Text = "Observaciones:"
        '
        'TabFidelizacion
        '
        Me.TabFidelizacion.AccessibleName = "Fidelizacion"
        Me.TabFidelizacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TabFidelizacion.Controls.Add(Me.spcFidelizacion)
        Me.TabFidelizacion.Location = New System.Drawing.Point(4, 22)
        Me.TabFidelizacion.Name = "TabFidelizacion"
        Me.TabFidelizacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFidelizacion.Size = New System.Drawing.Size(767, 537)
        Me.TabFidelizacion.TabIndex = 4
        Me.TabFidelizacion.Text = "Fidelización"
        '
        'spcFidelizacion
        '
        Me.spcFidelizacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcFidelizacion.Location = New System.Drawing.Point(3, 3)
        Me.spcFidelizacion.Name = "spcFidelizacion"
        '
        'spcFidelizacion.Panel1
        '
        Me.spcFidelizacion.Panel1.Controls.Add(Me.spcFidIzq)
        '
        'spcFidelizacion.Panel2
        '
        Me.spcFidelizacion.Panel2.Controls.Add(Me.spcFidDcha)
        Me.spcFidelizacion.Size = New System.Drawing.Size(761, 531)
        Me.spcFidelizacion.SplitterDistance = 396
        Me.spcFidelizacion.SplitterWidth = 8
        Me.spcFidelizacion.TabIndex = 0
        '
        'spcFidIzq
        '
        Me.spcFidIzq.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcFidIzq.Location = New System.Drawing.Point(0, 0)
        Me.spcFidIzq.Name = "spcFidIzq"
        Me.spcFidIzq.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcFidIzq.Panel1
        '
        Me.spcFidIzq.Panel1.Controls.Add(Me.lblbCategoriasSubcategorias)
        Me.spcFidIzq.Panel1.Controls.Add(Me.trvCategoriaCliente)
        '
        'spcFidIzq.Panel2
        '
        Me.spcFidIzq.Panel2.Controls.Add(Me.btnFuenBuscar)
        Me.spcFidIzq.Panel2.Controls.Add(Me.dgvMotivaciones)
        Me.spcFidIzq.Panel2.Controls.Add(Me.Procedencia)
        Me.spcFidIzq.Size = New System.Drawing.Size(396, 531)
        Me.spcFidIzq.SplitterDistance = 243
        Me.spcFidIzq.SplitterWidth = 8
        Me.spcFidIzq.TabIndex = 0
        '
        'lblbCategoriasSubcategorias
        '
        Me.lblbCategoriasSubcategorias.AutoSize = True
        Me.lblbCategoriasSubcategorias.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbCategoriasSubcategorias.ForeColor = System.Drawing.Color.White
        Me.lblbCategoriasSubcategorias.Location = New System.Drawing.Point(3, 1)
        Me.lblbCategoriasSubcategorias.Name = "lblbCategoriasSubcategorias"
        Me.lblbCategoriasSubcategorias.Size = New System.Drawing.Size(208, 16)
        Me.lblbCategoriasSubcategorias.TabIndex = 135
        Me.lblbCategoriasSubcategorias.Text = "Categorias y Subcategorias"
        '
        'trvCategoriaCliente
        '
        Me.trvCategoriaCliente.AccessibleName = "Categoria del Cliente"
        Me.trvCategoriaCliente.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trvCategoriaCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.trvCategoriaCliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.trvCategoriaCliente.CheckBoxes = True
        Me.trvCategoriaCliente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trvCategoriaCliente.ForeColor = System.Drawing.Color.White
        Me.trvCategoriaCliente.LineColor = System.Drawing.Color.White
        Me.trvCategoriaCliente.Location = New System.Drawing.Point(3, 20)
        Me.trvCategoriaCliente.Name = "trvCategoriaCliente"
        Me.trvCategoriaCliente.ShowNodeToolTips = True
        Me.trvCategoriaCliente.Size = New System.Drawing.Size(378, 220)
        Me.trvCategoriaCliente.TabIndex = 134
        '
        'btnFuenBuscar
        '
        Me.btnFuenBuscar.AccessibleName = "Buscar Procedencia"
        Me.btnFuenBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFuenBuscar.Image = CType(resources.GetObject("btnFuenBuscar.Image"), System.Drawing.Image)
        Me.btnFuenBuscar.Location = New System.Drawing.Point(370, 3)
        Me.btnFuenBuscar.Name = "btnFuenBuscar"
        Me.btnFuenBuscar.Size = New System.Drawing.Size(26, 26)
        Me.btnFuenBuscar.TabIndex = 139
        Me.btnFuenBuscar.UseVisualStyleBackColor = True
        '
        'dgvMotivaciones
        '
        Me.dgvMotivaciones.AccessibleName = "Procedencias"
        Me.dgvMotivaciones.AllowUserToAddRows = False
        Me.dgvMotivaciones.AllowUserToDeleteRows = False
        Me.dgvMotivaciones.AllowUserToResizeRows = False
        Me.dgvMotivaciones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvMotivaciones.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvMotivaciones.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMotivaciones.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvMotivaciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMotivaciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFueTipo, Me.colFueNombre, Me.colFueFecha})
        Me.dgvMotivaciones.ContextMenuStrip = Me.cmsMotivaciones
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMotivaciones.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvMotivaciones.Location = New System.Drawing.Point(0, 35)
        Me.dgvMotivaciones.Name = "dgvMotivaciones"
        Me.dgvMotivaciones.ReadOnly = True
        Me.dgvMotivaciones.RowHeadersVisible = False
        Me.dgvMotivaciones.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMotivaciones.Size = New System.Drawing.Size(396, 0)
        Me.dgvMotivaciones.TabIndex = 0
        '
        'colFueTipo
        '
        Me.colFueTipo.DataPropertyName = "vTipo"
        Me.colFueTipo.HeaderText = "Tipo"
        Me.colFueTipo.Name = "colFueTipo"
        Me.colFueTipo.ReadOnly = True
        Me.colFueTipo.Width = 53
        '
        'colFueNombre
        '
        Me.colFueNombre.DataPropertyName = "NombreFuente"
        Me.colFueNombre.HeaderText = "Procedencia"
        Me.colFueNombre.Name = "colFueNombre"
        Me.colFueNombre.ReadOnly = True
        Me.colFueNombre.Width = 92
        '
        'colFueFecha
        '
        Me.colFueFecha.DataPropertyName = "fecha_alta"
        Me.colFueFecha.HeaderText = "Fecha"
        Me.colFueFecha.Name = "colFueFecha"
        Me.colFueFecha.ReadOnly = True
        Me.colFueFecha.Visible = False
        Me.colFueFecha.Width = 62
        '
        'cmsMotivaciones
        '
        Me.cmsMotivaciones.AccessibleName = "Preferencias o motivaciones"
        Me.cmsMotivaciones.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsMotivaciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnQuitarMotivacion})
        Me.cmsMotivaciones.Name = "cmsFuentes"
        Me.cmsMotivaciones.Size = New System.Drawing.Size(112, 30)
        '
        'btnQuitarMotivacion
        '
        Me.btnQuitarMotivacion.AccessibleName = "Quitar Preferencias o motivaciones"
        Me.btnQuitarMotivacion.Image = CType(resources.GetObject("btnQuitarMotivacion.Image"), System.Drawing.Image)
        Me.btnQuitarMotivacion.Name = "btnQuitarMotivacion"
        Me.btnQuitarMotivacion.Size = New System.Drawing.Size(111, 26)
        Me.btnQuitarMotivacion.Text = "Quitar"
        '
        'Procedencia
        '
        Me.Procedencia.AutoSize = True
        Me.Procedencia.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Procedencia.ForeColor = System.Drawing.Color.White
        Me.Procedencia.Location = New System.Drawing.Point(3, 8)
        Me.Procedencia.Name = "Procedencia"
        Me.Procedencia.Size = New System.Drawing.Size(97, 16)
        Me.Procedencia.TabIndex = 138
        Me.Procedencia.Text = "Procedencia"
        '
        'spcFidDcha
        '
        Me.spcFidDcha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcFidDcha.Location = New System.Drawing.Point(0, 0)
        Me.spcFidDcha.Name = "spcFidDcha"
        Me.spcFidDcha.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcFidDcha.Panel1
        '
        Me.spcFidDcha.Panel1.Controls.Add(Me.HobbieTreeView)
        Me.spcFidDcha.Panel1.Controls.Add(Me.lblDeporteHobbies)
        '
        'spcFidDcha.Panel2
        '
        Me.spcFidDcha.Panel2.Controls.Add(Me.txtValora)
        Me.spcFidDcha.Panel2.Controls.Add(Me.lblPreferencias)
        Me.spcFidDcha.Size = New System.Drawing.Size(357, 531)
        Me.spcFidDcha.SplitterDistance = 243
        Me.spcFidDcha.SplitterWidth = 8
        Me.spcFidDcha.TabIndex = 0
        '
        'HobbieTreeView
        '
        Me.HobbieTreeView.AccessibleName = "Deportes o hobbies"
        Me.HobbieTreeView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HobbieTreeView.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HobbieTreeView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HobbieTreeView.CheckBoxes = True
        Me.HobbieTreeView.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HobbieTreeView.ForeColor = System.Drawing.Color.White
        Me.HobbieTreeView.LineColor = System.Drawing.Color.White
        Me.HobbieTreeView.Location = New System.Drawing.Point(3, 20)
        Me.HobbieTreeView.Name = "HobbieTreeView"
        Me.HobbieTreeView.ShowNodeToolTips = True
        Me.HobbieTreeView.Size = New System.Drawing.Size(351, 220)
        Me.HobbieTreeView.TabIndex = 139
        '
        'lblDeporteHobbies
        '
        Me.lblDeporteHobbies.AccessibleName = "Deportes o Hobbies"
        Me.lblDeporteHobbies.AutoSize = True
        Me.lblDeporteHobbies.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeporteHobbies.ForeColor = System.Drawing.Color.White
        Me.lblDeporteHobbies.Location = New System.Drawing.Point(3, 1)
        Me.lblDeporteHobbies.Name = "lblDeporteHobbies"
        Me.lblDeporteHobbies.Size = New System.Drawing.Size(150, 16)
        Me.lblDeporteHobbies.TabIndex = 138
        Me.lblDeporteHobbies.Text = "Hobbies / Deportes"
        '
        'txtValora
        '
        Me.txtValora.AccessibleName = "Preferencias"
        Me.txtValora.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValora.Location = New System.Drawing.Point(0, 35)
        Me.txtValora.Multiline = True
        Me.txtValora.Name = "txtValora"
        Me.txtValora.Size = New System.Drawing.Size(354, 0)
        Me.txtValora.TabIndex = 129
        '
        'lblPreferencias
        '
        Me.lblPreferencias.AutoSize = True
        Me.lblPreferencias.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreferencias.ForeColor = System.Drawing.Color.White
        Me.lblPreferencias.Location = New System.Drawing.Point(3, 8)
        Me.lblPreferencias.Name = "lblPreferencias"
        Me.lblPreferencias.Size = New System.Drawing.Size(99, 16)
        Me.lblPreferencias.TabIndex = 138
        Me.lblPreferencias.Text = "Preferencias"
        '
        'InfoProvider
        '
        Me.InfoProvider.ContainerControl = Me
        Me.InfoProvider.Icon = CType(resources.GetObject("InfoProvider.Icon"), System.Drawing.Icon)
        '
        'ToolTipDatosAfip
        '
        Me.ToolTipDatosAfip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ToolTipDatosAfip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTipDatosAfip.ToolTipTitle = "Obtener Datos de AFIP"
        '
        'FrmAsociado
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.CancelButton = Me.btnCerrarCliente
        Me.ClientSize = New System.Drawing.Size(784, 604)
        Me.Controls.Add(Me.tbcAsociado)
        Me.Controls.Add(Me.btnCerrarCliente)
        Me.Controls.Add(Me.btnGuardarCliente)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "FrmAsociado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos Asociados"
        Me.cmsTelefono.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVlst_Telefono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxFoto.ResumeLayout(False)
        Me.gbxFoto.PerformLayout()
        CType(Me.pbxFotoPrev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxFotoNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsFoto.ResumeLayout(False)
        Me.cmtMail.ResumeLayout(False)
        CType(Me.nudDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcAsociado.ResumeLayout(False)
        Me.tabAsociado.ResumeLayout(False)
        Me.tabAsociado.PerformLayout()
        Me.spcLegajo.Panel1.ResumeLayout(False)
        Me.spcLegajo.Panel1.PerformLayout()
        Me.spcLegajo.Panel2.ResumeLayout(False)
        Me.spcLegajo.Panel2.PerformLayout()
        CType(Me.spcLegajo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcLegajo.ResumeLayout(False)
        Me.spcCobradorObserv.Panel1.ResumeLayout(False)
        Me.spcCobradorObserv.Panel1.PerformLayout()
        Me.spcCobradorObserv.Panel2.ResumeLayout(False)
        Me.spcCobradorObserv.Panel2.PerformLayout()
        CType(Me.spcCobradorObserv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcCobradorObserv.ResumeLayout(False)
        Me.pnlFechaBloqueo.ResumeLayout(False)
        Me.pnlFechaBloqueo.PerformLayout()
        Me.tabRelaciones.ResumeLayout(False)
        Me.gbxEjemploRelacion.ResumeLayout(False)
        Me.gbxEditarVinculos.ResumeLayout(False)
        Me.gbxEditarVinculos.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.dgvPersonasRelacionadas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsRelaciones.ResumeLayout(False)
        Me.tabDatosComple.ResumeLayout(False)
        Me.gbxAutorizacion.ResumeLayout(False)
        Me.gbxAutorizacion.PerformLayout()
        Me.gbxDatosPropietario.ResumeLayout(False)
        Me.gbxDatosPropietario.PerformLayout()
        Me.gbxCuentasBancarias.ResumeLayout(False)
        Me.cmsCuentaBancaria.ResumeLayout(False)
        Me.gbxCreditos.ResumeLayout(False)
        Me.gbxCreditos.PerformLayout()
        Me.gbxDatosLaborales.ResumeLayout(False)
        Me.gbxDatosLaborales.PerformLayout()
        Me.gbxResidencia.ResumeLayout(False)
        Me.gbxResidencia.PerformLayout()
        Me.TabDatosNutricionales.ResumeLayout(False)
        Me.gbxIntoleranciasEspecificas.ResumeLayout(False)
        Me.gbxIntoleranciasEspecificas.PerformLayout()
        CType(Me.dgvProductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsProductos.ResumeLayout(False)
        Me.gbxComplementoNutricion.ResumeLayout(False)
        Me.gbxComplementoNutricion.PerformLayout()
        Me.gbxIntoleranciasGenerales.ResumeLayout(False)
        Me.gbxDiagnostico.ResumeLayout(False)
        Me.gbxDiagnostico.PerformLayout()
        CType(Me.dgvEntidadCaracteristicas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsCaracteristicas.ResumeLayout(False)
        Me.gbxTipoDieta.ResumeLayout(False)
        Me.gbxTipoDieta.PerformLayout()
        Me.TabFidelizacion.ResumeLayout(False)
        Me.spcFidelizacion.Panel1.ResumeLayout(False)
        Me.spcFidelizacion.Panel2.ResumeLayout(False)
        CType(Me.spcFidelizacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcFidelizacion.ResumeLayout(False)
        Me.spcFidIzq.Panel1.ResumeLayout(False)
        Me.spcFidIzq.Panel1.PerformLayout()
        Me.spcFidIzq.Panel2.ResumeLayout(False)
        Me.spcFidIzq.Panel2.PerformLayout()
        CType(Me.spcFidIzq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcFidIzq.ResumeLayout(False)
        CType(Me.dgvMotivaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsMotivaciones.ResumeLayout(False)
        Me.spcFidDcha.Panel1.ResumeLayout(False)
        Me.spcFidDcha.Panel1.PerformLayout()
        Me.spcFidDcha.Panel2.ResumeLayout(False)
        Me.spcFidDcha.Panel2.PerformLayout()
        CType(Me.spcFidDcha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcFidDcha.ResumeLayout(False)
        CType(Me.InfoProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
