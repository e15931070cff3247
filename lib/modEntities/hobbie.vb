''' <summary>A hobby, with the day it is celebrated (table hobbie).</summary>
Public Class hobbie
    Private Const Columnas As String = "nombre,fecha_celebracion"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property nombre As String = ""
    ''' <summary>1900-01-01 when it has none.</summary>
    Public Property fecha_celebracion As Date = New Date(1900, 1, 1)

    Public Shared Function FillList(conn As MySqlConnection) As List(Of hobbie)
        Return Lista(Of hobbie)(conn, "SELECT * FROM hobbie ORDER BY nombre")
    End Function

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        id = Persistir(conn, trn, "hobbie", Me, Columnas, EstadoFila, id)
    End Sub
End Class
