''' <summary>Controller of the product search: the products found and the one chosen.</summary>
Public Class ClsProducto
    Inherits ClsMain

    Public Property lstProducto As New List(Of producto)

    Private _Producto As producto
    Public Property Producto As producto
        Get
            If _Producto Is Nothing Then _Producto = New producto
            Return _Producto
        End Get
        Set(value As producto)
            _Producto = value
        End Set
    End Property

    ''' <summary>
    ''' The categories under padreId as a flat list in tree order, each with DescripcionModif its description after
    ''' prefijo and one more indent per level; from the top (0, "") it starts with "TODOS", id 0.
    ''' </summary>
    Public Function GetArbolRubros(padreId As Integer, prefijo As String) As List(Of rubro)
        Dim lista As New List(Of rubro)
        If padreId = 0 AndAlso prefijo = "" Then lista.Add(New rubro With {.id = 0, .DescripcionModif = "TODOS"})
        For Each r In ClsEnumerados.Instancia.lst_Rubro.Where(Function(x) x.rubro_padre_id = padreId)
            lista.Add(New rubro With {.id = r.id, .descripcion = r.descripcion, .rubro_padre_id = r.rubro_padre_id, .orden = r.orden, .DescripcionModif = prefijo & r.descripcion})
            lista.AddRange(GetArbolRubros(r.id, prefijo & "    "))
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Fills lstProducto with the products found by description words, barcode and supplier code, in the category
    ''' rubroId or below it (any when 0), except those of excluir; each with its stock at the session's branch.
    ''' </summary>
    Public Sub FindProductos(descripcion As String, codBar As String, codProv As String, rubroId As Integer, excluir As List(Of producto))
        Dim rubros As List(Of Integer) = Nothing
        If rubroId > 0 Then rubros = GetArbolRubros(rubroId, " ").Select(Function(r) r.id).Concat({rubroId}).ToList
        lstProducto = producto.FillListByFiltro(getConn, descripcion, codBar, codProv, rubros,
                                                If(excluir, New List(Of producto)).Select(Function(p) p.id).ToList, ClsVariablesSesion.Instancia.Sucursal.id)
    End Sub
End Class
