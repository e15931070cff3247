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

    ' Members used by the user screens (h5).
    Public Property pic_icon As Byte()
    Public Property v_EmpresaNombre As String = ""

    Private _Localidad As localidad
    Public ReadOnly Property Localidad As localidad
        Get
            If _Localidad Is Nothing OrElse _Localidad.id <> localidad_id Then
                _Localidad = New localidad
                _Localidad.FillBylocalidad(localidad_id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Localidad
        End Get
    End Property

    Private _Entidad As entidad
    ''' <summary>The branch's person, whose mails send the branch's messages.</summary>
    Public ReadOnly Property Entidad As entidad
        Get
            If _Entidad Is Nothing OrElse _Entidad.id <> entidad_id Then
                _Entidad = New entidad
                _Entidad.FillByentidad(entidad_id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Entidad
        End Get
    End Property
End Class
