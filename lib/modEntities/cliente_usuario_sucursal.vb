''' <summary>A user who serves a client at a branch in a role, named by its permission (table cliente_usuario_sucursal).</summary>
Public Class cliente_usuario_sucursal
    Private Const Columnas As String = "cliente_id,usuario_id,sucursal_id,permiso"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property cliente_id As Integer
    Public Property usuario_id As Integer
    Public Property sucursal_id As Integer
    Public Property permiso As String = ""

    Public ReadOnly Property vUsuario As String
        Get
            Dim u = ClsEnumerados.Instancia.lst_Usuario.Find(Function(x) x.id = usuario_id)
            Return If(u Is Nothing, "", u.AyN)
        End Get
    End Property

    Public Shared Function FillListByCliente(clienteId As Integer, conn As MySqlConnection) As List(Of cliente_usuario_sucursal)
        Return Lista(Of cliente_usuario_sucursal)(conn, "SELECT * FROM cliente_usuario_sucursal WHERE cliente_id=@p0 ORDER BY id", clienteId)
    End Function

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        id = Persistir(conn, trn, "cliente_usuario_sucursal", Me, Columnas, If(id = 0 AndAlso EstadoFila = "U", "N", EstadoFila), id)
    End Sub

    ''' <summary>The client served.</summary>
    Public WriteOnly Property Cliente As cliente
        Set(value As cliente)
            cliente_id = value.id
        End Set
    End Property

    ''' <summary>Whether the user is the client's seller: a link with no role or the VENDEDOR role.</summary>
    Public ReadOnly Property esVendedor As Boolean
        Get
            Return permiso = "" OrElse permiso.ToUpper = "VENDEDOR"
        End Get
    End Property
End Class
