''' <summary>The online login of a client (table usuario_online): its mail and hashed key.</summary>
Public Class usuario_online
    ''' <summary>
    ''' The id is not in the list; Insert takes id from what Insertar returns.
    ''' </summary>
    Private Const Columnas As String = "entidad_id,usuario,clave"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property usuario As String = ""
    Public Property clave As String = ""

    ''' <summary>The name of the client.</summary>
    Public ReadOnly Property v_ApeyNom As String
        Get
            ' The person is queried on every read and nothing is cached, so each row of a list
            ' that shows this name costs one query.
            Dim e As New entidad
            e.FillByentidad(entidad_id, ClsVariablesSesion.Instancia.getConn)
            Return e.AyN
        End Get
    End Property

    Public Shared Function fillListbyMail(direccion As String, conn As MySqlConnection) As List(Of usuario_online)
        ' The mail must match usuario exactly; the result can be empty or hold several logins.
        Return Lista(Of usuario_online)(conn, "SELECT * FROM usuario_online WHERE usuario=@p0", direccion)
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        ' Insertar's result becomes the object's id, and Insert also returns it to the caller.
        id = Insertar(conn, trn, "usuario_online", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "usuario_online", Me, Columnas)
    End Sub
End Class
