<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProveedorCategoria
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProveedorCategoria))
    Me.trvCategorias = New System.Windows.Forms.TreeView()
    Me.cbxCategoria = New System.Windows.Forms.ComboBox()
    Me.txtCategoria = New System.Windows.Forms.TextBox()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
    Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
    Me.btnModificar = New System.Windows.Forms.ToolStripButton()
    Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
    Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
    Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
    Me.Panel2.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.ToolStrip2.SuspendLayout()
    Me.SuspendLayout()
    '
    'trvCategorias
    '
    Me.trvCategorias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.trvCategorias.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.trvCategorias.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.trvCategorias.ForeColor = System.Drawing.Color.White
    Me.trvCategorias.Location = New System.Drawing.Point(12, 12)
    Me.trvCategorias.Name = "trvCategorias"
    Me.trvCategorias.Size = New System.Drawing.Size(465, 316)
    Me.trvCategorias.TabIndex = 0
    '
    'cbxCategoria
    '
    Me.cbxCategoria.FormattingEnabled = True
    Me.cbxCategoria.Location = New System.Drawing.Point(130, 10)
    Me.cbxCategoria.Name = "cbxCategoria"
    Me.cbxCategoria.Size = New System.Drawing.Size(296, 21)
    Me.cbxCategoria.TabIndex = 1
    '
    'txtCategoria
    '
    Me.txtCategoria.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.txtCategoria.Location = New System.Drawing.Point(130, 37)
    Me.txtCategoria.Name = "txtCategoria"
    Me.txtCategoria.Size = New System.Drawing.Size(296, 21)
    Me.txtCategoria.TabIndex = 3
    '
    'Panel2
    '
    Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Panel2.Controls.Add(Me.Label3)
    Me.Panel2.Controls.Add(Me.Label2)
    Me.Panel2.Controls.Add(Me.txtCategoria)
    Me.Panel2.Controls.Add(Me.cbxCategoria)
    Me.Panel2.Location = New System.Drawing.Point(9, 29)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(446, 76)
    Me.Panel2.TabIndex = 5
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.Color.White
    Me.Label3.Location = New System.Drawing.Point(9, 44)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(74, 14)
    Me.Label3.TabIndex = 5
    Me.Label3.Text = "Categoría:"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.Color.White
    Me.Label2.Location = New System.Drawing.Point(9, 17)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(115, 14)
    Me.Label2.TabIndex = 4
    Me.Label2.Text = "Categoría Padre:"
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.ToolStrip2)
    Me.Panel1.Controls.Add(Me.Panel2)
    Me.Panel1.Location = New System.Drawing.Point(12, 334)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(465, 115)
    Me.Panel1.TabIndex = 6
    '
    'ToolStrip2
    '
    Me.ToolStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnEliminar, Me.btnCancelar})
    Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
    Me.ToolStrip2.Name = "ToolStrip2"
    Me.ToolStrip2.Size = New System.Drawing.Size(465, 25)
    Me.ToolStrip2.TabIndex = 6
    Me.ToolStrip2.Text = "ToolStrip2"
    '
    'btnNuevo
    '
    Me.btnNuevo.ForeColor = System.Drawing.Color.Black
    Me.btnNuevo.Image = Global.modEntidad.My.Resources.Resources.add
    Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnNuevo.Name = "btnNuevo"
    Me.btnNuevo.Size = New System.Drawing.Size(62, 22)
    Me.btnNuevo.Text = "Nuevo"
    '
    'btnModificar
    '
    Me.btnModificar.ForeColor = System.Drawing.Color.Black
    Me.btnModificar.Image = Global.modEntidad.My.Resources.Resources.modif
    Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnModificar.Name = "btnModificar"
    Me.btnModificar.Size = New System.Drawing.Size(78, 22)
    Me.btnModificar.Text = "Modificar"
    '
    'btnGuardar
    '
    Me.btnGuardar.Enabled = False
    Me.btnGuardar.ForeColor = System.Drawing.Color.Black
    Me.btnGuardar.Image = Global.modEntidad.My.Resources.Resources.disk
    Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnGuardar.Name = "btnGuardar"
    Me.btnGuardar.Size = New System.Drawing.Size(69, 22)
    Me.btnGuardar.Text = "Guardar"
    '
    'btnEliminar
    '
    Me.btnEliminar.ForeColor = System.Drawing.Color.Black
    Me.btnEliminar.Image = Global.modEntidad.My.Resources.Resources.borrar
    Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnEliminar.Name = "btnEliminar"
    Me.btnEliminar.Size = New System.Drawing.Size(70, 22)
    Me.btnEliminar.Text = "Eliminar"
    '
    'btnCancelar
    '
    Me.btnCancelar.Enabled = False
    Me.btnCancelar.ForeColor = System.Drawing.Color.Black
    Me.btnCancelar.Image = Global.modEntidad.My.Resources.Resources.cross
    Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnCancelar.Name = "btnCancelar"
    Me.btnCancelar.Size = New System.Drawing.Size(73, 22)
    Me.btnCancelar.Text = "Cancelar"
    '
    'FrmProveedorCategoria
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
    Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.ClientSize = New System.Drawing.Size(489, 465)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.trvCategorias)
    Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MinimumSize = New System.Drawing.Size(486, 499)
    Me.Name = "FrmProveedorCategoria"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Categorías  y Sub Categorías de proveedores"
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.ToolStrip2.ResumeLayout(False)
    Me.ToolStrip2.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents trvCategorias As System.Windows.Forms.TreeView
  Friend WithEvents cbxCategoria As System.Windows.Forms.ComboBox
  Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
  Friend WithEvents AgregarToolStripButton As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
  Friend WithEvents txtCategoria As System.Windows.Forms.TextBox
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
  Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
  Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
  Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
  Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
  Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
End Class
