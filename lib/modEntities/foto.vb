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
        If entidadId = 0 Then Return New List(Of foto)
        Return Lista(Of foto)(conn, "SELECT * FROM foto WHERE entidad_id=@p0 ORDER BY id", entidadId)
    End Function

    ''' <summary>Inserts a new photo, updates a stored one.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        If id = 0 Then
            id = Insertar(conn, trn, "foto", Me, Columnas)
        Else
            Actualizar(conn, trn, "foto", Me, Columnas)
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

    Private Const Columnas As String = "entidad_id,foto,salutacion_id,adicionales,nombre,nro_orden"

    ''' <summary>The campaign the file is attached to; 0 for a person's photo.</summary>
    Public Property salutacion_id As Integer
    ''' <summary>The extra attributes as JSON: NOMBRE_ARCHIVO.</summary>
    Public Property adicionales As String = "{}"

    ''' <summary>The attached file's name.</summary>
    Public Property vAdicNombreArchivo As String
        Get
            Return AdicionalTexto(adicionales, "NOMBRE_ARCHIVO")
        End Get
        Set(value As String)
            adicionales = EscribirAdicional(adicionales, "NOMBRE_ARCHIVO", value)
        End Set
    End Property

    ''' <summary>Whether the file is an image, by its extension.</summary>
    Public ReadOnly Property vEsImagen As Boolean
        Get
            Return {".jpg", ".jpeg", ".png", ".gif", ".bmp"}.Contains(IO.Path.GetExtension(vAdicNombreArchivo).ToLowerInvariant)
        End Get
    End Property

    Public Function Clone() As foto
        Return CType(MemberwiseClone(), foto)
    End Function

    Public Shared Function FillListBySalutacion(salutacionId As Integer, conn As MySqlConnection) As List(Of foto)
        Return Lista(Of foto)(conn, "SELECT * FROM foto WHERE salutacion_id=@p0 ORDER BY id", salutacionId)
    End Function

    ''' <summary>Its place among the person's photos.</summary>
    Public Property nro_orden As Integer
End Class
