''' <summary>A company that owns branches (table empresa).</summary>
Public Class empresa
    ''' <summary>
    ''' Insert and Update both write these columns, and id and EstadoFila are left out. Adding a
    ''' field to the class writes nothing until its name is added here.
    ''' </summary>
    Private Const Columnas As String = "razonsocial,cuit,domicilio"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property razonsocial As String = ""
    Public Property cuit As String = ""
    Public Property domicilio As String = ""

    Public Sub FillByempresa(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT * FROM empresa WHERE id=@p0", id)
    End Sub

    Public Shared Function FillList(conn As MySqlConnection) As List(Of empresa)
        Return Lista(Of empresa)(conn, "SELECT * FROM empresa ORDER BY razonsocial")
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        ' The new id is kept on the object, so a later Update, Delete or lstSucursal read targets
        ' the inserted row.
        id = Insertar(conn, trn, "empresa", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "empresa", Me, Columnas)
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        ' Deletes only the company row; this method sends no statement for its branches.
        Ejecutar(conn, trn, "DELETE FROM empresa WHERE id=@p0", id)
    End Sub

    Private _lstSucursal As List(Of sucursal)
    ''' <summary>The company's branches, read on first use; Nothing reloads them.</summary>
    Public Property lstSucursal As List(Of sucursal)
        Get
            ' Branches are read with the session connection, not the conn given to the Fill
            ' methods, and are then cached. Assigning Nothing makes the next read query again with
            ' the current id.
            If _lstSucursal Is Nothing Then _lstSucursal = Lista(Of sucursal)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM sucursal WHERE empresa_id=@p0 ORDER BY nombre", id)
            Return _lstSucursal
        End Get
        Set(value As List(Of sucursal))
            _lstSucursal = value
        End Set
    End Property

    ''' <summary>The company's active branches, those a user can log in to.</summary>
    Public ReadOnly Property SucursalesConLogin As List(Of sucursal)
        Get
            ' FindAll builds a new list on each call. Inactive branches stay in lstSucursal but
            ' are left out here.
            Return lstSucursal.FindAll(Function(s) s.activa)
        End Get
    End Property
End Class
