''' <summary>A withholding or perception that applies to a person (table entidad_retencion_percepcion).</summary>
Public Class entidad_retencion_percepcion
    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    ''' <summary>RETENCION or PERCEPCION.</summary>
    Public Property tipo As String = "PERCEPCION"
    Public Property impuesto As String = ""
    ''' <summary>The rate, as a percentage.</summary>
    Public Property alicuota As Decimal

    ''' <summary>
    ''' Ordered by id, so rows come back in the order they were inserted.
    ''' </summary>
    Public Shared Function FillListByEntidad(entidadId As Integer, conn As MySqlConnection) As List(Of entidad_retencion_percepcion)
        Return Lista(Of entidad_retencion_percepcion)(conn, "SELECT * FROM entidad_retencion_percepcion WHERE entidad_id=@p0 ORDER BY id", entidadId)
    End Function

    Public Sub Insert(conn As MySqlConnection, trn As MySqlTransaction)
        ' Insert and Update write the same four columns. The new id is kept, so a later Update or
        ' Delete targets this row.
        id = Insertar(conn, trn, "entidad_retencion_percepcion", Me, "entidad_id,tipo,impuesto,alicuota")
    End Sub

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "entidad_retencion_percepcion", Me, "entidad_id,tipo,impuesto,alicuota")
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        ' Removes only the row with this object's id; the other rows of the person are left as
        ' they are.
        Ejecutar(conn, trn, "DELETE FROM entidad_retencion_percepcion WHERE id=@p0", id)
    End Sub
End Class
