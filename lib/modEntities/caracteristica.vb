''' <summary>
''' A characteristic that people can have (table caracteristica), grouped by tipo. A type exists while a row has it:
''' a type with no characteristic yet is kept by a row with an empty descripcion. A tipo may carry a prefix
''' ending in "." ("CLIENTE.RIESGO") that names the screen it belongs to.
''' </summary>
Public Class caracteristica
    Private Const Columnas As String = "tipo,descripcion,color,imagen,detalle"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property tipo As String = ""
    Public Property descripcion As String = ""
    ''' <summary>ARGB of the colour, 0 for none.</summary>
    Public Property color As Integer
    Public Property imagen As Byte()
    Public Property detalle As String = ""

    Public Overrides Function ToString() As String
        Return descripcion
    End Function

    ''' <summary>The characteristics of that type, by description.</summary>
    Public Shared Function FillListByTipo(tipo As String, conn As MySqlConnection) As List(Of caracteristica)
        Return Lista(Of caracteristica)(conn, "SELECT * FROM caracteristica WHERE tipo=@p0 AND descripcion<>'' ORDER BY descripcion", tipo)
    End Function

    ''' <summary>The characteristics whose type starts with the prefix, by type and description.</summary>
    Public Shared Function FillListByPrefijo(prefijo As String, conn As MySqlConnection) As List(Of caracteristica)
        Return Lista(Of caracteristica)(conn, "SELECT * FROM caracteristica WHERE LEFT(tipo, CHAR_LENGTH(@p0))=@p0 AND descripcion<>'' ORDER BY tipo, descripcion", prefijo)
    End Function

    ''' <summary>The prefix of a type: the text up to its first "." included, or "" when it has none.</summary>
    Public Shared Function getPrefijo(tipo As String) As String
        Dim i = tipo.IndexOf("."c)
        Return If(i < 0, "", tipo.Substring(0, i + 1))
    End Function

    ''' <summary>How many characteristics the type holds.</summary>
    Public Shared Function GetCountByTipo(tipo As String, conn As MySqlConnection) As Integer
        Return CInt(Escalar(conn, "SELECT COUNT(*) FROM caracteristica WHERE tipo=@p0 AND descripcion<>''", tipo))
    End Function

    Public Shared Sub AgregarTipo(tipo As String, conn As MySqlConnection)
        Ejecutar(conn, Nothing, "INSERT INTO caracteristica (tipo, descripcion) VALUES (@p0, '')", tipo)
    End Sub

    Public Shared Sub ActualizarTipo(tipoAnterior As String, tipoNuevo As String, conn As MySqlConnection)
        Ejecutar(conn, Nothing, "UPDATE caracteristica SET tipo=@p1 WHERE tipo=@p0", tipoAnterior, tipoNuevo)
    End Sub

    ''' <summary>
    ''' Deletes the type with its characteristics and the people's links to them; tipoAnterior is the name it
    ''' was read with, so a name edited and not yet saved does not leave the stored one behind.
    ''' </summary>
    Public Shared Sub EliminarTipo(tipo As String, tipoAnterior As String, conn As MySqlConnection)
        Ejecutar(conn, Nothing, "DELETE ec FROM entidad_caracteristica ec JOIN caracteristica c ON c.id=ec.caracteristica_id WHERE c.tipo IN (@p0,@p1)", tipo, tipoAnterior)
        Ejecutar(conn, Nothing, "DELETE FROM caracteristica WHERE tipo IN (@p0,@p1)", tipo, tipoAnterior)
    End Sub

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "caracteristica", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "caracteristica", Me, Columnas)
    End Sub

    ''' <summary>Deletes the characteristic and the people's links to it.</summary>
    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM entidad_caracteristica WHERE caracteristica_id=@p0", id)
        Ejecutar(conn, trn, "DELETE FROM caracteristica WHERE id=@p0", id)
    End Sub

    ''' <summary>The id of the characteristic with that description and type; 0 when there is none.</summary>
    Public Shared Function getCaracteristicaId(descripcion As String, tipo As String) As Integer
        Return CInt(If(Escalar(ClsVariablesSesion.Instancia.getConn, "SELECT id FROM caracteristica WHERE descripcion=@p0 AND tipo=@p1", descripcion, tipo), 0))
    End Function

    ''' <summary>The prefix of its type, e.g. "CLIENTE." for "CLIENTE.RUBRO".</summary>
    Public ReadOnly Property vPrefijoTipo As String
        Get
            Return getPrefijo(tipo)
        End Get
    End Property
End Class
