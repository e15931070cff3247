' A search dialog for fuente records that filters the shared ClsEnumerados list by the words typed
' in txtNombre and shows the matches in a grid through a BindingSource. Loading the form runs the
' first search. Creating a record through FrmFuente searches again. Accepting hands the selected
' rows back in both Tag and Cls.lstFuente and closes the dialog with OK.
Imports modEntities
Imports modEntities.ClsEnumerados
Imports modEstilos
Imports modPermisos
Imports modFunciones

Public Class DlgFuente
    Friend ObjFuente As fuente

    Dim Cls As New ClsFidelizacion

    Dim FuentesBindingSource As New BindingSource

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub
    Public Sub New(ByVal ClsVarSes As ClsVariablesSesion)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ClsVariablesSesion.Instancia = ClsVarSes

    End Sub
    Private Sub DlgFuente_Load(sender As Object, e As EventArgs) Handles Me.Load
        ClsEstilo.AplicarEstilo(CType(Me, Form), ClsVariablesSesion.Instancia)
        txtNombre.Control.MinimumSize = New Size(116, 0) ' The designer's width, which Mono's toolbar layout drops.


        dgvFuente.AutoGenerateColumns = False
        ' Binding to the type gives the grid an empty list of fuente before any search runs.
        FuentesBindingSource.DataSource = GetType(fuente)
        dgvFuente.DataSource = FuentesBindingSource
        TSBBuscar_Click(Nothing, Nothing)
        txtNombre.Control.Select()
    End Sub


    Private Sub tsmiNuevoPersonal_Click(sender As Object, e As EventArgs) Handles tsmiNuevoPersonal.Click
        Dim frm = ClsPermisos.loadForm(New FrmFuente, True)
        ' Clearing MdiParent is required because a form with an MDI parent cannot be shown
        ' modally.
        frm.MdiParent = Nothing
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            TSBBuscar_Click(Nothing, Nothing)
        End If
        ' ShowDialog does not dispose the form, so it is released here whatever the result.
        frm.Dispose()

    End Sub

    Private Sub TSBBuscar_Click(sender As Object, e As EventArgs) Handles TSBBuscar.Click
        ' An empty text box is still passed to ContienePalabras, so what shows on load depends on
        ' that function.
        FuentesBindingSource.DataSource = ClsEnumerados.Instancia.lstFuente.FindAll(Function(x) FuncUtiles.ContienePalabras(x.nombre, txtNombre.Text))
        FuentesBindingSource.ResetBindings(False)
        txtNombre.SelectAll()
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' With no current row nothing happens and the dialog stays open.
        If dgvFuente.CurrentRow IsNot Nothing Then
            ' Every selected row is taken, not just the current one.
            Cls.lstFuente = dgvFuente.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, fuente)).ToList
            Me.Tag = Cls.lstFuente
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
