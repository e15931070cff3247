''' <summary>A voucher (table comprobante) as other modules show it: its type and its 4+8 digit number, within the process (proceso_id) that issued it.</summary>
Public Class ComprobanteAux
    Public Enum TipoComprobante
        FACTURA
        NOTA_CREDITO
        NOTA_DEBITO
        RECIBO
        REMITO
    End Enum

    Public Property id As Integer
    Public Property proceso_id As Integer
    Public Property tipo As String = ""
    Public Property nro_comprobante As String = ""

    Public Function getProcesoId() As Integer
        Return proceso_id
    End Function

    Public ReadOnly Property vComprobante As String
        Get
            Return tipo.Replace("_", " ") & " " & nro_comprobante
        End Get
    End Property

    ''' <summary>The vouchers numbered nro ("0001-00000123") of the given types; of every type when none is given.</summary>
    Public Shared Function FillListByNroComprobante(nro As String, lstTipo As List(Of TipoComprobante)) As List(Of ComprobanteAux)
        Dim valores As New List(Of Object) From {nro}
        Dim sql = "SELECT * FROM comprobante WHERE nro_comprobante=@p0"
        If lstTipo IsNot Nothing AndAlso lstTipo.Any Then
            sql &= " AND tipo IN (" & String.Join(",", lstTipo.Select(Function(t, i) "@p" & (i + 1))) & ")"
            valores.AddRange(lstTipo.Select(Function(t) CObj(t.ToString)))
        End If
        Return Lista(Of ComprobanteAux)(ClsVariablesSesion.Instancia.getConn, sql & " ORDER BY tipo, id", valores.ToArray)
    End Function

    ''' <summary>The client the voucher was issued to (0 for none) and its amount.</summary>
    Public Property entidad_id As Integer
    Public Property importe As Decimal

    ''' <summary>What the voucher adds to the client's debt: invoices and debit notes add, credit notes and receipts subtract.</summary>
    Public ReadOnly Property vImporteSaldo As Decimal
        Get
            Select Case tipo
                Case "FACTURA", "NOTA_DEBITO" : Return importe
                Case "NOTA_CREDITO", "RECIBO" : Return -importe
                Case Else : Return 0
            End Select
        End Get
    End Property

    ''' <summary>The client's vouchers, in the order they were issued.</summary>
    Public Shared Function FillListByEntidad(entidadId As Integer) As List(Of ComprobanteAux)
        Return Lista(Of ComprobanteAux)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM comprobante WHERE entidad_id=@p0 ORDER BY id", entidadId)
    End Function

    ''' <summary>The ids of the clients whose vouchers leave a debt (a balance above 0).</summary>
    Public Shared Function FillListIdsDeudores() As List(Of Integer)
        Return Tabla(ClsVariablesSesion.Instancia.getConn, "SELECT k.entidad_id FROM comprobante k JOIN cliente c ON c.entidad_id=k.entidad_id GROUP BY k.entidad_id" &
                     " HAVING SUM(k.importe * CASE k.tipo WHEN 'FACTURA' THEN 1 WHEN 'NOTA_DEBITO' THEN 1 WHEN 'NOTA_CREDITO' THEN -1 WHEN 'RECIBO' THEN -1 ELSE 0 END) > 0").
            Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList
    End Function
End Class
