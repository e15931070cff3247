<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutCombo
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
        Me.lblNombreCombo = New System.Windows.Forms.Label()
        Me.rtbComboLinea = New System.Windows.Forms.RichTextBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.lblDescripcionCombo = New System.Windows.Forms.Label()
        Me.gbxTexto = New System.Windows.Forms.GroupBox()
        Me.lblMarcaCombo = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.gbxTexto.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNombreCombo
        '
        Me.lblNombreCombo.AutoSize = True
        Me.lblNombreCombo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNombreCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblNombreCombo.Location = New System.Drawing.Point(3, 0)
        Me.lblNombreCombo.Name = "lblNombreCombo"
        Me.lblNombreCombo.Size = New System.Drawing.Size(423, 28)
        Me.lblNombreCombo.TabIndex = 1
        Me.lblNombreCombo.Text = "NOMBRE DEL COMBO"
        Me.lblNombreCombo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rtbComboLinea
        '
        Me.rtbComboLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbComboLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbComboLinea.Location = New System.Drawing.Point(3, 16)
        Me.rtbComboLinea.Name = "rtbComboLinea"
        Me.rtbComboLinea.Size = New System.Drawing.Size(426, 238)
        Me.rtbComboLinea.TabIndex = 2
        Me.rtbComboLinea.Text = ""
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.Location = New System.Drawing.Point(369, 342)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(75, 23)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'lblDescripcionCombo
        '
        Me.lblDescripcionCombo.AutoSize = True
        Me.lblDescripcionCombo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDescripcionCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescripcionCombo.Location = New System.Drawing.Point(3, 28)
        Me.lblDescripcionCombo.Name = "lblDescripcionCombo"
        Me.lblDescripcionCombo.Size = New System.Drawing.Size(423, 19)
        Me.lblDescripcionCombo.TabIndex = 5
        Me.lblDescripcionCombo.Text = "* Descripción del Combo"
        Me.lblDescripcionCombo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbxTexto
        '
        Me.gbxTexto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxTexto.Controls.Add(Me.rtbComboLinea)
        Me.gbxTexto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxTexto.Location = New System.Drawing.Point(12, 79)
        Me.gbxTexto.Name = "gbxTexto"
        Me.gbxTexto.Size = New System.Drawing.Size(432, 257)
        Me.gbxTexto.TabIndex = 7
        Me.gbxTexto.TabStop = False
        Me.gbxTexto.Text = "Productos que componen el combo:   "
        '
        'lblMarcaCombo
        '
        Me.lblMarcaCombo.AutoSize = True
        Me.lblMarcaCombo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMarcaCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarcaCombo.Location = New System.Drawing.Point(3, 47)
        Me.lblMarcaCombo.Name = "lblMarcaCombo"
        Me.lblMarcaCombo.Size = New System.Drawing.Size(423, 17)
        Me.lblMarcaCombo.TabIndex = 9
        Me.lblMarcaCombo.Text = "* Descripción del Combo"
        Me.lblMarcaCombo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblNombreCombo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMarcaCombo, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDescripcionCombo, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(15, 9)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(429, 64)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'AboutCombo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(456, 368)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.gbxTexto)
        Me.Controls.Add(Me.btnAceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutCombo"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detalle del combo"
        Me.TopMost = True
        Me.gbxTexto.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblNombreCombo As System.Windows.Forms.Label
    Friend WithEvents rtbComboLinea As System.Windows.Forms.RichTextBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents lblDescripcionCombo As System.Windows.Forms.Label
    Friend WithEvents gbxTexto As System.Windows.Forms.GroupBox
    Friend WithEvents lblMarcaCombo As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
