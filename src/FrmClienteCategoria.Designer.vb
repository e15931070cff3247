<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmClienteCategoria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClienteCategoria))
        Me.pnlDatos = New System.Windows.Forms.Panel()
        Me.txtImporteCuota = New System.Windows.Forms.TextBox()
        Me.lblImporteCuota = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.cbxCatPadres = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCategoria = New System.Windows.Forms.TextBox()
        Me.TrVClienteCategoria = New System.Windows.Forms.TreeView()
        Me.cmsCategoria = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnAgregarHijo = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnModificar = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnEliminar = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlAbajo = New System.Windows.Forms.Panel()
        Me.tsClienteCategoria = New System.Windows.Forms.ToolStrip()
        Me.btnNueva = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pnlDatos.SuspendLayout()
        Me.cmsCategoria.SuspendLayout()
        Me.pnlAbajo.SuspendLayout()
        Me.tsClienteCategoria.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlDatos
        '
        Me.pnlDatos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDatos.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlDatos.Controls.Add(Me.txtImporteCuota)
        Me.pnlDatos.Controls.Add(Me.lblImporteCuota)
        Me.pnlDatos.Controls.Add(Me.Label4)
        Me.pnlDatos.Controls.Add(Me.txtDescripcion)
        Me.pnlDatos.Controls.Add(Me.cbxCatPadres)
        Me.pnlDatos.Controls.Add(Me.Label3)
        Me.pnlDatos.Controls.Add(Me.Label2)
        Me.pnlDatos.Controls.Add(Me.txtCategoria)
        Me.pnlDatos.Location = New System.Drawing.Point(0, 28)
        Me.pnlDatos.Name = "pnlDatos"
        Me.pnlDatos.Size = New System.Drawing.Size(462, 125)
        Me.pnlDatos.TabIndex = 9
        '
        'txtImporteCuota
        '
        Me.txtImporteCuota.Location = New System.Drawing.Point(145, 95)
        Me.txtImporteCuota.Name = "txtImporteCuota"
        Me.txtImporteCuota.Size = New System.Drawing.Size(100, 20)
        Me.txtImporteCuota.TabIndex = 10
        '
        'lblImporteCuota
        '
        Me.lblImporteCuota.AutoSize = True
        Me.lblImporteCuota.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteCuota.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblImporteCuota.Location = New System.Drawing.Point(8, 95)
        Me.lblImporteCuota.Name = "lblImporteCuota"
        Me.lblImporteCuota.Size = New System.Drawing.Size(130, 16)
        Me.lblImporteCuota.TabIndex = 9
        Me.lblImporteCuota.Text = "Importe de Cuota:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(50, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Descripción:"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescripcion.Location = New System.Drawing.Point(145, 69)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(302, 20)
        Me.txtDescripcion.TabIndex = 2
        '
        'cbxCatPadres
        '
        Me.cbxCatPadres.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxCatPadres.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCatPadres.FormattingEnabled = True
        Me.cbxCatPadres.Location = New System.Drawing.Point(145, 16)
        Me.cbxCatPadres.Name = "cbxCatPadres"
        Me.cbxCatPadres.Size = New System.Drawing.Size(302, 21)
        Me.cbxCatPadres.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(61, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Categoria:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(20, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Categoría Padre:"
        '
        'txtCategoria
        '
        Me.txtCategoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCategoria.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCategoria.Location = New System.Drawing.Point(145, 43)
        Me.txtCategoria.Name = "txtCategoria"
        Me.txtCategoria.Size = New System.Drawing.Size(302, 20)
        Me.txtCategoria.TabIndex = 1
        '
        'TrVClienteCategoria
        '
        Me.TrVClienteCategoria.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrVClienteCategoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TrVClienteCategoria.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TrVClienteCategoria.ContextMenuStrip = Me.cmsCategoria
        Me.TrVClienteCategoria.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TrVClienteCategoria.ForeColor = System.Drawing.Color.White
        Me.TrVClienteCategoria.LineColor = System.Drawing.Color.White
        Me.TrVClienteCategoria.Location = New System.Drawing.Point(12, 12)
        Me.TrVClienteCategoria.Name = "TrVClienteCategoria"
        Me.TrVClienteCategoria.ShowNodeToolTips = True
        Me.TrVClienteCategoria.Size = New System.Drawing.Size(465, 294)
        Me.TrVClienteCategoria.TabIndex = 0
        '
        'cmsCategoria
        '
        Me.cmsCategoria.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAgregarHijo, Me.btnModificar, Me.btnEliminar})
        Me.cmsCategoria.Name = "ContextMenuStrip1"
        Me.cmsCategoria.Size = New System.Drawing.Size(189, 70)
        '
        'btnAgregarHijo
        '
        Me.btnAgregarHijo.Name = "btnAgregarHijo"
        Me.btnAgregarHijo.Size = New System.Drawing.Size(188, 22)
        Me.btnAgregarHijo.Text = "Agregar Subcategoría"
        '
        'btnModificar
        '
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(188, 22)
        Me.btnModificar.Text = "Modificar"
        '
        'btnEliminar
        '
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(188, 22)
        Me.btnEliminar.Text = "Eliminar"
        '
        'pnlAbajo
        '
        Me.pnlAbajo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAbajo.Controls.Add(Me.tsClienteCategoria)
        Me.pnlAbajo.Controls.Add(Me.pnlDatos)
        Me.pnlAbajo.Location = New System.Drawing.Point(12, 312)
        Me.pnlAbajo.Name = "pnlAbajo"
        Me.pnlAbajo.Size = New System.Drawing.Size(465, 156)
        Me.pnlAbajo.TabIndex = 10
        '
        'tsClienteCategoria
        '
        Me.tsClienteCategoria.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tsClienteCategoria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsClienteCategoria.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsClienteCategoria.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNueva, Me.btnGuardar, Me.btnCancelar})
        Me.tsClienteCategoria.Location = New System.Drawing.Point(0, 0)
        Me.tsClienteCategoria.Name = "tsClienteCategoria"
        Me.tsClienteCategoria.Size = New System.Drawing.Size(465, 25)
        Me.tsClienteCategoria.TabIndex = 9
        Me.tsClienteCategoria.Text = "ToolStrip2"
        '
        'btnNueva
        '
        Me.btnNueva.ForeColor = System.Drawing.Color.White
        Me.btnNueva.Image = CType(resources.GetObject("btnNueva.Image"), System.Drawing.Image)
        Me.btnNueva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNueva.Name = "btnNueva"
        Me.btnNueva.Size = New System.Drawing.Size(63, 22)
        Me.btnNueva.Text = "Nueva"
        '
        'btnGuardar
        '
        Me.btnGuardar.ForeColor = System.Drawing.Color.White
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(72, 22)
        Me.btnGuardar.Text = "&Guardar"
        '
        'btnCancelar
        '
        Me.btnCancelar.ForeColor = System.Drawing.Color.White
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(74, 22)
        Me.btnCancelar.Text = "&Cancelar"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FrmClienteCategoria
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(483, 480)
        Me.Controls.Add(Me.pnlAbajo)
        Me.Controls.Add(Me.TrVClienteCategoria)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(499, 518)
        Me.Name = "FrmClienteCategoria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Categorías y Sub Categorías de Clientes"
        Me.pnlDatos.ResumeLayout(False)
        Me.pnlDatos.PerformLayout()
        Me.cmsCategoria.ResumeLayout(False)
        Me.pnlAbajo.ResumeLayout(False)
        Me.pnlAbajo.PerformLayout()
        Me.tsClienteCategoria.ResumeLayout(False)
        Me.tsClienteCategoria.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlDatos As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCategoria As System.Windows.Forms.TextBox
    Friend WithEvents TrVClienteCategoria As System.Windows.Forms.TreeView
    Friend WithEvents cbxCatPadres As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents pnlAbajo As System.Windows.Forms.Panel
    Friend WithEvents tsClienteCategoria As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmsCategoria As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnAgregarHijo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblImporteCuota As System.Windows.Forms.Label
    Friend WithEvents txtImporteCuota As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnNueva As System.Windows.Forms.ToolStripButton
End Class
