''' <summary>An occupation, with the day it is celebrated (table ocupacion).</summary>
Public Class ocupacion
    Private Const Columnas As String = "ocupacion,fecha_celebracion"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property ocupacion As String = ""
    ''' <summary>1900-01-01 when it has none.</summary>
    Public Property fecha_celebracion As Date = New Date(1900, 1, 1)

    Public Shared Function FillList(conn As MySqlConnection) As List(Of ocupacion)
        Return Lista(Of ocupacion)(conn, "SELECT * FROM ocupacion ORDER BY ocupacion")
    End Function

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        id = Persistir(conn, trn, "ocupacion", Me, Columnas, EstadoFila, id)
    End Sub
End Class
