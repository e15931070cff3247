<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgClienteOld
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgClienteOld))
        Me.dgvClientes = New System.Windows.Forms.DataGridView()
        Me.colApellido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNacimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNroDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDomicilio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvLocalidadCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProvinciaCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTelefonoCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCategoriaCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colObservacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colActualizacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDomLaboral = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCuil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEstadoCivil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSexo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLegajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAlta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCupo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCasamiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsCliente = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnNuevo = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnModificar = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnBajaCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsClientes = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtStrBusqueda = New System.Windows.Forms.ToolStripTextBox()
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.tsSalutaciones = New System.Windows.Forms.ToolStrip()
        Me.tsbClientes = New System.Windows.Forms.ToolStripButton()
        Me.chkVerBajas = New System.Windows.Forms.CheckBox()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsCliente.SuspendLayout()
        Me.tsClientes.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tsSalutaciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvClientes
        '
        Me.dgvClientes.AllowUserToAddRows = False
        Me.dgvClientes.AllowUserToDeleteRows = False
        Me.dgvClientes.AllowUserToOrderColumns = True
        Me.dgvClientes.AllowUserToResizeRows = False
        Me.dgvClientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvClientes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvClientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colApellido, Me.colNombre, Me.colNacimiento, Me.colNroDoc, Me.colDomicilio, Me.dgvLocalidadCol, Me.dgvProvinciaCol, Me.dgvTelefonoCol, Me.dgvCategoriaCol, Me.colObservacion, Me.colActualizacion, Me.colDomLaboral, Me.colTipoDoc, Me.colCuil, Me.colEstadoCivil, Me.colSexo, Me.colMail, Me.colLegajo, Me.colAlta, Me.colCupo, Me.colCasamiento})
        Me.dgvClientes.ContextMenuStrip = Me.cmsCliente
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvClientes.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvClientes.Location = New System.Drawing.Point(0, 28)
        Me.dgvClientes.Name = "dgvClientes"
        Me.dgvClientes.ReadOnly = True
        Me.dgvClientes.RowHeadersVisible = False
        Me.dgvClientes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvClientes.Size = New System.Drawing.Size(798, 280)
        Me.dgvClientes.TabIndex = 1
        '
        'colApellido
        '
        Me.colApellido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colApellido.DataPropertyName = "apellido"
        Me.colApellido.HeaderText = "Apellido"
        Me.colApellido.Name = "colApellido"
        Me.colApellido.ReadOnly = True
        Me.colApellido.Width = 77
        '
        'colNombre
        '
        Me.colNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colNombre.DataPropertyName = "nombre"
        Me.colNombre.HeaderText = "Nombre"
        Me.colNombre.Name = "colNombre"
        Me.colNombre.ReadOnly = True
        Me.colNombre.Width = 77
        '
        'colNacimiento
        '
        Me.colNacimiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colNacimiento.DataPropertyName = "fecha_nacimiento"
        Me.colNacimiento.HeaderText = "Nacimiento"
        Me.colNacimiento.Name = "colNacimiento"
        Me.colNacimiento.ReadOnly = True
        Me.colNacimiento.Width = 95
        '
        'colNroDoc
        '
        Me.colNroDoc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colNroDoc.DataPropertyName = "nro_documento"
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.colNroDoc.DefaultCellStyle = DataGridViewCellStyle5
        Me.colNroDoc.HeaderText = "Nro Doc"
        Me.colNroDoc.Name = "colNroDoc"
        Me.colNroDoc.ReadOnly = True
        Me.colNroDoc.Width = 78
        '
        'colDomicilio
        '
        Me.colDomicilio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colDomicilio.DataPropertyName = "domicilio"
        Me.colDomicilio.HeaderText = "Domicilio"
        Me.colDomicilio.Name = "colDomicilio"
        Me.colDomicilio.ReadOnly = True
        Me.colDomicilio.Width = 130
        '
        'dgvLocalidadCol
        '
        Me.dgvLocalidadCol.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgvLocalidadCol.DataPropertyName = "vLocalidad"
        Me.dgvLocalidadCol.HeaderText = "Localidad"
        Me.dgvLocalidadCol.Name = "dgvLocalidadCol"
        Me.dgvLocalidadCol.ReadOnly = True
        Me.dgvLocalidadCol.Width = 85
        '
        'dgvProvinciaCol
        '
        Me.dgvProvinciaCol.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.dgvProvinciaCol.DataPropertyName = "vProvincia"
        Me.dgvProvinciaCol.HeaderText = "Provincia"
        Me.dgvProvinciaCol.Name = "dgvProvinciaCol"
        Me.dgvProvinciaCol.ReadOnly = True
        Me.dgvProvinciaCol.Width = 84
        '
        'dgvTelefonoCol
        '
        Me.dgvTelefonoCol.DataPropertyName = "v_telefonosLinea"
        Me.dgvTelefonoCol.HeaderText = "Telefono"
        Me.dgvTelefonoCol.Name = "dgvTelefonoCol"
        Me.dgvTelefonoCol.ReadOnly = True
        '
        'dgvCategoriaCol
        '
        Me.dgvCategoriaCol.DataPropertyName = "vCategorias"
        Me.dgvCategoriaCol.HeaderText = "Categoria"
        Me.dgvCategoriaCol.Name = "dgvCategoriaCol"
        Me.dgvCategoriaCol.ReadOnly = True
        '
        'colObservacion
        '
        Me.colObservacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colObservacion.DataPropertyName = "observacion"
        Me.colObservacion.HeaderText = "Observación"
        Me.colObservacion.Name = "colObservacion"
        Me.colObservacion.ReadOnly = True
        Me.colObservacion.Width = 150
        '
        'colActualizacion
        '
        Me.colActualizacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colActualizacion.DataPropertyName = "fecha_actualizacion"
        Me.colActualizacion.HeaderText = "Actualizacion"
        Me.colActualizacion.Name = "colActualizacion"
        Me.colActualizacion.ReadOnly = True
        Me.colActualizacion.Width = 106
        '
        'colDomLaboral
        '
        Me.colDomLaboral.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colDomLaboral.DataPropertyName = "domicilio_laboral"
        Me.colDomLaboral.HeaderText = "Domicilio Laboral"
        Me.colDomLaboral.Name = "colDomLaboral"
        Me.colDomLaboral.ReadOnly = True
        Me.colDomLaboral.Visible = False
        Me.colDomLaboral.Width = 110
        '
        'colTipoDoc
        '
        Me.colTipoDoc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colTipoDoc.DataPropertyName = "tipo_documento"
        Me.colTipoDoc.HeaderText = "Tipo Doc"
        Me.colTipoDoc.Name = "colTipoDoc"
        Me.colTipoDoc.ReadOnly = True
        Me.colTipoDoc.Visible = False
        '
        'colCuil
        '
        Me.colCuil.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colCuil.DataPropertyName = "cuil"
        Me.colCuil.HeaderText = "Cuil"
        Me.colCuil.Name = "colCuil"
        Me.colCuil.ReadOnly = True
        Me.colCuil.Width = 54
        '
        'colEstadoCivil
        '
        Me.colEstadoCivil.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colEstadoCivil.DataPropertyName = "estado_civil"
        Me.colEstadoCivil.HeaderText = "Estado Civil"
        Me.colEstadoCivil.Name = "colEstadoCivil"
        Me.colEstadoCivil.ReadOnly = True
        Me.colEstadoCivil.Width = 99
        '
        'colSexo
        '
        Me.colSexo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colSexo.DataPropertyName = "sexo"
        Me.colSexo.HeaderText = "Sexo"
        Me.colSexo.Name = "colSexo"
        Me.colSexo.ReadOnly = True
        Me.colSexo.Width = 61
        '
        'colMail
        '
        Me.colMail.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colMail.DataPropertyName = "v_emails"
        Me.colMail.HeaderText = "Mail"
        Me.colMail.Name = "colMail"
        Me.colMail.ReadOnly = True
        Me.colMail.Width = 110
        '
        'colLegajo
        '
        Me.colLegajo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colLegajo.DataPropertyName = "legajo"
        Me.colLegajo.HeaderText = "Legajo"
        Me.colLegajo.Name = "colLegajo"
        Me.colLegajo.ReadOnly = True
        Me.colLegajo.Width = 70
        '
        'colAlta
        '
        Me.colAlta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colAlta.DataPropertyName = "fecha_alta"
        Me.colAlta.HeaderText = "Fecha de Alta"
        Me.colAlta.Name = "colAlta"
        Me.colAlta.ReadOnly = True
        Me.colAlta.Width = 109
        '
        'colCupo
        '
        Me.colCupo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.colCupo.DataPropertyName = "cupo"
        Me.colCupo.HeaderText = "Cupo"
        Me.colCupo.Name = "colCupo"
        Me.colCupo.ReadOnly = True
        Me.colCupo.Width = 5
        '
        'colCasamiento
        '
        Me.colCasamiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colCasamiento.DataPropertyName = "fecha_casamiento"
        Me.colCasamiento.HeaderText = "Fecha de Casamiento"
        Me.colCasamiento.Name = "colCasamiento"
        Me.colCasamiento.ReadOnly = True
        Me.colCasamiento.Width = 155
        '
        'cmsCliente
        '
        Me.cmsCliente.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNuevo, Me.btnModificar, Me.btnBajaCliente})
        Me.cmsCliente.Name = "ContextMenuStrip1"
        Me.cmsCliente.Size = New System.Drawing.Size(137, 70)
        '
        'btnNuevo
        '
        Me.btnNuevo.Image = Global.modEntidad.My.Resources.Resources.add
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(136, 22)
        Me.btnNuevo.Text = "Nuevo"
        '
        'btnModificar
        '
        Me.btnModificar.Image = Global.modEntidad.My.Resources.Resources.modif
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(136, 22)
        Me.btnModificar.Text = "Modificar"
        '
        'btnBajaCliente
        '
        Me.btnBajaCliente.Name = "btnBajaCliente"
        Me.btnBajaCliente.Size = New System.Drawing.Size(136, 22)
        Me.btnBajaCliente.Text = "Baja Cliente"
        '
        'tsClientes
        '
        Me.tsClientes.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tsClientes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.txtStrBusqueda, Me.btnBuscar})
        Me.tsClientes.Location = New System.Drawing.Point(0, 0)
        Me.tsClientes.Name = "tsClientes"
        Me.tsClientes.Size = New System.Drawing.Size(798, 25)
        Me.tsClientes.TabIndex = 0
        Me.tsClientes.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripLabel1.Text = "Buscar"
        '
        'txtStrBusqueda
        '
        Me.txtStrBusqueda.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStrBusqueda.Name = "txtStrBusqueda"
        Me.txtStrBusqueda.Size = New System.Drawing.Size(200, 25)
        '
        'btnBuscar
        '
        Me.btnBuscar.Image = Global.modEntidad.My.Resources.Resources.buscar
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(62, 22)
        Me.btnBuscar.Text = "Buscar"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnAceptar, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancelar, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(616, 314)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 29)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAceptar.Location = New System.Drawing.Point(3, 3)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(78, 23)
        Me.btnAceptar.TabIndex = 0
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Location = New System.Drawing.Point(88, 3)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(78, 23)
        Me.btnCancelar.TabIndex = 1
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'tsSalutaciones
        '
        Me.tsSalutaciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbClientes})
        Me.tsSalutaciones.Location = New System.Drawing.Point(0, 0)
        Me.tsSalutaciones.Name = "tsSalutaciones"
        Me.tsSalutaciones.Size = New System.Drawing.Size(798, 25)
        Me.tsSalutaciones.TabIndex = 4
        Me.tsSalutaciones.Text = "ToolStrip1"
        Me.tsSalutaciones.Visible = False
        '
        'tsbClientes
        '
        Me.tsbClientes.Image = CType(resources.GetObject("tsbClientes.Image"), System.Drawing.Image)
        Me.tsbClientes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClientes.Name = "tsbClientes"
        Me.tsbClientes.Size = New System.Drawing.Size(69, 22)
        Me.tsbClientes.Text = "Clientes"
        '
        'chkVerBajas
        '
        Me.chkVerBajas.AutoSize = True
        Me.chkVerBajas.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.chkVerBajas.Location = New System.Drawing.Point(691, 5)
        Me.chkVerBajas.Name = "chkVerBajas"
        Me.chkVerBajas.Size = New System.Drawing.Size(81, 17)
        Me.chkVerBajas.TabIndex = 5
        Me.chkVerBajas.Text = "Ver Bajas"
        Me.chkVerBajas.UseVisualStyleBackColor = False
        '
        'DlgCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(798, 355)
        Me.Controls.Add(Me.chkVerBajas)
        Me.Controls.Add(Me.dgvClientes)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.tsClientes)
        Me.Controls.Add(Me.tsSalutaciones)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(705, 343)
        Me.Name = "DlgCliente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clientes"
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsCliente.ResumeLayout(False)
        Me.tsClientes.ResumeLayout(False)
        Me.tsClientes.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tsSalutaciones.ResumeLayout(False)
        Me.tsSalutaciones.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Protected WithEvents txtStrBusqueda As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tsSalutaciones As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbClientes As System.Windows.Forms.ToolStripButton
    Protected WithEvents cmsCliente As System.Windows.Forms.ContextMenuStrip
    Protected WithEvents dgvClientes As System.Windows.Forms.DataGridView
    Protected WithEvents btnNuevo As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents btnModificar As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents tsClientes As System.Windows.Forms.ToolStrip
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Protected Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents colApellido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNacimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNroDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDomicilio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvLocalidadCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvProvinciaCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvTelefonoCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCategoriaCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colObservacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colActualizacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDomLaboral As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTipoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCuil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEstadoCivil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSexo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLegajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAlta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCupo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCasamiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkVerBajas As System.Windows.Forms.CheckBox
    Friend WithEvents btnBajaCliente As System.Windows.Forms.ToolStripMenuItem
End Class
