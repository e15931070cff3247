''' <summary>A kind of message that a sender's mail may send (table mail_permiso).</summary>
Public Class mail_permiso
    Public Property id As Integer
    Public Property mail_id As Integer
    Public Property salutacion_categoria_id As Integer

    Private _Salutacion_categoria As salutacion_categoria
    Public ReadOnly Property Salutacion_categoria As salutacion_categoria
        Get
            ' Loaded from the database once, on first read, through the session connection. A
            ' later change of salutacion_categoria_id does not reload it.
            If _Salutacion_categoria Is Nothing Then
                _Salutacion_categoria = New salutacion_categoria
                Llenar(_Salutacion_categoria, ClsVariablesSesion.Instancia.getConn, "SELECT * FROM salutacion_categoria WHERE id=@p0", salutacion_categoria_id)
            End If
            Return _Salutacion_categoria
        End Get
    End Property

    Public Shared Function FillListByMail(mailId As Integer, conn As MySqlConnection) As List(Of mail_permiso)
        ' There is no ORDER BY, so the rows come back in whatever order the database gives.
        ' mail.lstMailPermiso calls this with the mail's id.
        Return Lista(Of mail_permiso)(conn, "SELECT * FROM mail_permiso WHERE mail_id=@p0", mailId)
    End Function
End Class
