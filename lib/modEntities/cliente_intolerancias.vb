''' <summary>A food (product) or a product category (rubro) a client can't eat (table cliente_intolerancias).</summary>
Public Class cliente_intolerancias
    Private Const Columnas As String = "cliente_id,cliente_intolerancia_producto_id,cliente_intolerancia_rubro_id"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property cliente_id As Integer
    Public Property cliente_intolerancia_producto_id As Integer
    Public Property cliente_intolerancia_rubro_id As Integer

    Private _Producto As producto
    Public Property Producto As producto
        Get
            ' The cached product is read again whenever cliente_intolerancia_producto_id has
            ' changed since the last read. It is read through the session connection, not the
            ' caller's transaction, so it sees only committed rows.
            If _Producto Is Nothing OrElse _Producto.id <> cliente_intolerancia_producto_id Then
                _Producto = New producto
                Llenar(_Producto, ClsVariablesSesion.Instancia.getConn, "SELECT * FROM producto WHERE id=@p0", cliente_intolerancia_producto_id)
            End If
            Return _Producto
        End Get
        Set(value As producto)
            _Producto = value
        End Set
    End Property

    Public ReadOnly Property vProducto As String
        Get
            Return Producto.descripcion
        End Get
    End Property

    Public Shared Function FillListByCliente(clienteId As Integer, conn As MySqlConnection) As List(Of cliente_intolerancias)
        Return Lista(Of cliente_intolerancias)(conn, "SELECT * FROM cliente_intolerancias WHERE cliente_id=@p0 ORDER BY id", clienteId)
    End Function

    ''' <summary>Writes the row as EstadoFila says: insert (update when it is stored already), update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        ' An "N" row whose id is already above 0 is sent as "U". For example, id 12 with
        ' EstadoFila "N" updates row 12 instead of inserting a second row. A rubro-only
        ' intolerance still goes through the Producto getter if vProducto is read, querying
        ' product 0.
        id = Persistir(conn, trn, "cliente_intolerancias", Me, Columnas, If(EstadoFila = "N" AndAlso id > 0, "U", EstadoFila), id)
    End Sub
End Class
