<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEntidadSucursal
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
        Dim lblNombre As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim lblDireccion As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim lblZona As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Me.tbcSucursales = New System.Windows.Forms.TabControl()
        Me.tbpListaSucursales = New System.Windows.Forms.TabPage()
        Me.dgvSucursales = New System.Windows.Forms.DataGridView()
        Me.colNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colZona = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.flpEdicion = New System.Windows.Forms.FlowLayoutPanel()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.txtDireccion = New System.Windows.Forms.TextBox()
        Me.cbxZona = New System.Windows.Forms.ComboBox()
        Me.btnNueva = New System.Windows.Forms.Button()
        Me.btnQuitar = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.tbcSucursales.SuspendLayout()
        Me.tbpListaSucursales.SuspendLayout()
        CType(Me.dgvSucursales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flpEdicion.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNombre
        '
        lblNombre.AutoSize = True
        lblNombre.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        lblNombre.Text = "Nombre:"
        '
        'lblDireccion
        '
        lblDireccion.AutoSize = True
        lblDireccion.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        lblDireccion.Text = "Dirección:"
        '
        'lblZona
        '
        lblZona.AutoSize = True
        lblZona.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        lblZona.Text = "Zona:"
        '
        'tbcSucursales
        '
        Me.tbcSucursales.Controls.Add(Me.tbpListaSucursales)
        Me.tbcSucursales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcSucursales.Name = "tbcSucursales"
        '
        'tbpListaSucursales
        '
        Me.tbpListaSucursales.Controls.Add(Me.dgvSucursales)
        Me.tbpListaSucursales.Controls.Add(Me.flpEdicion)
        Me.tbpListaSucursales.Name = "tbpListaSucursales"
        Me.tbpListaSucursales.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpListaSucursales.Text = "Sucursales"
        Me.tbpListaSucursales.UseVisualStyleBackColor = True
        '
        'dgvSucursales
        '
        Me.dgvSucursales.AllowUserToAddRows = False
        Me.dgvSucursales.AllowUserToDeleteRows = False
        Me.dgvSucursales.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvSucursales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNombre, Me.colDireccion, Me.colLocalidad, Me.colZona})
        Me.dgvSucursales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSucursales.MultiSelect = False
        Me.dgvSucursales.Name = "dgvSucursales"
        Me.dgvSucursales.ReadOnly = True
        Me.dgvSucursales.RowHeadersVisible = False
        Me.dgvSucursales.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSucursales.TabIndex = 1
        '
        'colNombre
        '
        Me.colNombre.DataPropertyName = "nombre"
        Me.colNombre.HeaderText = "Nombre"
        Me.colNombre.Name = "colNombre"
        '
        'colDireccion
        '
        Me.colDireccion.DataPropertyName = "direccion"
        Me.colDireccion.HeaderText = "Dirección"
        Me.colDireccion.Name = "colDireccion"
        '
        'colLocalidad
        '
        Me.colLocalidad.DataPropertyName = "vLocalidad"
        Me.colLocalidad.HeaderText = "Localidad"
        Me.colLocalidad.Name = "colLocalidad"
        '
        'colZona
        '
        Me.colZona.DataPropertyName = "vZonaNombre"
        Me.colZona.HeaderText = "Zona"
        Me.colZona.Name = "colZona"
        '
        'flpEdicion
        '
        Me.flpEdicion.AutoSize = True
        Me.flpEdicion.Controls.Add(lblNombre)
        Me.flpEdicion.Controls.Add(Me.txtNombre)
        Me.flpEdicion.Controls.Add(lblDireccion)
        Me.flpEdicion.Controls.Add(Me.txtDireccion)
        Me.flpEdicion.Controls.Add(lblZona)
        Me.flpEdicion.Controls.Add(Me.cbxZona)
        Me.flpEdicion.Controls.Add(Me.btnNueva)
        Me.flpEdicion.Controls.Add(Me.btnQuitar)
        Me.flpEdicion.Controls.Add(Me.btnGuardar)
        Me.flpEdicion.Dock = System.Windows.Forms.DockStyle.Top
        Me.flpEdicion.Name = "flpEdicion"
        Me.flpEdicion.TabIndex = 0
        '
        'txtNombre
        '
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(150, 21)
        Me.txtNombre.TabIndex = 0
        '
        'txtDireccion
        '
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(170, 21)
        Me.txtDireccion.TabIndex = 1
        '
        'cbxZona
        '
        Me.cbxZona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxZona.Name = "cbxZona"
        Me.cbxZona.Size = New System.Drawing.Size(100, 21)
        Me.cbxZona.TabIndex = 2
        '
        'btnNueva
        '
        Me.btnNueva.Name = "btnNueva"
        Me.btnNueva.Size = New System.Drawing.Size(75, 23)
        Me.btnNueva.TabIndex = 3
        Me.btnNueva.Text = "Nueva"
        '
        'btnQuitar
        '
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(75, 23)
        Me.btnQuitar.TabIndex = 4
        Me.btnQuitar.Text = "Quitar"
        '
        'btnGuardar
        '
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(75, 23)
        Me.btnGuardar.TabIndex = 5
        Me.btnGuardar.Text = "Guardar"
        '
        'FrmEntidadSucursal
        '
        Me.ClientSize = New System.Drawing.Size(760, 400)
        Me.Controls.Add(Me.tbcSucursales)
        Me.Name = "FrmEntidadSucursal"
        Me.Text = "Sucursales"
        Me.tbcSucursales.ResumeLayout(False)
        Me.tbpListaSucursales.ResumeLayout(False)
        Me.tbpListaSucursales.PerformLayout()
        CType(Me.dgvSucursales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flpEdicion.ResumeLayout(False)
        Me.flpEdicion.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents tbcSucursales As System.Windows.Forms.TabControl
    Friend WithEvents tbpListaSucursales As System.Windows.Forms.TabPage
    Friend WithEvents dgvSucursales As System.Windows.Forms.DataGridView
    Friend WithEvents colNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLocalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colZona As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents flpEdicion As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents cbxZona As System.Windows.Forms.ComboBox
    Friend WithEvents btnNueva As System.Windows.Forms.Button
    Friend WithEvents btnQuitar As System.Windows.Forms.Button
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
End Class
