''' <summary>Where a client came from: an event or a person that brought them (table fuente).</summary>
Public Class fuente
    Private Const Columnas As String = "nombre,tipo,fecha,entidad_id"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property nombre As String = ""
    Public Property tipo As String = ""
    ''' <summary>1900-01-01 when it has none.</summary>
    Public Property fecha As Date = New Date(1900, 1, 1)
    Public Property entidad_id As Integer

    Private _Entidad As entidad
    ''' <summary>The person that is the source, read on first use; Nothing when entidad_id is 0.</summary>
    Public Property Entidad As entidad
        Get
            If _Entidad Is Nothing AndAlso entidad_id > 0 Then
                _Entidad = New entidad
                _Entidad.FillByentidad(entidad_id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Entidad
        End Get
        Set(value As entidad)
            _Entidad = value
        End Set
    End Property

    Public ReadOnly Property AyNFuente As String
        Get
            Return If(Entidad Is Nothing, "", Entidad.AyN)
        End Get
    End Property

    Public Shared Function FillList(conn As MySqlConnection) As List(Of fuente)
        Return Lista(Of fuente)(conn, "SELECT * FROM fuente ORDER BY nombre")
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "fuente", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "fuente", Me, Columnas)
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM fuente WHERE id=@p0", id)
    End Sub
End Class
