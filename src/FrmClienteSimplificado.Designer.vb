<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmClienteSimplificado
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblApellido = New System.Windows.Forms.Label()
        Me.txtApellido = New System.Windows.Forms.TextBox()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.lblDocumento = New System.Windows.Forms.Label()
        Me.CbxTipoDoc = New System.Windows.Forms.ComboBox()
        Me.txtDni = New System.Windows.Forms.TextBox()
        Me.lblCuil = New System.Windows.Forms.Label()
        Me.txtCuil = New System.Windows.Forms.TextBox()
        Me.lblDomicilio = New System.Windows.Forms.Label()
        Me.txtDomicilio = New System.Windows.Forms.TextBox()
        Me.BtnGuardar = New System.Windows.Forms.Button()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblApellido
        '
        Me.lblApellido.AutoSize = True
        Me.lblApellido.Location = New System.Drawing.Point(12, 15)
        Me.lblApellido.Name = "lblApellido"
        Me.lblApellido.Text = "Apellido"
        '
        'txtApellido
        '
        Me.txtApellido.TabIndex = 0
        Me.txtApellido.Location = New System.Drawing.Point(100, 12)
        Me.txtApellido.Name = "txtApellido"
        Me.txtApellido.Size = New System.Drawing.Size(260, 20)
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(12, 41)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.TabIndex = 1
        Me.txtNombre.Location = New System.Drawing.Point(100, 38)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(260, 20)
        '
        'lblDocumento
        '
        Me.lblDocumento.AutoSize = True
        Me.lblDocumento.Location = New System.Drawing.Point(12, 67)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Text = "Documento"
        '
        'CbxTipoDoc
        '
        Me.CbxTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbxTipoDoc.TabIndex = 2
        Me.CbxTipoDoc.Location = New System.Drawing.Point(100, 64)
        Me.CbxTipoDoc.Name = "CbxTipoDoc"
        Me.CbxTipoDoc.Size = New System.Drawing.Size(80, 21)
        '
        'txtDni
        '
        Me.txtDni.TabIndex = 3
        Me.txtDni.Location = New System.Drawing.Point(185, 64)
        Me.txtDni.Name = "txtDni"
        Me.txtDni.Size = New System.Drawing.Size(175, 20)
        '
        'lblCuil
        '
        Me.lblCuil.AutoSize = True
        Me.lblCuil.Location = New System.Drawing.Point(12, 93)
        Me.lblCuil.Name = "lblCuil"
        Me.lblCuil.Text = "CUIL/CUIT"
        '
        'txtCuil
        '
        Me.txtCuil.TabIndex = 4
        Me.txtCuil.Location = New System.Drawing.Point(100, 90)
        Me.txtCuil.Name = "txtCuil"
        Me.txtCuil.Size = New System.Drawing.Size(160, 20)
        '
        'lblDomicilio
        '
        Me.lblDomicilio.AutoSize = True
        Me.lblDomicilio.Location = New System.Drawing.Point(12, 119)
        Me.lblDomicilio.Name = "lblDomicilio"
        Me.lblDomicilio.Text = "Domicilio"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.TabIndex = 5
        Me.txtDomicilio.Location = New System.Drawing.Point(100, 116)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Size = New System.Drawing.Size(260, 20)
        '
        'BtnGuardar
        '
        Me.BtnGuardar.TabIndex = 6
        Me.BtnGuardar.Location = New System.Drawing.Point(194, 150)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(80, 25)
        Me.BtnGuardar.Text = "Guardar"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.CausesValidation = False
        Me.BtnCancelar.TabIndex = 7
        Me.BtnCancelar.Location = New System.Drawing.Point(280, 150)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(80, 25)
        Me.BtnCancelar.Text = "Cancelar"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FrmClienteSimplificado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancelar
        Me.ClientSize = New System.Drawing.Size(374, 187)
        Me.Controls.Add(Me.lblApellido)
        Me.Controls.Add(Me.txtApellido)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.lblDocumento)
        Me.Controls.Add(Me.CbxTipoDoc)
        Me.Controls.Add(Me.txtDni)
        Me.Controls.Add(Me.lblCuil)
        Me.Controls.Add(Me.txtCuil)
        Me.Controls.Add(Me.lblDomicilio)
        Me.Controls.Add(Me.txtDomicilio)
        Me.Controls.Add(Me.BtnGuardar)
        Me.Controls.Add(Me.BtnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmClienteSimplificado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cliente"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblApellido As System.Windows.Forms.Label
    Friend WithEvents txtApellido As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents lblDocumento As System.Windows.Forms.Label
    Friend WithEvents CbxTipoDoc As System.Windows.Forms.ComboBox
    Friend WithEvents txtDni As System.Windows.Forms.TextBox
    Friend WithEvents lblCuil As System.Windows.Forms.Label
    Friend WithEvents txtCuil As System.Windows.Forms.TextBox
    Friend WithEvents lblDomicilio As System.Windows.Forms.Label
    Friend WithEvents txtDomicilio As System.Windows.Forms.TextBox
    Friend WithEvents BtnGuardar As System.Windows.Forms.Button
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
