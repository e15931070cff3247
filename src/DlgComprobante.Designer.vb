<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgComprobante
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
        Me.lblBuscar = New System.Windows.Forms.Label()
        Me.cmsDgv = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnSeleccionar = New System.Windows.Forms.ToolStripMenuItem()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnConfirmar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.tbxParteDer = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbxParteIzq = New System.Windows.Forms.TextBox()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgvSeleccionados = New System.Windows.Forms.DataGridView()
        Me.colComprobante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsDgvSeleccionados = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnQuitarTodos = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnQuitarSeleccionados = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsDgv.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvSeleccionados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsDgvSeleccionados.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBuscar
        '
        Me.lblBuscar.AutoSize = True
        Me.lblBuscar.Location = New System.Drawing.Point(11, 11)
        Me.lblBuscar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBuscar.Name = "lblBuscar"
        Me.lblBuscar.Size = New System.Drawing.Size(56, 17)
        Me.lblBuscar.TabIndex = 0
        Me.lblBuscar.Text = "Buscar:"
        Me.lblBuscar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmsDgv
        '
        Me.cmsDgv.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsDgv.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSeleccionar})
        Me.cmsDgv.Name = "ContextMenuStrip1"
        Me.cmsDgv.Size = New System.Drawing.Size(155, 28)
        '
        'btnSeleccionar
        '
        Me.btnSeleccionar.Name = "btnSeleccionar"
        Me.btnSeleccionar.Size = New System.Drawing.Size(154, 24)
        Me.btnSeleccionar.Text = "Seleccionar"
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.AllowUserToOrderColumns = True
        Me.dgv.AllowUserToResizeRows = False
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDireccion})
        Me.dgv.ContextMenuStrip = Me.cmsDgv
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.Location = New System.Drawing.Point(0, 0)
        Me.dgv.Margin = New System.Windows.Forms.Padding(4)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(573, 149)
        Me.dgv.TabIndex = 3
        '
        'colDireccion
        '
        Me.colDireccion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDireccion.DataPropertyName = "vComprobante"
        Me.colDireccion.HeaderText = "Comprobante"
        Me.colDireccion.Name = "colDireccion"
        Me.colDireccion.ReadOnly = True
        '
        'btnConfirmar
        '
        Me.btnConfirmar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfirmar.Location = New System.Drawing.Point(355, 284)
        Me.btnConfirmar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnConfirmar.Name = "btnConfirmar"
        Me.btnConfirmar.Size = New System.Drawing.Size(100, 28)
        Me.btnConfirmar.TabIndex = 4
        Me.btnConfirmar.Text = "Cargar"
        Me.btnConfirmar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.Location = New System.Drawing.Point(463, 284)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(100, 28)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'tbxParteDer
        '
        Me.tbxParteDer.Location = New System.Drawing.Point(144, 6)
        Me.tbxParteDer.Margin = New System.Windows.Forms.Padding(4)
        Me.tbxParteDer.MaxLength = 8
        Me.tbxParteDer.Name = "tbxParteDer"
        Me.tbxParteDer.Size = New System.Drawing.Size(125, 22)
        Me.tbxParteDer.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(131, 10)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 17)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "-"
        '
        'tbxParteIzq
        '
        Me.tbxParteIzq.Location = New System.Drawing.Point(69, 6)
        Me.tbxParteIzq.Margin = New System.Windows.Forms.Padding(4)
        Me.tbxParteIzq.MaxLength = 4
        Me.tbxParteIzq.Name = "tbxParteIzq"
        Me.tbxParteIzq.Size = New System.Drawing.Size(61, 22)
        Me.tbxParteIzq.TabIndex = 0
        '
        'btnBuscar
        '
        Me.btnBuscar.Image = Global.modEntidad.My.Resources.Resources.buscar
        Me.btnBuscar.Location = New System.Drawing.Point(277, 4)
        Me.btnBuscar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(47, 28)
        Me.btnBuscar.TabIndex = 2
        Me.btnBuscar.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 39)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgv)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvSeleccionados)
        Me.SplitContainer1.Size = New System.Drawing.Size(573, 238)
        Me.SplitContainer1.SplitterDistance = 149
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 15
        '
        'dgvSeleccionados
        '
        Me.dgvSeleccionados.AllowUserToAddRows = False
        Me.dgvSeleccionados.AllowUserToDeleteRows = False
        Me.dgvSeleccionados.AllowUserToOrderColumns = True
        Me.dgvSeleccionados.AllowUserToResizeRows = False
        Me.dgvSeleccionados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSeleccionados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colComprobante})
        Me.dgvSeleccionados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSeleccionados.Location = New System.Drawing.Point(0, 0)
        Me.dgvSeleccionados.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvSeleccionados.Name = "dgvSeleccionados"
        Me.dgvSeleccionados.ReadOnly = True
        Me.dgvSeleccionados.RowHeadersVisible = False
        Me.dgvSeleccionados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSeleccionados.Size = New System.Drawing.Size(573, 84)
        Me.dgvSeleccionados.TabIndex = 0
        '
        'colComprobante
        '
        Me.colComprobante.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colComprobante.DataPropertyName = "vComprobante"
        Me.colComprobante.HeaderText = "Comprobantes seleccionados"
        Me.colComprobante.Name = "colComprobante"
        Me.colComprobante.ReadOnly = True
        '
        'cmsDgvSeleccionados
        '
        Me.cmsDgvSeleccionados.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsDgvSeleccionados.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnQuitarTodos, Me.btnQuitarSeleccionados})
        Me.cmsDgvSeleccionados.Name = "cmsDgvSeleccionados"
        Me.cmsDgvSeleccionados.Size = New System.Drawing.Size(219, 52)
        '
        'btnQuitarTodos
        '
        Me.btnQuitarTodos.Name = "btnQuitarTodos"
        Me.btnQuitarTodos.Size = New System.Drawing.Size(218, 24)
        Me.btnQuitarTodos.Text = "Quitar Todos"
        '
        'btnQuitarSeleccionados
        '
        Me.btnQuitarSeleccionados.Name = "btnQuitarSeleccionados"
        Me.btnQuitarSeleccionados.Size = New System.Drawing.Size(218, 24)
        Me.btnQuitarSeleccionados.Text = "Quitar Seleccionados"
        '
        'DlgComprobante
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(579, 321)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.tbxParteDer)
        Me.Controls.Add(Me.tbxParteIzq)
        Me.Controls.Add(Me.btnBuscar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnConfirmar)
        Me.Controls.Add(Me.lblBuscar)
        Me.Controls.Add(Me.Label5)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(527, 358)
        Me.Name = "DlgComprobante"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comprobantes"
        Me.TopMost = True
        Me.cmsDgv.ResumeLayout(False)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvSeleccionados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsDgvSeleccionados.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBuscar As Label
    Friend WithEvents cmsDgv As ContextMenuStrip
    Friend WithEvents dgv As DataGridView
    Friend WithEvents btnConfirmar As Button
    Friend WithEvents btnCancelar As Button
    Friend WithEvents tbxParteDer As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents tbxParteIzq As TextBox
    Friend WithEvents btnBuscar As Button
    Friend WithEvents colDireccion As DataGridViewTextBoxColumn
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents dgvSeleccionados As DataGridView
    Friend WithEvents colComprobante As DataGridViewTextBoxColumn
    Friend WithEvents btnSeleccionar As ToolStripMenuItem
    Friend WithEvents cmsDgvSeleccionados As ContextMenuStrip
    Friend WithEvents btnQuitarTodos As ToolStripMenuItem
    Friend WithEvents btnQuitarSeleccionados As ToolStripMenuItem
End Class
