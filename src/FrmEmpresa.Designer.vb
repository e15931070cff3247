<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmEmpresa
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnEditar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.dgvEmpresa = New System.Windows.Forms.DataGridView()
        Me.colRazonSocial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCuit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDomicilio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbxEmpresa = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRazonSocial = New System.Windows.Forms.TextBox()
        Me.txtCuit = New System.Windows.Forms.TextBox()
        Me.txtDomicilio = New System.Windows.Forms.TextBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dgvEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxEmpresa.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevo, Me.btnEditar, Me.btnEliminar, Me.btnGuardar, Me.btnCancelar})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.TabIndex = 2
        '
        'btnNuevo
        '
        Me.btnNuevo.Image = Global.modEntidad.My.Resources.Resources.add
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Text = "Nuevo"
        '
        'btnEditar
        '
        Me.btnEditar.Image = Global.modEntidad.My.Resources.Resources.modif
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Text = "Modificar"
        '
        'btnEliminar
        '
        Me.btnEliminar.Image = Global.modEntidad.My.Resources.Resources.borrar
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Text = "Eliminar"
        '
        'btnGuardar
        '
        Me.btnGuardar.Image = Global.modEntidad.My.Resources.Resources.disk
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Text = "Guardar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = Global.modEntidad.My.Resources.Resources.cross
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Text = "Cancelar"
        '
        'dgvEmpresa
        '
        Me.dgvEmpresa.AllowUserToAddRows = False
        Me.dgvEmpresa.AllowUserToDeleteRows = False
        Me.dgvEmpresa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvEmpresa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRazonSocial, Me.colCuit, Me.colDomicilio})
        Me.dgvEmpresa.Location = New System.Drawing.Point(3, 3)
        Me.dgvEmpresa.MultiSelect = False
        Me.dgvEmpresa.Name = "dgvEmpresa"
        Me.dgvEmpresa.ReadOnly = True
        Me.dgvEmpresa.RowHeadersVisible = False
        Me.dgvEmpresa.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEmpresa.Size = New System.Drawing.Size(509, 180)
        Me.dgvEmpresa.TabIndex = 0
        '
        'colRazonSocial
        '
        Me.colRazonSocial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colRazonSocial.DataPropertyName = "razonsocial"
        Me.colRazonSocial.HeaderText = "Razón Social"
        Me.colRazonSocial.Name = "colRazonSocial"
        Me.colRazonSocial.ReadOnly = True
        '
        'colCuit
        '
        Me.colCuit.DataPropertyName = "cuit"
        Me.colCuit.HeaderText = "CUIT"
        Me.colCuit.Name = "colCuit"
        Me.colCuit.ReadOnly = True
        '
        'colDomicilio
        '
        Me.colDomicilio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colDomicilio.DataPropertyName = "domicilio"
        Me.colDomicilio.HeaderText = "Domicilio"
        Me.colDomicilio.Name = "colDomicilio"
        Me.colDomicilio.ReadOnly = True
        '
        'gbxEmpresa
        '
        Me.gbxEmpresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxEmpresa.Controls.Add(Me.Label1)
        Me.gbxEmpresa.Controls.Add(Me.txtRazonSocial)
        Me.gbxEmpresa.Controls.Add(Me.Label2)
        Me.gbxEmpresa.Controls.Add(Me.txtCuit)
        Me.gbxEmpresa.Controls.Add(Me.Label3)
        Me.gbxEmpresa.Controls.Add(Me.txtDomicilio)
        Me.gbxEmpresa.Location = New System.Drawing.Point(3, 189)
        Me.gbxEmpresa.Name = "gbxEmpresa"
        Me.gbxEmpresa.Size = New System.Drawing.Size(509, 105)
        Me.gbxEmpresa.TabIndex = 1
        Me.gbxEmpresa.TabStop = False
        Me.gbxEmpresa.Text = "Datos"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Razón Social:"
        '
        'txtRazonSocial
        '
        Me.txtRazonSocial.Location = New System.Drawing.Point(110, 20)
        Me.txtRazonSocial.MaxLength = 150
        Me.txtRazonSocial.Name = "txtRazonSocial"
        Me.txtRazonSocial.Size = New System.Drawing.Size(370, 20)
        Me.txtRazonSocial.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "CUIT:"
        '
        'txtCuit
        '
        Me.txtCuit.Location = New System.Drawing.Point(110, 46)
        Me.txtCuit.MaxLength = 20
        Me.txtCuit.Name = "txtCuit"
        Me.txtCuit.Size = New System.Drawing.Size(130, 20)
        Me.txtCuit.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Domicilio:"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.Location = New System.Drawing.Point(110, 72)
        Me.txtDomicilio.MaxLength = 200
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Size = New System.Drawing.Size(370, 20)
        Me.txtDomicilio.TabIndex = 2
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FrmEmpresa
        '
        Me.ClientSize = New System.Drawing.Size(515, 325)
        Me.Controls.Add(Me.dgvEmpresa)
        Me.Controls.Add(Me.gbxEmpresa)
        Me.Controls.Add(Me.ToolStrip1)
        Me.MaximizeBox = False
        Me.Name = "FrmEmpresa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Empresas"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgvEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxEmpresa.ResumeLayout(False)
        Me.gbxEmpresa.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents btnNuevo As ToolStripButton
    Friend WithEvents btnEditar As ToolStripButton
    Friend WithEvents btnEliminar As ToolStripButton
    Friend WithEvents btnGuardar As ToolStripButton
    Friend WithEvents btnCancelar As ToolStripButton
    Friend WithEvents dgvEmpresa As DataGridView
    Friend WithEvents colRazonSocial As DataGridViewTextBoxColumn
    Friend WithEvents colCuit As DataGridViewTextBoxColumn
    Friend WithEvents colDomicilio As DataGridViewTextBoxColumn
    Friend WithEvents gbxEmpresa As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtRazonSocial As TextBox
    Friend WithEvents txtCuit As TextBox
    Friend WithEvents txtDomicilio As TextBox
    Friend WithEvents ErrorProvider1 As ErrorProvider
End Class
