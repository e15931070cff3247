''' <summary>A profession, with the day it is celebrated (table profesion).</summary>
Public Class profesion
    Private Const Columnas As String = "profesion,fecha_celebracion"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property profesion As String = ""
    ''' <summary>1900-01-01 when it has none.</summary>
    Public Property fecha_celebracion As Date = New Date(1900, 1, 1)

    Public Shared Function FillList(conn As MySqlConnection) As List(Of profesion)
        Return Lista(Of profesion)(conn, "SELECT * FROM profesion ORDER BY profesion")
    End Function

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        id = Persistir(conn, trn, "profesion", Me, Columnas, EstadoFila, id)
    End Sub
End Class
