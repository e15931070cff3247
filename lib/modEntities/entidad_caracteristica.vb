''' <summary>A characteristic that a person has (table entidad_caracteristica).</summary>
Public Class entidad_caracteristica
    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property caracteristica_id As Integer

    Private _Caracteristica As caracteristica
    Public ReadOnly Property Caracteristica As caracteristica
        Get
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
End Class
