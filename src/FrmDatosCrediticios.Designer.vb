<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDatosCrediticios
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDatosCrediticios))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.chkAutoriza = New System.Windows.Forms.CheckBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtContacto3 = New System.Windows.Forms.TextBox()
        Me.txtTEParticular3 = New System.Windows.Forms.TextBox()
        Me.txtDomicilio3 = New System.Windows.Forms.TextBox()
        Me.txtCasa3 = New System.Windows.Forms.TextBox()
        Me.txtContacto2 = New System.Windows.Forms.TextBox()
        Me.txtTEParticular2 = New System.Windows.Forms.TextBox()
        Me.txtDomicilio2 = New System.Windows.Forms.TextBox()
        Me.txtCasa2 = New System.Windows.Forms.TextBox()
        Me.txtContacto1 = New System.Windows.Forms.TextBox()
        Me.txtTEParticular1 = New System.Windows.Forms.TextBox()
        Me.txtDomicilio1 = New System.Windows.Forms.TextBox()
        Me.txtCasa1 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtGravamen2 = New System.Windows.Forms.TextBox()
        Me.txtRentaMensual2 = New System.Windows.Forms.TextBox()
        Me.txtValor2 = New System.Windows.Forms.TextBox()
        Me.txtGravamen1 = New System.Windows.Forms.TextBox()
        Me.txtRentaMensual1 = New System.Windows.Forms.TextBox()
        Me.txtValor1 = New System.Windows.Forms.TextBox()
        Me.btnCancelarDatosCrediticios = New System.Windows.Forms.Button()
        Me.btnAceptarDatosCrediticios = New System.Windows.Forms.Button()
        Me.cbxTipoPropiedadRodado = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtValor = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtPatente = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtModelo = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtMarca = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtAyNAcreedorHipotecario = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtUbicacion2 = New System.Windows.Forms.TextBox()
        Me.txtUbicacion1 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cbxTipoPropietario = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cbxTipoPropiedad = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtOtrosIngresos = New System.Windows.Forms.TextBox()
        Me.txtIngresosDemostrables = New System.Windows.Forms.TextBox()
        Me.txtIngresosMensuales = New System.Windows.Forms.TextBox()
        Me.txtObservacionesDatosLaborales = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtNroBeneficiario = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtJubiladoCaja = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cbxRelacionLaboral = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.dtpFechaIngreso = New System.Windows.Forms.DateTimePicker()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtLugarTrabajo = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtOtrosCasos = New System.Windows.Forms.TextBox()
        Me.txtPropietario = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.dtpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.dtpHabitaDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cbxPagoPropiedad = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtDomicilioDatosCrediticios = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cbxEstadoPropiedad = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.btnCancelarDatoCrediticio = New System.Windows.Forms.Button()
        Me.btnGuardarDatoCrediticio = New System.Windows.Forms.Button()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.chkAutoriza)
        Me.GroupBox6.Controls.Add(Me.Label67)
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(12, 567)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(749, 46)
        Me.GroupBox6.TabIndex = 96
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Autorización"
        '
        'chkAutoriza
        '
        Me.chkAutoriza.AutoSize = True
        Me.chkAutoriza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkAutoriza.Location = New System.Drawing.Point(387, 15)
        Me.chkAutoriza.Name = "chkAutoriza"
        Me.chkAutoriza.Size = New System.Drawing.Size(15, 14)
        Me.chkAutoriza.TabIndex = 3
        Me.chkAutoriza.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Location = New System.Drawing.Point(6, 16)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(375, 13)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "¿Autoriza a Garsania para dar referencias comerciales suyas a otros comercios?"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.txtContacto3)
        Me.GroupBox5.Controls.Add(Me.txtTEParticular3)
        Me.GroupBox5.Controls.Add(Me.txtDomicilio3)
        Me.GroupBox5.Controls.Add(Me.txtCasa3)
        Me.GroupBox5.Controls.Add(Me.txtContacto2)
        Me.GroupBox5.Controls.Add(Me.txtTEParticular2)
        Me.GroupBox5.Controls.Add(Me.txtDomicilio2)
        Me.GroupBox5.Controls.Add(Me.txtCasa2)
        Me.GroupBox5.Controls.Add(Me.txtContacto1)
        Me.GroupBox5.Controls.Add(Me.txtTEParticular1)
        Me.GroupBox5.Controls.Add(Me.txtDomicilio1)
        Me.GroupBox5.Controls.Add(Me.txtCasa1)
        Me.GroupBox5.Controls.Add(Me.Label68)
        Me.GroupBox5.Controls.Add(Me.Label77)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.Label64)
        Me.GroupBox5.Controls.Add(Me.Label66)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(12, 446)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(749, 115)
        Me.GroupBox5.TabIndex = 95
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Créditos"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(527, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 92
        Me.Label8.Text = "Contacto:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(527, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 91
        Me.Label7.Text = "Contacto:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(399, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 90
        Me.Label6.Text = "Tel.:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(399, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 89
        Me.Label5.Text = "Tel.:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(173, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "Domicilio:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(173, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 87
        Me.Label3.Text = "Domicilio:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(6, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 86
        Me.Label2.Text = "Casa:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "Casa:"
        '
        'txtContacto3
        '
        Me.txtContacto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtContacto3.Location = New System.Drawing.Point(586, 84)
        Me.txtContacto3.MaxLength = 30
        Me.txtContacto3.Name = "txtContacto3"
        Me.txtContacto3.Size = New System.Drawing.Size(157, 20)
        Me.txtContacto3.TabIndex = 84
        '
        'txtTEParticular3
        '
        Me.txtTEParticular3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtTEParticular3.Location = New System.Drawing.Point(433, 84)
        Me.txtTEParticular3.MaxLength = 20
        Me.txtTEParticular3.Name = "txtTEParticular3"
        Me.txtTEParticular3.Size = New System.Drawing.Size(88, 20)
        Me.txtTEParticular3.TabIndex = 83
        '
        'txtDomicilio3
        '
        Me.txtDomicilio3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDomicilio3.Location = New System.Drawing.Point(231, 84)
        Me.txtDomicilio3.MaxLength = 30
        Me.txtDomicilio3.Name = "txtDomicilio3"
        Me.txtDomicilio3.Size = New System.Drawing.Size(162, 20)
        Me.txtDomicilio3.TabIndex = 82
        '
        'txtCasa3
        '
        Me.txtCasa3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtCasa3.Location = New System.Drawing.Point(46, 84)
        Me.txtCasa3.MaxLength = 10
        Me.txtCasa3.Name = "txtCasa3"
        Me.txtCasa3.Size = New System.Drawing.Size(121, 20)
        Me.txtCasa3.TabIndex = 81
        '
        'txtContacto2
        '
        Me.txtContacto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtContacto2.Location = New System.Drawing.Point(586, 58)
        Me.txtContacto2.MaxLength = 30
        Me.txtContacto2.Name = "txtContacto2"
        Me.txtContacto2.Size = New System.Drawing.Size(157, 20)
        Me.txtContacto2.TabIndex = 76
        '
        'txtTEParticular2
        '
        Me.txtTEParticular2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtTEParticular2.Location = New System.Drawing.Point(433, 58)
        Me.txtTEParticular2.MaxLength = 20
        Me.txtTEParticular2.Name = "txtTEParticular2"
        Me.txtTEParticular2.Size = New System.Drawing.Size(88, 20)
        Me.txtTEParticular2.TabIndex = 75
        '
        'txtDomicilio2
        '
        Me.txtDomicilio2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDomicilio2.Location = New System.Drawing.Point(231, 58)
        Me.txtDomicilio2.MaxLength = 30
        Me.txtDomicilio2.Name = "txtDomicilio2"
        Me.txtDomicilio2.Size = New System.Drawing.Size(162, 20)
        Me.txtDomicilio2.TabIndex = 74
        '
        'txtCasa2
        '
        Me.txtCasa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtCasa2.Location = New System.Drawing.Point(46, 58)
        Me.txtCasa2.MaxLength = 10
        Me.txtCasa2.Name = "txtCasa2"
        Me.txtCasa2.Size = New System.Drawing.Size(121, 20)
        Me.txtCasa2.TabIndex = 73
        '
        'txtContacto1
        '
        Me.txtContacto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtContacto1.Location = New System.Drawing.Point(586, 32)
        Me.txtContacto1.MaxLength = 30
        Me.txtContacto1.Name = "txtContacto1"
        Me.txtContacto1.Size = New System.Drawing.Size(157, 20)
        Me.txtContacto1.TabIndex = 68
        '
        'txtTEParticular1
        '
        Me.txtTEParticular1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtTEParticular1.Location = New System.Drawing.Point(433, 32)
        Me.txtTEParticular1.MaxLength = 20
        Me.txtTEParticular1.Name = "txtTEParticular1"
        Me.txtTEParticular1.Size = New System.Drawing.Size(88, 20)
        Me.txtTEParticular1.TabIndex = 67
        '
        'txtDomicilio1
        '
        Me.txtDomicilio1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDomicilio1.Location = New System.Drawing.Point(231, 32)
        Me.txtDomicilio1.MaxLength = 30
        Me.txtDomicilio1.Name = "txtDomicilio1"
        Me.txtDomicilio1.Size = New System.Drawing.Size(162, 20)
        Me.txtDomicilio1.TabIndex = 66
        '
        'txtCasa1
        '
        Me.txtCasa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtCasa1.Location = New System.Drawing.Point(46, 32)
        Me.txtCasa1.MaxLength = 10
        Me.txtCasa1.Name = "txtCasa1"
        Me.txtCasa1.Size = New System.Drawing.Size(121, 20)
        Me.txtCasa1.TabIndex = 65
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(527, 35)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(53, 13)
        Me.Label68.TabIndex = 62
        Me.Label68.Text = "Contacto:"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(399, 35)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(28, 13)
        Me.Label77.TabIndex = 61
        Me.Label77.Text = "Tel.:"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(173, 35)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(52, 13)
        Me.Label65.TabIndex = 60
        Me.Label65.Text = "Domicilio:"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(8, 35)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(34, 13)
        Me.Label64.TabIndex = 59
        Me.Label64.Text = "Casa:"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(6, 16)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(261, 13)
        Me.Label66.TabIndex = 55
        Me.Label66.Text = "Referencias Comerciales o Casas donde tuvo Crédito:"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.txtGravamen2)
        Me.GroupBox4.Controls.Add(Me.txtRentaMensual2)
        Me.GroupBox4.Controls.Add(Me.txtValor2)
        Me.GroupBox4.Controls.Add(Me.txtGravamen1)
        Me.GroupBox4.Controls.Add(Me.txtRentaMensual1)
        Me.GroupBox4.Controls.Add(Me.txtValor1)
        Me.GroupBox4.Controls.Add(Me.btnCancelarDatosCrediticios)
        Me.GroupBox4.Controls.Add(Me.btnAceptarDatosCrediticios)
        Me.GroupBox4.Controls.Add(Me.cbxTipoPropiedadRodado)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.txtValor)
        Me.GroupBox4.Controls.Add(Me.Label61)
        Me.GroupBox4.Controls.Add(Me.txtPatente)
        Me.GroupBox4.Controls.Add(Me.Label60)
        Me.GroupBox4.Controls.Add(Me.txtModelo)
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.txtMarca)
        Me.GroupBox4.Controls.Add(Me.Label58)
        Me.GroupBox4.Controls.Add(Me.txtAyNAcreedorHipotecario)
        Me.GroupBox4.Controls.Add(Me.Label57)
        Me.GroupBox4.Controls.Add(Me.txtUbicacion2)
        Me.GroupBox4.Controls.Add(Me.txtUbicacion1)
        Me.GroupBox4.Controls.Add(Me.Label56)
        Me.GroupBox4.Controls.Add(Me.Label55)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.Label51)
        Me.GroupBox4.Controls.Add(Me.Label50)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.cbxTipoPropietario)
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.GroupBox4.Controls.Add(Me.cbxTipoPropiedad)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(12, 263)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(749, 177)
        Me.GroupBox4.TabIndex = 94
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Datos de Propietario"
        '
        'txtGravamen2
        '
        Me.txtGravamen2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtGravamen2.Location = New System.Drawing.Point(692, 69)
        Me.txtGravamen2.Name = "txtGravamen2"
        Me.txtGravamen2.Size = New System.Drawing.Size(51, 20)
        Me.txtGravamen2.TabIndex = 84
        '
        'txtRentaMensual2
        '
        Me.txtRentaMensual2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtRentaMensual2.Location = New System.Drawing.Point(570, 69)
        Me.txtRentaMensual2.Name = "txtRentaMensual2"
        Me.txtRentaMensual2.Size = New System.Drawing.Size(51, 20)
        Me.txtRentaMensual2.TabIndex = 83
        '
        'txtValor2
        '
        Me.txtValor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValor2.Location = New System.Drawing.Point(419, 69)
        Me.txtValor2.Name = "txtValor2"
        Me.txtValor2.Size = New System.Drawing.Size(51, 20)
        Me.txtValor2.TabIndex = 82
        '
        'txtGravamen1
        '
        Me.txtGravamen1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtGravamen1.Location = New System.Drawing.Point(692, 43)
        Me.txtGravamen1.Name = "txtGravamen1"
        Me.txtGravamen1.Size = New System.Drawing.Size(51, 20)
        Me.txtGravamen1.TabIndex = 81
        '
        'txtRentaMensual1
        '
        Me.txtRentaMensual1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtRentaMensual1.Location = New System.Drawing.Point(570, 43)
        Me.txtRentaMensual1.Name = "txtRentaMensual1"
        Me.txtRentaMensual1.Size = New System.Drawing.Size(51, 20)
        Me.txtRentaMensual1.TabIndex = 80
        '
        'txtValor1
        '
        Me.txtValor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValor1.Location = New System.Drawing.Point(419, 43)
        Me.txtValor1.Name = "txtValor1"
        Me.txtValor1.Size = New System.Drawing.Size(51, 20)
        Me.txtValor1.TabIndex = 79
        '
        'btnCancelarDatosCrediticios
        '
        Me.btnCancelarDatosCrediticios.Location = New System.Drawing.Point(635, 700)
        Me.btnCancelarDatosCrediticios.Name = "btnCancelarDatosCrediticios"
        Me.btnCancelarDatosCrediticios.Size = New System.Drawing.Size(75, 23)
        Me.btnCancelarDatosCrediticios.TabIndex = 77
        Me.btnCancelarDatosCrediticios.Text = "Cancelar"
        Me.btnCancelarDatosCrediticios.UseVisualStyleBackColor = True
        '
        'btnAceptarDatosCrediticios
        '
        Me.btnAceptarDatosCrediticios.Location = New System.Drawing.Point(554, 700)
        Me.btnAceptarDatosCrediticios.Name = "btnAceptarDatosCrediticios"
        Me.btnAceptarDatosCrediticios.Size = New System.Drawing.Size(75, 23)
        Me.btnAceptarDatosCrediticios.TabIndex = 76
        Me.btnAceptarDatosCrediticios.Text = "Aceptar"
        Me.btnAceptarDatosCrediticios.UseVisualStyleBackColor = True
        '
        'cbxTipoPropiedadRodado
        '
        Me.cbxTipoPropiedadRodado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTipoPropiedadRodado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxTipoPropiedadRodado.FormattingEnabled = True
        Me.cbxTipoPropiedadRodado.Location = New System.Drawing.Point(526, 120)
        Me.cbxTipoPropiedadRodado.Name = "cbxTipoPropiedadRodado"
        Me.cbxTipoPropiedadRodado.Size = New System.Drawing.Size(217, 21)
        Me.cbxTipoPropiedadRodado.TabIndex = 72
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(367, 123)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(153, 13)
        Me.Label62.TabIndex = 71
        Me.Label62.Text = "Tipo de Propiedad de Rodado:"
        '
        'txtValor
        '
        Me.txtValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtValor.Location = New System.Drawing.Point(558, 147)
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(87, 20)
        Me.txtValor.TabIndex = 70
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(512, 150)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(40, 13)
        Me.Label61.TabIndex = 69
        Me.Label61.Text = "Valor:$"
        '
        'txtPatente
        '
        Me.txtPatente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtPatente.Location = New System.Drawing.Point(419, 147)
        Me.txtPatente.Name = "txtPatente"
        Me.txtPatente.Size = New System.Drawing.Size(87, 20)
        Me.txtPatente.TabIndex = 68
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(367, 150)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(47, 13)
        Me.Label60.TabIndex = 67
        Me.Label60.Text = "Patente:"
        '
        'txtModelo
        '
        Me.txtModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtModelo.Location = New System.Drawing.Point(122, 147)
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Size = New System.Drawing.Size(239, 20)
        Me.txtModelo.TabIndex = 66
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(71, 150)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(45, 13)
        Me.Label59.TabIndex = 65
        Me.Label59.Text = "Modelo:"
        '
        'txtMarca
        '
        Me.txtMarca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtMarca.Location = New System.Drawing.Point(122, 121)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Size = New System.Drawing.Size(239, 20)
        Me.txtMarca.TabIndex = 64
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(35, 124)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(81, 13)
        Me.Label58.TabIndex = 63
        Me.Label58.Text = "Rodado Marca:"
        '
        'txtAyNAcreedorHipotecario
        '
        Me.txtAyNAcreedorHipotecario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtAyNAcreedorHipotecario.Location = New System.Drawing.Point(122, 95)
        Me.txtAyNAcreedorHipotecario.Name = "txtAyNAcreedorHipotecario"
        Me.txtAyNAcreedorHipotecario.Size = New System.Drawing.Size(621, 20)
        Me.txtAyNAcreedorHipotecario.TabIndex = 62
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(6, 98)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(110, 13)
        Me.Label57.TabIndex = 61
        Me.Label57.Text = "Acreedor Hipotecario:"
        '
        'txtUbicacion2
        '
        Me.txtUbicacion2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtUbicacion2.Location = New System.Drawing.Point(122, 69)
        Me.txtUbicacion2.Name = "txtUbicacion2"
        Me.txtUbicacion2.Size = New System.Drawing.Size(239, 20)
        Me.txtUbicacion2.TabIndex = 54
        '
        'txtUbicacion1
        '
        Me.txtUbicacion1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtUbicacion1.Location = New System.Drawing.Point(122, 43)
        Me.txtUbicacion1.Name = "txtUbicacion1"
        Me.txtUbicacion1.Size = New System.Drawing.Size(239, 20)
        Me.txtUbicacion1.TabIndex = 53
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(627, 69)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(59, 13)
        Me.Label56.TabIndex = 52
        Me.Label56.Text = "Gravamen:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(627, 46)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(59, 13)
        Me.Label55.TabIndex = 51
        Me.Label55.Text = "Gravamen:"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(476, 69)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(88, 13)
        Me.Label54.TabIndex = 50
        Me.Label54.Text = "Renta Mensual:$"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(476, 46)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(88, 13)
        Me.Label53.TabIndex = 49
        Me.Label53.Text = "Renta Mensual:$"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(367, 69)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 13)
        Me.Label52.TabIndex = 48
        Me.Label52.Text = "Valor:$"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(367, 46)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 13)
        Me.Label51.TabIndex = 47
        Me.Label51.Text = "Valor:$"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(49, 69)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(67, 13)
        Me.Label50.TabIndex = 46
        Me.Label50.Text = "2-Ubicación:"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(49, 46)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(67, 13)
        Me.Label49.TabIndex = 45
        Me.Label49.Text = "1-Ubicación:"
        '
        'cbxTipoPropietario
        '
        Me.cbxTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTipoPropietario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxTipoPropietario.FormattingEnabled = True
        Me.cbxTipoPropietario.Location = New System.Drawing.Point(339, 16)
        Me.cbxTipoPropietario.Name = "cbxTipoPropietario"
        Me.cbxTipoPropietario.Size = New System.Drawing.Size(131, 21)
        Me.cbxTipoPropietario.TabIndex = 44
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(222, 19)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(111, 13)
        Me.Label48.TabIndex = 43
        Me.Label48.Text = "Tipo de Propiedatario:"
        '
        'cbxTipoPropiedad
        '
        Me.cbxTipoPropiedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTipoPropiedad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxTipoPropiedad.FormattingEnabled = True
        Me.cbxTipoPropiedad.Location = New System.Drawing.Point(122, 16)
        Me.cbxTipoPropiedad.Name = "cbxTipoPropiedad"
        Me.cbxTipoPropiedad.Size = New System.Drawing.Size(75, 21)
        Me.cbxTipoPropiedad.TabIndex = 42
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(19, 19)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(97, 13)
        Me.Label47.TabIndex = 41
        Me.Label47.Text = "Tipo de Propiedad:"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.txtOtrosIngresos)
        Me.GroupBox2.Controls.Add(Me.txtIngresosDemostrables)
        Me.GroupBox2.Controls.Add(Me.txtIngresosMensuales)
        Me.GroupBox2.Controls.Add(Me.txtObservacionesDatosLaborales)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.txtNroBeneficiario)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.txtJubiladoCaja)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.cbxRelacionLaboral)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.dtpFechaIngreso)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.txtLugarTrabajo)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(9, 112)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(752, 145)
        Me.GroupBox2.TabIndex = 93
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Datos Laborales"
        '
        'txtOtrosIngresos
        '
        Me.txtOtrosIngresos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtOtrosIngresos.Location = New System.Drawing.Point(522, 69)
        Me.txtOtrosIngresos.Name = "txtOtrosIngresos"
        Me.txtOtrosIngresos.Size = New System.Drawing.Size(100, 20)
        Me.txtOtrosIngresos.TabIndex = 58
        '
        'txtIngresosDemostrables
        '
        Me.txtIngresosDemostrables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtIngresosDemostrables.Location = New System.Drawing.Point(321, 69)
        Me.txtIngresosDemostrables.Name = "txtIngresosDemostrables"
        Me.txtIngresosDemostrables.Size = New System.Drawing.Size(127, 20)
        Me.txtIngresosDemostrables.TabIndex = 57
        '
        'txtIngresosMensuales
        '
        Me.txtIngresosMensuales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtIngresosMensuales.Location = New System.Drawing.Point(102, 70)
        Me.txtIngresosMensuales.Name = "txtIngresosMensuales"
        Me.txtIngresosMensuales.Size = New System.Drawing.Size(127, 20)
        Me.txtIngresosMensuales.TabIndex = 56
        '
        'txtObservacionesDatosLaborales
        '
        Me.txtObservacionesDatosLaborales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtObservacionesDatosLaborales.Location = New System.Drawing.Point(102, 96)
        Me.txtObservacionesDatosLaborales.Multiline = True
        Me.txtObservacionesDatosLaborales.Name = "txtObservacionesDatosLaborales"
        Me.txtObservacionesDatosLaborales.Size = New System.Drawing.Size(644, 39)
        Me.txtObservacionesDatosLaborales.TabIndex = 52
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(15, 99)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(81, 13)
        Me.Label46.TabIndex = 51
        Me.Label46.Text = "Observaciones:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(454, 73)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(62, 13)
        Me.Label45.TabIndex = 49
        Me.Label45.Text = "Otros Ing.:$"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(235, 73)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(80, 13)
        Me.Label44.TabIndex = 47
        Me.Label44.Text = "Demostrables:$"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(11, 73)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(85, 13)
        Me.Label43.TabIndex = 45
        Me.Label43.Text = "Ing.Mensuales:$"
        '
        'txtNroBeneficiario
        '
        Me.txtNroBeneficiario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtNroBeneficiario.Location = New System.Drawing.Point(467, 43)
        Me.txtNroBeneficiario.Name = "txtNroBeneficiario"
        Me.txtNroBeneficiario.Size = New System.Drawing.Size(112, 20)
        Me.txtNroBeneficiario.TabIndex = 44
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(376, 46)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(85, 13)
        Me.Label42.TabIndex = 43
        Me.Label42.Text = "Nro.Beneficiario:"
        '
        'txtJubiladoCaja
        '
        Me.txtJubiladoCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtJubiladoCaja.Location = New System.Drawing.Point(102, 43)
        Me.txtJubiladoCaja.Name = "txtJubiladoCaja"
        Me.txtJubiladoCaja.Size = New System.Drawing.Size(268, 20)
        Me.txtJubiladoCaja.TabIndex = 42
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(23, 46)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(73, 13)
        Me.Label41.TabIndex = 41
        Me.Label41.Text = "Jubilado-Caja:"
        '
        'cbxRelacionLaboral
        '
        Me.cbxRelacionLaboral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxRelacionLaboral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxRelacionLaboral.FormattingEnabled = True
        Me.cbxRelacionLaboral.Location = New System.Drawing.Point(460, 17)
        Me.cbxRelacionLaboral.Name = "cbxRelacionLaboral"
        Me.cbxRelacionLaboral.Size = New System.Drawing.Size(119, 21)
        Me.cbxRelacionLaboral.TabIndex = 40
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(402, 20)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(52, 13)
        Me.Label38.TabIndex = 39
        Me.Label38.Text = "Relación:"
        '
        'dtpFechaIngreso
        '
        Me.dtpFechaIngreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpFechaIngreso.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaIngreso.Location = New System.Drawing.Point(636, 18)
        Me.dtpFechaIngreso.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaIngreso.Name = "dtpFechaIngreso"
        Me.dtpFechaIngreso.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaIngreso.TabIndex = 38
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(585, 20)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(45, 13)
        Me.Label37.TabIndex = 37
        Me.Label37.Text = "Ingreso:"
        '
        'txtLugarTrabajo
        '
        Me.txtLugarTrabajo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtLugarTrabajo.Location = New System.Drawing.Point(103, 17)
        Me.txtLugarTrabajo.Name = "txtLugarTrabajo"
        Me.txtLugarTrabajo.Size = New System.Drawing.Size(293, 20)
        Me.txtLugarTrabajo.TabIndex = 36
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(6, 20)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(91, 13)
        Me.Label36.TabIndex = 35
        Me.Label36.Text = "Lugar de Trabajo:"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(687, -75)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 92
        Me.Button5.Text = "Cargar"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.txtOtrosCasos)
        Me.GroupBox3.Controls.Add(Me.txtPropietario)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.dtpFechaFin)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.dtpHabitaDesde)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.cbxPagoPropiedad)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.txtDomicilioDatosCrediticios)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.cbxEstadoPropiedad)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(752, 100)
        Me.GroupBox3.TabIndex = 91
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Residencia"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Enabled = False
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(16, 70)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(63, 13)
        Me.Label63.TabIndex = 38
        Me.Label63.Text = "otro estado:"
        '
        'txtOtrosCasos
        '
        Me.txtOtrosCasos.Enabled = False
        Me.txtOtrosCasos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtOtrosCasos.Location = New System.Drawing.Point(86, 67)
        Me.txtOtrosCasos.Name = "txtOtrosCasos"
        Me.txtOtrosCasos.Size = New System.Drawing.Size(660, 20)
        Me.txtOtrosCasos.TabIndex = 37
        '
        'txtPropietario
        '
        Me.txtPropietario.Enabled = False
        Me.txtPropietario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtPropietario.Location = New System.Drawing.Point(425, 41)
        Me.txtPropietario.Name = "txtPropietario"
        Me.txtPropietario.Size = New System.Drawing.Size(321, 20)
        Me.txtPropietario.TabIndex = 36
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(359, 46)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 13)
        Me.Label28.TabIndex = 35
        Me.Label28.Text = "Propietario:"
        '
        'dtpFechaFin
        '
        Me.dtpFechaFin.Enabled = False
        Me.dtpFechaFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaFin.Location = New System.Drawing.Point(240, 41)
        Me.dtpFechaFin.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaFin.Name = "dtpFechaFin"
        Me.dtpFechaFin.Size = New System.Drawing.Size(106, 20)
        Me.dtpFechaFin.TabIndex = 34
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(198, 46)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(36, 13)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "hasta:"
        '
        'dtpHabitaDesde
        '
        Me.dtpHabitaDesde.Enabled = False
        Me.dtpHabitaDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dtpHabitaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpHabitaDesde.Location = New System.Drawing.Point(86, 41)
        Me.dtpHabitaDesde.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpHabitaDesde.Name = "dtpHabitaDesde"
        Me.dtpHabitaDesde.Size = New System.Drawing.Size(106, 20)
        Me.dtpHabitaDesde.TabIndex = 32
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(5, 46)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 13)
        Me.Label26.TabIndex = 31
        Me.Label26.Text = "Reside desde:"
        '
        'cbxPagoPropiedad
        '
        Me.cbxPagoPropiedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPagoPropiedad.Enabled = False
        Me.cbxPagoPropiedad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxPagoPropiedad.FormattingEnabled = True
        Me.cbxPagoPropiedad.Location = New System.Drawing.Point(602, 15)
        Me.cbxPagoPropiedad.Name = "cbxPagoPropiedad"
        Me.cbxPagoPropiedad.Size = New System.Drawing.Size(141, 21)
        Me.cbxPagoPropiedad.TabIndex = 30
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(561, 18)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(35, 13)
        Me.Label33.TabIndex = 29
        Me.Label33.Text = "Pago:"
        '
        'txtDomicilioDatosCrediticios
        '
        Me.txtDomicilioDatosCrediticios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDomicilioDatosCrediticios.Location = New System.Drawing.Point(86, 15)
        Me.txtDomicilioDatosCrediticios.Name = "txtDomicilioDatosCrediticios"
        Me.txtDomicilioDatosCrediticios.Size = New System.Drawing.Size(284, 20)
        Me.txtDomicilioDatosCrediticios.TabIndex = 28
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(28, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(52, 13)
        Me.Label31.TabIndex = 27
        Me.Label31.Text = "Domicilio:"
        '
        'cbxEstadoPropiedad
        '
        Me.cbxEstadoPropiedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxEstadoPropiedad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbxEstadoPropiedad.FormattingEnabled = True
        Me.cbxEstadoPropiedad.Location = New System.Drawing.Point(425, 15)
        Me.cbxEstadoPropiedad.Name = "cbxEstadoPropiedad"
        Me.cbxEstadoPropiedad.Size = New System.Drawing.Size(123, 21)
        Me.cbxEstadoPropiedad.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(376, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(43, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Estado:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(55, -65)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(60, 13)
        Me.Label39.TabIndex = 88
        Me.Label39.Text = "Apellido/s :"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(348, -65)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(60, 13)
        Me.Label40.TabIndex = 87
        Me.Label40.Text = "Nombre/s :"
        '
        'btnCancelarDatoCrediticio
        '
        Me.btnCancelarDatoCrediticio.Location = New System.Drawing.Point(686, 619)
        Me.btnCancelarDatoCrediticio.Name = "btnCancelarDatoCrediticio"
        Me.btnCancelarDatoCrediticio.Size = New System.Drawing.Size(75, 23)
        Me.btnCancelarDatoCrediticio.TabIndex = 86
        Me.btnCancelarDatoCrediticio.Text = "Cancelar"
        Me.btnCancelarDatoCrediticio.UseVisualStyleBackColor = True
        '
        'btnGuardarDatoCrediticio
        '
        Me.btnGuardarDatoCrediticio.Location = New System.Drawing.Point(605, 619)
        Me.btnGuardarDatoCrediticio.Name = "btnGuardarDatoCrediticio"
        Me.btnGuardarDatoCrediticio.Size = New System.Drawing.Size(75, 23)
        Me.btnGuardarDatoCrediticio.TabIndex = 85
        Me.btnGuardarDatoCrediticio.Text = "Guardar"
        Me.btnGuardarDatoCrediticio.UseVisualStyleBackColor = True
        '
        'FrmDatosCrediticios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(914, 699)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.btnCancelarDatoCrediticio)
        Me.Controls.Add(Me.btnGuardarDatoCrediticio)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmDatosCrediticios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos Crediticios del Cliente"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents chkAutoriza As CheckBox
    Friend WithEvents Label67 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents txtContacto3 As TextBox
    Friend WithEvents txtTEParticular3 As TextBox
    Friend WithEvents txtDomicilio3 As TextBox
    Friend WithEvents txtCasa3 As TextBox
    Friend WithEvents txtContacto2 As TextBox
    Friend WithEvents txtTEParticular2 As TextBox
    Friend WithEvents txtDomicilio2 As TextBox
    Friend WithEvents txtCasa2 As TextBox
    Friend WithEvents txtContacto1 As TextBox
    Friend WithEvents txtTEParticular1 As TextBox
    Friend WithEvents txtDomicilio1 As TextBox
    Friend WithEvents txtCasa1 As TextBox
    Friend WithEvents Label68 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtGravamen2 As TextBox
    Friend WithEvents txtRentaMensual2 As TextBox
    Friend WithEvents txtValor2 As TextBox
    Friend WithEvents txtGravamen1 As TextBox
    Friend WithEvents txtRentaMensual1 As TextBox
    Friend WithEvents txtValor1 As TextBox
    Friend WithEvents btnCancelarDatosCrediticios As Button
    Friend WithEvents btnAceptarDatosCrediticios As Button
    Friend WithEvents cbxTipoPropiedadRodado As ComboBox
    Friend WithEvents Label62 As Label
    Friend WithEvents txtValor As TextBox
    Friend WithEvents Label61 As Label
    Friend WithEvents txtPatente As TextBox
    Friend WithEvents Label60 As Label
    Friend WithEvents txtModelo As TextBox
    Friend WithEvents Label59 As Label
    Friend WithEvents txtMarca As TextBox
    Friend WithEvents Label58 As Label
    Friend WithEvents txtAyNAcreedorHipotecario As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents txtUbicacion2 As TextBox
    Friend WithEvents txtUbicacion1 As TextBox
    Friend WithEvents Label56 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents cbxTipoPropietario As ComboBox
    Friend WithEvents Label48 As Label
    Friend WithEvents cbxTipoPropiedad As ComboBox
    Friend WithEvents Label47 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtOtrosIngresos As TextBox
    Friend WithEvents txtIngresosDemostrables As TextBox
    Friend WithEvents txtIngresosMensuales As TextBox
    Friend WithEvents txtObservacionesDatosLaborales As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents txtNroBeneficiario As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents txtJubiladoCaja As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents cbxRelacionLaboral As ComboBox
    Friend WithEvents Label38 As Label
    Friend WithEvents dtpFechaIngreso As DateTimePicker
    Friend WithEvents Label37 As Label
    Friend WithEvents txtLugarTrabajo As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label63 As Label
    Friend WithEvents txtOtrosCasos As TextBox
    Friend WithEvents txtPropietario As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents dtpFechaFin As DateTimePicker
    Friend WithEvents Label27 As Label
    Friend WithEvents dtpHabitaDesde As DateTimePicker
    Friend WithEvents Label26 As Label
    Friend WithEvents cbxPagoPropiedad As ComboBox
    Friend WithEvents Label33 As Label
    Friend WithEvents txtDomicilioDatosCrediticios As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents cbxEstadoPropiedad As ComboBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents btnCancelarDatoCrediticio As Button
    Friend WithEvents btnGuardarDatoCrediticio As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
End Class
