''' <summary>A characteristic that classifies a photo, e.g. the kind of document it shows (table foto_caracteristica).</summary>
Public Class foto_caracteristica
    ''' <summary>
    ''' Both ids are plain columns; foto_id ties the row to its photo, and caracteristica_id is what
    ''' the Caracteristica property reads by.
    ''' </summary>
    Public Property id As Integer
    Public Property foto_id As Integer
    Public Property caracteristica_id As Integer

    Private _Caracteristica As caracteristica
    Public ReadOnly Property Caracteristica As caracteristica
        Get
            ' The cached characteristic is reread whenever caracteristica_id no longer matches it,
            ' so the property follows edits to the id. Each read uses the session's shared
            ' connection.
            If _Caracteristica Is Nothing OrElse _Caracteristica.id <> caracteristica_id Then
                _Caracteristica = New caracteristica
                Llenar(_Caracteristica, ClsVariablesSesion.Instancia.getConn, "SELECT * FROM caracteristica WHERE id=@p0", caracteristica_id)
            End If
            Return _Caracteristica
        End Get
    End Property

    Public Shared Function FillListByFoto(fotoId As Integer, conn As MySqlConnection) As List(Of foto_caracteristica)
        Return Lista(Of foto_caracteristica)(conn, "SELECT * FROM foto_caracteristica WHERE foto_id=@p0 ORDER BY id", fotoId)
    End Function

    Public Sub Insert(conn As MySqlConnection, trn As MySqlTransaction)
        ' Only foto_id and caracteristica_id are written, and the result of Insertar replaces id,
        ' so Insert is meant for a row not yet stored.
        id = Insertar(conn, trn, "foto_caracteristica", Me, "foto_id,caracteristica_id")
    End Sub
End Class
