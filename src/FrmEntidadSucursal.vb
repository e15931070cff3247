Imports modEntities

''' <summary>
''' The client's branches tab (cliente_sucursal): a new branch starts with the client's name, address and locality as
''' the screen that embeds it shows them (Nombre, Domicilio, Localidad); the fields edit the selected branch.
''' FrmAsociado embeds tbpListaSucursales and calls the Load itself.
''' </summary>
Public Class FrmEntidadSucursal
    ''' <summary>
    ''' Cls.Cliente is the client whose lst_Cliente_sucursal this tab edits directly in memory;
    ''' btnGuardar persists it.
    ''' </summary>
    Private Cls As New ClsCliente
    Private WithEvents bgsSucursales As New BindingSource
    ''' <summary>
    ''' True while CargarCampos writes to the controls, so Campos_Changed does not copy those values
    ''' back or mark the branch "U".
    ''' </summary>
    Private cargando As Boolean

    ''' <summary>
    ''' The embedding screen fills these; btnNueva copies them into each new branch, and a Nothing
    ''' Localidad gives localidad_id 0.
    ''' </summary>
    Public Property Localidad As localidad
    Public Property Domicilio As String = ""
    Public Property Nombre As String = ""

    Public Sub New(ByVal cli As cliente)
        InitializeComponent()
        Cls.Cliente = cli
    End Sub

    Public Sub FrmEntidadSucursal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        dgvSucursales.AutoGenerateColumns = False
        ' The zone combo is set up before RefrescarGrilla, because CargarCampos sets its
        ' SelectedValue.
        cbxZona.DisplayMember = "nombre"
        cbxZona.ValueMember = "id"
        cbxZona.DataSource = ClsEnumerados.Instancia.lstZona
        RefrescarGrilla()
        dgvSucursales.DataSource = bgsSucursales
    End Sub

    Private ReadOnly Property Actual As cliente_sucursal
        Get
            ' Nothing when the list is empty, so every caller must check for it.
            Return TryCast(bgsSucursales.Current, cliente_sucursal)
        End Get
    End Property

    Private Sub RefrescarGrilla()
        ' The current branch is remembered before rebinding and reselected only if it is still
        ' listed. A branch just marked "D" is filtered out, so the position stays at 0.
        Dim anterior = Actual
        bgsSucursales.Position = 0
        ' FindAll builds a new list without the "D" rows, so removed branches vanish from the grid
        ' but stay in the client's list for the save.
        bgsSucursales.DataSource = Cls.Cliente.lst_Cliente_sucursal.FindAll(Function(x) x.EstadoFila <> "D")
        If anterior IsNot Nothing AndAlso bgsSucursales.IndexOf(anterior) >= 0 Then bgsSucursales.Position = bgsSucursales.IndexOf(anterior)
        CargarCampos()
    End Sub

    Private Sub CargarCampos()
        cargando = True
        Dim cs = Actual
        txtNombre.Text = If(cs Is Nothing, "", cs.nombre)
        txtDireccion.Text = If(cs Is Nothing, "", cs.direccion)
        ' The zone is set only for a selected branch; with none selected the combo keeps its value
        ' but is disabled below.
        If cs IsNot Nothing Then cbxZona.SelectedValue = cs.zona_id
        txtNombre.Enabled = cs IsNot Nothing : txtDireccion.Enabled = cs IsNot Nothing : cbxZona.Enabled = cs IsNot Nothing
        cargando = False
    End Sub

    Private Sub bgsSucursales_CurrentChanged(sender As Object, e As EventArgs) Handles bgsSucursales.CurrentChanged
        CargarCampos()
    End Sub

    Private Sub Campos_Changed(sender As Object, e As EventArgs) Handles txtNombre.TextChanged, txtDireccion.TextChanged, cbxZona.SelectedIndexChanged
        Dim cs = Actual
        ' Skips writes during loading and when no branch is selected.
        If cargando OrElse cs Is Nothing Then Return
        cs.nombre = txtNombre.Text
        cs.direccion = txtDireccion.Text
        ' With no zone selected, SelectedValue is Nothing and the branch keeps its previous
        ' zona_id.
        If cbxZona.SelectedValue IsNot Nothing Then cs.zona_id = cbxZona.SelectedValue
        ' Only a row with an empty state becomes "U"; a row already marked keeps its mark.
        If cs.EstadoFila = "" Then cs.EstadoFila = "U"
        ' Refresh repaints the grid so the edited name and address show at once.
        dgvSucursales.Refresh()
    End Sub

    Private Sub btnNueva_Click(sender As Object, e As EventArgs) Handles btnNueva.Click
        Dim cs As New cliente_sucursal With {.cliente_id = Cls.Cliente.id, .nombre = Nombre, .direccion = Domicilio,
                                             .localidad_id = If(Localidad Is Nothing, 0, Localidad.id)}
        ' A new branch takes the first zone as its default when any zones exist.
        If ClsEnumerados.Instancia.lstZona.Count > 0 Then cs.zona_id = ClsEnumerados.Instancia.lstZona.First.id
        Cls.Cliente.lst_Cliente_sucursal.Add(cs)
        RefrescarGrilla()
        ' Moving to the new branch loads it into the fields, which are now enabled for it.
        bgsSucursales.Position = bgsSucursales.IndexOf(cs)
    End Sub

    Private Sub btnQuitar_Click(sender As Object, e As EventArgs) Handles btnQuitar.Click
        Dim cs = Actual
        If cs Is Nothing Then Return
        ' An unsaved branch (id 0) is dropped from the list; a stored one is marked "D" for the
        ' save. There is no confirmation.
        If cs.id = 0 Then Cls.Cliente.lst_Cliente_sucursal.Remove(cs) Else cs.EstadoFila = "D"
        RefrescarGrilla()
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' The grid is rebuilt only when persisting succeeds.
        If Cls.PersistirSucursalesCliente() Then RefrescarGrilla()
    End Sub
End Class
