<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUsuarioAutogestionNuevo

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnGuardarUsuarioAutogestion = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnGuardarUsuarioAutogestion
        '
        Me.btnGuardarUsuarioAutogestion.Enabled = False
        Me.btnGuardarUsuarioAutogestion.Name = "btnGuardarUsuarioAutogestion"
        Me.btnGuardarUsuarioAutogestion.Size = New System.Drawing.Size(150, 23)
        Me.btnGuardarUsuarioAutogestion.TabIndex = 2
        Me.btnGuardarUsuarioAutogestion.Text = "Guardar"
        Me.btnGuardarUsuarioAutogestion.UseVisualStyleBackColor = True
        '
        'FrmUsuarioAutogestionNuevo
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnGuardarUsuarioAutogestion)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(157, 95)
        Me.Name = "FrmUsuarioAutogestionNuevo"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents btnGuardarUsuarioAutogestion As System.Windows.Forms.Button
End Class
