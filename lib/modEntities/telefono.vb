''' <summary>A phone number of a person (table telefono).</summary>
Public Class telefono
    ''' <summary>
    ''' The list includes adicionales, so the JSON that holds PREDETERMINADO is saved along with the
    ''' other columns.
    ''' </summary>
    Private Const Columnas As String = "entidad_id,tipo,cod_area,numero,horario_manana,horario_tarde,observaciones,adicionales"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property tipo As String = ""
    Public Property cod_area As String = ""
    Public Property numero As String = ""
    Public Property horario_manana As String = ""
    Public Property horario_tarde As String = ""
    Public Property observaciones As String = ""

    Public Shared Function FillListByEntidad(entidadId As Integer, conn As MySqlConnection) As List(Of telefono)
        Return Lista(Of telefono)(conn, "SELECT * FROM telefono WHERE entidad_id=@p0 ORDER BY id", entidadId)
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "telefono", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "telefono", Me, Columnas)
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM telefono WHERE id=@p0", id)
    End Sub

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        ' id takes the value Persistir returns, so a phone saved as new gets its key here.
        id = Persistir(conn, trn, "telefono", Me, Columnas, EstadoFila, id)
    End Sub

    ''' <summary>The extra attributes as JSON: PREDETERMINADO.</summary>
    Public Property adicionales As String = "{}"

    ''' <summary>Whether it is the person's default phone.</summary>
    Public Property vAdicPredeterminado As Boolean
        Get
            ' The result is True only when AdicionalTexto gives exactly the text "True"; any other
            ' text reads as False.
            Return AdicionalTexto(adicionales, "PREDETERMINADO") = "True"
        End Get
        Set(value As Boolean)
            ' The setter only rewrites the adicionales string, so the flag reaches the table on
            ' the next Insert, Update or InsertUpdate.
            adicionales = EscribirAdicional(adicionales, "PREDETERMINADO", value)
        End Set
    End Property
End Class
