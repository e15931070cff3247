Partial Class FrmAsociado
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAsociado))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmsTelefono = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AgregarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.observacionesComLineaDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.relacionDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.entidad_id_OrigenDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.entidad_id_DestinoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Entidad_OrigenDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Entidad_DestinoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AyNDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodAreaDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HorarioMananaDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HorarioTardeDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cbxSucursal = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DGVlst_Telefono = New System.Windows.Forms.DataGridView()
        Me.idtelefonoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.porDefecto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tipotelefonoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cod_areaDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numerotelefonoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.horario_mananaDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.horario_tardeDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.observacionestelefonoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.entidad_idlst_TelefonoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.estadofilatelefonoDataGridView = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.cbxEstado = New System.Windows.Forms.ComboBox()
        Me.txtCupo = New System.Windows.Forms.MaskedTextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.CheckBoxAniversario = New System.Windows.Forms.CheckBox()
        Me.cbxOcupacion = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtDomicilioLaboral1 = New System.Windows.Forms.TextBox()
        Me.lblDomicilioLaboral = New System.Windows.Forms.Label()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.gbxFoto = New System.Windows.Forms.GroupBox()
        Me.btnFotoDetener = New System.Windows.Forms.Button()
        Me.lblNumImg = New System.Windows.Forms.Label()
        Me.btnFotoConfirmar = New System.Windows.Forms.Button()
        Me.btnFotoDescartar = New System.Windows.Forms.Button()
        Me.pbxFotoPrev = New System.Windows.Forms.PictureBox()
        Me.pbxFotoNext = New System.Windows.Forms.PictureBox()
        Me.btnFotoCapturar = New System.Windows.Forms.Button()
        Me.btnFotoIniciar = New System.Windows.Forms.Button()
        Me.lblFotoQuitar = New System.Windows.Forms.Label()
        Me.pbFoto = New System.Windows.Forms.PictureBox()
        Me.cmsFoto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnVerZoom = New System.Windows.Forms.ToolStripMenuItem()
        Me.dtpFechaAlta = New System.Windows.Forms.DateTimePicker()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtLegajo = New System.Windows.Forms.TextBox()
        Me.lblNroLegajo = New System.Windows.Forms.Label()
        Me.mtbCuil = New System.Windows.Forms.MaskedTextBox()
        Me.cbxPais = New System.Windows.Forms.ComboBox()
        Me.txtDocumento = New System.Windows.Forms.TextBox()
        Me.cbxTipoDocumento = New System.Windows.Forms.ComboBox()
        Me.cbxEstadoCivil = New System.Windows.Forms.ComboBox()
        Me.cbxSexo = New System.Windows.Forms.ComboBox()
        Me.txtDomicilio = New System.Windows.Forms.TextBox()
        Me.cbxLocalidad = New System.Windows.Forms.ComboBox()
        Me.cbxProvincia = New System.Windows.Forms.ComboBox()
        Me.dtpFechaNacimiento = New System.Windows.Forms.DateTimePicker()
        Me.txtApellido = New System.Windows.Forms.TextBox()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.btnCerrarCliente = New System.Windows.Forms.Button()
        Me.btnGuardarCliente = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblCUIL = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblPais = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblDocumento = New System.Windows.Forms.Label()
        Me.lblEstadoCivil = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkFechaNacimiento = New System.Windows.Forms.CheckBox()
        Me.txtExdomicilio = New System.Windows.Forms.TextBox()
        Me.lblExDomicilio = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cbxVendedor = New System.Windows.Forms.ComboBox()
        Me.dtpFechaCasamiento = New System.Windows.Forms.DateTimePicker()
        Me.lstMail = New System.Windows.Forms.ListBox()
        Me.cmtMail = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnMailModificar = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrBuscar = New System.Windows.Forms.Timer(Me.components)
        Me.cbxIva = New System.Windows.Forms.ComboBox()
        Me.cbxProfesion = New System.Windows.Forms.ComboBox()
        Me.chkTelefono = New System.Windows.Forms.CheckBox()
        Me.chkMail = New System.Windows.Forms.CheckBox()
        Me.lklNacimiento = New System.Windows.Forms.LinkLabel()
        Me.lklCumpleaños = New System.Windows.Forms.LinkLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.nudDia = New System.Windows.Forms.NumericUpDown()
        Me.nudMes = New System.Windows.Forms.NumericUpDown()
        Me.lblSepCumpl = New System.Windows.Forms.Label()
        Me.tbcAsociado = New System.Windows.Forms.TabControl()
        Me.tabAsociado = New System.Windows.Forms.TabPage()
        Me.btnAutorizarBloquearCliente = New System.Windows.Forms.Button()
        Me.chkBloquearCliente = New System.Windows.Forms.CheckBox()
        Me.spcLegajo = New System.Windows.Forms.SplitContainer()
        Me.txtPrefijoLegajo = New System.Windows.Forms.TextBox()
        Me.btnAutorizarEditLegajo = New System.Windows.Forms.Button()
        Me.lblRUC = New System.Windows.Forms.Label()
        Me.mtbRUC = New System.Windows.Forms.MaskedTextBox()
        Me.lbliibb = New System.Windows.Forms.Label()
        Me.cbxiibb = New System.Windows.Forms.ComboBox()
        Me.btnBuscarCuit = New System.Windows.Forms.Button()
        Me.btnAutorizaCredito = New System.Windows.Forms.Button()
        Me.btnMailBajar = New System.Windows.Forms.Button()
        Me.btnMailSubir = New System.Windows.Forms.Button()
        Me.lblImporteCuota = New System.Windows.Forms.Label()
        Me.spcCobradorObserv = New System.Windows.Forms.SplitContainer()
        Me.btnBloqueoVendedor = New System.Windows.Forms.Button()
        Me.btnModificarCuota = New System.Windows.Forms.Button()
        Me.chkCategoria = New System.Windows.Forms.CheckBox()
        Me.lblCategoria = New System.Windows.Forms.Label()
        Me.cbxCategoria = New System.Windows.Forms.ComboBox()
        Me.lblEdad = New System.Windows.Forms.Label()
        Me.lnkEdad = New System.Windows.Forms.LinkLabel()
        Me.btnBloqueoSucursal = New System.Windows.Forms.Button()
        Me.btoDelMail = New System.Windows.Forms.Button()
        Me.btoAddMail = New System.Windows.Forms.Button()
        Me.pnlFechaBloqueo = New System.Windows.Forms.Panel()
        Me.lblApartirDe = New System.Windows.Forms.Label()
        Me.dtpFechaBloqueo = New System.Windows.Forms.DateTimePicker()
        Me.tabRelaciones = New System.Windows.Forms.TabPage()
        Me.gbxEjemploRelacion = New System.Windows.Forms.GroupBox()
        Me.lblEjemploRelacion = New System.Windows.Forms.Label()
        Me.gbxEditarVinculos = New System.Windows.Forms.GroupBox()
        Me.lblEntidadRelacion = New System.Windows.Forms.Label()
        Me.lblEntidadBuscada = New System.Windows.Forms.Label()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.cbxTipoRelacion = New System.Windows.Forms.ComboBox()
        Me.btnAgregarRelacion = New System.Windows.Forms.Button()
        Me.btnCancelarRelacion = New System.Windows.Forms.Button()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.dgvPersonasRelacionadas = New System.Windows.Forms.DataGridView()
        Me.Apellido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aniversario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cumpleanios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsRelaciones = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnQuitarRelacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnModificarRelacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnModificarDatos = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabDatosComple = New System.Windows.Forms.TabPage()
        Me.gbxAutorizacion = New System.Windows.Forms.GroupBox()
        Me.chkAutoriza = New System.Windows.Forms.CheckBox()
        Me.lblAutoriza = New System.Windows.Forms.Label()
        Me.gbxDatosPropietario = New System.Windows.Forms.GroupBox()
        Me.txtValor = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txtPatente = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txtModelo = New System.Windows.Forms.TextBox()
        Me.cbxTipoPropiedadRodado = New System.Windows.Forms.ComboBox()
        Me.txtMarca = New System.Windows.Forms.TextBox()
        Me.txtAyNAcreedorHipotecario = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtGravamen2 = New System.Windows.Forms.TextBox()
        Me.txtGravamen1 = New System.Windows.Forms.TextBox()
        Me.txtRentaMensual2 = New System.Windows.Forms.TextBox()
        Me.txtRentaMensual1 = New System.Windows.Forms.TextBox()
        Me.txtValor2 = New System.Windows.Forms.TextBox()
        Me.txtValor1 = New System.Windows.Forms.TextBox()
        Me.txtUbicacion2 = New System.Windows.Forms.TextBox()
        Me.txtUbicacion1 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.cbxTipoPropietario = New System.Windows.Forms.ComboBox()
        Me.cbxTipoPropiedad = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.gbxCuentasBancarias = New System.Windows.Forms.GroupBox()
        Me.lbxCuentaBancaria = New System.Windows.Forms.ListBox()
        Me.cmsCuentaBancaria = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnCtaBancNueva = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnCtaBancModificar = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnCtaBancEliminar = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbxCreditos = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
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
        Me.gbxDatosLaborales = New System.Windows.Forms.GroupBox()
        Me.btnTrabLocalidad = New System.Windows.Forms.Button()
        Me.txtTrabAntiguedad = New System.Windows.Forms.TextBox()
        Me.chkTrabAntiguedad = New System.Windows.Forms.CheckBox()
        Me.chkTrabIngreso = New System.Windows.Forms.CheckBox()
        Me.txtTrabOficina = New System.Windows.Forms.TextBox()
        Me.txtTrabSector = New System.Windows.Forms.TextBox()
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
        Me.Label91 = New System.Windows.Forms.Label()
        Me.lblTrabLocalidad = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.dtpFechaIngreso = New System.Windows.Forms.DateTimePicker()
        Me.txtLugarTrabajo = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.gbxResidencia = New System.Windows.Forms.GroupBox()
        Me.lblOtroEstado = New System.Windows.Forms.Label()
        Me.txtOtrosCasos = New System.Windows.Forms.TextBox()
        Me.txtPropietario = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.dtpFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.lblFechaHasta = New System.Windows.Forms.Label()
        Me.dtpHabitaDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbxPagoPropiedad = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtDomicilioDatosCrediticios = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cbxEstadoPropiedad = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabDatosNutricionales = New System.Windows.Forms.TabPage()
        Me.gbxIntoleranciasEspecificas = New System.Windows.Forms.GroupBox()
        Me.dgvProductos = New System.Windows.Forms.DataGridView()
        Me.productoid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Plato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsProductos = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EliminarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.btnBuscarProducto = New System.Windows.Forms.Button()
        Me.txtDescProd = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.gbxComplementoNutricion = New System.Windows.Forms.GroupBox()
        Me.cbxAlimentacionActual = New System.Windows.Forms.ComboBox()
        Me.txtObsAlimenticio = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtExpDietas = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.gbxIntoleranciasGenerales = New System.Windows.Forms.GroupBox()
        Me.clbIntolerancia = New System.Windows.Forms.CheckedListBox()
        Me.gbxDiagnostico = New System.Windows.Forms.GroupBox()
        Me.dgvEntidadCaracteristicas = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsCaracteristicas = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnQuitarCaracteristica = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnBuscarDiagMed = New System.Windows.Forms.Button()
        Me.lblDiagNutric = New System.Windows.Forms.Label()
        Me.txtImc = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtEstatura = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtPeso = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lblDiagnosticoNutricional = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.lblDiagnosticoMedico = New System.Windows.Forms.Label()
        Me.txtDiagMed = New System.Windows.Forms.TextBox()
        Me.txtMedTrat = New System.Windows.Forms.TextBox()
        Me.gbxTipoDieta = New System.Windows.Forms.GroupBox()
        Me.flpDietas = New System.Windows.Forms.FlowLayoutPanel()
        Me.txtOtraDieta = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TabFidelizacion = New System.Windows.Forms.TabPage()
        Me.spcFidelizacion = New System.Windows.Forms.SplitContainer()
        Me.spcFidIzq = New System.Windows.Forms.SplitContainer()
        Me.lblbCategoriasSubcategorias = New System.Windows.Forms.Label()
        Me.trvCategoriaCliente = New System.Windows.Forms.TreeView()
        Me.btnFuenBuscar = New System.Windows.Forms.Button()
        Me.dgvMotivaciones = New System.Windows.Forms.DataGridView()
        Me.colFueTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFueNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFueFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsMotivaciones = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnQuitarMotivacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.Procedencia = New System.Windows.Forms.Label()
        Me.spcFidDcha = New System.Windows.Forms.SplitContainer()
        Me.HobbieTreeView = New System.Windows.Forms.TreeView()
        Me.lblDeporteHobbies = New System.Windows.Forms.Label()
        Me.txtValora = New System.Windows.Forms.TextBox()
        Me.lblPreferencias = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.InfoProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTipDatosAfip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsTelefono.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVlst_Telefono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxFoto.SuspendLayout()
        CType(Me.pbxFotoPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxFotoNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsFoto.SuspendLayout()
        Me.cmtMail.SuspendLayout()
        CType(Me.nudDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcAsociado.SuspendLayout()
        Me.tabAsociado.SuspendLayout()
        CType(Me.spcLegajo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcLegajo.Panel1.SuspendLayout()
        Me.spcLegajo.Panel2.SuspendLayout()
        Me.spcLegajo.SuspendLayout()
        CType(Me.spcCobradorObserv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcCobradorObserv.Panel1.SuspendLayout()
        Me.spcCobradorObserv.Panel2.SuspendLayout()
        Me.spcCobradorObserv.SuspendLayout()
        Me.pnlFechaBloqueo.SuspendLayout()
        Me.tabRelaciones.SuspendLayout()
        Me.gbxEjemploRelacion.SuspendLayout()
        Me.gbxEditarVinculos.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.dgvPersonasRelacionadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsRelaciones.SuspendLayout()
        Me.tabDatosComple.SuspendLayout()
        Me.gbxAutorizacion.SuspendLayout()
        Me.gbxDatosPropietario.SuspendLayout()
        Me.gbxCuentasBancarias.SuspendLayout()
        Me.cmsCuentaBancaria.SuspendLayout()
        Me.gbxCreditos.SuspendLayout()
        Me.gbxDatosLaborales.SuspendLayout()
        Me.gbxResidencia.SuspendLayout()
        Me.TabDatosNutricionales.SuspendLayout()
        Me.gbxIntoleranciasEspecificas.SuspendLayout()
        CType(Me.dgvProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsProductos.SuspendLayout()
        Me.gbxComplementoNutricion.SuspendLayout()
        Me.gbxIntoleranciasGenerales.SuspendLayout()
        Me.gbxDiagnostico.SuspendLayout()
        CType(Me.dgvEntidadCaracteristicas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsCaracteristicas.SuspendLayout()
        Me.gbxTipoDieta.SuspendLayout()
        Me.TabFidelizacion.SuspendLayout()
        CType(Me.spcFidelizacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcFidelizacion.Panel1.SuspendLayout()
        Me.spcFidelizacion.Panel2.SuspendLayout()
        Me.spcFidelizacion.SuspendLayout()
        CType(Me.spcFidIzq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcFidIzq.Panel1.SuspendLayout()
        Me.spcFidIzq.Panel2.SuspendLayout()
        Me.spcFidIzq.SuspendLayout()
        CType(Me.dgvMotivaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsMotivaciones.SuspendLayout()
        CType(Me.spcFidDcha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcFidDcha.Panel1.SuspendLayout()
        Me.spcFidDcha.Panel2.SuspendLayout()
        Me.spcFidDcha.SuspendLayout()
        CType(Me.InfoProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmsTelefono
        '
        Me.cmsTelefono.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsTelefono.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AgregarToolStripMenuItem, Me.ModificarToolStripMenuItem, Me.QuitarToolStripMenuItem})
        Me.cmsTelefono.Name = "ContextMenuStrip1"
        Me.cmsTelefono.Size = New System.Drawing.Size(149, 82)
        '
        'AgregarToolStripMenuItem
        '
        Me.AgregarToolStripMenuItem.AccessibleName = "Agregar Telefono"
        Me.AgregarToolStripMenuItem.Image = CType(resources.GetObject("AgregarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AgregarToolStripMenuItem.Name = "AgregarToolStripMenuItem"
        Me.AgregarToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.AgregarToolStripMenuItem.Size = New System.Drawing.Size(148, 26)
        Me.AgregarToolStripMenuItem.Text = "Agregar"
        '
        'ModificarToolStripMenuItem
        '
        Me.ModificarToolStripMenuItem.AccessibleName = "Modificar Telefono"
        Me.ModificarToolStripMenuItem.Image = CType(resources.GetObject("ModificarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModificarToolStripMenuItem.Name = "ModificarToolStripMenuItem"
        Me.ModificarToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.ModificarToolStripMenuItem.Size = New System.Drawing.Size(148, 26)
        Me.ModificarToolStripMenuItem.Text = "Modificar"
        '
        'QuitarToolStripMenuItem
        '
        Me.QuitarToolStripMenuItem.AccessibleName = "Quitar Telefono"
        Me.QuitarToolStripMenuItem.Image = CType(resources.GetObject("QuitarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuitarToolStripMenuItem.Name = "QuitarToolStripMenuItem"
        Me.QuitarToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.QuitarToolStripMenuItem.Size = New System.Drawing.Size(148, 26)
        Me.QuitarToolStripMenuItem.Text = "Quitar"
        '
        'observacionesComLineaDataGridView
        '
        Me.observacionesComLineaDataGridView.DataPropertyName = "observaciones"
        Me.observacionesComLineaDataGridView.HeaderText = "Observaciones"
        Me.observacionesComLineaDataGridView.Name = "observacionesComLineaDataGridView"
        Me.observacionesComLineaDataGridView.ReadOnly = True
        '
        'relacionDataGridView
        '
        Me.relacionDataGridView.DataPropertyName = "relacion"
        Me.relacionDataGridView.HeaderText = "Relacion"
        Me.relacionDataGridView.Name = "relacionDataGridView"
        Me.relacionDataGridView.ReadOnly = True
        '
        'entidad_id_OrigenDataGridView
        '
        Me.entidad_id_OrigenDataGridView.DataPropertyName = "entidad_id_Origen"
        Me.entidad_id_OrigenDataGridView.HeaderText = "Entidad_id_Origen"
        Me.entidad_id_OrigenDataGridView.Name = "entidad_id_OrigenDataGridView"
        Me.entidad_id_OrigenDataGridView.ReadOnly = True
        Me.entidad_id_OrigenDataGridView.Visible = False
        '
        'entidad_id_DestinoDataGridView
        '
        Me.entidad_id_DestinoDataGridView.DataPropertyName = "entidad_id_Destino"
        Me.entidad_id_DestinoDataGridView.HeaderText = "Entidad_id_Destino"
        Me.entidad_id_DestinoDataGridView.Name = "entidad_id_DestinoDataGridView"
        Me.entidad_id_DestinoDataGridView.ReadOnly = True
        Me.entidad_id_DestinoDataGridView.Visible = False
        '
        'Entidad_OrigenDataGridView
        '
        Me.Entidad_OrigenDataGridView.DataPropertyName = "Entidad_Origen"
        Me.Entidad_OrigenDataGridView.HeaderText = "Entidad_Origen"
        Me.Entidad_OrigenDataGridView.Name = "Entidad_OrigenDataGridView"
        Me.Entidad_OrigenDataGridView.ReadOnly = True
        Me.Entidad_OrigenDataGridView.Visible = False
        '
        'Entidad_DestinoDataGridView
        '
        Me.Entidad_DestinoDataGridView.DataPropertyName = "Entidad_Destino"
        Me.Entidad_DestinoDataGridView.HeaderText = "Entidad_Destino"
        Me.Entidad_DestinoDataGridView.Name = "Entidad_DestinoDataGridView"
        Me.Entidad_DestinoDataGridView.ReadOnly = True
        Me.Entidad_DestinoDataGridView.Visible = False
        '
        'AyNDataGridView
        '
        Me.AyNDataGridView.DataPropertyName = "AyN"
        Me.AyNDataGridView.HeaderText = "Apellido y Nombre"
        Me.AyNDataGridView.Name = "AyNDataGridView"
        Me.AyNDataGridView.ReadOnly = True
        Me.AyNDataGridView.Width = 200
        '
        'TipoDataGridView
        '
        Me.TipoDataGridView.DataPropertyName = "tipo"
        Me.TipoDataGridView.HeaderText = "Tipo"
        Me.TipoDataGridView.Name = "TipoDataGridView"
        Me.TipoDataGridView.ReadOnly = True
        Me.TipoDataGridView.Width = 70
        '
        'CodAreaDataGridView
        '
        Me.CodAreaDataGridView.DataPropertyName = "cod_area"
        Me.CodAreaDataGridView.HeaderText = "Area"
        Me.CodAreaDataGridView.Name = "CodAreaDataGridView"
        Me.CodAreaDataGridView.ReadOnly = True
        Me.CodAreaDataGridView.Width = 40
        '
        'NumeroDataGridView
        '
        Me.NumeroDataGridView.DataPropertyName = "numero"
        Me.NumeroDataGridView.HeaderText = "Numero"
        Me.NumeroDataGridView.Name = "NumeroDataGridView"
        Me.NumeroDataGridView.ReadOnly = True
        Me.NumeroDataGridView.Width = 60
        '
        'HorarioMananaDataGridView
        '
        Me.HorarioMananaDataGridView.DataPropertyName = "horario_manana"
        Me.HorarioMananaDataGridView.HeaderText = "Mañana"
        Me.HorarioMananaDataGridView.Name = "HorarioMananaDataGridView"
        Me.HorarioMananaDataGridView.ReadOnly = True
        Me.HorarioMananaDataGridView.Width = 70
        '
        'HorarioTardeDataGridView
        '
        Me.HorarioTardeDataGridView.DataPropertyName = "horario_tarde"
        Me.HorarioTardeDataGridView.HeaderText = "Tarde"
        Me.HorarioTardeDataGridView.Name = "HorarioTardeDataGridView"
        Me.HorarioTardeDataGridView.ReadOnly = True
        Me.HorarioTardeDataGridView.Width = 70
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'cbxSucursal
        '
        Me.cbxSucursal.AccessibleName = "Sucursal"
        Me.cbxSucursal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSucursal.FormattingEnabled = True
        Me.cbxSucursal.Location = New System.Drawing.Point(105, 306)
        Me.cbxSucursal.Name = "cbxSucursal"
        Me.cbxSucursal.Size = New System.Drawing.Size(189, 21)
        Me.cbxSucursal.TabIndex = 23
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(41, 309)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 13)
        Me.Label23.TabIndex = 113
        Me.Label23.Text = "Sucursal:"
        '
        'DGVlst_Telefono
        '
        Me.DGVlst_Telefono.AccessibleName = "Telefonos"
        Me.DGVlst_Telefono.AllowUserToAddRows = False
        Me.DGVlst_Telefono.AllowUserToDeleteRows = False
        Me.DGVlst_Telefono.AllowUserToOrderColumns = True
        Me.DGVlst_Telefono.AllowUserToResizeRows = False
        Me.DGVlst_Telefono.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DGVlst_Telefono.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DGVlst_Telefono.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVlst_Telefono.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVlst_Telefono.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVlst_Telefono.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.idtelefonoDataGridView, Me.porDefecto, Me.tipotelefonoDataGridView, Me.cod_areaDataGridView, Me.numerotelefonoDataGridView, Me.horario_mananaDataGridView, Me.horario_tardeDataGridView, Me.observacionestelefonoDataGridView, Me.entidad_idlst_TelefonoDataGridView, Me.estadofilatelefonoDataGridView})
        Me.DGVlst_Telefono.ContextMenuStrip = Me.cmsTelefono
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVlst_Telefono.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVlst_Telefono.Location = New System.Drawing.Point(9, 410)
        Me.DGVlst_Telefono.Name = "DGVlst_Telefono"
        Me.DGVlst_Telefono.ReadOnly = True
        Me.DGVlst_Telefono.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVlst_Telefono.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVlst_Telefono.RowHeadersVisible = False
        Me.DGVlst_Telefono.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVlst_Telefono.Size = New System.Drawing.Size(405, 130)
        Me.DGVlst_Telefono.TabIndex = 28
        '
        'idtelefonoDataGridView
        '
        Me.idtelefonoDataGridView.DataPropertyName = "id"
        Me.idtelefonoDataGridView.HeaderText = "Idtelefono"
        Me.idtelefonoDataGridView.Name = "idtelefonoDataGridView"
        Me.idtelefonoDataGridView.ReadOnly = True
        Me.idtelefonoDataGridView.Visible = False
        '
        'porDefecto
        '
        Me.porDefecto.DataPropertyName = "vAdicPredeterminado"
        Me.porDefecto.HeaderText = "Por defecto"
        Me.porDefecto.Name = "porDefecto"
        Me.porDefecto.ReadOnly = True
        Me.porDefecto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.porDefecto.Width = 70
        '
        'tipotelefonoDataGridView
        '
        Me.tipotelefonoDataGridView.DataPropertyName = "tipo"
        Me.tipotelefonoDataGridView.HeaderText = "Tipo"
        Me.tipotelefonoDataGridView.Name = "tipotelefonoDataGridView"
        Me.tipotelefonoDataGridView.ReadOnly = True
        Me.tipotelefonoDataGridView.Width = 90
        '
        'cod_areaDataGridView
        '
        Me.cod_areaDataGridView.DataPropertyName = "cod_area"
        Me.cod_areaDataGridView.HeaderText = "Cod. Area"
        Me.cod_areaDataGridView.Name = "cod_areaDataGridView"
        Me.cod_areaDataGridView.ReadOnly = True
        Me.cod_areaDataGridView.Width = 90
        '
        'numerotelefonoDataGridView
        '
        Me.numerotelefonoDataGridView.DataPropertyName = "numero"
        Me.numerotelefonoDataGridView.HeaderText = "Número"
        Me.numerotelefonoDataGridView.Name = "numerotelefonoDataGridView"
        Me.numerotelefonoDataGridView.ReadOnly = True
        '
        'horario_mananaDataGridView
        '
        Me.horario_mananaDataGridView.DataPropertyName = "horario_manana"
        Me.horario_mananaDataGridView.HeaderText = "Horario Mañana"
        Me.horario_mananaDataGridView.Name = "horario_mananaDataGridView"
        Me.horario_mananaDataGridView.ReadOnly = True
        Me.horario_mananaDataGridView.Width = 150
        '
        'horario_tardeDataGridView
        '
        Me.horario_tardeDataGridView.DataPropertyName = "horario_tarde"
        Me.horario_tardeDataGridView.HeaderText = "Horario Tarde"
        Me.horario_tardeDataGridView.Name = "horario_tardeDataGridView"
        Me.horario_tardeDataGridView.ReadOnly = True
        Me.horario_tardeDataGridView.Width = 150
        '
        'observacionestelefonoDataGridView
        '
        Me.observacionestelefonoDataGridView.DataPropertyName = "observaciones"
        Me.observacionestelefonoDataGridView.HeaderText = "Observaciones"
        Me.observacionestelefonoDataGridView.Name = "observacionestelefonoDataGridView"
        Me.observacionestelefonoDataGridView.ReadOnly = True
        '
        'entidad_idlst_TelefonoDataGridView
        '
        Me.entidad_idlst_TelefonoDataGridView.DataPropertyName = "entidad_id"
        Me.entidad_idlst_TelefonoDataGridView.HeaderText = "Entidad_idlst_Telefono"
        Me.entidad_idlst_TelefonoDataGridView.Name = "entidad_idlst_TelefonoDataGridView"
        Me.entidad_idlst_TelefonoDataGridView.ReadOnly = True
        Me.entidad_idlst_TelefonoDataGridView.Visible = False
        '
        'estadofilatelefonoDataGridView
        '
        Me.estadofilatelefonoDataGridView.DataPropertyName = "EstadoFila"
        Me.estadofilatelefonoDataGridView.HeaderText = "EstadoFilaTel"
        Me.estadofilatelefonoDataGridView.Name = "estadofilatelefonoDataGridView"
        Me.estadofilatelefonoDataGridView.ReadOnly = True
        Me.estadofilatelefonoDataGridView.Visible = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Location = New System.Drawing.Point(440, 184)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(46, 13)
        Me.Label70.TabIndex = 117
        Me.Label70.Text = "Estado: "
        '
        'cbxEstado
        '
        Me.cbxEstado.AccessibleName = "Estado de Cliente"
        Me.cbxEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxEstado.FormattingEnabled = True
        Me.cbxEstado.Location = New System.Drawing.Point(493, 180)
        Me.cbxEstado.Name = "cbxEstado"
        Me.cbxEstado.Size = New System.Drawing.Size(113, 21)
        Me.cbxEstado.TabIndex = 37
        '
        'txtCupo
        '
        Me.txtCupo.AccessibleName = "Limite de Credito o Cupo"
        Me.txtCupo.Location = New System.Drawing.Point(493, 95)
        Me.txtCupo.Name = "txtCupo"
        Me.txtCupo.Size = New System.Drawing.Size(93, 20)
        Me.txtCupo.TabIndex = 36
        Me.txtCupo.ValidatingType = GetType(Integer)
        '
        'Label69
        '
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Location = New System.Drawing.Point(429, 90)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(57, 35)
        Me.Label69.TabIndex = 116
        Me.Label69.Text = "Limite de Credito:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CheckBoxAniversario
        '
        Me.CheckBoxAniversario.AccessibleName = "Fecha de Aniversario"
        Me.CheckBoxAniversario.AutoSize = True
        Me.CheckBoxAniversario.Location = New System.Drawing.Point(399, 283)
        Me.CheckBoxAniversario.Name = "CheckBoxAniversario"
        Me.CheckBoxAniversario.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAniversario.TabIndex = 17
        Me.CheckBoxAniversario.UseVisualStyleBackColor = True
        '
        'cbxOcupacion
        '
        Me.cbxOcupacion.AccessibleName = "Ocupacion"
        Me.cbxOcupacion.DropDownWidth = 320
        Me.cbxOcupacion.FormattingEnabled = True
        Me.cbxOcupacion.Location = New System.Drawing.Point(105, 360)
        Me.cbxOcupacion.Name = "cbxOcupacion"
        Me.cbxOcupacion.Size = New System.Drawing.Size(189, 21)
        Me.cbxOcupacion.TabIndex = 26
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(30, 363)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(62, 13)
        Me.Label24.TabIndex = 115
        Me.Label24.Text = "Ocupación:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(38, 336)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 13)
        Me.Label25.TabIndex = 114
        Me.Label25.Text = "Profesión:"
        '
        'txtDomicilioLaboral1
        '
        Me.txtDomicilioLaboral1.AccessibleName = "Domicilio Laboral"
        Me.txtDomicilioLaboral1.Location = New System.Drawing.Point(105, 225)
        Me.txtDomicilioLaboral1.MaxLength = 100
        Me.txtDomicilioLaboral1.Name = "txtDomicilioLaboral1"
        Me.txtDomicilioLaboral1.Size = New System.Drawing.Size(309, 20)
        Me.txtDomicilioLaboral1.TabIndex = 18
        '
        'lblDomicilioLaboral
        '
        Me.lblDomicilioLaboral.AutoSize = True
        Me.lblDomicilioLaboral.ForeColor = System.Drawing.Color.White
        Me.lblDomicilioLaboral.Location = New System.Drawing.Point(22, 228)
        Me.lblDomicilioLaboral.Name = "lblDomicilioLaboral"
        Me.lblDomicilioLaboral.Size = New System.Drawing.Size(70, 13)
        Me.lblDomicilioLaboral.TabIndex = 112
        Me.lblDomicilioLaboral.Text = "Dom.Laboral:"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.AccessibleName = "Observaciones"
        Me.txtObservaciones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObservaciones.Location = New System.Drawing.Point(3, 17)
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(321, 97)
        Me.txtObservaciones.TabIndex = 41
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(3, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(81, 13)
        Me.Label18.TabIndex = 107
        Me.Label18.Text = "Observaciones:"
        '
        'gbxFoto
        '
        Me.gbxFoto.AccessibleName = "Foto de Cliente"
        Me.gbxFoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxFoto.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gbxFoto.Controls.Add(Me.btnFotoDetener)
        Me.gbxFoto.Controls.Add(Me.lblNumImg)
        Me.gbxFoto.Controls.Add(Me.btnFotoConfirmar)
        Me.gbxFoto.Controls.Add(Me.btnFotoDescartar)
        Me.gbxFoto.Controls.Add(Me.pbxFotoPrev)
        Me.gbxFoto.Controls.Add(Me.pbxFotoNext)
        Me.gbxFoto.Controls.Add(Me.btnFotoCapturar)
        Me.gbxFoto.Controls.Add(Me.btnFotoIniciar)
        Me.gbxFoto.Controls.Add(Me.lblFotoQuitar)
        Me.gbxFoto.Controls.Add(Me.pbFoto)
        Me.gbxFoto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbxFoto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbxFoto.Location = New System.Drawing.Point(425, 360)
        Me.gbxFoto.Name = "gbxFoto"
        Me.gbxFoto.Size = New System.Drawing.Size(336, 180)
        Me.gbxFoto.TabIndex = 43
        Me.gbxFoto.TabStop = False
        Me.gbxFoto.Text = "Foto "
        '
        'btnFotoDetener
        '
        Me.btnFotoDetener.AccessibleName = "Detener Camara"
        Me.btnFotoDetener.Image = CType(resources.GetObject("btnFotoDetener.Image"), System.Drawing.Image)
        Me.btnFotoDetener.Location = New System.Drawing.Point(11, 97)
        Me.btnFotoDetener.Name = "btnFotoDetener"
        Me.btnFotoDetener.Size = New System.Drawing.Size(32, 32)
        Me.btnFotoDetener.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.btnFotoDetener, "Desactivar Cámara")
        Me.btnFotoDetener.UseVisualStyleBackColor = True
        Me.btnFotoDetener.Visible = False
        '
        'lblNumImg
        '
        Me.lblNumImg.AccessibleName = "Numero de Foto"
        Me.lblNumImg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNumImg.AutoEllipsis = True
        Me.lblNumImg.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumImg.Location = New System.Drawing.Point(88, 175)
        Me.lblNumImg.Name = "lblNumImg"
        Me.lblNumImg.Size = New System.Drawing.Size(168, 15)
        Me.lblNumImg.TabIndex = 18
        Me.lblNumImg.Text = "NumImg"
        Me.lblNumImg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNumImg.Visible = False
        '
        'btnFotoConfirmar
        '
        Me.btnFotoConfirmar.AccessibleName = "Confirmar Foto"
        Me.btnFotoConfirmar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnFotoConfirmar.Image = CType(resources.GetObject("btnFotoConfirmar.Image"), System.Drawing.Image)
        Me.btnFotoConfirmar.Location = New System.Drawing.Point(172, 174)
        Me.btnFotoConfirmar.Name = "btnFotoConfirmar"
        Me.btnFotoConfirmar.Size = New System.Drawing.Size(75, 22)
        Me.btnFotoConfirmar.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.btnFotoConfirmar, "Confimar Captura")
        Me.btnFotoConfirmar.UseVisualStyleBackColor = True
        Me.btnFotoConfirmar.Visible = False
        '
        'btnFotoDescartar
        '
        Me.btnFotoDescartar.AccessibleName = "Descartar Foto"
        Me.btnFotoDescartar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnFotoDescartar.Image = CType(resources.GetObject("btnFotoDescartar.Image"), System.Drawing.Image)
        Me.btnFotoDescartar.Location = New System.Drawing.Point(97, 174)
        Me.btnFotoDescartar.Name = "btnFotoDescartar"
        Me.btnFotoDescartar.Size = New System.Drawing.Size(75, 22)
        Me.btnFotoDescartar.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.btnFotoDescartar, "Descartar Captura")
        Me.btnFotoDescartar.UseVisualStyleBackColor = True
        Me.btnFotoDescartar.Visible = False
        '
        'pbxFotoPrev
        '
        Me.pbxFotoPrev.AccessibleName = "Foto Anterior"
        Me.pbxFotoPrev.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbxFotoPrev.Image = CType(resources.GetObject("pbxFotoPrev.Image"), System.Drawing.Image)
        Me.pbxFotoPrev.Location = New System.Drawing.Point(67, 86)
        Me.pbxFotoPrev.Name = "pbxFotoPrev"
        Me.pbxFotoPrev.Size = New System.Drawing.Size(24, 24)
        Me.pbxFotoPrev.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxFotoPrev.TabIndex = 16
        Me.pbxFotoPrev.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbxFotoPrev, "Anterior")
        '
        'pbxFotoNext
        '
        Me.pbxFotoNext.AccessibleName = "Sigiente foto"
        Me.pbxFotoNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pbxFotoNext.Image = CType(resources.GetObject("pbxFotoNext.Image"), System.Drawing.Image)
        Me.pbxFotoNext.Location = New System.Drawing.Point(253, 86)
        Me.pbxFotoNext.Name = "pbxFotoNext"
        Me.pbxFotoNext.Size = New System.Drawing.Size(24, 24)
        Me.pbxFotoNext.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxFotoNext.TabIndex = 15
        Me.pbxFotoNext.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pbxFotoNext, "Siguiente")
        '
        'btnFotoCapturar
        '
        Me.btnFotoCapturar.AccessibleName = "Capturar Foto"
        Me.btnFotoCapturar.Image = CType(resources.GetObject("btnFotoCapturar.Image"), System.Drawing.Image)
        Me.btnFotoCapturar.Location = New System.Drawing.Point(11, 59)
        Me.btnFotoCapturar.Name = "btnFotoCapturar"
        Me.btnFotoCapturar.Size = New System.Drawing.Size(32, 32)
        Me.btnFotoCapturar.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.btnFotoCapturar, "Tomar Foto")
        Me.btnFotoCapturar.UseVisualStyleBackColor = True
        Me.btnFotoCapturar.Visible = False
        '
        'btnFotoIniciar
        '
        Me.btnFotoIniciar.AccessibleName = "Iniciar Camara para tomar foto"
        Me.btnFotoIniciar.Image = CType(resources.GetObject("btnFotoIniciar.Image"), System.Drawing.Image)
        Me.btnFotoIniciar.Location = New System.Drawing.Point(11, 21)
        Me.btnFotoIniciar.Name = "btnFotoIniciar"
        Me.btnFotoIniciar.Size = New System.Drawing.Size(32, 32)
        Me.btnFotoIniciar.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnFotoIniciar, "Activar Cámara")
        Me.btnFotoIniciar.UseVisualStyleBackColor = True
        '
        'lblFotoQuitar
        '
        Me.lblFotoQuitar.AccessibleName = "Quitar Foto"
        Me.lblFotoQuitar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFotoQuitar.AutoSize = True
        Me.lblFotoQuitar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFotoQuitar.ForeColor = System.Drawing.Color.White
        Me.lblFotoQuitar.Location = New System.Drawing.Point(289, 14)
        Me.lblFotoQuitar.Name = "lblFotoQuitar"
        Me.lblFotoQuitar.Size = New System.Drawing.Size(40, 15)
        Me.lblFotoQuitar.TabIndex = 0
        Me.lblFotoQuitar.Text = "Quitar"
        '
        'pbFoto
        '
        Me.pbFoto.AccessibleName = "Foto del Cliente"
        Me.pbFoto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbFoto.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.pbFoto.ContextMenuStrip = Me.cmsFoto
        Me.pbFoto.Image = CType(resources.GetObject("pbFoto.Image"), System.Drawing.Image)
        Me.pbFoto.Location = New System.Drawing.Point(97, 21)
        Me.pbFoto.Name = "pbFoto"
        Me.pbFoto.Size = New System.Drawing.Size(150, 121)
        Me.pbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbFoto.TabIndex = 0
        Me.pbFoto.TabStop = False
        '
        'cmsFoto
        '
        Me.cmsFoto.AccessibleName = "Ver Zoom Foto"
        Me.cmsFoto.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsFoto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnVerZoom})
        Me.cmsFoto.Name = "cmsFoto"
        Me.cmsFoto.Size = New System.Drawing.Size(126, 26)
        '
        'btnVerZoom
        '
        Me.btnVerZoom.Name = "btnVerZoom"
        Me.btnVerZoom.Size = New System.Drawing.Size(125, 22)
        Me.btnVerZoom.Text = "Ver Zoom"
        '
        'dtpFechaAlta
        '
        Me.dtpFechaAlta.AccessibleName = "Fecha de Alta"
        Me.dtpFechaAlta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaAlta.Location = New System.Drawing.Point(300, 117)
        Me.dtpFechaAlta.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaAlta.Name = "dtpFechaAlta"
        Me.dtpFechaAlta.Size = New System.Drawing.Size(114, 20)
        Me.dtpFechaAlta.TabIndex = 13
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(266, 120)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 13)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "Alta:"
        '
        'txtLegajo
        '
        Me.txtLegajo.AccessibleName = "Numero de Legajo"
        Me.txtLegajo.Location = New System.Drawing.Point(4, 7)
        Me.txtLegajo.MaxLength = 11
        Me.txtLegajo.Name = "txtLegajo"
        Me.txtLegajo.Size = New System.Drawing.Size(68, 20)
        Me.txtLegajo.TabIndex = 4
        '
        'lblNroLegajo
        '
        Me.lblNroLegajo.AutoSize = True
        Me.lblNroLegajo.ForeColor = System.Drawing.Color.White
        Me.lblNroLegajo.Location = New System.Drawing.Point(38, 92)
        Me.lblNroLegajo.Name = "lblNroLegajo"
        Me.lblNroLegajo.Size = New System.Drawing.Size(54, 13)
        Me.lblNroLegajo.TabIndex = 99
        Me.lblNroLegajo.Text = "Nro. Leg.:"
        '
        'mtbCuil
        '
        Me.mtbCuil.AccessibleName = "Cuil"
        Me.mtbCuil.Location = New System.Drawing.Point(493, 6)
        Me.mtbCuil.Mask = "##-########-#"
        Me.mtbCuil.Name = "mtbCuil"
        Me.mtbCuil.Size = New System.Drawing.Size(105, 20)
        Me.mtbCuil.TabIndex = 30
        Me.ToolTipDatosAfip.SetToolTip(Me.mtbCuil, "Ingrese un CUIT/CUIL para buscar los datos en los registros de AFIP.")
        '
        'cbxPais
        '
        Me.cbxPais.AccessibleDescription = "Seleccione el Pais"
        Me.cbxPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPais.FormattingEnabled = True
        Me.cbxPais.Location = New System.Drawing.Point(105, 144)
        Me.cbxPais.Name = "cbxPais"
        Me.cbxPais.Size = New System.Drawing.Size(119, 21)
        Me.cbxPais.TabIndex = 14
        '
        'txtDocumento
        '
        Me.txtDocumento.AccessibleName = "Numero de Documento"
        Me.txtDocumento.Location = New System.Drawing.Point(264, 63)
        Me.txtDocumento.MaxLength = 8
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.Size = New System.Drawing.Size(150, 20)
        Me.txtDocumento.TabIndex = 3
        '
        'cbxTipoDocumento
        '
        Me.cbxTipoDocumento.AccessibleName = "Tipo Documento"
        Me.cbxTipoDocumento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTipoDocumento.FormattingEnabled = True
        Me.cbxTipoDocumento.Location = New System.Drawing.Point(105, 63)
        Me.cbxTipoDocumento.Name = "cbxTipoDocumento"
        Me.cbxTipoDocumento.Size = New System.Drawing.Size(116, 21)
        Me.cbxTipoDocumento.TabIndex = 2
        '
        'cbxEstadoCivil
        '
        Me.cbxEstadoCivil.AccessibleName = "Estado Civil"
        Me.cbxEstadoCivil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxEstadoCivil.FormattingEnabled = True
        Me.cbxEstadoCivil.Location = New System.Drawing.Point(105, 279)
        Me.cbxEstadoCivil.Name = "cbxEstadoCivil"
        Me.cbxEstadoCivil.Size = New System.Drawing.Size(103, 21)
        Me.cbxEstadoCivil.TabIndex = 20
        '
        'cbxSexo
        '
        Me.cbxSexo.AccessibleName = "Sexo"
        Me.cbxSexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSexo.FormattingEnabled = True
        Me.cbxSexo.Location = New System.Drawing.Point(300, 90)
        Me.cbxSexo.Name = "cbxSexo"
        Me.cbxSexo.Size = New System.Drawing.Size(114, 21)
        Me.cbxSexo.TabIndex = 5
        '
        'txtDomicilio
        '
        Me.txtDomicilio.AccessibleName = "Domicilio"
        Me.txtDomicilio.Location = New System.Drawing.Point(105, 198)
        Me.txtDomicilio.MaxLength = 57
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Size = New System.Drawing.Size(309, 20)
        Me.txtDomicilio.TabIndex = 17
        '
        'cbxLocalidad
        '
        Me.cbxLocalidad.AccessibleName = "Localidad"
        Me.cbxLocalidad.FormattingEnabled = True
        Me.cbxLocalidad.Location = New System.Drawing.Point(105, 171)
        Me.cbxLocalidad.Name = "cbxLocalidad"
        Me.cbxLocalidad.Size = New System.Drawing.Size(309, 21)
        Me.cbxLocalidad.TabIndex = 16
        '
        'cbxProvincia
        '
        Me.cbxProvincia.AccessibleName = "Seleccione la Provincia"
        Me.cbxProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxProvincia.FormattingEnabled = True
        Me.cbxProvincia.Location = New System.Drawing.Point(264, 144)
        Me.cbxProvincia.Name = "cbxProvincia"
        Me.cbxProvincia.Size = New System.Drawing.Size(150, 21)
        Me.cbxProvincia.TabIndex = 15
        '
        'dtpFechaNacimiento
        '
        Me.dtpFechaNacimiento.AccessibleName = "Fecha de  Nacimiento"
        Me.dtpFechaNacimiento.CustomFormat = "dd/MM"
        Me.dtpFechaNacimiento.Enabled = False
        Me.dtpFechaNacimiento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaNacimiento.Location = New System.Drawing.Point(105, 117)
        Me.dtpFechaNacimiento.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpFechaNacimiento.Name = "dtpFechaNacimiento"
        Me.dtpFechaNacimiento.Size = New System.Drawing.Size(119, 20)
        Me.dtpFechaNacimiento.TabIndex = 11
        '
        'txtApellido
        '
        Me.txtApellido.AccessibleName = "Apellido"
        Me.txtApellido.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtApellido.Location = New System.Drawing.Point(105, 6)
        Me.txtApellido.MaxLength = 50
        Me.txtApellido.Name = "txtApellido"
        Me.txtApellido.Size = New System.Drawing.Size(309, 20)
        Me.txtApellido.TabIndex = 0
        '
        'txtNombre
        '
        Me.txtNombre.AccessibleName = "Nombre"
        Me.txtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNombre.Location = New System.Drawing.Point(105, 36)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(309, 20)
        Me.txtNombre.TabIndex = 1
        '
        'btnCerrarCliente
        '
        Me.btnCerrarCliente.AccessibleName = "Cerrar"
        Me.btnCerrarCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrarCliente.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCerrarCliente.Location = New System.Drawing.Point(694, 572)
        Me.btnCerrarCliente.Name = "btnCerrarCliente"
        Me.btnCerrarCliente.Size = New System.Drawing.Size(75, 23)
        Me.btnCerrarCliente.TabIndex = 31
        Me.btnCerrarCliente.Text = "Cerrar"
        Me.btnCerrarCliente.UseVisualStyleBackColor = True
        '
        'btnGuardarCliente
        '
        Me.btnGuardarCliente.AccessibleName = "Guardar"
        Me.btnGuardarCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardarCliente.Location = New System.Drawing.Point(613, 572)
        Me.btnGuardarCliente.Name = "btnGuardarCliente"
        Me.btnGuardarCliente.Size = New System.Drawing.Size(75, 23)
        Me.btnGuardarCliente.TabIndex = 30
        Me.btnGuardarCliente.Text = "Guardar"
        Me.btnGuardarCliente.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(212, 282)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 13)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "Aniversario:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(40, 201)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 13)
        Me.Label14.TabIndex = 78
        Me.Label14.Text = "Domicilio:"
        '
        'lblCUIL
        '
        Me.lblCUIL.AutoSize = True
        Me.lblCUIL.ForeColor = System.Drawing.Color.White
        Me.lblCUIL.Location = New System.Drawing.Point(452, 12)
        Me.lblCUIL.Name = "lblCUIL"
        Me.lblCUIL.Size = New System.Drawing.Size(34, 13)
        Me.lblCUIL.TabIndex = 29
        Me.lblCUIL.Text = "CUIL:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(33, 174)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 76
        Me.Label12.Text = "Localidad: "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(227, 147)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 13)
        Me.Label11.TabIndex = 75
        Me.Label11.Text = "Pcia.:"
        '
        'lblPais
        '
        Me.lblPais.AutoSize = True
        Me.lblPais.ForeColor = System.Drawing.Color.White
        Me.lblPais.Location = New System.Drawing.Point(60, 147)
        Me.lblPais.Name = "lblPais"
        InitializeComponentDatosPersonales()
        InitializeComponentDatosCrediticios()
        InitializeComponentNutricionYFidelizacion()
    End Sub

End Class
