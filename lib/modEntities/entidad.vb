''' <summary>A person or company: the row of table entidad that clients, suppliers and users hang from.</summary>
Public Class entidad
    Friend Const Columnas As String = "apellido,nombre,cuil,sexo,estado_civil,domicilio,fecha_nacimiento,tipo_documento,nro_documento,iva,foto,observacion,baja,fecha_baja,localidad_id"

    Public Property id As Integer
    Public Property apellido As String = ""
    Public Property nombre As String = ""
    Public Property cuil As String = ""
    Public Property sexo As String = ""
    Public Property estado_civil As String = ""
    Public Property domicilio As String = ""
    Public Property fecha_nacimiento As Date = New Date(1900, 1, 1)
    Public Property tipo_documento As String = ""
    Public Property nro_documento As Long
    Public Property iva As String = ""
    Public Property foto As Byte()
    Public Property observacion As String = ""
    Public Property baja As Boolean
    Public Property fecha_baja As Date = New Date(1900, 1, 1)
    Public Property localidad_id As Integer

    Public Sub FillByentidad(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT * FROM entidad WHERE id=@p0", id)
    End Sub

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "entidad", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "entidad", Me, Columnas)
    End Sub
End Class
