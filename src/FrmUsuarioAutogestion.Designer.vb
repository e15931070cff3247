<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Class FrmUsuarioAutogestion
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Me.tbcUsuarioWeb = New System.Windows.Forms.TabControl()
        Me.tbWeb = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnResetPass = New System.Windows.Forms.Button()
        Me.btnBaja = New System.Windows.Forms.Button()
        Me.cbxRolesWeb = New System.Windows.Forms.ComboBox()
        Me.btnAgregarMail = New System.Windows.Forms.Button()
        Me.cbxMails = New System.Windows.Forms.ComboBox()
        Dim lblAsociado As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim Label1 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Me.tbcUsuarioWeb.SuspendLayout()
        Me.tbWeb.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblAsociado
        '
        lblAsociado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        lblAsociado.AutoSize = True
        lblAsociado.ForeColor = System.Drawing.SystemColors.ControlText
        lblAsociado.Location = New System.Drawing.Point(6, 74)
        lblAsociado.Name = "lblAsociado"
        lblAsociado.Size = New System.Drawing.Size(74, 13)
        lblAsociado.TabIndex = 15
        lblAsociado.Text = "Lista de Mails:"
        '
        'Label1
        '
        Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label1.AutoSize = True
        Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Label1.Location = New System.Drawing.Point(52, 101)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(26, 13)
        Label1.TabIndex = 17
        Label1.Text = "Rol:"
        '
        'tbcUsuarioWeb
        '
        Me.tbcUsuarioWeb.Controls.Add(Me.tbWeb)
        Me.tbcUsuarioWeb.Location = New System.Drawing.Point(1, 2)
        Me.tbcUsuarioWeb.Name = "tbcUsuarioWeb"
        Me.tbcUsuarioWeb.SelectedIndex = 0
        Me.tbcUsuarioWeb.Size = New System.Drawing.Size(489, 268)
        Me.tbcUsuarioWeb.TabIndex = 0
        '
        'tbWeb
        '
        Me.tbWeb.Controls.Add(Me.GroupBox1)
        Me.tbWeb.Location = New System.Drawing.Point(4, 22)
        Me.tbWeb.Name = "tbWeb"
        Me.tbWeb.Padding = New System.Windows.Forms.Padding(3)
        Me.tbWeb.Size = New System.Drawing.Size(481, 242)
        Me.tbWeb.TabIndex = 0
        Me.tbWeb.Text = "Autogestión"
        Me.tbWeb.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1.Controls.Add(Me.cbxRolesWeb)
        Me.GroupBox1.Controls.Add(Me.btnAgregarMail)
        Me.GroupBox1.Controls.Add(Me.cbxMails)
        Me.GroupBox1.Controls.Add(Label1)
        Me.GroupBox1.Controls.Add(lblAsociado)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(475, 231)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos del Usuario"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnResetPass)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnBaja)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(155, 125)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(157, 66)
        Me.FlowLayoutPanel1.TabIndex = 25
        '
        'btnResetPass
        '
        Me.btnResetPass.Location = New System.Drawing.Point(3, 3)
        Me.btnResetPass.Name = "btnResetPass"
        Me.btnResetPass.Size = New System.Drawing.Size(150, 23)
        Me.btnResetPass.TabIndex = 0
        Me.btnResetPass.Text = "Generar Contraseña"
        Me.btnResetPass.UseVisualStyleBackColor = True
        '
        'btnBaja
        '
        Me.btnBaja.Location = New System.Drawing.Point(3, 32)
        Me.btnBaja.Name = "btnBaja"
        Me.btnBaja.Size = New System.Drawing.Size(150, 23)
        Me.btnBaja.TabIndex = 1
        Me.btnBaja.Text = "Dar de Baja"
        Me.btnBaja.UseVisualStyleBackColor = True
        '
        'cbxRolesWeb
        '
        Me.cbxRolesWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cbxRolesWeb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxRolesWeb.FormattingEnabled = True
        Me.cbxRolesWeb.Location = New System.Drawing.Point(84, 98)
        Me.cbxRolesWeb.Name = "cbxRolesWeb"
        Me.cbxRolesWeb.Size = New System.Drawing.Size(303, 21)
        Me.cbxRolesWeb.TabIndex = 24
        '
        'btnAgregarMail
        '
        Me.btnAgregarMail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnAgregarMail.Image = Global.modEntidad.My.Resources.Resources.add
        Me.btnAgregarMail.Location = New System.Drawing.Point(393, 69)
        Me.btnAgregarMail.Name = "btnAgregarMail"
        Me.btnAgregarMail.Size = New System.Drawing.Size(30, 23)
        Me.btnAgregarMail.TabIndex = 22
        Me.btnAgregarMail.UseVisualStyleBackColor = True
        '
        'cbxMails
        '
        Me.cbxMails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cbxMails.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxMails.FormattingEnabled = True
        Me.cbxMails.Location = New System.Drawing.Point(84, 71)
        Me.cbxMails.Name = "cbxMails"
        Me.cbxMails.Size = New System.Drawing.Size(303, 21)
        Me.cbxMails.TabIndex = 21
        '
        'FrmUsuarioOnline
        '
        Me.ClientSize = New System.Drawing.Size(492, 271)
        Me.Controls.Add(Me.tbcUsuarioWeb)
        Me.Name = "FrmUsuarioOnline"
        Me.tbcUsuarioWeb.ResumeLayout(False)
        Me.tbWeb.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsABM As System.Windows.Forms.ToolStrip
    Friend WithEvents gbxUsuario As System.Windows.Forms.GroupBox
    Friend WithEvents txtAsociado As System.Windows.Forms.TextBox
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmsUsuario As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsNuevo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsModificar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsBaja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsResetPassw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbcUsuarioWeb As System.Windows.Forms.TabControl
    Friend WithEvents tbWeb As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAgregarMail As System.Windows.Forms.Button
    Friend WithEvents cbxMails As System.Windows.Forms.ComboBox
    Friend WithEvents cbxRolesWeb As System.Windows.Forms.ComboBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnResetPass As System.Windows.Forms.Button
    Friend WithEvents btnBaja As System.Windows.Forms.Button
End Class
