''' <summary>A mail address of a person (table mail): direccion@dominio.</summary>
Public Class mail
    Private Const Columnas As String = "entidad_id,direccion,dominio,contacto"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property direccion As String = ""
    Public Property dominio As String = ""
    Public Property contacto As String = ""

    Public ReadOnly Property v_email As String
        Get
            Return direccion & "@" & dominio
        End Get
    End Property

    Public Shared Function FillListByEntidad(entidadId As Integer, conn As MySqlConnection) As List(Of mail)
        Return Lista(Of mail)(conn, "SELECT * FROM mail WHERE entidad_id=@p0 ORDER BY id", entidadId)
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "mail", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "mail", Me, Columnas)
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM mail WHERE id=@p0", id)
    End Sub

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        Select Case EstadoFila
            Case "N" : Insert(conn, trn)
            Case "U" : Update(conn, trn)
            Case "D" : Delete(conn, trn)
        End Select
    End Sub
End Class
