''' <summary>A photo of a person (table foto).</summary>
Public Class foto
    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property foto As Byte()

    Public Shared Function FillListByEntidad(entidadId As Integer, conn As MySqlConnection) As List(Of foto)
        Return Lista(Of foto)(conn, "SELECT * FROM foto WHERE entidad_id=@p0 ORDER BY id", entidadId)
    End Function

    ''' <summary>Inserts a new photo, updates a stored one.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        If id = 0 Then
            id = Insertar(conn, trn, "foto", Me, "entidad_id,foto")
        Else
            Actualizar(conn, trn, "foto", Me, "entidad_id,foto")
        End If
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM foto WHERE id=@p0", id)
    End Sub
End Class
