<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUsuariosPrecio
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
    'Se puede modificar en el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tbcListaPrecios = New System.Windows.Forms.TabControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnAdministrar = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnQuitar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.dgvListaPrecios = New System.Windows.Forms.DataGridView()
        Me.colDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSeleccion = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tbpListasPrecios = New System.Windows.Forms.TabPage()
        Me.tbcListaPrecios.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvListaPrecios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpListasPrecios.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcListaPrecios
        '
        Me.tbcListaPrecios.Controls.Add(Me.tbpListasPrecios)
        Me.tbcListaPrecios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcListaPrecios.Location = New System.Drawing.Point(0, 0)
        Me.tbcListaPrecios.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbcListaPrecios.Name = "tbcListaPrecios"
        Me.tbcListaPrecios.SelectedIndex = 0
        Me.tbcListaPrecios.Size = New System.Drawing.Size(1028, 567)
        Me.tbcListaPrecios.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAdministrar})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(266, 30)
        '
        'btnAdministrar
        '
        Me.btnAdministrar.Image = Global.modEntidad.My.Resources.Resources.actualizar
        Me.btnAdministrar.Name = "btnAdministrar"
        Me.btnAdministrar.Size = New System.Drawing.Size(265, 26)
        Me.btnAdministrar.Text = "Administrar Lista de Precios"
        '
        'btnQuitar
        '
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(180, 22)
        Me.btnQuitar.Text = "Quitar"
        '
        'BackgroundWorker1
        '
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'dgvListaPrecios
        '
        Me.dgvListaPrecios.AllowUserToAddRows = False
        Me.dgvListaPrecios.AllowUserToDeleteRows = False
        Me.dgvListaPrecios.AllowUserToResizeRows = False
        Me.dgvListaPrecios.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvListaPrecios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListaPrecios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSeleccion, Me.colId, Me.colNombre, Me.colDescripcion})
        Me.dgvListaPrecios.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgvListaPrecios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvListaPrecios.Location = New System.Drawing.Point(4, 4)
        Me.dgvListaPrecios.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvListaPrecios.Name = "dgvListaPrecios"
        Me.dgvListaPrecios.RowHeadersVisible = False
        Me.dgvListaPrecios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvListaPrecios.Size = New System.Drawing.Size(1012, 530)
        Me.dgvListaPrecios.TabIndex = 2
        '
        'colDescripcion
        '
        Me.colDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDescripcion.DataPropertyName = "descripcion"
        Me.colDescripcion.HeaderText = "Descripcion"
        Me.colDescripcion.Name = "colDescripcion"
        '
        'colNombre
        '
        Me.colNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colNombre.DataPropertyName = "nombre"
        Me.colNombre.HeaderText = "Nombre"
        Me.colNombre.Name = "colNombre"
        Me.colNombre.Width = 87
        '
        'colId
        '
        Me.colId.DataPropertyName = "id"
        Me.colId.HeaderText = "Id"
        Me.colId.Name = "colId"
        Me.colId.ReadOnly = True
        Me.colId.Visible = False
        Me.colId.Width = 41
        '
        'ColSeleccion
        '
        Me.ColSeleccion.HeaderText = "Seleccionado"
        Me.ColSeleccion.Name = "ColSeleccion"
        Me.ColSeleccion.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColSeleccion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColSeleccion.Width = 122
        '
        'tbpListasPrecios
        '
        Me.tbpListasPrecios.Controls.Add(Me.dgvListaPrecios)
        Me.tbpListasPrecios.Location = New System.Drawing.Point(4, 25)
        Me.tbpListasPrecios.Margin = New System.Windows.Forms.Padding(4)
        Me.tbpListasPrecios.Name = "tbpListasPrecios"
        Me.tbpListasPrecios.Padding = New System.Windows.Forms.Padding(4)
        Me.tbpListasPrecios.Size = New System.Drawing.Size(1020, 538)
        Me.tbpListasPrecios.TabIndex = 0
        Me.tbpListasPrecios.Text = "Listas de Precios"
        Me.tbpListasPrecios.UseVisualStyleBackColor = True
        '
        'FrmUsuariosPrecio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 567)
        Me.Controls.Add(Me.tbcListaPrecios)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmUsuariosPrecio"
        Me.Text = "Seleccionar Lista de Precios"
        Me.tbcListaPrecios.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvListaPrecios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpListasPrecios.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tbcListaPrecios As TabControl
    Friend WithEvents btnQuitar As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents btnAdministrar As ToolStripMenuItem
    Friend WithEvents ErrorProvider1 As ErrorProvider
    Friend WithEvents tbpListasPrecios As TabPage
    Friend WithEvents dgvListaPrecios As DataGridView
    Friend WithEvents ColSeleccion As DataGridViewCheckBoxColumn
    Friend WithEvents colId As DataGridViewTextBoxColumn
    Friend WithEvents colNombre As DataGridViewTextBoxColumn
    Friend WithEvents colDescripcion As DataGridViewTextBoxColumn
End Class
