''' <summary>A link of one kind (relacion) from one person to another (table relacion).</summary>
Public Class relacion
    Private Const Columnas As String = "entidad_id_Origen,entidad_id_Destino,relacion"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id_Origen As Integer
    Public Property entidad_id_Destino As Integer
    Public Property relacion As String = ""

    Private _Entidad_origen As entidad
    Public Property Entidad_origen As entidad
        Get
            If _Entidad_origen Is Nothing Then _Entidad_origen = Cargar(entidad_id_Origen)
            Return _Entidad_origen
        End Get
        Set(value As entidad)
            _Entidad_origen = value
            entidad_id_Origen = value.id
        End Set
    End Property

    Private _Entidad_destino As entidad
    Public Property Entidad_destino As entidad
        Get
            If _Entidad_destino Is Nothing Then _Entidad_destino = Cargar(entidad_id_Destino)
            Return _Entidad_destino
        End Get
        Set(value As entidad)
            _Entidad_destino = value
            entidad_id_Destino = value.id
        End Set
    End Property

    ''' <summary>The name of the person at the other end, for the grids.</summary>
    Public ReadOnly Property AyNDestino As String
        Get
            Return Entidad_destino.AyN
        End Get
    End Property

    ''' <summary>The birthday of the person at the other end (day/month), for the grids; "" when not known.</summary>
    Public ReadOnly Property Cumpleanios As String
        Get
            Return DiaMes(Entidad_destino.fecha_nacimiento)
        End Get
    End Property

    Private _Aniversario As String
    ''' <summary>The wedding anniversary of the person at the other end (day/month, from its cliente row), for the grids; "" when not known.</summary>
    Public ReadOnly Property Aniversario As String
        Get
            If _Aniversario Is Nothing Then _Aniversario = DiaMes(Escalar(ClsVariablesSesion.Instancia.getConn,
                "SELECT fecha_casamiento FROM cliente WHERE entidad_id=@p0", entidad_id_Destino))
            Return _Aniversario
        End Get
    End Property

    Private Shared Function DiaMes(fecha As Object) As String
        Return If(fecha Is Nothing OrElse CDate(fecha) = New Date(1900, 1, 1), "", CDate(fecha).ToString("dd/MM"))
    End Function

    Private Shared Function Cargar(id As Integer) As entidad
        Dim e As New entidad
        e.FillByentidad(id, ClsVariablesSesion.Instancia.getConn)
        Return e
    End Function

    ''' <summary>The links that start or end at the person.</summary>
    Public Shared Function FillListByEntidad(entidadId As Integer, conn As MySqlConnection) As List(Of relacion)
        Return Lista(Of relacion)(conn, "SELECT * FROM relacion WHERE entidad_id_Origen=@p0 OR entidad_id_Destino=@p0 ORDER BY id", entidadId)
    End Function

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        id = Persistir(conn, trn, "relacion", Me, Columnas, EstadoFila, id)
    End Sub

    ''' <summary>The name of the person at the other end (the grid of FrmAsociado).</summary>
    Public ReadOnly Property AyN As String
        Get
            Return AyNDestino
        End Get
    End Property
End Class
