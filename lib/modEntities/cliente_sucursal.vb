''' <summary>A branch of a client or supplier (table cliente_sucursal): where it receives, with its delivery zone.</summary>
Public Class cliente_sucursal
    ''' <summary>
    ''' These are the columns that Insert, Update and InsertUpdate write. latitud, longitud,
    ''' orden_reparto and orden_preventa are declared lower down, but they are written too.
    ''' </summary>
    Private Const Columnas As String = "cliente_id,nombre,direccion,zona_id,proveedor_id,localidad_id,latitud,longitud,orden_reparto,orden_preventa"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property cliente_id As Integer
    Public Property nombre As String = ""
    Public Property direccion As String = ""
    Public Property zona_id As Integer
    Public Property proveedor_id As Integer
    Public Property localidad_id As Integer

    Public ReadOnly Property vLocalidad As String
        Get
            ' With no locality set, the getter returns "" without a query. Otherwise each read
            ' builds a new localidad and queries it on the session connection, since nothing is
            ' cached. A grid showing this column therefore makes one query per row each time it
            ' reads the column.
            If localidad_id = 0 Then Return ""
            Dim l As New localidad
            l.FillBylocalidad(localidad_id, ClsVariablesSesion.Instancia.getConn)
            Return l.nombre
        End Get
    End Property

    Public ReadOnly Property vZonaNombre As String
        Get
            ' The zone comes from the shared cached list, so no query is made. A zona_id that is
            ' not in that list, 0 included, shows as "".
            Dim z = ClsEnumerados.Instancia.lstZona.Find(Function(x) x.id = zona_id)
            Return If(z Is Nothing, "", z.nombre)
        End Get
    End Property

    Public Shared Function FillListByCliente(clienteId As Integer, conn As MySqlConnection) As List(Of cliente_sucursal)
        Return Lista(Of cliente_sucursal)(conn, "SELECT * FROM cliente_sucursal WHERE cliente_id=@p0 ORDER BY id", clienteId)
    End Function

    Public Shared Function FillListByProveedor(proveedorId As Integer, conn As MySqlConnection) As List(Of cliente_sucursal)
        Return Lista(Of cliente_sucursal)(conn, "SELECT * FROM cliente_sucursal WHERE proveedor_id=@p0 ORDER BY id", proveedorId)
    End Function

    ''' <summary>
    ''' The new id is stored on the object as well as returned, so a later Update or Delete call
    ''' targets the inserted row.
    ''' </summary>
    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "cliente_sucursal", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "cliente_sucursal", Me, Columnas)
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM cliente_sucursal WHERE id=@p0", id)
    End Sub

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        ' This is the state-driven alternative to calling Insert, Update or Delete directly. The
        ' returned id replaces the current one.
        id = Persistir(conn, trn, "cliente_sucursal", Me, Columnas, EstadoFila, id)
    End Sub

    Public Property latitud As Decimal
    Public Property longitud As Decimal
    Public Property orden_reparto As Integer
    Public Property orden_preventa As Integer

    ''' <summary>Where the branch is.</summary>
    Public Property punto As punto
        Get
            ' Each read builds a new punto from latitud and longitud. Changing the returned object
            ' does not change this branch; only assigning a punto through the setter does.
            Return New punto(latitud, longitud)
        End Get
        Set(value As punto)
            ' The setter reads the value's fields, so it needs a punto that is not Nothing.
            latitud = value.latitud
            longitud = value.longitud
        End Set
    End Property
End Class
