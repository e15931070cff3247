''' <summary>A photo of a person (table foto).</summary>
Public Class foto
    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property foto As Byte()
    Public Property nombre As String = ""

    Private _lstFotoCaracteristica As List(Of foto_caracteristica)
    ''' <summary>What classifies the photo; the new ones (id 0) are written when the photo is.</summary>
    Public Property lstFotoCaracteristica As List(Of foto_caracteristica)
        Get
            If _lstFotoCaracteristica Is Nothing Then _lstFotoCaracteristica = foto_caracteristica.FillListByFoto(id, ClsVariablesSesion.Instancia.getConn)
            Return _lstFotoCaracteristica
        End Get
        Set(value As List(Of foto_caracteristica))
            _lstFotoCaracteristica = value
        End Set
    End Property

    Public Shared Function FillListByEntidad(entidadId As Integer, conn As MySqlConnection) As List(Of foto)
        Return Lista(Of foto)(conn, "SELECT * FROM foto WHERE entidad_id=@p0 ORDER BY id", entidadId)
    End Function

    ''' <summary>Inserts a new photo, updates a stored one.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        If id = 0 Then
            id = Insertar(conn, trn, "foto", Me, "entidad_id,foto,nombre")
        Else
            Actualizar(conn, trn, "foto", Me, "entidad_id,foto,nombre")
        End If
        For Each fc In lstFotoCaracteristica.Where(Function(x) x.id = 0)
            fc.foto_id = id
            fc.Insert(conn, trn)
        Next
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM foto_caracteristica WHERE foto_id=@p0", id)
        Ejecutar(conn, trn, "DELETE FROM foto WHERE id=@p0", id)
    End Sub
End Class
