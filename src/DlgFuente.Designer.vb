<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFuente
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.txtNombre = New System.Windows.Forms.ToolStripTextBox()
        Me.tsUsuario = New System.Windows.Forms.ToolStrip()
        Me.TSBBuscar = New System.Windows.Forms.ToolStripButton()
        Me.dgvFuente = New System.Windows.Forms.DataGridView()
        Me.tipoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nombreDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AyN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fecha_ingresoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsFuente = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiNuevoPersonal = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.tsUsuario.SuspendLayout()
        CType(Me.dgvFuente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsFuente.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(54, 22)
        Me.ToolStripLabel2.Text = "Nombre:"
        '
        'txtNombre
        '
        Me.txtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(116, 25)
        '
        'tsUsuario
        '
        Me.tsUsuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tsUsuario.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.txtNombre, Me.TSBBuscar})
        Me.tsUsuario.Location = New System.Drawing.Point(0, 0)
        Me.tsUsuario.Name = "tsUsuario"
        Me.tsUsuario.Size = New System.Drawing.Size(555, 25)
        Me.tsUsuario.TabIndex = 12
        Me.tsUsuario.Text = "ToolStrip1"
        '
        'TSBBuscar
        '
        Me.TSBBuscar.Image = Global.modEntidad.My.Resources.Resources.buscar
        Me.TSBBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBBuscar.Name = "TSBBuscar"
        Me.TSBBuscar.Size = New System.Drawing.Size(62, 22)
        Me.TSBBuscar.Text = "Buscar"
        '
        'dgvFuente
        '
        Me.dgvFuente.AllowUserToAddRows = False
        Me.dgvFuente.AllowUserToDeleteRows = False
        Me.dgvFuente.AllowUserToOrderColumns = True
        Me.dgvFuente.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFuente.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvFuente.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvFuente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvFuente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tipoDataGridView, Me.nombreDataGridView, Me.AyN, Me.fecha_ingresoDataGridView})
        Me.dgvFuente.ContextMenuStrip = Me.cmsFuente
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFuente.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvFuente.Location = New System.Drawing.Point(0, 28)
        Me.dgvFuente.Name = "dgvFuente"
        Me.dgvFuente.ReadOnly = True
        Me.dgvFuente.RowHeadersVisible = False
        Me.dgvFuente.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFuente.Size = New System.Drawing.Size(553, 264)
        Me.dgvFuente.TabIndex = 11
        '
        'tipoDataGridView
        '
        Me.tipoDataGridView.DataPropertyName = "tipo"
        Me.tipoDataGridView.HeaderText = "Tipo"
        Me.tipoDataGridView.Name = "tipoDataGridView"
        Me.tipoDataGridView.ReadOnly = True
        Me.tipoDataGridView.Width = 53
        '
        'nombreDataGridView
        '
        Me.nombreDataGridView.DataPropertyName = "nombre"
        Me.nombreDataGridView.HeaderText = "Nombre"
        Me.nombreDataGridView.Name = "nombreDataGridView"
        Me.nombreDataGridView.ReadOnly = True
        Me.nombreDataGridView.Width = 69
        '
        'AyN
        '
        Me.AyN.DataPropertyName = "AyNFuente"
        Me.AyN.HeaderText = "Apellido y Nombre"
        Me.AyN.Name = "AyN"
        Me.AyN.ReadOnly = True
        Me.AyN.Visible = False
        Me.AyN.Width = 200
        '
        'fecha_ingresoDataGridView
        '
        Me.fecha_ingresoDataGridView.DataPropertyName = "fecha"
        Me.fecha_ingresoDataGridView.HeaderText = "Fecha"
        Me.fecha_ingresoDataGridView.Name = "fecha_ingresoDataGridView"
        Me.fecha_ingresoDataGridView.ReadOnly = True
        Me.fecha_ingresoDataGridView.Width = 62
        '
        'cmsFuente
        '
        Me.cmsFuente.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNuevoPersonal})
        Me.cmsFuente.Name = "ContextMenuStrip1"
        Me.cmsFuente.Size = New System.Drawing.Size(109, 26)
        '
        'tsmiNuevoPersonal
        '
        Me.tsmiNuevoPersonal.Image = Global.modEntidad.My.Resources.Resources.add
        Me.tsmiNuevoPersonal.Name = "tsmiNuevoPersonal"
        Me.tsmiNuevoPersonal.Size = New System.Drawing.Size(108, 22)
        Me.tsmiNuevoPersonal.Text = "Nueva"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancelar, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAceptar, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(383, 298)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 29)
        Me.TableLayoutPanel1.TabIndex = 13
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Location = New System.Drawing.Point(88, 3)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(78, 23)
        Me.btnCancelar.TabIndex = 1
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.Location = New System.Drawing.Point(3, 3)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(78, 23)
        Me.btnAceptar.TabIndex = 0
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'DlgFuente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(555, 336)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.tsUsuario)
        Me.Controls.Add(Me.dgvFuente)
        Me.Name = "DlgFuente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fuentes"
        Me.tsUsuario.ResumeLayout(False)
        Me.tsUsuario.PerformLayout()
        CType(Me.dgvFuente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsFuente.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtNombre As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsUsuario As System.Windows.Forms.ToolStrip
    Friend WithEvents TSBBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvFuente As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents cmsFuente As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiNuevoPersonal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tipoDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nombreDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AyN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fecha_ingresoDataGridView As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
