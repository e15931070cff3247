Imports modEntities

''' <summary>
''' Searches people by surname, name, document or CUIT and returns the chosen entidad in Tag with OK.
''' </summary>
Public Class DlgEntidad
    Private ReadOnly tipo As String = "TODOS"
    ''' <summary>With a list given as candidates, the grid shows it; as exclusions, searches leave those people out.</summary>
    Private ReadOnly lstEntidad As List(Of entidad)
    Private ReadOnly excluir As Boolean

    Public Sub New(tipo As String)
        InitializeComponent()
        Me.tipo = tipo
    End Sub

    ''' <summary>
    ''' With excluir False the list becomes the grid's first content on Load; with excluir True it
    ''' is never shown and only strips matching ids from each search result.
    ''' </summary>
    Public Sub New(lista As List(Of entidad), excluir As Boolean)
        InitializeComponent()
        lstEntidad = lista
        Me.excluir = excluir
    End Sub

    ''' <summary>
    ''' Sets the shared session instance that the searches take their connection from.
    ''' </summary>
    Public Sub New(VariableSesion As ClsVariablesSesion)
        InitializeComponent()
        ClsVariablesSesion.Instancia = VariableSesion
    End Sub

    Private Sub DlgEntidad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        dgvEntidades.AutoGenerateColumns = False
        If lstEntidad IsNot Nothing AndAlso Not excluir Then Mostrar(lstEntidad)
    End Sub

    Private Sub Mostrar(lista As List(Of entidad))
        dgvEntidades.DataSource = lista
        ' Aceptar is enabled only while the shown list has rows.
        btnAceptar.Enabled = lista.Count > 0
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        Dim dni As UInt32 = 0
        ' Text that is empty, negative or not a whole number leaves dni at 0.
        UInt32.TryParse(txtDocumento.Text, dni)
        Dim lista = entidad.FillListByFilter(ClsVariablesSesion.Instancia.getConn, txtApellido.Text.Trim, txtNombre.Text.Trim, dni, "", tipo, False, txtCuit.Text.Trim)
        ' People are matched by id, so an excluded person is dropped even when a different object
        ' instance is returned.
        If excluir AndAlso lstEntidad IsNot Nothing Then lista.RemoveAll(Function(x) lstEntidad.Exists(Function(y) y.id = x.id))
        Mostrar(lista)
    End Sub

    Private Sub txtFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles txtApellido.KeyDown, txtNombre.KeyDown, txtDocumento.KeyDown, txtCuit.KeyDown
        If e.KeyCode = Keys.Enter Then btnBuscar.PerformClick()
    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        Dim frm As New FrmPersona
        If frm.ShowDialog = DialogResult.OK Then
            ' The newly created person is shown alone, so Aceptar or a double-click returns it at
            ' once.
            Mostrar(New List(Of entidad) From {CType(frm.Tag, entidad)})
        End If
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click, dgvEntidades.CellDoubleClick
        ' CurrentRow is Nothing when the grid is empty, and then the dialog stays open.
        If dgvEntidades.CurrentRow Is Nothing Then Return
        ' The caller reads the chosen entidad from Tag after an OK result.
        Tag = dgvEntidades.CurrentRow.DataBoundItem
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
