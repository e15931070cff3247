<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCaracteristica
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
        Me.dgvCaracteristicas = New System.Windows.Forms.DataGridView()
        Me.colDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDetalle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbxCaracteristica = New System.Windows.Forms.GroupBox()
        Me.lblDescripcion = New System.Windows.Forms.Label()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.lblDetalle = New System.Windows.Forms.Label()
        Me.txtDetalle = New System.Windows.Forms.TextBox()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.pnlColor = New System.Windows.Forms.Panel()
        Me.btnColor = New System.Windows.Forms.Button()
        Me.lblImagen = New System.Windows.Forms.Label()
        Me.picImagen = New System.Windows.Forms.PictureBox()
        Me.btnImagen = New System.Windows.Forms.Button()
        Me.btnSeleccionar = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dgvCaracteristicas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristica.SuspendLayout()
        CType(Me.picImagen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevo, Me.btnEditar, Me.btnEliminar, Me.btnGuardar, Me.btnCancelar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(434, 25)
        Me.ToolStrip1.TabIndex = 0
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
        'dgvCaracteristicas
        '
        Me.dgvCaracteristicas.AllowUserToAddRows = False
        Me.dgvCaracteristicas.AllowUserToDeleteRows = False
        Me.dgvCaracteristicas.AutoGenerateColumns = False
        Me.dgvCaracteristicas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvCaracteristicas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDescripcion, Me.colDetalle})
        Me.dgvCaracteristicas.Location = New System.Drawing.Point(12, 28)
        Me.dgvCaracteristicas.MultiSelect = False
        Me.dgvCaracteristicas.Name = "dgvCaracteristicas"
        Me.dgvCaracteristicas.ReadOnly = True
        Me.dgvCaracteristicas.RowHeadersVisible = False
        Me.dgvCaracteristicas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCaracteristicas.Size = New System.Drawing.Size(410, 200)
        Me.dgvCaracteristicas.TabIndex = 1
        '
        'colDescripcion
        '
        Me.colDescripcion.DataPropertyName = "descripcion"
        Me.colDescripcion.HeaderText = "Descripción"
        Me.colDescripcion.Name = "colDescripcion"
        Me.colDescripcion.ReadOnly = True
        '
        'colDetalle
        '
        Me.colDetalle.DataPropertyName = "detalle"
        Me.colDetalle.HeaderText = "Detalle"
        Me.colDetalle.Name = "colDetalle"
        Me.colDetalle.ReadOnly = True
        '
        'gbxCaracteristica
        '
        Me.gbxCaracteristica.Controls.Add(Me.lblDescripcion)
        Me.gbxCaracteristica.Controls.Add(Me.txtDescripcion)
        Me.gbxCaracteristica.Controls.Add(Me.lblDetalle)
        Me.gbxCaracteristica.Controls.Add(Me.txtDetalle)
        Me.gbxCaracteristica.Controls.Add(Me.lblColor)
        Me.gbxCaracteristica.Controls.Add(Me.pnlColor)
        Me.gbxCaracteristica.Controls.Add(Me.btnColor)
        Me.gbxCaracteristica.Controls.Add(Me.lblImagen)
        Me.gbxCaracteristica.Controls.Add(Me.picImagen)
        Me.gbxCaracteristica.Controls.Add(Me.btnImagen)
        Me.gbxCaracteristica.Location = New System.Drawing.Point(12, 234)
        Me.gbxCaracteristica.Name = "gbxCaracteristica"
        Me.gbxCaracteristica.Size = New System.Drawing.Size(410, 150)
        Me.gbxCaracteristica.TabIndex = 2
        Me.gbxCaracteristica.TabStop = False
        Me.gbxCaracteristica.Text = "Característica"
        '
        'lblDescripcion
        '
        Me.lblDescripcion.AutoSize = True
        Me.lblDescripcion.Location = New System.Drawing.Point(8, 22)
        Me.lblDescripcion.Name = "lblDescripcion"
        Me.lblDescripcion.Text = "Descripción:"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescripcion.Location = New System.Drawing.Point(90, 19)
        Me.txtDescripcion.MaxLength = 150
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(300, 20)
        Me.txtDescripcion.TabIndex = 0
        '
        'lblDetalle
        '
        Me.lblDetalle.AutoSize = True
        Me.lblDetalle.Location = New System.Drawing.Point(8, 48)
        Me.lblDetalle.Name = "lblDetalle"
        Me.lblDetalle.Text = "Detalle:"
        '
        'txtDetalle
        '
        Me.txtDetalle.Location = New System.Drawing.Point(90, 45)
        Me.txtDetalle.MaxLength = 255
        Me.txtDetalle.Name = "txtDetalle"
        Me.txtDetalle.Size = New System.Drawing.Size(300, 20)
        Me.txtDetalle.TabIndex = 1
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.Location = New System.Drawing.Point(8, 76)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Text = "Color:"
        '
        'pnlColor
        '
        Me.pnlColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlColor.Location = New System.Drawing.Point(90, 73)
        Me.pnlColor.Name = "pnlColor"
        Me.pnlColor.Size = New System.Drawing.Size(40, 20)
        '
        'btnColor
        '
        Me.btnColor.Location = New System.Drawing.Point(136, 71)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(30, 23)
        Me.btnColor.TabIndex = 2
        Me.btnColor.Text = "..."
        '
        'lblImagen
        '
        Me.lblImagen.AutoSize = True
        Me.lblImagen.Location = New System.Drawing.Point(200, 76)
        Me.lblImagen.Name = "lblImagen"
        Me.lblImagen.Text = "Imagen:"
        '
        'picImagen
        '
        Me.picImagen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picImagen.Location = New System.Drawing.Point(255, 73)
        Me.picImagen.Name = "picImagen"
        Me.picImagen.Size = New System.Drawing.Size(64, 64)
        Me.picImagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'btnImagen
        '
        Me.btnImagen.Location = New System.Drawing.Point(325, 71)
        Me.btnImagen.Name = "btnImagen"
        Me.btnImagen.Size = New System.Drawing.Size(30, 23)
        Me.btnImagen.TabIndex = 3
        Me.btnImagen.Text = "..."
        '
        'btnSeleccionar
        '
        Me.btnSeleccionar.Location = New System.Drawing.Point(322, 392)
        Me.btnSeleccionar.Name = "btnSeleccionar"
        Me.btnSeleccionar.Size = New System.Drawing.Size(100, 25)
        Me.btnSeleccionar.TabIndex = 3
        Me.btnSeleccionar.Text = "Seleccionar"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Imágenes|*.png;*.jpg;*.jpeg;*.bmp;*.gif"
        '
        'FrmCaracteristica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 425)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.dgvCaracteristicas)
        Me.Controls.Add(Me.gbxCaracteristica)
        Me.Controls.Add(Me.btnSeleccionar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FrmCaracteristica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Características"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgvCaracteristicas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristica.ResumeLayout(False)
        Me.gbxCaracteristica.PerformLayout()
        CType(Me.picImagen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEditar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvCaracteristicas As System.Windows.Forms.DataGridView
    Friend WithEvents colDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDetalle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbxCaracteristica As System.Windows.Forms.GroupBox
    Friend WithEvents lblDescripcion As System.Windows.Forms.Label
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents lblDetalle As System.Windows.Forms.Label
    Friend WithEvents txtDetalle As System.Windows.Forms.TextBox
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents pnlColor As System.Windows.Forms.Panel
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents lblImagen As System.Windows.Forms.Label
    Friend WithEvents picImagen As System.Windows.Forms.PictureBox
    Friend WithEvents btnImagen As System.Windows.Forms.Button
    Friend WithEvents btnSeleccionar As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
