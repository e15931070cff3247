' Lets the user pick one price list for a client from a grid of active price lists. The
' constructor stores the client, and Load applies styles, reads the default list id and binds the
' grid. Once binding completes, the row matching the client's own list, or else the default, is
' ticked. Clicking the selection column clears the other rows. BuscarLista returns the chosen id,
' and the Administrar button rebinds the grid after price lists are edited.
Imports modEntities
Imports modPermisos

Public Class FrmUsuariosPrecio
#Region "Propiedades"
    Private Cls As New ClsCliente
    ' Variable para almacenar el ID de la lista de precios por defecto
    Private ListaDefecto As Integer
#End Region

#Region "Funciones Globales"
    Private Sub DgvListaPreciosProductos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    Private Sub DgvListaPreciosProductos_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs)
    End Sub

    Private Sub DgvListaPreciosServicios_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvListaPrecios.CellContentClick

    End Sub

    Private Sub DgvListaPreciosServicios_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvListaPrecios.DataBindingComplete

    End Sub
#End Region

#Region "Constructores"
    Public Sub New(ByVal cli As cliente)
        ' LlamA a InitializeComponent
        InitializeComponent()
        ' The client is kept for DataBindingComplete, which prefers its lista_precio_id over the
        ' parameter default.
        Cls.Cliente = cli
    End Sub

#End Region

#Region "Eventos"
    Sub FrmUsuariosPrecio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, modEntities.ClsVariablesSesion.Instancia)
        dgvListaPrecios.AutoGenerateColumns = False

        ' Cargar el valor por defecto de la lista de precios
        CargarValoresDefecto()

        Me.RefrescarGrilla()
    End Sub

    ' Procedimiento para cargar los valores por defecto
    Private Sub CargarValoresDefecto()
        ' Obtén el valor del parámetro para la lista de precios por defecto
        Dim valor As String = CStr(parametro.GetValor("LISTA ID POR DEFECTO", "0", "ID de la lista de precio por defecto para el caso de clientes que utilicen listas de precios", ClsEnumerados.Acceso.Todos))
        ' A non-numeric parameter value such as "abc" becomes 0, while "7" becomes 7.
        ListaDefecto = If(IsNumeric(valor), CInt(valor), 0)

        ' Si el valor no es un número válido o no existe en la lista, valida que sea 0
        If ListaDefecto <> 0 AndAlso Not ClsEnumerados.Instancia.lstListaPrecio.Exists(Function(x) x.id = ListaDefecto) Then
            ' An id that matches no loaded price list, for example 99, is reset to 0.
            ListaDefecto = 0
        End If
    End Sub


    Public ReadOnly Property PestaniaUsuarios As TabPage
        Get
            Return tbpListasPrecios
        End Get
    End Property

    Public Sub tbcOrdenes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tbcListaPrecios.SelectedIndexChanged

        ' The grid refreshes only when this page is the selected tab of its parent; without a
        ' TabControl parent the test is False.
        If TryCast(tbpListasPrecios.Parent, TabControl)?.SelectedTab Is tbpListasPrecios Then
            Me.RefrescarGrilla()
        End If
    End Sub


#End Region

#Region "Funciones"
    Private Sub RefrescarGrilla()
        ' Only lists not flagged vBaja are shown. Each rebind raises DataBindingComplete, which
        ' reapplies the preselection.
        Me.dgvListaPrecios.DataSource = New SortList(Of lista_precio)(ClsEnumerados.Instancia.lstListaPrecio.FindAll(Function(x) Not x.vBaja))

    End Sub

    ''' <summary>
    ''' Scans top to bottom and returns the colId of the first ticked row. With none ticked it
    ''' returns ListaDefecto, which may already hold the client's own list id.
    ''' </summary>
    Protected Friend Function BuscarLista() As Object

        For Each i As DataGridViewRow In Me.dgvListaPrecios.Rows
            If CBool(i.Cells("colSeleccion").Value) Then
                Return i.Cells("colId").Value
            End If
        Next

        Return ListaDefecto

    End Function


    Private Sub DgvListaPrecios_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvListaPrecios.CellContentClick
        ' Only clicks in the selection column count; every other row is unticked so the clicked
        ' row is the only candidate.
        If dgvListaPrecios.Rows.Count > 0 AndAlso dgvListaPrecios.Columns("ColSeleccion").Index = e.ColumnIndex Then

            For i As Integer = 0 To dgvListaPrecios.Rows.Count - 1
                If i <> e.RowIndex Then
                    dgvListaPrecios.Rows(i).Cells("colSeleccion").Value = False
                End If
            Next

        End If
    End Sub

    Private Sub DgvListaPrecios_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvListaPrecios.DataBindingComplete


        If dgvListaPrecios.Rows.Count > 0 Then

            ' A positive client list overrides the default for the rest of the form's life. With
            ' client list 3 and parameter 1, the row with id 3 is ticked.
            If Cls.Cliente.lista_precio_id > 0 Then
                ListaDefecto = Cls.Cliente.lista_precio_id
            End If

            For i As Integer = 0 To dgvListaPrecios.Rows.Count - 1
                If dgvListaPrecios.Rows(i).Cells("colId").Value = ListaDefecto Then
                    dgvListaPrecios.Rows(i).Cells("colSeleccion").Value = True
                End If
            Next
        End If
    End Sub

#End Region

    Private Sub BtnAdministrar_Click(sender As Object, e As EventArgs) Handles btnAdministrar.Click
        With ClsPermisos.loadForm(New FrmListaPrecio, False)
            ' ShowDialog cannot show an MDI child, so the parent is cleared first. An OK result
            ' rebinds the grid to show the edited lists.
            .MdiParent = Nothing
            If .ShowDialog() = DialogResult.OK Then
                Me.RefrescarGrilla()
            End If
        End With
    End Sub
End Class
