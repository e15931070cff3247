''' <summary>A payment to a supplier into one of its bank accounts (table pago_prov_cuenta).</summary>
Public Class pago_prov_cuenta
    Public Property id As Integer
    Public Property entidad_cuenta_id As Integer

    Public Shared Function FillListByCuenta(cuentaId As Integer, conn As MySqlConnection) As List(Of pago_prov_cuenta)
        Return Lista(Of pago_prov_cuenta)(conn, "SELECT * FROM pago_prov_cuenta WHERE entidad_cuenta_id=@p0 ORDER BY id", cuentaId)
    End Function
End Class
