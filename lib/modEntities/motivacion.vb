''' <summary>A source (fuente) through which a person came, and since when (table motivacion).</summary>
Public Class motivacion
    ''' <summary>
    ''' Columns passed to Persistir; EstadoFila and id are not written as data.
    ''' </summary>
    Private Const Columnas As String = "entidad_id,fuente_id,fecha_alta"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property fuente_id As Integer
    Public Property fecha_alta As Date = New Date(1900, 1, 1)

    Private _Fuente As fuente
    Public Property Fuente As fuente
        Get
            ' Resolved from ClsEnumerados.lstFuente rather than the database. An id not found
            ' there gives a blank fuente, so vTipo and NombreFuente return "" instead of failing.
            ' Because a blank fuente has id 0, a nonzero fuente_id that is not found is looked up
            ' again on every read.
            If _Fuente Is Nothing OrElse _Fuente.id <> fuente_id Then
                _Fuente = If(ClsEnumerados.Instancia.lstFuente.Find(Function(f) f.id = fuente_id), New fuente)
            End If
            Return _Fuente
        End Get
        Set(value As fuente)
            _Fuente = value
            ' Setting the source keeps fuente_id in step with it; value.id is read here, so value
            ' must be an object.
            fuente_id = value.id
        End Set
    End Property

    Public ReadOnly Property vTipo As String
        Get
            Return Fuente.tipo
        End Get
    End Property

    Public ReadOnly Property NombreFuente As String
        Get
            Return Fuente.nombre
        End Get
    End Property

    Public Shared Function FillListByEntidad(entidadId As Integer, conn As MySqlConnection) As List(Of motivacion)
        Return Lista(Of motivacion)(conn, "SELECT * FROM motivacion WHERE entidad_id=@p0 ORDER BY id", entidadId)
    End Function

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        ' Persistir gets EstadoFila and the current id, and its result becomes id. The row state
        ' must therefore be set before the call.
        id = Persistir(conn, trn, "motivacion", Me, Columnas, EstadoFila, id)
    End Sub
End Class
