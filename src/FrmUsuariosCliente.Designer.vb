<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUsuariosCliente
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim lblPermiso As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim lblUsuario As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Me.tbcUsuarios = New System.Windows.Forms.TabControl()
        Me.tbpUsuarios = New System.Windows.Forms.TabPage()
        Me.dgvUsuarios = New System.Windows.Forms.DataGridView()
        Me.colPermiso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.flpEdicion = New System.Windows.Forms.FlowLayoutPanel()
        Me.cbxPermiso = New System.Windows.Forms.ComboBox()
        Me.cbxUsuario = New System.Windows.Forms.ComboBox()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.btnQuitar = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.tbcUsuarios.SuspendLayout()
        Me.tbpUsuarios.SuspendLayout()
        CType(Me.dgvUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flpEdicion.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPermiso
        '
        lblPermiso.AutoSize = True
        lblPermiso.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        lblPermiso.Text = "Rol:"
        '
        'lblUsuario
        '
        lblUsuario.AutoSize = True
        lblUsuario.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        lblUsuario.Text = "Usuario:"
        '
        'tbcUsuarios
        '
        Me.tbcUsuarios.Controls.Add(Me.tbpUsuarios)
        Me.tbcUsuarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcUsuarios.Name = "tbcUsuarios"
        '
        'tbpUsuarios
        '
        Me.tbpUsuarios.Controls.Add(Me.dgvUsuarios)
        Me.tbpUsuarios.Controls.Add(Me.flpEdicion)
        Me.tbpUsuarios.Name = "tbpUsuarios"
        Me.tbpUsuarios.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpUsuarios.Text = "Usuarios"
        Me.tbpUsuarios.UseVisualStyleBackColor = True
        '
        'dgvUsuarios
        '
        Me.dgvUsuarios.AllowUserToAddRows = False
        Me.dgvUsuarios.AllowUserToDeleteRows = False
        Me.dgvUsuarios.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvUsuarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPermiso, Me.colUsuario})
        Me.dgvUsuarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvUsuarios.MultiSelect = False
        Me.dgvUsuarios.Name = "dgvUsuarios"
        Me.dgvUsuarios.ReadOnly = True
        Me.dgvUsuarios.RowHeadersVisible = False
        Me.dgvUsuarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUsuarios.TabIndex = 1
        '
        'colPermiso
        '
        Me.colPermiso.DataPropertyName = "permiso"
        Me.colPermiso.HeaderText = "Rol"
        Me.colPermiso.Name = "colPermiso"
        '
        'colUsuario
        '
        Me.colUsuario.DataPropertyName = "vUsuario"
        Me.colUsuario.HeaderText = "Usuario"
        Me.colUsuario.Name = "colUsuario"
        '
        'flpEdicion
        '
        Me.flpEdicion.AutoSize = True
        Me.flpEdicion.Controls.Add(lblPermiso)
        Me.flpEdicion.Controls.Add(Me.cbxPermiso)
        Me.flpEdicion.Controls.Add(lblUsuario)
        Me.flpEdicion.Controls.Add(Me.cbxUsuario)
        Me.flpEdicion.Controls.Add(Me.btnAgregar)
        Me.flpEdicion.Controls.Add(Me.btnQuitar)
        Me.flpEdicion.Controls.Add(Me.btnGuardar)
        Me.flpEdicion.Dock = System.Windows.Forms.DockStyle.Top
        Me.flpEdicion.Name = "flpEdicion"
        Me.flpEdicion.TabIndex = 0
        '
        'cbxPermiso
        '
        Me.cbxPermiso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPermiso.Name = "cbxPermiso"
        Me.cbxPermiso.Size = New System.Drawing.Size(140, 21)
        Me.cbxPermiso.TabIndex = 0
        '
        'cbxUsuario
        '
        Me.cbxUsuario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxUsuario.Name = "cbxUsuario"
        Me.cbxUsuario.Size = New System.Drawing.Size(200, 21)
        Me.cbxUsuario.TabIndex = 1
        '
        'btnAgregar
        '
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(75, 23)
        Me.btnAgregar.TabIndex = 2
        Me.btnAgregar.Text = "Agregar"
        '
        'btnQuitar
        '
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(75, 23)
        Me.btnQuitar.TabIndex = 3
        Me.btnQuitar.Text = "Quitar"
        '
        'btnGuardar
        '
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 23)
        Me.btnGuardar.TabIndex = 4
        Me.btnGuardar.Text = "Guardar"
        '
        'FrmUsuariosCliente
        '
        Me.ClientSize = New System.Drawing.Size(720, 400)
        Me.Controls.Add(Me.tbcUsuarios)
        Me.Name = "FrmUsuariosCliente"
        Me.Text = "Usuarios del Cliente"
        Me.tbcUsuarios.ResumeLayout(False)
        Me.tbpUsuarios.ResumeLayout(False)
        Me.tbpUsuarios.PerformLayout()
        CType(Me.dgvUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flpEdicion.ResumeLayout(False)
        Me.flpEdicion.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents tbcUsuarios As System.Windows.Forms.TabControl
    Friend WithEvents tbpUsuarios As System.Windows.Forms.TabPage
    Friend WithEvents dgvUsuarios As System.Windows.Forms.DataGridView
    Friend WithEvents colPermiso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents flpEdicion As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cbxPermiso As System.Windows.Forms.ComboBox
    Friend WithEvents cbxUsuario As System.Windows.Forms.ComboBox
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents btnQuitar As System.Windows.Forms.Button
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
End Class
