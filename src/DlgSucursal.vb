' Shows the sucursal records from ClsEnumerados sorted by name, filters them by the search text,
' drops any records passed in for exclusion, and returns the user's choice through Tag. The
' constructor sets the selection mode and exclusion list before Load. Load fills the grid by
' running the search handler once. Select sets DialogResult OK and puts the chosen rows in Tag.
Imports System.Linq
Imports modEntities
Public Class DlgSucursal
    Private multiSelect As Boolean = False
    Private lstSucursalAExcluir As List(Of sucursal)
    Sub New(multiSelect As Boolean, lstSucursalAExcluir As List(Of sucursal))
        InitializeComponent()
        Me.multiSelect = multiSelect
        ' A Nothing exclusion list becomes an empty one, so the search filter can always call
        ' Count and Exists on it.
        If lstSucursalAExcluir Is Nothing Then
            Me.lstSucursalAExcluir = New List(Of sucursal)
        Else
            Me.lstSucursalAExcluir = lstSucursalAExcluir

        End If
       
    End Sub
    Private Sub DlgSucursal_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)

        dgv.MultiSelect = multiSelect
        ' The handler ignores its arguments, so calling it directly fills the grid before the user
        ' types anything.
        Call tbxBuscar_TextChanged(Nothing, Nothing)
        tbxBuscar.Focus()
        tbxBuscar.SelectAll()
    End Sub
    Private Sub tbxBuscar_TextChanged(sender As Object, e As EventArgs) Handles tbxBuscar.TextChanged
        Dim lst As New List(Of sucursal)
        ' Filtering starts at three characters and ignores case: "ab" lists every record, while
        ' "abc" lists only names containing ABC.
        If tbxBuscar.Text.Length > 2 Then
            lst.AddRange(ClsEnumerados.Instancia.lst_Sucursal.FindAll(Function(x As sucursal) x.nombre.ToUpper.Contains(tbxBuscar.Text.ToUpper)).OrderBy(Function(y As sucursal) y.nombre).ToList)
        Else
            lst.AddRange(ClsEnumerados.Instancia.lst_Sucursal.OrderBy(Function(x As sucursal) x.nombre).ToList)
        End If

        If lstSucursalAExcluir IsNot Nothing AndAlso lstSucursalAExcluir.Count > 0 Then
            ' Exclusion matches records by id, not by object identity.
            lst = lst.FindAll(Function(x As sucursal) Not lstSucursalAExcluir.Exists(Function(y As sucursal) y.id = x.id))
        End If
        If lst Is Nothing Then
            lst = New List(Of sucursal)
        End If
        dgv.DataSource = New SortList(Of sucursal)(lst)
    End Sub

   
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Tag = Nothing
        Me.Close()
    End Sub

    Private Sub btnSeleccionar_Click(sender As Object, e As EventArgs) Handles btnSeleccionar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Dim lst As New List(Of sucursal)
        For Each dgvr As DataGridViewRow In dgv.SelectedRows
            lst.Add(CType(dgvr.DataBoundItem, sucursal))
        Next
        If multiSelect Then
            ' Multi-select returns the whole list; single mode returns the first selected record,
            ' or Nothing if no row is selected.
            Me.Tag = lst
        Else
            Me.Tag = lst.FirstOrDefault
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handling both events keeps the Select button in step after each rebind and after each
    ''' selection change.
    ''' </summary>
    Private Sub dgv_DataBindingComplete(ByVal sender As Object, ByVal e As EventArgs) Handles dgv.DataBindingComplete, dgv.SelectionChanged
        btnSeleccionar.Enabled = dgv.CurrentRow IsNot Nothing AndAlso dgv.SelectedRows.Count > 0
    End Sub

End Class
