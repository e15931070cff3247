<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmImagenesEntidadAdm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tbcImagenes = New System.Windows.Forms.TabControl()
        Me.tbpImagenes = New System.Windows.Forms.TabPage()
        Me.tbcImagenes.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcImagenes
        '
        Me.tbcImagenes.Controls.Add(Me.tbpImagenes)
        Me.tbcImagenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcImagenes.Name = "tbcImagenes"
        '
        'tbpImagenes
        '
        Me.tbpImagenes.Name = "tbpImagenes"
        Me.tbpImagenes.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpImagenes.Text = "Documentación"
        Me.tbpImagenes.UseVisualStyleBackColor = True
        '
        'FrmImagenesEntidadAdm
        '
        Me.ClientSize = New System.Drawing.Size(660, 460)
        Me.Controls.Add(Me.tbcImagenes)
        Me.Name = "FrmImagenesEntidadAdm"
        Me.Text = "Documentación"
        Me.tbcImagenes.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents tbcImagenes As System.Windows.Forms.TabControl
    Public WithEvents tbpImagenes As System.Windows.Forms.TabPage
End Class
