<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmProveedorMonedas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblTit = New System.Windows.Forms.Label()
        Me.dgvMonedas = New System.Windows.Forms.DataGridView()
        Me.colSimbolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCotizacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDepende = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMonedaBase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsMonedas = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnQuitar = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnConfirmar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbxMoneda = New Telerik.WinControls.UI.RadDropDownList()
        Me.btnAgregar = New System.Windows.Forms.Button()
        CType(Me.dgvMonedas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsMonedas.SuspendLayout()
        CType(Me.cbxMoneda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTit
        '
        Me.lblTit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTit.AutoEllipsis = True
        Me.lblTit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTit.Location = New System.Drawing.Point(13, 13)
        Me.lblTit.Name = "lblTit"
        Me.lblTit.Size = New System.Drawing.Size(423, 64)
        Me.lblTit.TabIndex = 0
        Me.lblTit.Text = "Indique las monedas con las que trabaja el proveedor. Sólo estas monedas estarán " &
    "disponibles para configurar los costos del Catálogo del Proveedor."
        Me.lblTit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvMonedas
        '
        Me.dgvMonedas.AllowUserToAddRows = False
        Me.dgvMonedas.AllowUserToDeleteRows = False
        Me.dgvMonedas.AllowUserToResizeRows = False
        Me.dgvMonedas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvMonedas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvMonedas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMonedas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSimbolo, Me.colNombre, Me.colCotizacion, Me.colDepende, Me.colMonedaBase})
        Me.dgvMonedas.ContextMenuStrip = Me.cmsMonedas
        Me.dgvMonedas.Location = New System.Drawing.Point(13, 133)
        Me.dgvMonedas.Name = "dgvMonedas"
        Me.dgvMonedas.ReadOnly = True
        Me.dgvMonedas.RowHeadersVisible = False
        Me.dgvMonedas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMonedas.Size = New System.Drawing.Size(423, 163)
        Me.dgvMonedas.TabIndex = 1
        '
        'colSimbolo
        '
        Me.colSimbolo.DataPropertyName = "vSimbolo"
        Me.colSimbolo.HeaderText = ""
        Me.colSimbolo.Name = "colSimbolo"
        Me.colSimbolo.ReadOnly = True
        Me.colSimbolo.Width = 19
        '
        'colNombre
        '
        Me.colNombre.DataPropertyName = "vMoneda"
        Me.colNombre.HeaderText = "Moneda"
        Me.colNombre.Name = "colNombre"
        Me.colNombre.ReadOnly = True
        Me.colNombre.Width = 71
        '
        'colCotizacion
        '
        Me.colCotizacion.DataPropertyName = "vCotizacion"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.colCotizacion.DefaultCellStyle = DataGridViewCellStyle3
        Me.colCotizacion.HeaderText = "Cotización"
        Me.colCotizacion.Name = "colCotizacion"
        Me.colCotizacion.ReadOnly = True
        Me.colCotizacion.Width = 81
        '
        'colDepende
        '
        Me.colDepende.DataPropertyName = "vDependeDe"
        Me.colDepende.HeaderText = "Depende de"
        Me.colDepende.Name = "colDepende"
        Me.colDepende.ReadOnly = True
        Me.colDepende.Width = 91
        '
        'colMonedaBase
        '
        Me.colMonedaBase.DataPropertyName = "vMonedaBase"
        Me.colMonedaBase.HeaderText = "Moneda Base"
        Me.colMonedaBase.Name = "colMonedaBase"
        Me.colMonedaBase.ReadOnly = True
        Me.colMonedaBase.Width = 98
        '
        'cmsMonedas
        '
        Me.cmsMonedas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnQuitar})
        Me.cmsMonedas.Name = "ContextMenuStrip1"
        Me.cmsMonedas.Size = New System.Drawing.Size(108, 26)
        '
        'btnQuitar
        '
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(107, 22)
        Me.btnQuitar.Text = "Quitar"
        '
        'btnConfirmar
        '
        Me.btnConfirmar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfirmar.Location = New System.Drawing.Point(280, 302)
        Me.btnConfirmar.Name = "btnConfirmar"
        Me.btnConfirmar.Size = New System.Drawing.Size(75, 23)
        Me.btnConfirmar.TabIndex = 2
        Me.btnConfirmar.Text = "Guardar"
        Me.btnConfirmar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.Location = New System.Drawing.Point(361, 302)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Moneda:"
        '
        'cbxMoneda
        '
        Me.cbxMoneda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxMoneda.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxMoneda.Location = New System.Drawing.Point(68, 91)
        Me.cbxMoneda.Name = "cbxMoneda"
        Me.cbxMoneda.Size = New System.Drawing.Size(258, 22)
        Me.cbxMoneda.TabIndex = 5
        '
        'btnAgregar
        '
        Me.btnAgregar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAgregar.Location = New System.Drawing.Point(332, 86)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(32, 32)
        Me.btnAgregar.TabIndex = 6
        Me.btnAgregar.UseVisualStyleBackColor = True
        '
        'FrmProveedorMonedas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 337)
        Me.Controls.Add(Me.btnAgregar)
        Me.Controls.Add(Me.cbxMoneda)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnConfirmar)
        Me.Controls.Add(Me.dgvMonedas)
        Me.Controls.Add(Me.lblTit)
        Me.Name = "FrmProveedorMonedas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurar Monedas del Proveedor"
        CType(Me.dgvMonedas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsMonedas.ResumeLayout(False)
        CType(Me.cbxMoneda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTit As Label
    Friend WithEvents dgvMonedas As DataGridView
    Friend WithEvents btnConfirmar As Button
    Friend WithEvents btnCancelar As Button
    Friend WithEvents Label1 As Label
    Protected WithEvents cbxMoneda As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents btnAgregar As Button
    Friend WithEvents cmsMonedas As ContextMenuStrip
    Friend WithEvents btnQuitar As ToolStripMenuItem
    Friend WithEvents colSimbolo As DataGridViewTextBoxColumn
    Friend WithEvents colNombre As DataGridViewTextBoxColumn
    Friend WithEvents colCotizacion As DataGridViewTextBoxColumn
    Friend WithEvents colDepende As DataGridViewTextBoxColumn
    Friend WithEvents colMonedaBase As DataGridViewTextBoxColumn
End Class
