' Builds the client editing form in several modes, and every constructor runs InitializeComponent,
' directly or by chaining, before touching controls or the client held in Cls. A blank form marks
' its client as new. Forms given an existing client mark it for update and lock the branch
' selector. CambioNombreForm renames the form from a configuration parameter and reads
' soloLectura, so it must run again whenever that flag changes.
Imports System.Globalization
Imports modEntities

Partial Public Class FrmAsociado
    Inherits System.Windows.Forms.Form

    Dim bgsTelefono As New BindingSource
    Dim bgsEmail As New BindingSource
    Dim Cls As New ClsCliente
    Dim ClsImgF As New modImagenes.ClsImagenFoto
    Dim ClsGeo As New modGeografia.ClsGeografia
    Dim cumpleRecordar As Boolean = True
    Dim dniRecordar As Boolean = True
    Dim bgsIntoleranciaProductos As New BindingSource
    Dim bgsEntidadCuenta As New BindingSource
    Dim nroFoto As Integer = 1
    Dim ti As TextInfo = CultureInfo.CurrentCulture.TextInfo
    Dim tbpImg As New TabPage
    Dim soloLectura As Boolean = False
    Dim tipoCarDocumentoCli As String = "DOCUMENTO CLIENTE"
    Protected mostrarPermisosMails As Boolean = True
    Dim clsVisibilidad As New modPermisos.ClsVisibilidadCtrl
    Dim cargarCaractDinam As Boolean = True
    Dim refrescarImagenes As Boolean = True
    Dim usaPrefijo As Boolean = 0
    Dim usaPrefijoSucursal As Boolean = 0
    Dim usaPrefijoNumerico As Boolean = 0
    Dim longitudPrefijo As Integer = 0
    Dim longitudNumericoLegajo As Integer = 0
    Dim nroPrefijo As String = "00"

    Dim WebCam As New modImagenes.WebCamNuevo

    Dim seEstaModificandoLineaRelacion As Boolean = False
    Dim traerFotosWS As Boolean = True

    ''' <summary>
    ''' Renames only when the configured name equals CLIENTE, ignoring case; for example, with
    ''' soloLectura True the form becomes FrmClienteVer, otherwise FrmCliente.
    ''' </summary>
    Private Sub CambioNombreForm()
        nombreClienteSistema = cfg_Configuracion.Param_NOMBRE_CARACTER
        If nombreClienteSistema.ToUpper = "CLIENTE" Then
            Me.Name = "FrmCliente" & IIf(soloLectura, "Ver", "")
        End If
    End Sub
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CambioNombreForm()
        ' State N flags the client as new, unlike the U set by the constructors that receive an
        ' existing client.
        Cls.Cliente.EstadoFila = "N"

    End Sub
    Public Sub New(ByRef Cli As cliente, varSes As ClsVariablesSesion)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        CambioNombreForm()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Cls.Cliente = Cli
        Cls.Cliente.entidad_id = Cli.entidad_id
        Cls.Cliente.EstadoFila = "U"

        ' An existing client keeps its branch, so the selector is disabled.
        Me.cbxSucursal.Enabled = False
        ' Assigns the shared session instance, which affects every user of ClsVariablesSesion, not
        ' just this form.
        ClsVariablesSesion.Instancia = varSes
    End Sub
    Public Sub New(ByRef Cli As cliente, soloLectura As Boolean)
        Me.New(Cli)
        ' The chained constructor already called CambioNombreForm while soloLectura was still
        ' False; calling it again after setting the flag adds the Ver suffix.
        Me.soloLectura = soloLectura
        CambioNombreForm()
    End Sub
    Public Sub New(ByRef Cli As cliente)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        CambioNombreForm()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Cls.Cliente = Cli
        Cls.Cliente.entidad_id = Cli.entidad_id
        Cls.Cliente.EstadoFila = "U"

        Me.cbxSucursal.Enabled = False
    End Sub
    Public Sub New(ByRef ent As entidad)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        CambioNombreForm()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Cls.cargarEntidadEnCliente(ent, Cls.Cliente)
    End Sub
End Class
