''' <summary>A characteristic that a person has (table entidad_caracteristica).</summary>
Public Class entidad_caracteristica
    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property caracteristica_id As Integer

    Private _Caracteristica As caracteristica
    Public ReadOnly Property Caracteristica As caracteristica
        Get
            ' The cache is reloaded with the session connection when caracteristica_id no longer
            ' matches the cached one's id.
            If _Caracteristica Is Nothing OrElse _Caracteristica.id <> caracteristica_id Then
                _Caracteristica = New caracteristica
                Llenar(_Caracteristica, ClsVariablesSesion.Instancia.getConn, "SELECT * FROM caracteristica WHERE id=@p0", caracteristica_id)
            End If
            Return _Caracteristica
        End Get
    End Property

    Public Shared Function FillListByEntidad(entidadId As Integer, conn As MySqlConnection) As List(Of entidad_caracteristica)
        Return Lista(Of entidad_caracteristica)(conn, "SELECT * FROM entidad_caracteristica WHERE entidad_id=@p0 ORDER BY id", entidadId)
    End Function

    ''' <summary>
    ''' Only the id is copied, not the object. Set this after the person's Insert has given it an
    ''' id, or the row keeps entidad_id 0.
    ''' </summary>
    Public WriteOnly Property Entidad As entidad
        Set(value As entidad)
            entidad_id = value.id
        End Set
    End Property

    Public Sub Insert(conn As MySqlConnection, trn As MySqlTransaction)
        ' Writes only the two link columns and keeps the new id, so a later Delete removes this
        ' row.
        id = Insertar(conn, trn, "entidad_caracteristica", Me, "entidad_id,caracteristica_id")
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM entidad_caracteristica WHERE id=@p0", id)
    End Sub

    ''' <summary>The text of the characteristic.</summary>
    Public ReadOnly Property vCaracteristica As String
        Get
            ' Goes through Caracteristica, so the first read or a changed caracteristica_id
            ' triggers a query.
            Return Caracteristica.descripcion
        End Get
    End Property

    Public Shared Function FillListByEntidadIds(ids As List(Of Integer), conn As MySqlConnection) As List(Of entidad_caracteristica)
        ' No ids returns an empty list without querying, since "IN ()" is not valid SQL.
        If Not ids.Any Then Return New List(Of entidad_caracteristica)
        ' One numbered placeholder per id, bound in list order; the rows come back ordered by
        ' their own id, not by the order of ids.
        Return Lista(Of entidad_caracteristica)(conn, "SELECT * FROM entidad_caracteristica WHERE entidad_id IN (" &
            String.Join(",", ids.Select(Function(x, i) "@p" & i)) & ") ORDER BY id", ids.Cast(Of Object).ToArray)
    End Function
End Class
