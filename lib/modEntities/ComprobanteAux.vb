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
End Class
