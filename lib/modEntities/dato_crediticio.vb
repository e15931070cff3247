''' <summary>The credit data of a client: home, work, income, property, vehicle and references (table dato_crediticio).</summary>
Public Class dato_crediticio
    ''' <summary>
    ''' Shared placeholder for every date column that has no value. It equals what
    ''' dbCOLUMNS.getDefaultValue gives for Date, so a fresh object and a column default agree on
    ''' "no date".
    ''' </summary>
    Private Shared ReadOnly SinFecha As New Date(1900, 1, 1)

    ''' <summary>
    ''' Starts as "N" for an object not yet stored, and InsertUpdate clears it to "" after writing.
    ''' The choice between insert and update there rests on id, not on this field.
    ''' </summary>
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
        ' entidad_id is set before the read, so the object stays tied to the person even when the
        ' query finds no row. If id is then still 0, InsertUpdate inserts it for that person.
        Dim d As New dato_crediticio With {.entidad_id = entidadId}
        ' Only the first row by id is read, so a person with several rows always gets the one with
        ' the lowest id.
        Llenar(d, conn, "SELECT * FROM dato_crediticio WHERE entidad_id=@p0 ORDER BY id LIMIT 1", entidadId)
        Return d
    End Function

    ''' <summary>
    ''' Insertar and Actualizar both get this same list, so an insert and an update write the same
    ''' set of columns. id and EstadoFila are not in it, and adicionales is, so the JSON attributes
    ''' are saved along with the rest.
    ''' </summary>
    Private Const Columnas As String = "entidad_id,estado_propiedad,pago_propiedad,habita_desde,fecha_fin,propietario,lugar_trabajo,relacion_laboral," &
        "fecha_ingreso,jubilado_caja,nro_beneficiario,ingresos,ingresos_demostrables,otros_ingresos,observaciones,tipopropiedad,tipo_propietario," &
        "domicilio_propiedad,domicilio_propiedad2,valor_propiedad,valor_propiedad2,renta_mensual,renta_mensual2,gravamen,gravamen2," &
        "ayn_acreedor_hipotecario,rodado_marca,rodado_modelo,patente,valor,tipo_propietario_rodado,referenciascomerciales,autoriza_referencia,adicionales"

    ''' <summary>Inserts the row when it has none yet, else updates it.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        ' id 0 marks a row never stored. The id returned by Insertar is kept, so a second call on
        ' the same object updates the row instead of inserting another.
        If id = 0 Then id = Insertar(conn, trn, "dato_crediticio", Me, Columnas) Else Actualizar(conn, trn, "dato_crediticio", Me, Columnas)
        EstadoFila = ""
    End Sub

    ''' <summary>The extra attributes as JSON: the commercial references (CASA_CREDITICIO1, ...).</summary>
    Public Property adicionales As String = "{}"

    ''' <summary>
    ''' The whole JSON text is replaced by what EscribirAdicional returns. Later reads through the
    ''' v* properties see the new value without a reload, but it reaches the table only on
    ''' InsertUpdate.
    ''' </summary>
    Public Sub setAdicional(clave As String, valor As Object)
        adicionales = EscribirAdicional(adicionales, clave, valor)
    End Sub

    ' The commercial references, 1 to 3: the shop, its address, its phone and the contact there.
    Public Shared ReadOnly Property vNombreAdicCasaCrediticio As String = "CASA_CREDITICIO"
    ''' <summary>
    ''' Each name is a prefix. The reference number is appended to it with no separator, so the
    ''' phone of reference 2 lives under the key TEL_CREDITICIO2.
    ''' </summary>
    Public Shared ReadOnly Property vNombreAdicDomicilioCrediticio As String = "DOMICILIO_CREDITICIO"
    Public Shared ReadOnly Property vNombreAdicTelCrediticio As String = "TEL_CREDITICIO"
    Public Shared ReadOnly Property vNombreAdicContactoCrediticio As String = "CONTACTO_CREDITICIO"

    ''' <summary>
    ''' For example, i = 3 reads the key CASA_CREDITICIO3. i is not checked against 1 to 3, so any
    ''' other number just reads a key that is likely absent.
    ''' </summary>
    Public ReadOnly Property vCasaCrediticio(i As Integer) As String
        Get
            Return AdicionalTexto(adicionales, vNombreAdicCasaCrediticio & i)
        End Get
    End Property

    Public ReadOnly Property vDomicilioCrediticio(i As Integer) As String
        Get
            Return AdicionalTexto(adicionales, vNombreAdicDomicilioCrediticio & i)
        End Get
    End Property

    Public ReadOnly Property vTelCrediticio(i As Integer) As String
        Get
            Return AdicionalTexto(adicionales, vNombreAdicTelCrediticio & i)
        End Get
    End Property

    Public ReadOnly Property vContactoCrediticio(i As Integer) As String
        Get
            Return AdicionalTexto(adicionales, vNombreAdicContactoCrediticio & i)
        End Get
    End Property

    ''' <summary>Whether the references are kept as extra attributes (not in the old referenciascomerciales block).</summary>
    Public ReadOnly Property vTieneDatosCrediticiosAdic As Boolean
        Get
            ' The test rests on CASA_CREDITICIO1 alone. If that key is absent, the other keys and
            ' references 2 and 3 count for nothing here.
            Return LeerAdicional(adicionales, vNombreAdicCasaCrediticio & "1") IsNot Nothing
        End Get
    End Property
End Class
