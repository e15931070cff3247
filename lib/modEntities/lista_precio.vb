''' <summary>A price list (table lista_precio); one taken out of use is de baja.</summary>
Public Class lista_precio
    ''' <summary>
    ''' Columns written by both Insert and Update; id is not among them.
    ''' </summary>
    Private Const Columnas As String = "nombre,descripcion,baja"

    Public Property id As Integer
    Public Property nombre As String = ""
    Public Property descripcion As String = ""
    Public Property baja As Boolean

    Public ReadOnly Property vBaja As Boolean
        Get
            Return baja
        End Get
    End Property

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        ' The result of Insertar is stored in id and also returned, so callers can use either.
        id = Insertar(conn, trn, "lista_precio", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "lista_precio", Me, Columnas)
    End Sub
End Class
