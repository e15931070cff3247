''' <summary>A currency a supplier works in (table proveedor_moneda).</summary>
Public Class proveedor_moneda
    Public Property EstadoFila As String = "N"
    Public Property proveedor_id As Integer
    Public Property moneda_id As Integer

    Public ReadOnly Property Moneda As moneda
        Get
            ' When moneda_id matches no currency in the cached list, a blank moneda is returned,
            ' so vSimbolo, vMoneda, vCotizacion and vMonedaBase read its default values instead of
            ' failing on Nothing.
            Return If(ClsEnumerados.Instancia.lst_Moneda.Find(Function(m) m.id = moneda_id), New moneda)
        End Get
    End Property

    Public ReadOnly Property vSimbolo As String
        Get
            Return Moneda.simbolo
        End Get
    End Property

    Public ReadOnly Property vMoneda As String
        Get
            Return Moneda.nombre
        End Get
    End Property

    Public ReadOnly Property vCotizacion As Decimal
        Get
            Return Moneda.cotizacion
        End Get
    End Property

    Public ReadOnly Property vDependeDe As String
        Get
            ' depende_id is copied to a local once, so the lambda compares each list item with a
            ' plain value instead of running the Moneda lookup again for every item.
            Dim d = Moneda.depende_id
            ' Gives "" when no currency has the depende_id, as for a currency that depends on
            ' none.
            Return If(ClsEnumerados.Instancia.lst_Moneda.Find(Function(m) m.id = d)?.nombre, "")
        End Get
    End Property

    Public ReadOnly Property vMonedaBase As String
        Get
            Return If(Moneda.es_base, "SI", "NO")
        End Get
    End Property

    Public Shared Function FillListByProveedor(proveedorId As Integer, conn As MySqlConnection) As List(Of proveedor_moneda)
        Return Lista(Of proveedor_moneda)(conn, "SELECT * FROM proveedor_moneda WHERE proveedor_id=@p0", proveedorId)
    End Function

    Public Sub Insert(conn As MySqlConnection, trn As MySqlTransaction)
        ' Only the two key columns are written, and the value Insertar returns is not kept.
        Insertar(conn, trn, "proveedor_moneda", Me, "proveedor_id,moneda_id")
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        ' The row is found by the supplier and currency pair, so every row with that pair goes.
        Ejecutar(conn, trn, "DELETE FROM proveedor_moneda WHERE proveedor_id=@p0 AND moneda_id=@p1", proveedor_id, moneda_id)
    End Sub
End Class
