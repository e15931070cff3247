''' <summary>The link of a client to one of its categories (table cliente_cliente_cat).</summary>
Public Class cliente_cliente_cat
    Private Const Columnas As String = "cliente_id,cliente_categoria_id"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property cliente_id As Integer
    Public Property cliente_categoria_id As Integer

    ''' <summary>The category linked; a new empty one when cliente_categoria_id names none.</summary>
    Public ReadOnly Property Cliente_categoria As cliente_categoria
        Get
            Return If(ClsEnumerados.Instancia.lstClienteCategoria.Find(Function(c) c.id = cliente_categoria_id), New cliente_categoria)
        End Get
    End Property

    Public Shared Function FillListByCliente(clienteId As Integer, conn As MySqlConnection) As List(Of cliente_cliente_cat)
        Return Lista(Of cliente_cliente_cat)(conn, "SELECT * FROM cliente_cliente_cat WHERE cliente_id=@p0 ORDER BY id", clienteId)
    End Function

    ''' <summary>How many clients are in that category.</summary>
    Public Shared Function ContarPorCategoria(categoriaId As Integer, conn As MySqlConnection) As Integer
        Return CInt(Escalar(conn, "SELECT COUNT(DISTINCT cliente_id) FROM cliente_cliente_cat WHERE cliente_categoria_id=@p0", categoriaId))
    End Function

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        id = Persistir(conn, trn, "cliente_cliente_cat", Me, Columnas, EstadoFila, id)
    End Sub

    ''' <summary>The client's id (the client is keyed by its person's id).</summary>
    Public ReadOnly Property entidad_id As Integer
        Get
            Return cliente_id
        End Get
    End Property

    Public Shared Function FillListByClienteIds(ids As List(Of Integer), conn As MySqlConnection) As List(Of cliente_cliente_cat)
        If Not ids.Any Then Return New List(Of cliente_cliente_cat)
        Return Lista(Of cliente_cliente_cat)(conn, "SELECT * FROM cliente_cliente_cat WHERE cliente_id IN (" &
            String.Join(",", ids.Select(Function(x, i) "@p" & i)) & ") ORDER BY id", ids.Cast(Of Object).ToArray)
    End Function
End Class
