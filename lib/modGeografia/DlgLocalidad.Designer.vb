<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DlgLocalidad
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
        Me.components = New System.ComponentModel.Container()
        Dim lblPais As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim lblProvincia As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim lblLocalidad As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Me.cbxPais = New System.Windows.Forms.ComboBox()
        Me.cbxProvincia = New System.Windows.Forms.ComboBox()
        Me.cbxLocalidad = New System.Windows.Forms.ComboBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPais
        '
        lblPais.AutoSize = True
        lblPais.Location = New System.Drawing.Point(12, 15)
        lblPais.Text = "País:"
        '
        'lblProvincia
        '
        lblProvincia.AutoSize = True
        lblProvincia.Location = New System.Drawing.Point(12, 42)
        lblProvincia.Text = "Provincia:"
        '
        'lblLocalidad
        '
        lblLocalidad.AutoSize = True
        lblLocalidad.Location = New System.Drawing.Point(12, 69)
        lblLocalidad.Text = "Localidad:"
        '
        'cbxPais
        '
        Me.cbxPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPais.Location = New System.Drawing.Point(80, 12)
        Me.cbxPais.Name = "cbxPais"
        Me.cbxPais.Size = New System.Drawing.Size(220, 21)
        Me.cbxPais.TabIndex = 0
        '
        'cbxProvincia
        '
        Me.cbxProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxProvincia.Location = New System.Drawing.Point(80, 39)
        Me.cbxProvincia.Name = "cbxProvincia"
        Me.cbxProvincia.Size = New System.Drawing.Size(220, 21)
        Me.cbxProvincia.TabIndex = 1
        '
        'cbxLocalidad
        '
        Me.cbxLocalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxLocalidad.Location = New System.Drawing.Point(80, 66)
        Me.cbxLocalidad.Name = "cbxLocalidad"
        Me.cbxLocalidad.Size = New System.Drawing.Size(220, 21)
        Me.cbxLocalidad.TabIndex = 2
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(144, 100)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(75, 23)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(225, 100)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'DlgLocalidad
        '
        Me.AcceptButton = Me.btnAceptar
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(318, 135)
        Me.Controls.Add(lblPais)
        Me.Controls.Add(lblProvincia)
        Me.Controls.Add(lblLocalidad)
        Me.Controls.Add(Me.cbxPais)
        Me.Controls.Add(Me.cbxProvincia)
        Me.Controls.Add(Me.cbxLocalidad)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgLocalidad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleccionar Localidad"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents cbxPais As System.Windows.Forms.ComboBox
    Friend WithEvents cbxProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents cbxLocalidad As System.Windows.Forms.ComboBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
