<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCaracteristicasDinam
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
        Me.tbcCaracteristicas = New System.Windows.Forms.TabControl()
        Me.tbpCaracteristicas = New System.Windows.Forms.TabPage()
        Me.pnlTodo = New System.Windows.Forms.Panel()
        Me.tbcCaracteristicas.SuspendLayout()
        Me.tbpCaracteristicas.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcCaracteristicas
        '
        Me.tbcCaracteristicas.Controls.Add(Me.tbpCaracteristicas)
        Me.tbcCaracteristicas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcCaracteristicas.Name = "tbcCaracteristicas"
        Me.tbcCaracteristicas.Location = New System.Drawing.Point(0, 0)
        Me.tbcCaracteristicas.SelectedIndex = 0
        Me.tbcCaracteristicas.Size = New System.Drawing.Size(434, 361)
        Me.tbcCaracteristicas.TabIndex = 0
        '
        'tbpCaracteristicas
        '
        Me.tbpCaracteristicas.Controls.Add(Me.pnlTodo)
        Me.tbpCaracteristicas.Name = "tbpCaracteristicas"
        Me.tbpCaracteristicas.Location = New System.Drawing.Point(4, 22)
        Me.tbpCaracteristicas.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpCaracteristicas.Size = New System.Drawing.Size(426, 335)
        Me.tbpCaracteristicas.TabIndex = 0
        Me.tbpCaracteristicas.Text = "Características"
        Me.tbpCaracteristicas.UseVisualStyleBackColor = True
        '
        'pnlTodo
        '
        Me.pnlTodo.AutoScroll = True
        Me.pnlTodo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTodo.Location = New System.Drawing.Point(3, 3)
        Me.pnlTodo.Name = "pnlTodo"
        Me.pnlTodo.Size = New System.Drawing.Size(420, 329)
        Me.pnlTodo.TabIndex = 0
        '
        'FrmCaracteristicasDinam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 361)
        Me.Controls.Add(Me.tbcCaracteristicas)
        Me.Name = "FrmCaracteristicasDinam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Características"
        Me.tbcCaracteristicas.ResumeLayout(False)
        Me.tbpCaracteristicas.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents tbcCaracteristicas As System.Windows.Forms.TabControl
    Friend WithEvents tbpCaracteristicas As System.Windows.Forms.TabPage
    Friend WithEvents pnlTodo As System.Windows.Forms.Panel
End Class
