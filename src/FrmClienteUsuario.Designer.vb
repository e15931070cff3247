<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmClienteUsuario
    Inherits FrmCliente

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblUsuario = New System.Windows.Forms.Label()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.tbxUsuario = New System.Windows.Forms.TextBox()
        Me.tbxPassword = New System.Windows.Forms.TextBox()
        CType(Me.bgsSucursales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bgsTelefonos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bgsEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblUsuario
        '
        Me.lblUsuario.AutoSize = True
        Me.lblUsuario.Location = New System.Drawing.Point(429, 591)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(43, 13)
        Me.lblUsuario.TabIndex = 272
        Me.lblUsuario.Text = "Usuario"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(429, 614)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(61, 13)
        Me.lblPassword.TabIndex = 273
        Me.lblPassword.Text = "Contraseña"
        '
        'tbxUsuario
        '
        Me.tbxUsuario.Location = New System.Drawing.Point(508, 588)
        Me.tbxUsuario.Name = "tbxUsuario"
        Me.tbxUsuario.Size = New System.Drawing.Size(192, 20)
        Me.tbxUsuario.TabIndex = 274
        '
        'tbxPassword
        '
        Me.tbxPassword.Location = New System.Drawing.Point(508, 614)
        Me.tbxPassword.Name = "tbxPassword"
        Me.tbxPassword.Size = New System.Drawing.Size(192, 20)
        Me.tbxPassword.TabIndex = 275
        '
        'FrmClienteUsuario
        '
        Me.ClientSize = New System.Drawing.Size(813, 683)
        Me.Controls.Add(Me.tbxPassword)
        Me.Controls.Add(Me.tbxUsuario)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.lblUsuario)
        Me.Name = "FrmClienteUsuario"
        Me.Controls.SetChildIndex(Me.BtnGuardar, 0)
        Me.Controls.SetChildIndex(Me.BtnCancelar, 0)
        Me.Controls.SetChildIndex(Me.lblUsuario, 0)
        Me.Controls.SetChildIndex(Me.lblPassword, 0)
        Me.Controls.SetChildIndex(Me.tbxUsuario, 0)
        Me.Controls.SetChildIndex(Me.tbxPassword, 0)
        CType(Me.bgsSucursales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bgsTelefonos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bgsEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUsuario As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents tbxUsuario As System.Windows.Forms.TextBox
    Friend WithEvents tbxPassword As System.Windows.Forms.TextBox
End Class
