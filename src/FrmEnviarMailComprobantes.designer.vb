<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEnviarMailComprobantes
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.clbDestinatario = New System.Windows.Forms.CheckedListBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnConfirmar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.cbxRemitente = New System.Windows.Forms.ComboBox()
        Me.ckCambiarRemitente = New System.Windows.Forms.CheckBox()
        Me.chkGuardarMail = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnNuevoMail = New System.Windows.Forms.Button()
        Me.lblNuevoMail = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.20792!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.79208!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.clbDestinatario, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cbxRemitente, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ckCambiarRemitente, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkGuardarMail, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(2, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 57.61589!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.16556!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 17.21854!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(413, 190)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Destinatario :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'clbDestinatario
        '
        Me.clbDestinatario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.clbDestinatario.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.clbDestinatario.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.clbDestinatario.CheckOnClick = True
        Me.clbDestinatario.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.clbDestinatario.ForeColor = System.Drawing.Color.White
        Me.clbDestinatario.FormattingEnabled = True
        Me.clbDestinatario.Location = New System.Drawing.Point(123, 3)
        Me.clbDestinatario.Name = "clbDestinatario"
        Me.clbDestinatario.Size = New System.Drawing.Size(287, 80)
        Me.clbDestinatario.TabIndex = 11
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnConfirmar, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancelar, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(123, 154)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(287, 33)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'btnConfirmar
        '
        Me.btnConfirmar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfirmar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnConfirmar.Location = New System.Drawing.Point(59, 3)
        Me.btnConfirmar.Name = "btnConfirmar"
        Me.btnConfirmar.Size = New System.Drawing.Size(81, 27)
        Me.btnConfirmar.TabIndex = 0
        Me.btnConfirmar.Text = "Aceptar"
        Me.btnConfirmar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Location = New System.Drawing.Point(203, 3)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(81, 27)
        Me.btnCancelar.TabIndex = 1
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'cbxRemitente
        '
        Me.cbxRemitente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxRemitente.Enabled = False
        Me.cbxRemitente.FormattingEnabled = True
        Me.cbxRemitente.Location = New System.Drawing.Point(123, 128)
        Me.cbxRemitente.Name = "cbxRemitente"
        Me.cbxRemitente.Size = New System.Drawing.Size(287, 21)
        Me.cbxRemitente.TabIndex = 1
        '
        'ckCambiarRemitente
        '
        Me.ckCambiarRemitente.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ckCambiarRemitente.AutoSize = True
        Me.ckCambiarRemitente.Location = New System.Drawing.Point(7, 129)
        Me.ckCambiarRemitente.Name = "ckCambiarRemitente"
        Me.ckCambiarRemitente.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ckCambiarRemitente.Size = New System.Drawing.Size(110, 17)
        Me.ckCambiarRemitente.TabIndex = 3
        Me.ckCambiarRemitente.Text = "Cambiar remitente"
        Me.ckCambiarRemitente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckCambiarRemitente.UseVisualStyleBackColor = True
        '
        'chkGuardarMail
        '
        Me.chkGuardarMail.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkGuardarMail.AutoSize = True
        Me.chkGuardarMail.Location = New System.Drawing.Point(32, 97)
        Me.chkGuardarMail.Name = "chkGuardarMail"
        Me.chkGuardarMail.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkGuardarMail.Size = New System.Drawing.Size(85, 17)
        Me.chkGuardarMail.TabIndex = 3
        Me.chkGuardarMail.Text = "Guardar mail"
        Me.chkGuardarMail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkGuardarMail.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.81139!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 87.18861!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnNuevoMail, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblNuevoMail, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(123, 90)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(287, 32)
        Me.TableLayoutPanel3.TabIndex = 12
        '
        'btnNuevoMail
        '
        Me.btnNuevoMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNuevoMail.Location = New System.Drawing.Point(3, 3)
        Me.btnNuevoMail.Name = "btnNuevoMail"
        Me.btnNuevoMail.Size = New System.Drawing.Size(30, 26)
        Me.btnNuevoMail.TabIndex = 1
        Me.btnNuevoMail.UseVisualStyleBackColor = True
        '
        'lblNuevoMail
        '
        Me.lblNuevoMail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNuevoMail.AutoEllipsis = True
        Me.lblNuevoMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNuevoMail.Location = New System.Drawing.Point(39, 0)
        Me.lblNuevoMail.Name = "lblNuevoMail"
        Me.lblNuevoMail.Size = New System.Drawing.Size(245, 32)
        Me.lblNuevoMail.TabIndex = 3
        Me.lblNuevoMail.Text = "Nuevo mail:"
        Me.lblNuevoMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FrmEnviarMailComprobantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 197)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "FrmEnviarMailComprobantes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleccione el destinatario"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents cbxRemitente As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ckCambiarRemitente As CheckBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnConfirmar As Button
    Friend WithEvents btnCancelar As Button
    Friend WithEvents clbDestinatario As CheckedListBox
    Friend WithEvents chkGuardarMail As CheckBox
    Friend WithEvents ErrorProvider1 As ErrorProvider
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents btnNuevoMail As Button
    Friend WithEvents lblNuevoMail As Label
End Class
