''' <summary>
''' A login of the web site (table sf_guard_user): clave holds the salted SHA1 of the password and salt
''' the salt; cliente_id names the client it belongs to.
''' </summary>
Public Class sf_guard_user
    Private Const Columnas As String = "username,algorithm,salt,clave,is_active,first_name,last_name,email_address,cliente_id"

    Public Property id As Integer
    Public Property username As String = ""
    Public Property algorithm As String = "sha1"
    Public Property salt As String = ""
    Public Property clave As String = ""
    Public Property is_active As Boolean = True
    Public Property first_name As String = ""
    Public Property last_name As String = ""
    Public Property email_address As String = ""
    Public Property cliente_id As String = ""

    ''' <summary>Loads the login of that client; False when it has none.</summary>
    Public Function FillByCliente(clienteId As String, conn As MySqlConnection) As Boolean
        Return Llenar(Me, conn, "SELECT * FROM sf_guard_user WHERE cliente_id=@p0 ORDER BY id LIMIT 1", clienteId)
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "sf_guard_user", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "sf_guard_user", Me, Columnas)
    End Sub
End Class
