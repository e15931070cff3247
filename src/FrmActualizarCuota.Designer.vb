<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmActualizarCuota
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmActualizarCuota))
    Me.cbxCategoria = New System.Windows.Forms.ComboBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.btnBuscar = New System.Windows.Forms.Button()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.btnPrevisualizar = New System.Windows.Forms.Button()
    Me.btnConfirmar = New System.Windows.Forms.Button()
    Me.dgvClientes = New System.Windows.Forms.DataGridView()
    Me.colvCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.colCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.colCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.colImporteCuota = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.colNuevaCuota = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.lblMensaje = New System.Windows.Forms.Label()
    Me.cbxActualizar = New System.Windows.Forms.ComboBox()
    Me.txtNuevaCuota = New System.Windows.Forms.TextBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.btnCerrar = New System.Windows.Forms.Button()
    Me.gbxBuscar = New System.Windows.Forms.GroupBox()
    Me.cbxImporteCuota = New System.Windows.Forms.ComboBox()
    Me.lblTitNuevaCuotaCategoria = New System.Windows.Forms.Label()
    Me.lblNuevaCuotaCategoria = New System.Windows.Forms.Label()
    Me.lblCuotaCategoria = New System.Windows.Forms.Label()
    Me.lblTitCuotaCategoria = New System.Windows.Forms.Label()
    Me.erpAdvertencia = New System.Windows.Forms.ErrorProvider(Me.components)
    Me.lblCantSeleccionados = New System.Windows.Forms.Label()
    Me.lblCantEncontrados = New System.Windows.Forms.Label()
    Me.lblTitulo = New System.Windows.Forms.Label()
    Me.lklNinguno = New System.Windows.Forms.LinkLabel()
    Me.lklTodos = New System.Windows.Forms.LinkLabel()
    CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox1.SuspendLayout()
    Me.gbxBuscar.SuspendLayout()
    CType(Me.erpAdvertencia, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'cbxCategoria
    '
    Me.cbxCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbxCategoria.FormattingEnabled = True
    Me.cbxCategoria.Location = New System.Drawing.Point(82, 21)
    Me.cbxCategoria.Name = "cbxCategoria"
    Me.cbxCategoria.Size = New System.Drawing.Size(177, 21)
    Me.cbxCategoria.TabIndex = 0
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(19, 24)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(57, 13)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "Categoría:"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(265, 24)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(76, 13)
    Me.Label2.TabIndex = 1
    Me.Label2.Text = "Importe Cuota:"
    '
    'btnBuscar
    '
    Me.btnBuscar.Location = New System.Drawing.Point(449, 15)
    Me.btnBuscar.Name = "btnBuscar"
    Me.btnBuscar.Size = New System.Drawing.Size(32, 32)
    Me.btnBuscar.TabIndex = 2
    Me.btnBuscar.UseVisualStyleBackColor = True
    '
    'btnPrevisualizar
    '
    Me.btnPrevisualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnPrevisualizar.Location = New System.Drawing.Point(511, 14)
    Me.btnPrevisualizar.Name = "btnPrevisualizar"
    Me.btnPrevisualizar.Size = New System.Drawing.Size(32, 32)
    Me.btnPrevisualizar.TabIndex = 2
    Me.ToolTip1.SetToolTip(Me.btnPrevisualizar, "Previsualizar Cambios")
    Me.btnPrevisualizar.UseVisualStyleBackColor = True
    '
    'btnConfirmar
    '
    Me.btnConfirmar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnConfirmar.Location = New System.Drawing.Point(511, 48)
    Me.btnConfirmar.Name = "btnConfirmar"
    Me.btnConfirmar.Size = New System.Drawing.Size(32, 32)
    Me.btnConfirmar.TabIndex = 3
    Me.ToolTip1.SetToolTip(Me.btnConfirmar, "Confirmar los Cambios")
    Me.btnConfirmar.UseVisualStyleBackColor = True
    '
    'dgvClientes
    '
    Me.dgvClientes.AllowUserToAddRows = False
    Me.dgvClientes.AllowUserToDeleteRows = False
    Me.dgvClientes.AllowUserToResizeRows = False
    Me.dgvClientes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.dgvClientes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
    Me.dgvClientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvClientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colvCliente, Me.colCliente, Me.colCategoria, Me.colImporteCuota, Me.colNuevaCuota})
    Me.dgvClientes.Location = New System.Drawing.Point(12, 104)
    Me.dgvClientes.Name = "dgvClientes"
    Me.dgvClientes.ReadOnly = True
    Me.dgvClientes.RowHeadersVisible = False
    Me.dgvClientes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvClientes.Size = New System.Drawing.Size(560, 239)
    Me.dgvClientes.TabIndex = 3
    '
    'colvCliente
    '
    Me.colvCliente.DataPropertyName = "vCliente"
    Me.colvCliente.HeaderText = "vCliente"
    Me.colvCliente.Name = "colvCliente"
    Me.colvCliente.ReadOnly = True
    Me.colvCliente.Visible = False
    Me.colvCliente.Width = 51
    '
    'colCliente
    '
    Me.colCliente.DataPropertyName = "ApeYNom"
    Me.colCliente.HeaderText = "Cliente"
    Me.colCliente.Name = "colCliente"
    Me.colCliente.ReadOnly = True
    Me.colCliente.Width = 64
    '
    'colCategoria
    '
    Me.colCategoria.DataPropertyName = "vCategorias"
    Me.colCategoria.HeaderText = "Categoría"
    Me.colCategoria.Name = "colCategoria"
    Me.colCategoria.ReadOnly = True
    Me.colCategoria.Width = 79
    '
    'colImporteCuota
    '
    Me.colImporteCuota.DataPropertyName = "vImporteCuota"
    Me.colImporteCuota.HeaderText = "Cuota"
    Me.colImporteCuota.Name = "colImporteCuota"
    Me.colImporteCuota.ReadOnly = True
    Me.colImporteCuota.Width = 60
    '
    'colNuevaCuota
    '
    Me.colNuevaCuota.DataPropertyName = "vNuevaCuota"
    Me.colNuevaCuota.HeaderText = "Nueva Cuota"
    Me.colNuevaCuota.Name = "colNuevaCuota"
    Me.colNuevaCuota.ReadOnly = True
    Me.colNuevaCuota.Width = 95
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(11, 24)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(65, 13)
    Me.Label3.TabIndex = 1
    Me.Label3.Text = "Actualizar a:"
    '
    'GroupBox1
    '
    Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox1.Controls.Add(Me.lblMensaje)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.Controls.Add(Me.cbxActualizar)
    Me.GroupBox1.Controls.Add(Me.btnConfirmar)
    Me.GroupBox1.Controls.Add(Me.btnPrevisualizar)
    Me.GroupBox1.Controls.Add(Me.txtNuevaCuota)
    Me.GroupBox1.Controls.Add(Me.Label4)
    Me.GroupBox1.Location = New System.Drawing.Point(12, 369)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(560, 90)
    Me.GroupBox1.TabIndex = 4
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Actualizar Importe de Cuota"
    '
    'lblMensaje
    '
    Me.lblMensaje.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblMensaje.AutoEllipsis = True
    Me.lblMensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblMensaje.Location = New System.Drawing.Point(11, 48)
    Me.lblMensaje.Name = "lblMensaje"
    Me.lblMensaje.Size = New System.Drawing.Size(494, 36)
    Me.lblMensaje.TabIndex = 1
    Me.lblMensaje.Text = "Se actualizarán "
    '
    'cbxActualizar
    '
    Me.cbxActualizar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cbxActualizar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbxActualizar.FormattingEnabled = True
    Me.cbxActualizar.Location = New System.Drawing.Point(82, 21)
    Me.cbxActualizar.Name = "cbxActualizar"
    Me.cbxActualizar.Size = New System.Drawing.Size(224, 21)
    Me.cbxActualizar.TabIndex = 0
    '
    'txtNuevaCuota
    '
    Me.txtNuevaCuota.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtNuevaCuota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtNuevaCuota.Location = New System.Drawing.Point(400, 21)
    Me.txtNuevaCuota.Name = "txtNuevaCuota"
    Me.txtNuevaCuota.Size = New System.Drawing.Size(94, 20)
    Me.txtNuevaCuota.TabIndex = 1
    Me.txtNuevaCuota.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label4
    '
    Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(312, 24)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(82, 13)
    Me.Label4.TabIndex = 1
    Me.Label4.Text = "Nueva Cuota: $"
    '
    'btnCerrar
    '
    Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnCerrar.Location = New System.Drawing.Point(476, 465)
    Me.btnCerrar.Name = "btnCerrar"
    Me.btnCerrar.Size = New System.Drawing.Size(96, 24)
    Me.btnCerrar.TabIndex = 5
    Me.btnCerrar.Text = "Cerrar"
    Me.btnCerrar.UseVisualStyleBackColor = True
    '
    'gbxBuscar
    '
    Me.gbxBuscar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.gbxBuscar.Controls.Add(Me.btnBuscar)
    Me.gbxBuscar.Controls.Add(Me.cbxImporteCuota)
    Me.gbxBuscar.Controls.Add(Me.cbxCategoria)
    Me.gbxBuscar.Controls.Add(Me.lblTitNuevaCuotaCategoria)
    Me.gbxBuscar.Controls.Add(Me.lblNuevaCuotaCategoria)
    Me.gbxBuscar.Controls.Add(Me.lblCuotaCategoria)
    Me.gbxBuscar.Controls.Add(Me.lblTitCuotaCategoria)
    Me.gbxBuscar.Controls.Add(Me.Label1)
    Me.gbxBuscar.Controls.Add(Me.Label2)
    Me.gbxBuscar.Location = New System.Drawing.Point(12, 12)
    Me.gbxBuscar.Name = "gbxBuscar"
    Me.gbxBuscar.Size = New System.Drawing.Size(560, 67)
    Me.gbxBuscar.TabIndex = 0
    Me.gbxBuscar.TabStop = False
    Me.gbxBuscar.Text = "Buscar Clientes"
    '
    'cbxImporteCuota
    '
    Me.cbxImporteCuota.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbxImporteCuota.FormattingEnabled = True
    Me.cbxImporteCuota.Location = New System.Drawing.Point(347, 21)
    Me.cbxImporteCuota.Name = "cbxImporteCuota"
    Me.cbxImporteCuota.Size = New System.Drawing.Size(90, 21)
    Me.cbxImporteCuota.TabIndex = 1
    '
    'lblTitNuevaCuotaCategoria
    '
    Me.lblTitNuevaCuotaCategoria.AutoSize = True
    Me.lblTitNuevaCuotaCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTitNuevaCuotaCategoria.Location = New System.Drawing.Point(239, 51)
    Me.lblTitNuevaCuotaCategoria.Name = "lblTitNuevaCuotaCategoria"
    Me.lblTitNuevaCuotaCategoria.Size = New System.Drawing.Size(85, 13)
    Me.lblTitNuevaCuotaCategoria.TabIndex = 1
    Me.lblTitNuevaCuotaCategoria.Text = "Nueva Cuota:"
    '
    'lblNuevaCuotaCategoria
    '
    Me.lblNuevaCuotaCategoria.AutoEllipsis = True
    Me.lblNuevaCuotaCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblNuevaCuotaCategoria.Location = New System.Drawing.Point(322, 51)
    Me.lblNuevaCuotaCategoria.Name = "lblNuevaCuotaCategoria"
    Me.lblNuevaCuotaCategoria.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
    Me.lblNuevaCuotaCategoria.Size = New System.Drawing.Size(72, 13)
    Me.lblNuevaCuotaCategoria.TabIndex = 1
    Me.lblNuevaCuotaCategoria.Text = "$0.00"
    '
    'lblCuotaCategoria
    '
    Me.lblCuotaCategoria.AutoEllipsis = True
    Me.lblCuotaCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblCuotaCategoria.Location = New System.Drawing.Point(161, 51)
    Me.lblCuotaCategoria.Name = "lblCuotaCategoria"
    Me.lblCuotaCategoria.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
    Me.lblCuotaCategoria.Size = New System.Drawing.Size(72, 13)
    Me.lblCuotaCategoria.TabIndex = 1
    Me.lblCuotaCategoria.Text = "$0.00"
    '
    'lblTitCuotaCategoria
    '
    Me.lblTitCuotaCategoria.AutoSize = True
    Me.lblTitCuotaCategoria.Location = New System.Drawing.Point(79, 51)
    Me.lblTitCuotaCategoria.Name = "lblTitCuotaCategoria"
    Me.lblTitCuotaCategoria.Size = New System.Drawing.Size(76, 13)
    Me.lblTitCuotaCategoria.TabIndex = 1
    Me.lblTitCuotaCategoria.Text = "Importe Cuota:"
    '
    'erpAdvertencia
    '
    Me.erpAdvertencia.ContainerControl = Me
    Me.erpAdvertencia.Icon = CType(resources.GetObject("erpAdvertencia.Icon"), System.Drawing.Icon)
    '
    'lblCantSeleccionados
    '
    Me.lblCantSeleccionados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lblCantSeleccionados.AutoSize = True
    Me.lblCantSeleccionados.Location = New System.Drawing.Point(13, 346)
    Me.lblCantSeleccionados.Name = "lblCantSeleccionados"
    Me.lblCantSeleccionados.Size = New System.Drawing.Size(83, 13)
    Me.lblCantSeleccionados.TabIndex = 7
    Me.lblCantSeleccionados.Text = "Seleccionados: "
    '
    'lblCantEncontrados
    '
    Me.lblCantEncontrados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblCantEncontrados.AutoEllipsis = True
    Me.lblCantEncontrados.Location = New System.Drawing.Point(379, 346)
    Me.lblCantEncontrados.Name = "lblCantEncontrados"
    Me.lblCantEncontrados.Size = New System.Drawing.Size(193, 13)
    Me.lblCantEncontrados.TabIndex = 8
    Me.lblCantEncontrados.Text = "Encontrados"
    Me.lblCantEncontrados.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lblTitulo
    '
    Me.lblTitulo.AutoSize = True
    Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTitulo.Location = New System.Drawing.Point(9, 88)
    Me.lblTitulo.Name = "lblTitulo"
    Me.lblTitulo.Size = New System.Drawing.Size(262, 13)
    Me.lblTitulo.TabIndex = 1
    Me.lblTitulo.Text = "Seleccione los clientes a actualizar la cuota."
    '
    'lklNinguno
    '
    Me.lklNinguno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lklNinguno.AutoSize = True
    Me.lklNinguno.Location = New System.Drawing.Point(525, 88)
    Me.lklNinguno.Name = "lklNinguno"
    Me.lklNinguno.Size = New System.Drawing.Size(47, 13)
    Me.lklNinguno.TabIndex = 2
    Me.lklNinguno.TabStop = True
    Me.lklNinguno.Text = "Ninguno"
    '
    'lklTodos
    '
    Me.lklTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lklTodos.AutoSize = True
    Me.lklTodos.Location = New System.Drawing.Point(473, 88)
    Me.lklTodos.Name = "lklTodos"
    Me.lklTodos.Size = New System.Drawing.Size(37, 13)
    Me.lklTodos.TabIndex = 1
    Me.lklTodos.TabStop = True
    Me.lklTodos.Text = "Todos"
    '
    'FrmActualizarCuota
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(584, 501)
    Me.Controls.Add(Me.lklTodos)
    Me.Controls.Add(Me.lklNinguno)
    Me.Controls.Add(Me.lblCantEncontrados)
    Me.Controls.Add(Me.lblCantSeleccionados)
    Me.Controls.Add(Me.gbxBuscar)
    Me.Controls.Add(Me.lblTitulo)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.dgvClientes)
    Me.Controls.Add(Me.btnCerrar)
    Me.Name = "FrmActualizarCuota"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Actualizar Cuota Societaria"
    CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.gbxBuscar.ResumeLayout(False)
    Me.gbxBuscar.PerformLayout()
    CType(Me.erpAdvertencia, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents cbxCategoria As System.Windows.Forms.ComboBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents btnBuscar As System.Windows.Forms.Button
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents dgvClientes As System.Windows.Forms.DataGridView
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents cbxActualizar As System.Windows.Forms.ComboBox
  Friend WithEvents btnConfirmar As System.Windows.Forms.Button
  Friend WithEvents btnPrevisualizar As System.Windows.Forms.Button
  Friend WithEvents txtNuevaCuota As System.Windows.Forms.TextBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents btnCerrar As System.Windows.Forms.Button
  Friend WithEvents gbxBuscar As System.Windows.Forms.GroupBox
  Friend WithEvents cbxImporteCuota As System.Windows.Forms.ComboBox
  Friend WithEvents lblMensaje As System.Windows.Forms.Label
  Friend WithEvents colvCliente As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents colCliente As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents colCategoria As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents colImporteCuota As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents colNuevaCuota As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents erpAdvertencia As System.Windows.Forms.ErrorProvider
  Friend WithEvents lblCantEncontrados As System.Windows.Forms.Label
  Friend WithEvents lblCantSeleccionados As System.Windows.Forms.Label
  Friend WithEvents lblTitulo As System.Windows.Forms.Label
  Friend WithEvents lklTodos As System.Windows.Forms.LinkLabel
  Friend WithEvents lklNinguno As System.Windows.Forms.LinkLabel
  Friend WithEvents lblTitNuevaCuotaCategoria As System.Windows.Forms.Label
  Friend WithEvents lblNuevaCuotaCategoria As System.Windows.Forms.Label
  Friend WithEvents lblCuotaCategoria As System.Windows.Forms.Label
  Friend WithEvents lblTitCuotaCategoria As System.Windows.Forms.Label
End Class
