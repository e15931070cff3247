Imports modEntities

''' <summary>
''' The withholdings and perceptions that apply to a client or supplier (entidad_retencion_percepcion): kind, tax and
''' rate. FrmAsociado embeds tbpRetenciones and calls the Load itself.
''' </summary>
Public Class FrmRetenPercepClienteProveedor
    ''' <summary>
    ''' Holds the client whose withholding list this tab edits; the constructor puts the caller's
    ''' cliente into it, so rows added or marked here change that same list.
    ''' </summary>
    Private Cls As New ClsCliente
    Private ReadOnly bgsRetenciones As New BindingSource

    Public Sub New(ByVal cli As cliente)
        InitializeComponent()
        Cls.Cliente = cli
    End Sub

    ''' <summary>
    ''' Public so that the embedding form can run it itself. Columns must stop auto-generating
    ''' before the grid is bound, or every property of the row type would show as a column. The grid
    ''' is bound after the first refresh, so it starts with the filtered list.
    ''' </summary>
    Public Sub FrmRetencionesClienteProveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        dgvRetenciones.AutoGenerateColumns = False
        ' Only these two kinds can be chosen; the text picked is stored as-is in tipo.
        cbxTipo.DataSource = New List(Of String) From {"PERCEPCION", "RETENCION"}
        cbxImpuesto.DataSource = ClsEnumerados.Instancia.lst_Impuesto_Retencion
        RefrescarGrilla()
        dgvRetenciones.DataSource = bgsRetenciones
    End Sub

    ''' <summary>
    ''' Each call builds a new list without the rows marked "D", so removed rows vanish from the
    ''' grid but stay in the client's list until they are saved. The position is reset before the
    ''' source is swapped.
    ''' </summary>
    Private Sub RefrescarGrilla()
        bgsRetenciones.Position = 0
        bgsRetenciones.DataSource = Cls.Cliente.lstEntidadRetencionPercepcion.FindAll(Function(x) x.EstadoFila <> "D")
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        Dim alicuota As Decimal
        ' TryParse follows the current culture, so "1,5" or "1.5" is accepted depending on it.
        ' Text that doesn't parse shows the error and adds nothing.
        If Not Decimal.TryParse(txtAlicuota.Text, alicuota) Then
            ErrorProvider1.SetError(txtAlicuota, "Indique la alícuota.")
            Return
        End If
        ErrorProvider1.SetError(txtAlicuota, "")
        Cls.Cliente.lstEntidadRetencionPercepcion.Add(New entidad_retencion_percepcion With {.entidad_id = Cls.Cliente.id, .tipo = cbxTipo.Text,
                                                      .impuesto = cbxImpuesto.Text, .alicuota = alicuota})
        RefrescarGrilla()
    End Sub

    Private Sub btnQuitar_Click(sender As Object, e As EventArgs) Handles btnQuitar.Click
        Dim r = TryCast(bgsRetenciones.Current, entidad_retencion_percepcion)
        If r Is Nothing Then Return
        ' A row with id 0 was never stored, so it is dropped from the list. A stored row is only
        ' marked "D", so the save can act on it.
        If r.id = 0 Then Cls.Cliente.lstEntidadRetencionPercepcion.Remove(r) Else r.EstadoFila = "D"
        RefrescarGrilla()
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' The grid is refreshed only when the save reports success; on failure the unsaved rows
        ' stay as they are.
        If Cls.PersistirRetencionesCliente() Then RefrescarGrilla()
    End Sub
End Class
