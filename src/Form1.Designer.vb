<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Host = New System.Windows.Forms.Label()
        Me.txtHost = New System.Windows.Forms.TextBox()
        Me.txtDB = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUsr = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.btnClienteSucursal = New System.Windows.Forms.Button()
        Me.btnClienteUsuario = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.btnCaracteristicasDinam = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.btnProveedorCaegoria = New System.Windows.Forms.Button()
        Me.btnProveedor = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.btnCategoriasClientes = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnDisconnect = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.nudSuc = New System.Windows.Forms.NumericUpDown()
        Me.txtUsuarioId = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudSuc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Host
        '
        Me.Host.AutoSize = True
        Me.Host.Location = New System.Drawing.Point(12, 5)
        Me.Host.Name = "Host"
        Me.Host.Size = New System.Drawing.Size(29, 13)
        Me.Host.TabIndex = 0
        Me.Host.Text = "Host"
        '
        'txtHost
        '
        Me.txtHost.Location = New System.Drawing.Point(57, 2)
        Me.txtHost.Name = "txtHost"
        Me.txtHost.Size = New System.Drawing.Size(144, 20)
        Me.txtHost.TabIndex = 1
        Me.txtHost.Text = "192.168.0.1"
        '
        'txtDB
        '
        Me.txtDB.Location = New System.Drawing.Point(57, 28)
        Me.txtDB.Name = "txtDB"
        Me.txtDB.Size = New System.Drawing.Size(144, 20)
        Me.txtDB.TabIndex = 3
        Me.txtDB.Text = "garsania"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "DB"
        '
        'txtUsr
        '
        Me.txtUsr.Location = New System.Drawing.Point(57, 54)
        Me.txtUsr.Name = "txtUsr"
        Me.txtUsr.Size = New System.Drawing.Size(144, 20)
        Me.txtUsr.TabIndex = 5
        Me.txtUsr.Text = "antuansis"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Usr"
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(57, 80)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(144, 20)
        Me.txtPass.TabIndex = 7
        Me.txtPass.Text = "YOUR_DB_PASSWORD"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Pass"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button18)
        Me.GroupBox1.Controls.Add(Me.Button17)
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Controls.Add(Me.btnClienteSucursal)
        Me.GroupBox1.Controls.Add(Me.btnClienteUsuario)
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.btnCaracteristicasDinam)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.btnProveedorCaegoria)
        Me.GroupBox1.Controls.Add(Me.btnProveedor)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.btnCategoriasClientes)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(3, 285)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(780, 234)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(488, 107)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(120, 23)
        Me.Button18.TabIndex = 20
        Me.Button18.Text = "DlgUsuarios"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(488, 163)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(151, 23)
        Me.Button17.TabIndex = 19
        Me.Button17.Text = "FrmClienteSucursal nuevo"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(331, 193)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(151, 23)
        Me.Button16.TabIndex = 17
        Me.Button16.Text = "FrmCaracteristicas"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'btnClienteSucursal
        '
        Me.btnClienteSucursal.Location = New System.Drawing.Point(331, 163)
        Me.btnClienteSucursal.Name = "btnClienteSucursal"
        Me.btnClienteSucursal.Size = New System.Drawing.Size(151, 23)
        Me.btnClienteSucursal.TabIndex = 16
        Me.btnClienteSucursal.Text = "FrmClienteSucursal"
        Me.btnClienteSucursal.UseVisualStyleBackColor = True
        '
        'btnClienteUsuario
        '
        Me.btnClienteUsuario.Location = New System.Drawing.Point(331, 134)
        Me.btnClienteUsuario.Name = "btnClienteUsuario"
        Me.btnClienteUsuario.Size = New System.Drawing.Size(151, 23)
        Me.btnClienteUsuario.TabIndex = 16
        Me.btnClienteUsuario.Text = "FrmClienteUsuario"
        Me.btnClienteUsuario.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(331, 107)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(151, 23)
        Me.Button15.TabIndex = 15
        Me.Button15.Text = "FrmAyudaEconomicaT"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(331, 77)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(151, 23)
        Me.Button14.TabIndex = 14
        Me.Button14.Text = "DlgHobbie"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(331, 49)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(151, 23)
        Me.Button13.TabIndex = 13
        Me.Button13.Text = "DlgOcupacion"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'btnCaracteristicasDinam
        '
        Me.btnCaracteristicasDinam.Location = New System.Drawing.Point(488, 20)
        Me.btnCaracteristicasDinam.Name = "btnCaracteristicasDinam"
        Me.btnCaracteristicasDinam.Size = New System.Drawing.Size(120, 23)
        Me.btnCaracteristicasDinam.TabIndex = 12
        Me.btnCaracteristicasDinam.Text = "Caract Din"
        Me.btnCaracteristicasDinam.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(331, 20)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(151, 23)
        Me.Button12.TabIndex = 12
        Me.Button12.Text = "DlgProfesion"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(174, 193)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(151, 23)
        Me.Button11.TabIndex = 11
        Me.Button11.Text = "DlgSucursal"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(174, 164)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(151, 23)
        Me.Button10.TabIndex = 10
        Me.Button10.Text = "DlgEmpresa"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(174, 107)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(151, 23)
        Me.Button8.TabIndex = 9
        Me.Button8.Text = "Asociado"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(174, 78)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(151, 23)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = "FrmUsuario"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(174, 49)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(151, 23)
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "FrmClienteCategoria"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(174, 19)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(151, 23)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "FrmCliente"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'btnProveedorCaegoria
        '
        Me.btnProveedorCaegoria.Location = New System.Drawing.Point(3, 194)
        Me.btnProveedorCaegoria.Name = "btnProveedorCaegoria"
        Me.btnProveedorCaegoria.Size = New System.Drawing.Size(151, 23)
        Me.btnProveedorCaegoria.TabIndex = 5
        Me.btnProveedorCaegoria.Text = "FrmProveedorCategoria"
        Me.btnProveedorCaegoria.UseVisualStyleBackColor = True
        '
        'btnProveedor
        '
        Me.btnProveedor.Location = New System.Drawing.Point(3, 164)
        Me.btnProveedor.Name = "btnProveedor"
        Me.btnProveedor.Size = New System.Drawing.Size(151, 23)
        Me.btnProveedor.TabIndex = 4
        Me.btnProveedor.Text = "FrmProveedor"
        Me.btnProveedor.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(174, 135)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(151, 23)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "Dlg Proveedores"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(6, 135)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(151, 23)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Dlg Clientes"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'btnCategoriasClientes
        '
        Me.btnCategoriasClientes.Location = New System.Drawing.Point(6, 106)
        Me.btnCategoriasClientes.Name = "btnCategoriasClientes"
        Me.btnCategoriasClientes.Size = New System.Drawing.Size(151, 23)
        Me.btnCategoriasClientes.TabIndex = 2
        Me.btnCategoriasClientes.Text = "dlg Categorías de Clientes"
        Me.btnCategoriasClientes.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(6, 77)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(151, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Dlg Categoria Proveedor"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 48)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(151, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "FrmPersona"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(151, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "DlgEntidad"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnDisconnect
        '
        Me.btnDisconnect.Location = New System.Drawing.Point(126, 106)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(75, 23)
        Me.btnDisconnect.TabIndex = 9
        Me.btnDisconnect.Text = "Disconnect"
        Me.btnDisconnect.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(208, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "UsuId"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(208, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "SucId"
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(15, 106)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(75, 23)
        Me.btnConnect.TabIndex = 8
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'nudSuc
        '
        Me.nudSuc.Location = New System.Drawing.Point(211, 22)
        Me.nudSuc.Name = "nudSuc"
        Me.nudSuc.Size = New System.Drawing.Size(46, 20)
        Me.nudSuc.TabIndex = 37
        '
        'txtUsuarioId
        '
        Me.txtUsuarioId.Location = New System.Drawing.Point(211, 61)
        Me.txtUsuarioId.Name = "txtUsuarioId"
        Me.txtUsuarioId.Size = New System.Drawing.Size(68, 20)
        Me.txtUsuarioId.TabIndex = 38
        Me.txtUsuarioId.Text = "antuansis"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(819, 523)
        Me.Controls.Add(Me.txtUsuarioId)
        Me.Controls.Add(Me.nudSuc)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnDisconnect)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Me.txtPass)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtUsr)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDB)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtHost)
        Me.Controls.Add(Me.Host)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.nudSuc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Host As Label
    Friend WithEvents txtHost As TextBox
    Friend WithEvents txtDB As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtUsr As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtPass As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents btnConnect As Button
    Friend WithEvents btnDisconnect As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents btnCategoriasClientes As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents btnProveedorCaegoria As Button
    Friend WithEvents btnProveedor As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents nudSuc As NumericUpDown
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents btnClienteUsuario As Button
    Friend WithEvents btnClienteSucursal As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents btnCaracteristicasDinam As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents txtUsuarioId As TextBox
End Class
