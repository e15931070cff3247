''' <summary>A client: a person (entidad) with a row in table cliente keyed by its entidad_id, so id and entidad_id are the same.</summary>
Public Class cliente
    Inherits entidad

    Public Property entidad_id As Integer

    Public Sub FillBycliente(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT e.*, c.* FROM cliente c JOIN entidad e ON e.id=c.entidad_id WHERE c.entidad_id=@p0", id)
    End Sub
End Class
