''' <summary>A client: a person (entidad) with a row in table cliente keyed by its entidad_id, so id and entidad_id are the same.</summary>
Public Class cliente
    Inherits entidad

    Public Property entidad_id As Integer

    Public Sub FillBycliente(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT e.*, c.* FROM cliente c JOIN entidad e ON e.id=c.entidad_id WHERE c.entidad_id=@p0", id)
    End Sub

    Private Const ColumnasCliente As String = "entidad_id,id_web,legajo,fecha_alta,cupo,fecha_actualizacion,domicilio_laboral,fecha_casamiento,baja_cliente,adicionales," &
        "lista_precio_id,profesion_id,ocupacion_id,estado_id,exdomicilio,tieneanio,tienetelefono,tienemail,fecha_bloqueo,condicion_iva_id,iibb,sucursal_id,valora"
    Private Shared ReadOnly SinFecha As New Date(1900, 1, 1)

    Private _EstadoFila_cliente As String
    ''' <summary>"N" while the person has no cliente row, "U" when it has one.</summary>
    Public Property EstadoFila_cliente As String
        Get
            Return If(_EstadoFila_cliente, If(entidad_id > 0, "U", "N"))
        End Get
        Set(value As String)
            _EstadoFila_cliente = value
        End Set
    End Property

    ''' <summary>The client's customer id on the web store; 0 when it has none.</summary>
    Public Property id_web As Integer
    Public Property legajo As String = ""
    Public Property fecha_alta As Date = Date.Today
    Public Property cupo As Decimal
    Public Property fecha_actualizacion As Date = SinFecha
    Public Property domicilio_laboral As String = ""
    Public Property fecha_casamiento As Date = SinFecha
    ''' <summary>When the client was given de baja; 1900-01-01 while active.</summary>
    Public Property baja_cliente As Date = SinFecha

    Public ReadOnly Property v_Baja As Boolean
        Get
            Return baja
        End Get
    End Property

    Public ReadOnly Property vLocalidad As String
        Get
            Return If(localidad_id = 0, "", Localidad.nombre)
        End Get
    End Property

    Public ReadOnly Property vProvincia As String
        Get
            Return If(localidad_id = 0, "", Localidad.Provincia.nombre)
        End Get
    End Property

    Public ReadOnly Property v_telefonosLinea As String
        Get
            Return String.Join(" / ", lst_Telefono.Where(Function(t) t.EstadoFila <> "D").Select(Function(t) Trim(t.cod_area & " " & t.numero)))
        End Get
    End Property

    Public ReadOnly Property v_emails As String
        Get
            Return String.Join("; ", lstMail.Where(Function(m) m.EstadoFila <> "D").Select(Function(m) m.v_email))
        End Get
    End Property

    ''' <summary>The first mail address; "" when it has none.</summary>
    Public ReadOnly Property v_FirstMail As String
        Get
            Dim m = lstMail.FirstOrDefault(Function(x) x.EstadoFila <> "D")
            Return If(m Is Nothing, "", m.v_email)
        End Get
    End Property

    Public ReadOnly Property v_cumpleanios As String
        Get
            Return If(fecha_nacimiento = SinFecha, "", fecha_nacimiento.ToString("dd/MM"))
        End Get
    End Property

    Public ReadOnly Property vCategorias As String
        Get
            Return String.Join(", ", lst_ClienteClienteCat.Where(Function(c) c.EstadoFila <> "D").Select(Function(c) c.Cliente_categoria.categoria))
        End Get
    End Property

    ''' <summary>How much is known of the client: COMPLETA with document, phone and mail; BASICA with document or phone; else INCOMPLETA.</summary>
    Public ReadOnly Property v_Informacion As String
        Get
            Dim doc = nro_documento > 0 OrElse cuil <> ""
            Dim tel = lst_Telefono.Any
            If doc AndAlso tel AndAlso lstMail.Any Then Return "COMPLETA"
            If doc OrElse tel Then Return "BASICA"
            Return "INCOMPLETA"
        End Get
    End Property

    Private _lst_Cliente_sucursal As List(Of cliente_sucursal)
    Public Property lst_Cliente_sucursal As List(Of cliente_sucursal)
        Get
            If _lst_Cliente_sucursal Is Nothing Then _lst_Cliente_sucursal = cliente_sucursal.FillListByCliente(id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_Cliente_sucursal
        End Get
        Set(value As List(Of cliente_sucursal))
            _lst_Cliente_sucursal = value
        End Set
    End Property

    Private _lst_ClienteClienteCat As List(Of cliente_cliente_cat)
    Public Property lst_ClienteClienteCat As List(Of cliente_cliente_cat)
        Get
            If _lst_ClienteClienteCat Is Nothing Then _lst_ClienteClienteCat = cliente_cliente_cat.FillListByCliente(id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_ClienteClienteCat
        End Get
        Set(value As List(Of cliente_cliente_cat))
            _lst_ClienteClienteCat = value
        End Set
    End Property

    ''' <summary>A field the client search can look in: identificador names it, nombre is its caption, valor whether it is used.</summary>
    Public Class filtro_busqueda_json
        Public Property identificador As String = ""
        Public Property nombre As String = ""
        Public Property valor As Boolean
    End Class

    ''' <summary>The SQL of each field a search can look in, by its identificador.</summary>
    Private Shared ReadOnly CamposBusqueda As New Dictionary(Of String, String) From {
        {"apellido", "e.apellido"}, {"nombre", "e.nombre"}, {"nro_documento", "CAST(e.nro_documento AS CHAR)"},
        {"cuil", "e.cuil"}, {"legajo", "c.legajo"}, {"domicilio", "e.domicilio"}}

    ''' <summary>
    ''' The clients each of whose words of texto is found in one of the fields of filtros (apellido, nombre,
    ''' document and CUIL when Nothing); those de baja too when conBajas; only those of the category
    ''' categoriaId unless it is 0.
    ''' </summary>
    Public Shared Function FillListByBusqueda(conn As MySqlConnection, texto As String, conBajas As Boolean, categoriaId As Integer,
                                              filtros As List(Of filtro_busqueda_json)) As List(Of cliente)
        Dim ids = If(filtros Is Nothing, {"apellido", "nombre", "nro_documento", "cuil"}.ToList, filtros.Select(Function(f) f.identificador).ToList)
        Dim campos = ids.Where(Function(c) CamposBusqueda.ContainsKey(c)).Select(Function(c) CamposBusqueda(c)).ToList
        Dim valores As New List(Of Object) From {conBajas, categoriaId}
        Dim sql = "SELECT e.*, c.* FROM cliente c JOIN entidad e ON e.id=c.entidad_id WHERE (@p0 OR e.baja=0)" &
                  " AND (@p1=0 OR EXISTS (SELECT 1 FROM cliente_cliente_cat cc WHERE cc.cliente_id=c.entidad_id AND cc.cliente_categoria_id=@p1))"
        For Each palabra In texto.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            valores.Add("%" & palabra & "%")
            Dim p = "@p" & (valores.Count - 1)
            sql &= " AND (" & If(campos.Any, String.Join(" OR ", campos.Select(Function(c) c & " LIKE " & p)), "FALSE") & ")"
        Next
        Return Lista(Of cliente)(conn, sql & " ORDER BY e.apellido, e.nombre", valores.ToArray)
    End Function

    ''' <summary>Inserts the person when it is new (else updates it), then its cliente row; returns the id.</summary>
    Public Shadows Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        If id = 0 Then MyBase.Insert(conn, trn) Else MyBase.Update(conn, trn)
        entidad_id = id
        Insertar(conn, trn, "cliente", Me, ColumnasCliente)
        EstadoFila_cliente = "U"
        Return id
    End Function

    ''' <summary>Updates the person and its cliente row.</summary>
    Public Shadows Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        MyBase.Update(conn, trn)
        Actualizar(conn, trn, "cliente", Me, ColumnasCliente, "entidad_id")
    End Sub

    Public Property lista_precio_id As Integer

    Private _Dato_Crediticio As dato_crediticio
    ''' <summary>The client's credit data, read on first use.</summary>
    Public Property Dato_Crediticio As dato_crediticio
        Get
            If _Dato_Crediticio Is Nothing Then _Dato_Crediticio = dato_crediticio.FillByEntidad(id, ClsVariablesSesion.Instancia.getConn)
            Return _Dato_Crediticio
        End Get
        Set(value As dato_crediticio)
            _Dato_Crediticio = value
        End Set
    End Property

    ''' <summary>The client as a person: itself.</summary>
    Public ReadOnly Property Entidad As entidad
        Get
            Return Me
        End Get
    End Property

    Private _UsuarioWeb As usuario
    ''' <summary>The client's self-service user, keyed like the client: its person as stored, with entidad_id 0 when it has no usuario row.</summary>
    Public Property UsuarioWeb As usuario
        Get
            If _UsuarioWeb Is Nothing Then
                _UsuarioWeb = New usuario
                Llenar(_UsuarioWeb, ClsVariablesSesion.Instancia.getConn, "SELECT * FROM entidad WHERE id=@p0", id)
                _UsuarioWeb.FillByUsuario(id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _UsuarioWeb
        End Get
        Set(value As usuario)
            _UsuarioWeb = value
        End Set
    End Property

    Private _lstUsuarioAutogestion As List(Of usuario)
    ''' <summary>The client's self-service users.</summary>
    Public Property lstUsuarioAutogestion As List(Of usuario)
        Get
            If _lstUsuarioAutogestion Is Nothing Then
                _lstUsuarioAutogestion = Lista(Of usuario)(ClsVariablesSesion.Instancia.getConn,
                    "SELECT e.*, u.* FROM usuario u JOIN entidad e ON e.id=u.entidad_id WHERE u.entidad_id=@p0 AND u.sistema LIKE '%AUTOGESTION%'", id)
            End If
            Return _lstUsuarioAutogestion
        End Get
        Set(value As List(Of usuario))
            _lstUsuarioAutogestion = value
        End Set
    End Property

    ''' <summary>Extra attributes of the client (its membership fee, ...), kept as JSON.</summary>
    Public Property adicionales As String = "{}"
    ''' <summary>When the cliente row last changed (kept by the database).</summary>
    Public Property update_at As Date = SinFecha

    ''' <summary>The extra attribute that holds the client's membership fee.</summary>
    Public Shared ReadOnly Property vNombreAdicCuota As String = "IMPORTE_CUOTA"
    Private Const SqlCuota As String = "COALESCE(CAST(JSON_VALUE(c.adicionales, '$.IMPORTE_CUOTA') AS DECIMAL(14,2)), 0)"

    Public Sub setAdicional(clave As String, valor As Object)
        Dim j = Newtonsoft.Json.Linq.JObject.Parse(If(String.IsNullOrWhiteSpace(adicionales), "{}", adicionales))
        j(clave) = Newtonsoft.Json.Linq.JToken.FromObject(valor)
        adicionales = j.ToString(Newtonsoft.Json.Formatting.None)
    End Sub

    ''' <summary>The client's membership fee; 0 when it has none.</summary>
    Public ReadOnly Property vImporteCuota As Decimal
        Get
            Dim v = Newtonsoft.Json.Linq.JObject.Parse(If(String.IsNullOrWhiteSpace(adicionales), "{}", adicionales))(vNombreAdicCuota)
            Return If(v Is Nothing OrElse v.Type = Newtonsoft.Json.Linq.JTokenType.Null, 0D, v.ToObject(Of Decimal))
        End Get
    End Property

    ''' <summary>
    ''' The clients of the category (any when 0) whose fee is importeCuota (any when Nothing); those de baja
    ''' only when conBajas, those with no fee (0) only when conCuotaCero.
    ''' </summary>
    Public Shared Function FillListByCategoriaCuota(conn As MySqlConnection, categoriaId As Integer, importeCuota As Decimal?,
                                                    conBajas As Boolean, conCuotaCero As Boolean) As List(Of cliente)
        Return Lista(Of cliente)(conn, "SELECT e.*, c.* FROM cliente c JOIN entidad e ON e.id=c.entidad_id WHERE (@p0 OR e.baja=0)" &
            " AND (@p1=0 OR EXISTS (SELECT 1 FROM cliente_cliente_cat cc WHERE cc.cliente_id=c.entidad_id AND cc.cliente_categoria_id=@p1))" &
            " AND (@p2 IS NULL OR " & SqlCuota & "=@p2) AND (@p3 OR " & SqlCuota & "<>0) ORDER BY e.apellido, e.nombre",
            conBajas, categoriaId, importeCuota, conCuotaCero)
    End Function

    ''' <summary>The different fees the clients have, lowest first; only of those not de baja when soloActivos.</summary>
    Public Shared Function FillListImportesCuota(conn As MySqlConnection, soloActivos As Boolean) As List(Of Decimal)
        Return Tabla(conn, "SELECT DISTINCT " & SqlCuota & " AS cuota FROM cliente c JOIN entidad e ON e.id=c.entidad_id" &
                     " WHERE (NOT @p0 OR e.baja=0) ORDER BY cuota", soloActivos).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))).ToList
    End Function

    ''' <summary>
    ''' The members' register: those who joined (altas), left (bajas) or whose row changed (modificaciones)
    ''' between desde and hasta, both days included, as the flags ask.
    ''' </summary>
    Public Shared Function getPadronSocios(desde As Date, hasta As Date, altas As Boolean, bajas As Boolean, modificaciones As Boolean) As List(Of cliente)
        Return Lista(Of cliente)(ClsVariablesSesion.Instancia.getConn, "SELECT e.*, c.* FROM cliente c JOIN entidad e ON e.id=c.entidad_id WHERE" &
            " (@p2 AND c.fecha_alta>=@p0 AND c.fecha_alta<@p1) OR (@p3 AND e.baja=1 AND e.fecha_baja>=@p0 AND e.fecha_baja<@p1)" &
            " OR (@p4 AND c.update_at>=@p0 AND c.update_at<@p1) ORDER BY e.apellido, e.nombre",
            desde.Date, hasta.Date.AddDays(1), altas, bajas, modificaciones)
    End Function

    ''' <summary>The member's category in the INAES files: 2 for ADHERENTE, else 1 (activo).</summary>
    Public ReadOnly Property vIdCategoriaSocioInnaes As Integer
        Get
            Dim cat = lst_ClienteClienteCat.FirstOrDefault
            Return If(cat IsNot Nothing AndAlso cat.Cliente_categoria.categoria.ToUpper = "ADHERENTE", 2, 1)
        End Get
    End Property

    ''' <summary>The description of the member's characteristic of that type; "" when it has none.</summary>
    Private Function CaracteristicaDeTipo(tipo As String) As String
        Dim car = lstEntidadCaracteristica.Find(Function(x) x.Caracteristica.tipo = tipo)
        Return If(car Is Nothing, "", car.vCaracteristica)
    End Function

    Public ReadOnly Property vCaracteristicaJurisdiccionSocio As String
        Get
            Return CaracteristicaDeTipo("CLIENTE.JURISDICCION")
        End Get
    End Property

    Public ReadOnly Property vCaracteristicaRiesgo As String
        Get
            Return CaracteristicaDeTipo("CLIENTE.RIESGO")
        End Get
    End Property

    Public ReadOnly Property vCaracteristicaPEP As String
        Get
            Return CaracteristicaDeTipo("CLIENTE.PEP")
        End Get
    End Property

    Public ReadOnly Property vCaracteristicaRepet As String
        Get
            Return CaracteristicaDeTipo("CLIENTE.REPET")
        End Get
    End Property

    ''' <summary>The INAES code of the member's locality; "" when it has none.</summary>
    Public ReadOnly Property vIdLocInaes As String
        Get
            Return If(localidad_id = 0, "", Localidad.vCodLocInaesAdic)
        End Get
    End Property

    ''' <summary>The first phone number; "" when it has none.</summary>
    Public ReadOnly Property v_FirstTelefono As String
        Get
            Dim t = lst_Telefono.FirstOrDefault(Function(x) x.EstadoFila <> "D")
            Return If(t Is Nothing, "", Trim(t.cod_area & " " & t.numero))
        End Get
    End Property

    Private Shared Function Fecha(d As Date) As String
        Return If(d <= SinFecha, "", d.ToString("dd/MM/yyyy"))
    End Function

    Public ReadOnly Property vFechaIngreso As String
        Get
            Return Fecha(fecha_alta)
        End Get
    End Property

    Public ReadOnly Property vFechaEgreso As String
        Get
            Return If(baja, Fecha(fecha_baja), "")
        End Get
    End Property

    Public ReadOnly Property vFechaActualizacion As String
        Get
            Return Fecha(update_at)
        End Get
    End Property

    Private _lst_ClienteUsuarioSucursal As List(Of cliente_usuario_sucursal)
    ''' <summary>The users who serve the client, by branch and role.</summary>
    Public Property lst_ClienteUsuarioSucursal As List(Of cliente_usuario_sucursal)
        Get
            If _lst_ClienteUsuarioSucursal Is Nothing Then _lst_ClienteUsuarioSucursal = cliente_usuario_sucursal.FillListByCliente(id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_ClienteUsuarioSucursal
        End Get
        Set(value As List(Of cliente_usuario_sucursal))
            _lst_ClienteUsuarioSucursal = value
        End Set
    End Property

    ''' <summary>The ids of the clients not de baja.</summary>
    Public Shared Function FillListIdsActivos(conn As MySqlConnection) As List(Of Integer)
        Return Tabla(conn, "SELECT c.entidad_id FROM cliente c JOIN entidad e ON e.id=c.entidad_id WHERE e.baja=0 ORDER BY e.apellido, e.nombre").
            Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList
    End Function

    ''' <summary>The ids of the clients whose document number is one of those.</summary>
    Public Shared Function FillListIdsByDocumentos(documentos As List(Of Long), conn As MySqlConnection) As List(Of Integer)
        Return Tabla(conn, "SELECT c.entidad_id FROM cliente c JOIN entidad e ON e.id=c.entidad_id WHERE e.nro_documento > 0 AND FIND_IN_SET(e.nro_documento, @p0)" &
                     " ORDER BY e.apellido, e.nombre", String.Join(",", documentos)).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList
    End Function

    ''' <summary>
    ''' The date each of those clients (ids) celebrates by the rule: CUMPLEANIOS (birth), ANIVERSARIO (wedding),
    ''' PROFESION or OCUPACION (the day of their profession or occupation); only those who have one.
    ''' </summary>
    Public Shared Function FillFechasCelebracion(ids As List(Of Integer), regla As String, conn As MySqlConnection) As Dictionary(Of Integer, Date)
        Dim columna = New Dictionary(Of String, String) From {{"CUMPLEANIOS", "e.fecha_nacimiento"}, {"ANIVERSARIO", "c.fecha_casamiento"},
                                                             {"PROFESION", "p.fecha_celebracion"}, {"OCUPACION", "o.fecha_celebracion"}}(regla)
        Return Tabla(conn, "SELECT c.entidad_id, " & columna & " FROM cliente c JOIN entidad e ON e.id=c.entidad_id" &
                     " LEFT JOIN profesion p ON p.id=c.profesion_id LEFT JOIN ocupacion o ON o.id=c.ocupacion_id" &
                     " WHERE FIND_IN_SET(c.entidad_id, @p0) AND " & columna & " > @p1", String.Join(",", ids), SinFecha).
            Rows.Cast(Of DataRow).ToDictionary(Function(r) CInt(r(0)), Function(r) CDate(r(1)))
    End Function

    ' The associate card (FrmAsociado).
    Public Property profesion_id As Integer
    Public Property ocupacion_id As Integer
    Public Property estado_id As Integer
    Public Property exdomicilio As String = ""
    ''' <summary>False when the year of fecha_nacimiento is not known (only the birthday is).</summary>
    Public Property tieneanio As Boolean = True
    Public Property tienetelefono As Boolean
    Public Property tienemail As Boolean
    ''' <summary>From when the client is blocked; 1900-01-01 when it is not.</summary>
    Public Property fecha_bloqueo As Date = SinFecha
    Public Property condicion_iva_id As Integer
    ''' <summary>Its condition in Ingresos Brutos.</summary>
    Public Property iibb As String = ""
    ''' <summary>The branch the client belongs to.</summary>
    Public Property sucursal_id As Integer
    ''' <summary>What the client values (loyalty tab).</summary>
    Public Property valora As String = ""

    Public ReadOnly Property vTieneFechaBloqueo As Boolean
        Get
            Return fecha_bloqueo > SinFecha
        End Get
    End Property

    ''' <summary>The client's first category link (not to delete); a new one with no category when it has none.</summary>
    Public ReadOnly Property vPrimerCliCategoria As cliente_cliente_cat
        Get
            Return If(lst_ClienteClienteCat.FirstOrDefault(Function(c) c.EstadoFila <> "D"), New cliente_cliente_cat)
        End Get
    End Property

    ''' <summary>The properties a client must have, named in the parametro row CLIENTE CAMPOS OBLIGATORIOS (comma separated).</summary>
    Public Shared Function ValidaPropiedadObligatoria(nombre As String) As Boolean
        Dim lista = parametro.GetValor("CLIENTE CAMPOS OBLIGATORIOS", "apellido",
            "Datos obligatorios del cliente, separados por coma: apellido, nombre, cuitOdni, domicilio, fecha_nacimiento, v_cumpleanios, v_telefonos, v_emails, Categoria")
        Return lista.Split(","c).Any(Function(x) String.Equals(x.Trim, nombre, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>Whether another client (not id) has that legajo.</summary>
    Public Shared Function NroLegajoRepetido(legajo As String, id As Integer) As Boolean
        Return CInt(Escalar(ClsVariablesSesion.Instancia.getConn, "SELECT COUNT(*) FROM cliente WHERE legajo=@p0 AND entidad_id<>@p1", legajo, id)) > 0
    End Function

    ''' <summary>The number after the highest legajo number of the clients whose legajo starts with prefijo (its first largoPrefijo characters).</summary>
    Public Function ReturnLastNroLegajo(largoPrefijo As Integer, prefijo As String) As Integer
        Dim ultimo = Escalar(ClsVariablesSesion.Instancia.getConn, "SELECT MAX(CAST(SUBSTRING(legajo, @p0 + 1) AS UNSIGNED)) FROM cliente" &
                             " WHERE LEFT(legajo, @p0)=@p1 AND SUBSTRING(legajo, @p0 + 1) REGEXP '^[0-9]+$'", largoPrefijo, If(prefijo, ""))
        Return If(ultimo Is Nothing OrElse IsDBNull(ultimo), 0, CInt(ultimo)) + 1
    End Function

    ' Work data, kept in adicionales.
    Public Shared ReadOnly Property vNombreAdicAntiguedad As String = "TRABAJO_ANTIGUEDAD"
    Public Shared ReadOnly Property vNombreAdicTrabajoSector As String = "TRABAJO_SECTOR"
    Public Shared ReadOnly Property vNombreAdicTrabajoOficina As String = "TRABAJO_OFICINA"
    Public Shared ReadOnly Property vNombreAdicTrabajoLocalidadId As String = "TRABAJO_LOCALIDAD_ID"

    Public ReadOnly Property vAdicTrabajoSector As String
        Get
            Return AdicionalTexto(adicionales, vNombreAdicTrabajoSector)
        End Get
    End Property

    Public ReadOnly Property vAdicTrabajoOficina As String
        Get
            Return AdicionalTexto(adicionales, vNombreAdicTrabajoOficina)
        End Get
    End Property

    ''' <summary>The years at work the user typed; 0 when none.</summary>
    Public ReadOnly Property vAdicTrabajoAntiguedad As Integer
        Get
            Return CInt(Val(AdicionalTexto(adicionales, vNombreAdicAntiguedad)))
        End Get
    End Property

    ''' <summary>The years at work: those typed, else those since the date of hire (0 without one).</summary>
    Public ReadOnly Property vAntiguedadLaboral As Integer
        Get
            If vAdicTrabajoAntiguedad > 0 Then Return vAdicTrabajoAntiguedad
            Dim desde = Dato_Crediticio.fecha_ingreso
            If desde <= SinFecha Then Return 0
            Dim hoy = ClsVariablesSesion.Instancia.FechaHoy
            Return Math.Max(0, hoy.Year - desde.Year - If(hoy.DayOfYear < desde.DayOfYear, 1, 0))
        End Get
    End Property

    Public ReadOnly Property vAdicTrabajoLocalidadId As Integer
        Get
            Return CInt(Val(AdicionalTexto(adicionales, vNombreAdicTrabajoLocalidadId)))
        End Get
    End Property

    Public ReadOnly Property vAdicTrabajoLocalidad As localidad
        Get
            Dim l As New localidad
            l.FillBylocalidad(vAdicTrabajoLocalidadId, ClsVariablesSesion.Instancia.getConn)
            Return l
        End Get
    End Property

    Private _ClienteNutricional As cliente_nutricional
    ''' <summary>The client's nutrition data, read on first use; a new one when it has none.</summary>
    Public Property ClienteNutricional As cliente_nutricional
        Get
            If _ClienteNutricional Is Nothing Then _ClienteNutricional = cliente_nutricional.FillByCliente(Me, ClsVariablesSesion.Instancia.getConn)
            Return _ClienteNutricional
        End Get
        Set(value As cliente_nutricional)
            _ClienteNutricional = value
        End Set
    End Property

    Private _lst_Intolerancias As List(Of cliente_intolerancias)
    Public Property lst_Intolerancias As List(Of cliente_intolerancias)
        Get
            If _lst_Intolerancias Is Nothing Then _lst_Intolerancias = cliente_intolerancias.FillListByCliente(id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_Intolerancias
        End Get
        Set(value As List(Of cliente_intolerancias))
            _lst_Intolerancias = value
        End Set
    End Property

    Private _lst_Motivacion As List(Of motivacion)
    ''' <summary>The sources through which the client came (loyalty tab).</summary>
    Public Property lst_Motivacion As List(Of motivacion)
        Get
            If _lst_Motivacion Is Nothing Then _lst_Motivacion = motivacion.FillListByEntidad(id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_Motivacion
        End Get
        Set(value As List(Of motivacion))
            _lst_Motivacion = value
        End Set
    End Property

    Private _lst_ClienteHobbie As List(Of cliente_hobbie)
    Public Property lst_ClienteHobbie As List(Of cliente_hobbie)
        Get
            If _lst_ClienteHobbie Is Nothing Then _lst_ClienteHobbie = cliente_hobbie.FillListByCliente(id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_ClienteHobbie
        End Get
        Set(value As List(Of cliente_hobbie))
            _lst_ClienteHobbie = value
        End Set
    End Property

    ''' <summary>Writes, within trn, the credit and nutrition data when they were read (a screen showed them).</summary>
    Public Sub PersistirDatosLeidos(conn As MySqlConnection, trn As MySqlTransaction)
        If _Dato_Crediticio IsNot Nothing Then
            _Dato_Crediticio.entidad_id = id
            _Dato_Crediticio.InsertUpdate(conn, trn)
        End If
        If _ClienteNutricional IsNot Nothing Then
            _ClienteNutricional.cliente_id = id
            _ClienteNutricional.InsertUpdate(conn, trn)
        End If
    End Sub
End Class
