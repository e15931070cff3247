' Prepares the partner/client form when it loads, before any client data is shown. It binds combo
' boxes and grids to cached lists from ClsEnumerados and the session, sizes text fields from
' column metadata, and removes tabs or hides controls according to configuration parameters and
' user permissions. All data sources and defaults (location, branch, admission date) are set
' first, then CargarCliente runs, then AdecuarSoloLectura. Mandatory-field checks and the
' relations check run last, against a form that is already loaded.
Imports System.Linq
Imports System.Text.RegularExpressions
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports modEntities
Imports modEntities.ClsEnumerados
Imports modEntities.ClsVariablesSesion
Imports modEntities.socio
Imports modEntities.cliente
Imports modEntities.entidad
Imports modEstilos
Imports modPermisos
Imports modFunciones.FuncUtiles
Imports modWebServices

Partial Public Class FrmAsociado
    Inherits Form

    Private Sub FrmAsociado_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'CARGO LISTAS DESPLEGABLES FIJAS Y MARCO CHECKBOX
        cbxIva.DisplayMember = "nombre" : cbxIva.ValueMember = "id" : cbxIva.DataSource = ClsEnumerados.Instancia.lstCondicionIva
        ' The value read here decides the vendor section further down: an empty or blank value
        ' fills cbxVendedor with the branch's active vendors, and any other value collapses that
        ' panel.
        strPermisosRoles = parametro.GetValor("PERMISOS ROLES CON CLIENTES", "", "Conjunto de nombres de PERMISOS que permiten vincular a un usuario con un cliente. Ej: VENDEDOR,COBRADOR, etc.", modEntities.ClsEnumerados.Acceso.SISTEMA, "SISTEMA")

        ClsFoto.GetWsFotos(Cls.Cliente.lstFoto, True)

        Call AgregarPestanias()


        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)

        If frmImg IsNot Nothing Then frmImg.AdecuarEstilos()

        btnMailSubir.Image = My.Resources.Resources.up
        btnMailBajar.Image = My.Resources.Resources.down
        btnModificarCuota.Image = My.Resources.Resources.modif

        cbxAjustaAncho(cbxIva)

        ' The perception-tax label and combo are shown only when the company is configured as a
        ' perception agent; the combo is still filled either way.
        lbliibb.Visible = cfg_Configuracion.Param_ES_AGENTE_DE_PERCEPCION
        cbxiibb.Visible = cfg_Configuracion.Param_ES_AGENTE_DE_PERCEPCION
        With cbxiibb
            .DisplayMember = "iibb"
            .ValueMember = "id"
            Dim lstIIBB As New List(Of String)
            ' The placeholder takes index 0, so the bound list has one more item than
            ' lstClienteIIBB.
            Dim itmDefault As String = "(Seleccionar Dato)"
            lstIIBB.Add(itmDefault)
            lstIIBB.AddRange(ClsEnumerados.Instancia.lstClienteIIBB)
            .DataSource = lstIIBB
        End With
        cbxAjustaAncho(cbxiibb)

        ' The document number takes its limit from the column's numeric precision, while the name
        ' and address fields below use character length.
        txtDocumento.MaxLength = CInt(ClsEnumerados.Instancia.getPrecisionColumn("entidad", "nro_documento"))

        txtApellido.MaxLength = CInt(ClsEnumerados.Instancia.getLengthColumn("entidad", "apellido"))
        txtNombre.MaxLength = CInt(ClsEnumerados.Instancia.getLengthColumn("entidad", "nombre"))

        txtDomicilio.MaxLength = CInt(ClsEnumerados.Instancia.getLengthColumn("entidad", "domicilio"))

        ' Contains is a plain substring test on the configured text, so a value such as
        ' "RELACIONES,FIDELIZACION" keeps both of those tabs. Tabs that fail the test are removed
        ' from the tab control, not merely hidden.
        Tabs = cfg_Configuracion.Param_TABS_CLIENTE
        If Not Tabs.Contains("NUTRICIONALES") Then tbcAsociado.TabPages.Remove(TabDatosNutricionales)
        If Not Tabs.Contains("FIDELIZACION") Then tbcAsociado.TabPages.Remove(TabFidelizacion)
        If Not Tabs.Contains("RELACIONES") Then tbcAsociado.TabPages.Remove(tabRelaciones)
        
        Dim carac As String
        ' The configured label for a client replaces the fixed captions of the form, the main tab
        ' and the links group.
        carac = cfg_Configuracion.Param_NOMBRE_CARACTER
        If Not Tabs.Contains("DATOSCOMPLE") Then tbcAsociado.TabPages.Remove(tabDatosComple)
        Me.Text = "Datos del " & carac
        tabAsociado.Text = carac
        GroupBox6.Text = "Vínculos del " & carac
        If cfg_Configuracion.Param_MOSTRAR_CATEGORIA_CLIENTE Then
            lblCategoria.Visible = True
            cbxCategoria.Visible = True
            chkCategoria.Visible = True

            ' A new client (id 0) starts with the category box checked. Lines further down may
            ' also force it checked and locked.
            If Cls.Cliente.id = 0 Then chkCategoria.Checked = True

            With cbxCategoria
                .ValueMember = "id"
                .DisplayMember = "categoria"
                Dim lstCategoria As New List(Of cliente_categoria)
                ' The placeholder category has only its description set, so it keeps default
                ' values for its other fields and sits first in the combo.
                Dim CategoriaDefault As New cliente_categoria
                CategoriaDefault.descripcion = "(Seleccionar categoría)"
                lstCategoria.Add(CategoriaDefault)

                lstCategoria.AddRange(ClsEnumerados.Instancia.lstClienteCategoria)
                .DataSource = lstCategoria
                cbxAjustaAncho(cbxCategoria)
            End With

            'Muestra o no el botón para modificar la carga de la cuota
            lblImporteCuota.Visible = ClsEnumerados.Instancia.lstClienteCategoria.Exists(Function(x) x.vImporteCuota <> 0)
        Else
            lblCategoria.Visible = False
            cbxCategoria.Visible = False
            chkCategoria.Visible = False
            lblImporteCuota.Visible = False
        End If

        ' The edit-fee button follows the label, so both stay hidden when categories are off or
        ' when no category has a non-zero fee.
        btnModificarCuota.Visible = lblImporteCuota.Visible

        lklNacimiento.ForeColor = Color.Black
        lklCumpleaños.ForeColor = Color.Black

        ' Grid columns come from the designer, and turning off auto-generation stops bound
        ' properties from adding extra columns.
        dgvPersonasRelacionadas.AutoGenerateColumns = False

        DGVlst_Telefono.AutoGenerateColumns = False
        dgvMotivaciones.AutoGenerateColumns = False

        cbxTipoRelacion.DataSource = ClsEnumerados.Instancia.lst_Relacion
        cbxVendedor.Enabled = False

        ' Runs the birth/birthday link handler as if lklNacimiento had been clicked. The same
        ' handler runs again near the end for new clients with mandatory date fields.
        lklNacimCumpl_LinkClicked(lklNacimiento, Nothing)

        dtpFechaAlta.Value = ClsMain.FechaHoy


        'MARCO LAS SIGUIENTES COMBO CON FORMULARIOS_CONFIGURACION
        Dim validacionHabilitada As Boolean = False
        ' The form's configuration entry is found once, matching "FrmAsociado" without regard to
        ' case, and is used for both the sex and marital-status options. It stays Nothing when no
        ' entry exists.
        Dim formConfig As formulario_configuracion = Nothing

        'ESTADO CIVIL
        If ClsEnumerados.Instancia.lstFormularioConfiguracion.Exists(Function(x) x.nombre_form.ToUpper = "FrmAsociado".ToUpper) Then
            formConfig = ClsEnumerados.Instancia.lstFormularioConfiguracion.Find(Function(x) x.nombre_form.ToUpper = "FrmAsociado".ToUpper)
            ' CInt turns the stored text into a number, and assigning that to a Boolean makes "0"
            ' False and any other integer True. For example, "1" gives True. Text that is not
            ' numeric would raise a cast error.
            If Not String.IsNullOrEmpty(formConfig.getAdicional("validacion_Sexo")) Then validacionHabilitada = CInt(formConfig.getAdicional("validacion_Sexo"))
        End If

        'SEXO
        Dim LstSexo As New List(Of String)
        ' The flag read from "validacion_Sexo" decides whether "Sin Especificar" leads the
        ' sex list.
        If formConfig IsNot Nothing AndAlso validacionHabilitada Then LstSexo.Add("Sin Especificar")

        ' When the flag is on, "Sin Especificar" is item 0 and the configured sexes follow it.
        LstSexo.AddRange(ClsEnumerados.Instancia.lst_Sexo)

        cbxSexo.DataSource = LstSexo

        cbxTipoDocumento.DataSource = ClsEnumerados.Instancia.lst_Tipo_Doc

        Dim listEstadoCivil As New List(Of String)
        'Si esta configurado el valor del formulario para q obligue a ingresar el estado Civil, traer el listado de Estado Civil con "Sin especificar"
        validacionHabilitada = False
        If formConfig IsNot Nothing AndAlso Not String.IsNullOrEmpty(formConfig.getAdicional("validacion_EstadoCivil")) Then validacionHabilitada = CInt(formConfig.getAdicional("validacion_EstadoCivil"))

        ' validacionHabilitada is reset before reading "validacion_EstadoCivil", so only that key
        ' can add "Sin Especificar" here.
        If (validacionHabilitada) Then listEstadoCivil.Add("Sin Especificar")
        listEstadoCivil.AddRange(ClsEnumerados.Instancia.lst_Estado_Civil)
        cbxEstadoCivil.DataSource = listEstadoCivil
        cbxAlimentacionActual.DataSource = ClsEnumerados.Instancia.lst_ingesta_alimentaria_actual
        Dim listIntolerancia As New List(Of String)

        'le paso como param_value la descripcion del id del rubro PLATOS
        Dim rubro_platos As String
        ' The RUBRO_PLATOS parameter defaults to "1". Integer.Parse requires an integer, and the
        ' checked list gets the descriptions of every rubro whose parent id equals it. For
        ' example, with "1" it lists the direct children of rubro 1.
        rubro_platos = parametro.GetValor("RUBRO_PLATOS", "1", "Especifica que id tiene el rubro platos que identifica al ciclo")
        Dim ls_rubro As List(Of rubro) = ClsEnumerados.Instancia.lst_Rubro.FindAll(Function(x) x.rubro_padre_id = Integer.Parse(rubro_platos)).ToList
        clbIntolerancia.Items.AddRange(ls_rubro.Select(Function(x) x.descripcion).ToArray())

        'CARGA LAS COMBO DE ORIGEN DE DATOS
        With cbxPais
            .DisplayMember = "nombre"
            .ValueMember = "id"
            .DataSource = ClsEnumerados.Instancia.Paises
        End With

        If String.IsNullOrWhiteSpace(strPermisosRoles) Then
            spcCobradorObserv.Panel1Collapsed = False
            With cbxVendedor
                .DisplayMember = "AyN"
                .ValueMember = "id"


                Dim lstUsuario = New List(Of usuario)

                ' The joins can give one row per matching branch-and-role pair. Grouping by user
                ' id and keeping the first row lists each active VENDEDOR of the current branch
                ' once.
                lstUsuario = _
                    (From u In ClsEnumerados.Instancia.lst_Usuario
                    Join us In ClsEnumerados.Instancia.lst_Usuario_Sucursal On u.id Equals us.usuario_id
                    Join usrol In ClsEnumerados.Instancia.Usuario_Roles On u.id Equals usrol.usuario_id
                    Where us.sucursal_id = ClsVariablesSesion.Instancia.Sucursal.id And usrol.Rol.nombre = "VENDEDOR" And u.activo
                    Group By id = u.id Into Group
                    Select Group.First.u).ToList


                ' An empty user whose surname reads "(Sin asignar)" goes first, so the combo can
                ' show no vendor assigned.
                Dim AlguienMas As New usuario
                AlguienMas.apellido = "(Sin asignar)"
                lstUsuario.Insert(0, AlguienMas)

                .DataSource = lstUsuario

            End With
        Else

            ' When role permissions are configured, the vendor panel is collapsed instead of
            ' filled.
            Me.spcCobradorObserv.Panel1Collapsed = True


        End If

        With cbxEstado
            .DisplayMember = "estado"
            .ValueMember = "id"
            .DataSource = ClsEnumerados.Instancia.Estados
        End With

        With cbxProfesion
            .DisplayMember = "profesion"
            .ValueMember = "id"
            ' SelectedValue 1 picks the profession with id 1 if the list has one. The autocomplete
            ' source is built from the same sorted names, so typed suggestions match the list
            ' order.
            .DataSource = ClsEnumerados.Instancia.Profesiones.OrderBy(Function(p) p.profesion).ToList
            .SelectedValue = 1
            Dim acsc As New AutoCompleteStringCollection
            For Each autocomp As String In ClsEnumerados.Instancia.Profesiones.OrderBy(Function(x) x.profesion).Select(Function(z) z.profesion).ToList
                acsc.Add(autocomp)
            Next
            .AutoCompleteCustomSource = acsc
        End With

        With cbxOcupacion
            .DisplayMember = "ocupacion"
            .ValueMember = "id"
            ' Works the same way as the profession combo: sorted binding, id 1 preselected, and
            ' autocomplete from the sorted names.
            .DataSource = ClsEnumerados.Instancia.Ocupaciones.OrderBy(Function(o) o.ocupacion).ToList
            .SelectedValue = 1
            Dim acsc As New AutoCompleteStringCollection
            For Each autocomp As String In ClsEnumerados.Instancia.Ocupaciones.OrderBy(Function(x) x.ocupacion).Select(Function(z) z.ocupacion).ToList
                acsc.Add(autocomp)
            Next
            .AutoCompleteCustomSource = acsc
        End With

        With cbxSucursal
            .DisplayMember = "v_EmpresaSucursal"
            .ValueMember = "id"
            .DataSource = ClsVariablesSesion.Instancia.Empresa.SucursalesConLogin
        End With

        With lstMail
            .DisplayMember = "v_email"
            .ValueMember = "id"
        End With

        ' Runs after lstMail gets its display and value members, so the mail list it fills uses
        ' them.
        MostrarMails()

        ' The binding source wraps the client's own phone list, so edits in the grid act on that
        ' list.
        bgsTelefono.DataSource = Cls.Cliente.lst_Telefono
        DGVlst_Telefono.DataSource = bgsTelefono


        txtApellido.Select()

        ' Country, province and locality are set in that order, following the hierarchy of the
        ' session branch's locality, and act as defaults before the client is loaded.
        cbxPais.SelectedValue = ClsVariablesSesion.Instancia.Sucursal.Localidad.Provincia.Pais.id
        cbxProvincia.SelectedValue = ClsVariablesSesion.Instancia.Sucursal.Localidad.Provincia.id
        cbxLocalidad.SelectedValue = ClsVariablesSesion.Instancia.Sucursal.Localidad.id

        cbxSucursal.SelectedValue = ClsVariablesSesion.Instancia.Sucursal.id

        cbxEstadoPropiedad.DataSource = ClsEnumerados.Instancia.lst_Estado_Propiedad
        cbxPagoPropiedad.DataSource = ClsEnumerados.Instancia.lst_Pago_Propiedad
        cbxRelacionLaboral.DataSource = ClsEnumerados.Instancia.lst_Relacion_Laborales
        cbxTipoPropiedad.DataSource = ClsEnumerados.Instancia.lst_Tipo_Propiedad

        cbxTipoPropietario.DataSource = ClsEnumerados.Instancia.Tipos_Propietario
        cbxTipoPropiedadRodado.DataSource = ClsEnumerados.Instancia.lst_Tipo_Propietario_Rodado

        With lbxCuentaBancaria
            .DisplayMember = "v_descripcion_banco_cuenta"
            .ValueMember = "id"
        End With

        ' Bank accounts are bound through a binding source over the client entity's account list,
        ' the same way as the phones.
        bgsEntidadCuenta.DataSource = Cls.Cliente.Entidad.lstEntidadCuenta
        lbxCuentaBancaria.DataSource = bgsEntidadCuenta

        If cfg_Configuracion.Param_USA_LEGAJO_CLIENTE Then
            btnAutorizarEditLegajo.Visible = True
        Else
            btnAutorizarEditLegajo.Visible = False
        End If

        'Llamar al funcionamiento de carga de fotos del cliente mediante el webService
        Call TraerFotosWebService()

        ObtenerFormatoLegajo()

        pnlFechaBloqueo.Visible = False

        ToolTip1.SetToolTip(btnAutorizarBloquearCliente, "Autorización para BLOQUEAR CLIENTE")
        ' Users who hold "BLOQUEAR CLIENTE" get the blocking controls enabled and no authorize
        ' button. Everyone else sees the button and has those controls disabled.
        If ClsPermisos.EstaAutorizadoPara(ClsVariablesSesion.Instancia.Usuario, "BLOQUEAR CLIENTE", False, "", "Autorizar el bloqueo del cliente.") Then
            btnAutorizarBloquearCliente.Visible = False
            chkBloquearCliente.Enabled = True
            lblApartirDe.Enabled = True
            dtpFechaBloqueo.Enabled = True
        Else
            btnAutorizarBloquearCliente.Visible = True
            chkBloquearCliente.Enabled = False
            lblApartirDe.Enabled = False
            dtpFechaBloqueo.Enabled = False
        End If

        'Levanto los datos.... 
        Call CargarCliente()

        lblAutoriza.Text = "¿Autoriza a " & ClsVariablesSesion.Instancia.Empresa.razonsocial.Trim & " a dar referencias comerciales suyas a otros comercios?"

        ' Runs after the client is loaded, so it applies to the values just shown.
        Call AdecuarSoloLectura()

        ' When frmCaracDim exists its tab is selected first, but tabAsociado is then selected in
        ' every case, so the form opens on the main tab.
        If frmCaracDim IsNot Nothing Then
            tbcAsociado.SelectedTab = frmCaracDim.tbpCaracteristicas
        End If
        tbcAsociado.SelectedTab = tabAsociado

        ' Only the porDefecto column of the phone grid stays editable; every other column becomes
        ' read-only.
        For Each columna As DataGridViewColumn In Me.DGVlst_Telefono.Columns
            If columna.Name = "porDefecto" Then columna.ReadOnly = False Else columna.ReadOnly = True
        Next

        ' When cupo control is configured, the Tag of btnAutorizaCredito records "AUTORIZADO" or
        ' "BLOQUEADO" next to the lock icon, based on the "CARGAR LIMITE DE CREDITO" permission.
        ' Without that setting the button is hidden and the credit limit can always be edited.
        If ControlarFormularioConfiguracion("controlar_autorizaciones_cupo_cliente") Then
            If usuario_autorizado.EstaAutorizado("CARGAR LIMITE DE CREDITO", 0) Then
                txtCupo.Enabled = True
                btnAutorizaCredito.Tag = "AUTORIZADO"
                btnAutorizaCredito.Image = My.Resources.Resources.lock_open
            Else
                txtCupo.Enabled = False
                btnAutorizaCredito.Tag = "BLOQUEADO"
                btnAutorizaCredito.Image = My.Resources.Resources.lock
            End If
        Else
            btnAutorizaCredito.Visible = False
            txtCupo.Enabled = True
        End If

        'Marcamos los campos obligatorios
        If cliente.ValidaPropiedadObligatoria("Categoria") Then
            chkCategoria.Checked = True
            chkCategoria.Enabled = False
        End If
        If cliente.ValidaPropiedadObligatoria("v_telefonos") Then
            chkTelefono.Checked = True
            chkTelefono.Enabled = False
        End If
        If cliente.ValidaPropiedadObligatoria("v_emails") Then
            chkMail.Checked = True
            chkMail.Enabled = False
        End If
        ' Only new clients (id 0) have the date link switched for mandatory birthday or birth
        ' date. The birth-date call comes last, so it wins when both are mandatory.
        If Cls.Cliente.id = 0 AndAlso cliente.ValidaPropiedadObligatoria("v_cumpleanios") Then
            lklNacimCumpl_LinkClicked(lklCumpleaños, Nothing)
        End If
        If Cls.Cliente.id = 0 AndAlso cliente.ValidaPropiedadObligatoria("fecha_nacimiento") Then
            lklNacimCumpl_LinkClicked(lklNacimiento, Nothing)
        End If


        ' TABS_CLIENTE is read again here with its own default, "DATOSCOMPLE,RELACIONES".
        ' Relations are checked only for saved clients (id greater than 0), again with a substring
        ' test.
        Dim TabsRelacion As String = parametro.GetValor("TABS_CLIENTE", "DATOSCOMPLE,RELACIONES", "Especifica que tabs va a mostrar,pueden ser: DATOSCOMPLE,RELACIONES,NUTRICIONALES,FIDELIZACION")
        If Cls.Cliente.id > 0 AndAlso TabsRelacion.Contains("RELACIONES") Then
            Cls.VerificarRelaciones()
        End If

        ' The relation example box starts hidden on every load.
        Me.gbxEjemploRelacion.Visible = False

    End Sub

End Class
