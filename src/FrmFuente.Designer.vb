<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFuente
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFuente))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.AgregarToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ModificarToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CancelarToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.GuardarToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkFecha = New System.Windows.Forms.CheckBox()
        Me.SelEntidadButton = New System.Windows.Forms.Button()
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.TipoComboBox = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NombreTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.NombreToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.BuscarToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FuenteDataGridView = New System.Windows.Forms.DataGridView()
        Me.idDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nombreDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fechaDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.entidad_idDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.components = New System.ComponentModel.Container()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.FuenteDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.ToolStrip2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(0, 241)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(483, 139)
        Me.Panel1.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AgregarToolStripButton, Me.ModificarToolStripButton, Me.CancelarToolStripButton, Me.GuardarToolStripButton})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(483, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'AgregarToolStripButton
        '
        Me.AgregarToolStripButton.ForeColor = System.Drawing.Color.White
        Me.AgregarToolStripButton.Image = Global.modEntidad.My.Resources.Resources.add
        Me.AgregarToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AgregarToolStripButton.Name = "AgregarToolStripButton"
        Me.AgregarToolStripButton.Size = New System.Drawing.Size(69, 22)
        Me.AgregarToolStripButton.Text = "&Agregar"
        '
        'ModificarToolStripButton
        '
        Me.ModificarToolStripButton.ForeColor = System.Drawing.Color.White
        Me.ModificarToolStripButton.Image = Global.modEntidad.My.Resources.Resources.modif
        Me.ModificarToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ModificarToolStripButton.Name = "ModificarToolStripButton"
        Me.ModificarToolStripButton.Size = New System.Drawing.Size(78, 22)
        Me.ModificarToolStripButton.Text = "&Modificar"
        '
        'CancelarToolStripButton
        '
        Me.CancelarToolStripButton.ForeColor = System.Drawing.Color.White
        Me.CancelarToolStripButton.Image = Global.modEntidad.My.Resources.Resources.cross
        Me.CancelarToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CancelarToolStripButton.Name = "CancelarToolStripButton"
        Me.CancelarToolStripButton.Size = New System.Drawing.Size(73, 22)
        Me.CancelarToolStripButton.Text = "&Cancelar"
        '
        'GuardarToolStripButton
        '
        Me.GuardarToolStripButton.ForeColor = System.Drawing.Color.White
        Me.GuardarToolStripButton.Image = Global.modEntidad.My.Resources.Resources.disk
        Me.GuardarToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GuardarToolStripButton.Name = "GuardarToolStripButton"
        Me.GuardarToolStripButton.Size = New System.Drawing.Size(69, 22)
        Me.GuardarToolStripButton.Text = "&Guardar"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel2.Controls.Add(Me.chkFecha)
        Me.Panel2.Controls.Add(Me.SelEntidadButton)
        Me.Panel2.Controls.Add(Me.dtpFecha)
        Me.Panel2.Controls.Add(Me.TipoComboBox)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.NombreTextBox)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(3, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(476, 108)
        Me.Panel2.TabIndex = 0
        '
        'chkFecha
        '
        Me.chkFecha.AutoSize = True
        Me.chkFecha.ForeColor = System.Drawing.Color.White
        Me.chkFecha.Location = New System.Drawing.Point(53, 22)
        Me.chkFecha.Name = "chkFecha"
        Me.chkFecha.Size = New System.Drawing.Size(64, 17)
        Me.chkFecha.TabIndex = 7
        Me.chkFecha.Text = "Fecha:"
        Me.chkFecha.UseVisualStyleBackColor = True
        '
        'SelEntidadButton
        '
        Me.SelEntidadButton.Location = New System.Drawing.Point(368, 35)
        Me.SelEntidadButton.Name = "SelEntidadButton"
        Me.SelEntidadButton.Size = New System.Drawing.Size(87, 47)
        Me.SelEntidadButton.TabIndex = 6
        Me.SelEntidadButton.Text = "Seleccionar Entidad"
        Me.SelEntidadButton.UseVisualStyleBackColor = True
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(126, 22)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(118, 21)
        Me.dtpFecha.TabIndex = 4
        '
        'TipoComboBox
        '
        Me.TipoComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TipoComboBox.DropDownWidth = 350
        Me.TipoComboBox.FormattingEnabled = True
        Me.TipoComboBox.Location = New System.Drawing.Point(126, 75)
        Me.TipoComboBox.Name = "TipoComboBox"
        Me.TipoComboBox.Size = New System.Drawing.Size(223, 21)
        Me.TipoComboBox.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(81, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tipo:"
        '
        'NombreTextBox
        '
        Me.NombreTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NombreTextBox.Location = New System.Drawing.Point(126, 49)
        Me.NombreTextBox.Name = "NombreTextBox"
        Me.NombreTextBox.Size = New System.Drawing.Size(223, 21)
        Me.NombreTextBox.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(11, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Evento / Entidad:"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.NombreToolStripTextBox, Me.BuscarToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(483, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripLabel1.Text = "Nombre"
        '
        'NombreToolStripTextBox
        '
        Me.NombreToolStripTextBox.Name = "NombreToolStripTextBox"
        Me.NombreToolStripTextBox.Size = New System.Drawing.Size(233, 25)
        '
        'BuscarToolStripButton
        '
        Me.BuscarToolStripButton.ForeColor = System.Drawing.Color.White
        Me.BuscarToolStripButton.Image = CType(resources.GetObject("BuscarToolStripButton.Image"), System.Drawing.Image)
        Me.BuscarToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BuscarToolStripButton.Name = "BuscarToolStripButton"
        Me.BuscarToolStripButton.Size = New System.Drawing.Size(62, 22)
        Me.BuscarToolStripButton.Text = "Buscar"
        '
        'FuenteDataGridView
        '
        Me.FuenteDataGridView.AllowUserToAddRows = False
        Me.FuenteDataGridView.AllowUserToDeleteRows = False
        Me.FuenteDataGridView.AllowUserToOrderColumns = True
        Me.FuenteDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FuenteDataGridView.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FuenteDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FuenteDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idDataGridView, Me.nombreDataGridView, Me.tipoDataGridView, Me.fechaDataGridView, Me.entidad_idDataGridView})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FuenteDataGridView.DefaultCellStyle = DataGridViewCellStyle1
        Me.FuenteDataGridView.Location = New System.Drawing.Point(0, 28)
        Me.FuenteDataGridView.Name = "FuenteDataGridView"
        Me.FuenteDataGridView.ReadOnly = True
        Me.FuenteDataGridView.RowHeadersVisible = False
        Me.FuenteDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FuenteDataGridView.Size = New System.Drawing.Size(483, 207)
        Me.FuenteDataGridView.TabIndex = 0
        '
        'idDataGridView
        '
        Me.idDataGridView.DataPropertyName = "id"
        Me.idDataGridView.HeaderText = "Id"
        Me.idDataGridView.Name = "idDataGridView"
        Me.idDataGridView.ReadOnly = True
        Me.idDataGridView.Visible = False
        '
        'nombreDataGridView
        '
        Me.nombreDataGridView.DataPropertyName = "nombre"
        Me.nombreDataGridView.HeaderText = "Nombre"
        Me.nombreDataGridView.Name = "nombreDataGridView"
        Me.nombreDataGridView.ReadOnly = True
        Me.nombreDataGridView.Width = 150
        '
        'tipoDataGridView
        '
        Me.tipoDataGridView.DataPropertyName = "tipo"
        Me.tipoDataGridView.HeaderText = "Tipo"
        Me.tipoDataGridView.Name = "tipoDataGridView"
        Me.tipoDataGridView.ReadOnly = True
        '
        'fechaDataGridView
        '
        Me.fechaDataGridView.DataPropertyName = "fecha"
        Me.fechaDataGridView.HeaderText = "Fecha"
        Me.fechaDataGridView.Name = "fechaDataGridView"
        Me.fechaDataGridView.ReadOnly = True
        '
        'entidad_idDataGridView
        '
        Me.entidad_idDataGridView.DataPropertyName = "entidad_id"
        Me.entidad_idDataGridView.HeaderText = "Entidad_id"
        Me.entidad_idDataGridView.Name = "entidad_idDataGridView"
        Me.entidad_idDataGridView.ReadOnly = True
        Me.entidad_idDataGridView.Visible = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FrmFuente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(483, 392)
        Me.Controls.Add(Me.FuenteDataGridView)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(499, 430)
        Me.Name = "FrmFuente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Administracion de Fuentes"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.FuenteDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents AgregarToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ModificarToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NombreTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents GuardarToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TipoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents NombreToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BuscarToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FuenteDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents idDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nombreDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tipoDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fechaDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents entidad_idDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelEntidadButton As System.Windows.Forms.Button
    Friend WithEvents dtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents CancelarToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents chkFecha As System.Windows.Forms.CheckBox
End Class
