''' <summary>A branch of a company (table sucursal).</summary>
Public Class sucursal
    Public Property id As Integer
    Public Property nro As Integer
    Public Property nombre As String = ""
    Public Property empresa_id As Integer
    Public Property entidad_id As Integer
    Public Property localidad_id As Integer
    Public Property direccion As String = ""
    Public Property telefono As String = ""
    Public Property celular As String = ""
    Public Property marca As String = ""
    Public Property activa As Boolean = True

    Public Sub FillBysucursal(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT * FROM sucursal WHERE id=@p0", id)
    End Sub

    ''' <summary>The branch's window icon (.ico bytes); Nothing when it has none.</summary>
    Public Property pic_icon As Byte()
End Class
