''' <summary>A combo (table combo): a product sold as a set of other products (table combo_producto).</summary>
Public Class combo
    Public Property id As Integer
    Public Property producto_id As Integer
    Public Property nombre As String = ""
    Public Property descripcion As String = ""

    Public ReadOnly Property v_Descripcion As String
        Get
            Return descripcion
        End Get
    End Property

    Private _Producto As producto
    ''' <summary>The product that stands for the combo.</summary>
    Public ReadOnly Property Producto As producto
        Get
            If _Producto Is Nothing Then
                _Producto = New producto
                _Producto.FillByproducto(producto_id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Producto
        End Get
    End Property

    Private _lstComboProducto As List(Of combo_producto)
    Public ReadOnly Property lstComboProducto As List(Of combo_producto)
        Get
            If _lstComboProducto Is Nothing Then _lstComboProducto = Lista(Of combo_producto)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM combo_producto WHERE combo_id=@p0 ORDER BY id", id)
            Return _lstComboProducto
        End Get
    End Property

    ''' <summary>How many products the combo holds, adding up their quantities.</summary>
    Public ReadOnly Property v_CantidadTotalProductos As Double
        Get
            Return lstComboProducto.Sum(Function(x) x.cantidad)
        End Get
    End Property

    Public Sub FillBycombo(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT * FROM combo WHERE id=@p0", id)
    End Sub
End Class

''' <summary>A product of a combo and how many of it (table combo_producto).</summary>
Public Class combo_producto
    Public Property id As Integer
    Public Property combo_id As Integer
    Public Property producto_id As Integer
    Public Property cantidad As Double

    Private _Producto As producto
    Public ReadOnly Property Producto As producto
        Get
            If _Producto Is Nothing Then
                _Producto = New producto
                _Producto.FillByproducto(producto_id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Producto
        End Get
    End Property
End Class
