<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRetenPercepClienteProveedor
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
        Me.components = New System.ComponentModel.Container()
        Dim lblTipo As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim lblImpuesto As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim lblAlicuota As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Me.tbcRetenciones = New System.Windows.Forms.TabControl()
        Me.tbpRetenciones = New System.Windows.Forms.TabPage()
        Me.dgvRetenciones = New System.Windows.Forms.DataGridView()
        Me.colTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colImpuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAlicuota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.flpEdicion = New System.Windows.Forms.FlowLayoutPanel()
        Me.cbxTipo = New System.Windows.Forms.ComboBox()
        Me.cbxImpuesto = New System.Windows.Forms.ComboBox()
        Me.txtAlicuota = New System.Windows.Forms.TextBox()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.btnQuitar = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tbcRetenciones.SuspendLayout()
        Me.tbpRetenciones.SuspendLayout()
        CType(Me.dgvRetenciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flpEdicion.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTipo
        '
        lblTipo.AutoSize = True
        lblTipo.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        lblTipo.Text = "Tipo:"
        '
        'lblImpuesto
        '
        lblImpuesto.AutoSize = True
        lblImpuesto.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        lblImpuesto.Text = "Impuesto:"
        '
        'lblAlicuota
        '
        lblAlicuota.AutoSize = True
        lblAlicuota.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        lblAlicuota.Text = "Alícuota %:"
        '
        'tbcRetenciones
        '
        Me.tbcRetenciones.Controls.Add(Me.tbpRetenciones)
        Me.tbcRetenciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcRetenciones.Name = "tbcRetenciones"
        '
        'tbpRetenciones
        '
        Me.tbpRetenciones.Controls.Add(Me.dgvRetenciones)
        Me.tbpRetenciones.Controls.Add(Me.flpEdicion)
        Me.tbpRetenciones.Name = "tbpRetenciones"
        Me.tbpRetenciones.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpRetenciones.Text = "Retenciones"
        Me.tbpRetenciones.UseVisualStyleBackColor = True
        '
        'dgvRetenciones
        '
        Me.dgvRetenciones.AllowUserToAddRows = False
        Me.dgvRetenciones.AllowUserToDeleteRows = False
        Me.dgvRetenciones.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvRetenciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTipo, Me.colImpuesto, Me.colAlicuota})
        Me.dgvRetenciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRetenciones.MultiSelect = False
        Me.dgvRetenciones.Name = "dgvRetenciones"
        Me.dgvRetenciones.ReadOnly = True
        Me.dgvRetenciones.RowHeadersVisible = False
        Me.dgvRetenciones.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRetenciones.TabIndex = 1
        '
        'colTipo
        '
        Me.colTipo.DataPropertyName = "tipo"
        Me.colTipo.HeaderText = "Tipo"
        Me.colTipo.Name = "colTipo"
        '
        'colImpuesto
        '
        Me.colImpuesto.DataPropertyName = "impuesto"
        Me.colImpuesto.HeaderText = "Impuesto"
        Me.colImpuesto.Name = "colImpuesto"
        '
        'colAlicuota
        '
        Me.colAlicuota.DataPropertyName = "alicuota"
        Me.colAlicuota.HeaderText = "Alícuota %"
        Me.colAlicuota.Name = "colAlicuota"
        '
        'flpEdicion
        '
        Me.flpEdicion.AutoSize = True
        Me.flpEdicion.Controls.Add(lblTipo)
        Me.flpEdicion.Controls.Add(Me.cbxTipo)
        Me.flpEdicion.Controls.Add(lblImpuesto)
        Me.flpEdicion.Controls.Add(Me.cbxImpuesto)
        Me.flpEdicion.Controls.Add(lblAlicuota)
        Me.flpEdicion.Controls.Add(Me.txtAlicuota)
        Me.flpEdicion.Controls.Add(Me.btnAgregar)
        Me.flpEdicion.Controls.Add(Me.btnQuitar)
        Me.flpEdicion.Controls.Add(Me.btnGuardar)
        Me.flpEdicion.Dock = System.Windows.Forms.DockStyle.Top
        Me.flpEdicion.Name = "flpEdicion"
        Me.flpEdicion.TabIndex = 0
        '
        'cbxTipo
        '
        Me.cbxTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTipo.Name = "cbxTipo"
        Me.cbxTipo.Size = New System.Drawing.Size(110, 21)
        Me.cbxTipo.TabIndex = 0
        '
        'cbxImpuesto
        '
        Me.cbxImpuesto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxImpuesto.Name = "cbxImpuesto"
        Me.cbxImpuesto.Size = New System.Drawing.Size(140, 21)
        Me.cbxImpuesto.TabIndex = 1
        '
        'txtAlicuota
        '
        Me.txtAlicuota.Name = "txtAlicuota"
        Me.txtAlicuota.Size = New System.Drawing.Size(60, 21)
        Me.txtAlicuota.TabIndex = 2
        '
        'btnAgregar
        '
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(75, 23)
        Me.btnAgregar.TabIndex = 3
        Me.btnAgregar.Text = "Agregar"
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
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FrmRetenPercepClienteProveedor
        '
        Me.ClientSize = New System.Drawing.Size(760, 400)
        Me.Controls.Add(Me.tbcRetenciones)
        Me.Name = "FrmRetenPercepClienteProveedor"
        Me.Text = "Retenciones y Percepciones"
        Me.tbcRetenciones.ResumeLayout(False)
        Me.tbpRetenciones.ResumeLayout(False)
        Me.tbpRetenciones.PerformLayout()
        CType(Me.dgvRetenciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flpEdicion.ResumeLayout(False)
        Me.flpEdicion.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents tbcRetenciones As System.Windows.Forms.TabControl
    Friend WithEvents tbpRetenciones As System.Windows.Forms.TabPage
    Friend WithEvents dgvRetenciones As System.Windows.Forms.DataGridView
    Friend WithEvents colTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colImpuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAlicuota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents flpEdicion As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cbxTipo As System.Windows.Forms.ComboBox
    Friend WithEvents cbxImpuesto As System.Windows.Forms.ComboBox
    Friend WithEvents txtAlicuota As System.Windows.Forms.TextBox
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents btnQuitar As System.Windows.Forms.Button
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
