''' <summary>The credit data of a client: home, work, income, property, vehicle and references (table dato_crediticio).</summary>
Public Class dato_crediticio
    Private Shared ReadOnly SinFecha As New Date(1900, 1, 1)

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property estado_propiedad As String = ""
    Public Property pago_propiedad As String = ""
    Public Property habita_desde As Date = SinFecha
    Public Property fecha_fin As Date = SinFecha
    Public Property propietario As String = ""
    Public Property lugar_trabajo As String = ""
    Public Property relacion_laboral As String = ""
    Public Property fecha_ingreso As Date = SinFecha
    Public Property jubilado_caja As String = ""
    Public Property nro_beneficiario As String = ""
    Public Property ingresos As Decimal
    Public Property ingresos_demostrables As Decimal
    Public Property otros_ingresos As Decimal
    Public Property observaciones As String = ""
    Public Property tipopropiedad As String = ""
    Public Property tipo_propietario As String = ""
    Public Property domicilio_propiedad As String = ""
    Public Property domicilio_propiedad2 As String = ""
    Public Property valor_propiedad As Decimal
    Public Property valor_propiedad2 As Decimal
    Public Property renta_mensual As Decimal
    Public Property renta_mensual2 As Decimal
    Public Property gravamen As Decimal
    Public Property gravamen2 As Decimal
    Public Property ayn_acreedor_hipotecario As String = ""
    Public Property rodado_marca As String = ""
    Public Property rodado_modelo As String = ""
    Public Property patente As String = ""
    Public Property valor As Decimal
    Public Property tipo_propietario_rodado As String = ""
    ''' <summary>Three references of 90 characters each: house 10, address 30, phone 20, contact 30.</summary>
    Public Property referenciascomerciales As String = ""
    Public Property autoriza_referencia As Boolean

    ''' <summary>The person's credit data; a new one for it when it has none.</summary>
    Public Shared Function FillByEntidad(entidadId As Integer, conn As MySqlConnection) As dato_crediticio
        Dim d As New dato_crediticio With {.entidad_id = entidadId}
        Llenar(d, conn, "SELECT * FROM dato_crediticio WHERE entidad_id=@p0 ORDER BY id LIMIT 1", entidadId)
        Return d
    End Function
End Class
