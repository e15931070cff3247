''' <summary>A bank account of a person (table entidad_cuenta), with its 22-digit CBU.</summary>
Public Class entidad_cuenta
    Private Const Columnas As String = "entidad_id,descripcion,tipo,banco,cbu,cuit"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property descripcion As String = ""
    ''' <summary>"CUENTA CORRIENTE" or "CAJA DE AHORRO".</summary>
    Public Property tipo As String = ""
    Public Property banco As String = ""
    Public Property cbu As String = ""
    Public Property cuit As String = ""

    ''' <summary>The bank code: the CBU's first 3 digits.</summary>
    Public ReadOnly Property v_cbuBanco As String
        Get
            Return Parte(0, 3)
        End Get
    End Property

    ''' <summary>The branch code: the 4 digits after the bank's.</summary>
    Public ReadOnly Property v_cbuSucursal As String
        Get
            Return Parte(3, 4)
        End Get
    End Property

    ''' <summary>The account number: the 13 digits after the first block.</summary>
    Public ReadOnly Property v_cbuCuenta As String
        Get
            Return Parte(8, 13)
        End Get
    End Property

    Public ReadOnly Property v_descripcion_banco_cuenta As String
        Get
            Return descripcion & " - " & banco & " " & cbu
        End Get
    End Property

    Private Function Parte(inicio As Integer, largo As Integer) As String
        If cbu Is Nothing OrElse cbu.Length < inicio + largo Then Return ""
        Return cbu.Substring(inicio, largo)
    End Function

    Public Shared Function FillListByEntidad(entidadId As Integer, conn As MySqlConnection) As List(Of entidad_cuenta)
        Return Lista(Of entidad_cuenta)(conn, "SELECT * FROM entidad_cuenta WHERE entidad_id=@p0 ORDER BY id", entidadId)
    End Function

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        id = Persistir(conn, trn, "entidad_cuenta", Me, Columnas, EstadoFila, id)
    End Sub

    Private _lstPagoProvCuenta As List(Of pago_prov_cuenta)
    Public Property lstPagoProvCuenta As List(Of pago_prov_cuenta)
        Get
            If _lstPagoProvCuenta Is Nothing Then _lstPagoProvCuenta = pago_prov_cuenta.FillListByCuenta(id, ClsVariablesSesion.Instancia.getConn)
            Return _lstPagoProvCuenta
        End Get
        Set(value As List(Of pago_prov_cuenta))
            _lstPagoProvCuenta = value
        End Set
    End Property
End Class
