''' <summary>
''' A client as the duplicate-client screen sees it: the active clients that share its name, DNI or CUIL, the
''' flags the screen sets on it, and the moving of another client's rows to it.
''' </summary>
Public Class cliente_duplicado
    Inherits cliente

    Private Const ColumnasDuplicado As String = "profesion_id,ocupacion_id,estado_id,exdomicilio,personalidad,tieneanio,tienetelefono,tienemail"

    ''' <summary>The SQL of what the clients of a group share, by criterion.</summary>
    Private Shared ReadOnly Claves As New Dictionary(Of String, String) From {
        {"NOMBRE", "TRIM(CONCAT(e.apellido,' ',e.nombre))"}, {"DNI", "e.nro_documento"}, {"CUIL", "e.cuil"}}

    Private Const Consulta As String = "SELECT e.*, c.* FROM cliente c JOIN entidad e ON e.id=c.entidad_id WHERE "

    ''' <summary>The table and client column of the rows each key of Traspasar moves; a table not in the database is skipped.</summary>
    Private Shared ReadOnly Traspasos As New Dictionary(Of String, String()) From {
        {"FACTURAS", {"comprobante", "entidad_id"}}, {"ORDENES", {"orden", "cliente_id"}}, {"RECIBOS", {"comprobante", "entidad_id"}},
        {"SALUTACION_LINEAS", {"salutacion_linea", "cliente_id"}}, {"COMUNICACIONES", {"comunicacion", "cliente_id"}},
        {"COMUNICACION_LINEAS", {"comunicacion_linea", "cliente_id"}}, {"LIBROS_DIARIOS", {"libro_diario", "cliente_id"}},
        {"REMITOS", {"remito", "cliente_id"}}, {"SUCURSALES", {"cliente_sucursal", "cliente_id"}}, {"TAREAS", {"tarea", "cliente_id"}},
        {"VEHICULOS", {"vehiculo", "cliente_id"}}, {"PRESUPUESTOS", {"presupuesto", "cliente_id"}}, {"TRAMITES", {"tramite", "cliente_id"}},
        {"CATEGORIAS_DE_CLIENTE", {"cliente_cliente_cat", "cliente_id"}}, {"PROMOCION_LINEAS", {"promocion_linea", "cliente_id"}},
        {"CLIENTE_HOBBIES", {"cliente_hobbie", "cliente_id"}}, {"DATOS_CREDITICIOS", {"dato_crediticio", "entidad_id"}},
        {"MOTIVACIONES", {"motivacion", "entidad_id"}}, {"PUNTOS", {"punto", "cliente_id"}}, {"AUDITORIAS", {"auditoria", "entidad_id"}},
        {"FUENTES", {"fuente", "entidad_id"}}}

    Public Property v_dupl_preferido As Boolean
    Public Property v_dupl_reemplazar As Boolean
    ''' <summary>The client's operations; counted once communications exist, 0 until then.</summary>
    Public Property v_cant_comunicaciones As Integer

    Public Property personalidad As String = ""

    Private _Profesion As profesion
    Public Property Profesion As profesion
        Get
            If _Profesion Is Nothing OrElse _Profesion.id <> profesion_id Then
                _Profesion = If(ClsEnumerados.Instancia.Profesiones.Find(Function(p) p.id = profesion_id), New profesion)
            End If
            Return _Profesion
        End Get
        Set(value As profesion)
            _Profesion = value
        End Set
    End Property

    Private _Ocupacion As ocupacion
    Public Property Ocupacion As ocupacion
        Get
            If _Ocupacion Is Nothing OrElse _Ocupacion.id <> ocupacion_id Then
                _Ocupacion = If(ClsEnumerados.Instancia.Ocupaciones.Find(Function(o) o.id = ocupacion_id), New ocupacion)
            End If
            Return _Ocupacion
        End Get
        Set(value As ocupacion)
            _Ocupacion = value
        End Set
    End Property

    Private _Estado As estado
    Public Property Estado As estado
        Get
            If _Estado Is Nothing OrElse _Estado.id <> estado_id Then
                _Estado = New estado
                Llenar(_Estado, ClsVariablesSesion.Instancia.getConn, "SELECT * FROM estado WHERE id=@p0", estado_id)
            End If
            Return _Estado
        End Get
        Set(value As estado)
            _Estado = value
        End Set
    End Property

    Public ReadOnly Property v_Ciudad As String
        Get
            Return vLocalidad
        End Get
    End Property

    Public ReadOnly Property ProfesionNombre As String
        Get
            Return Profesion.profesion
        End Get
    End Property

    Public ReadOnly Property v_ocupacion As String
        Get
            Return Ocupacion.ocupacion
        End Get
    End Property

    Public ReadOnly Property v_EstadoDescripcion As String
        Get
            Return Estado.estado
        End Get
    End Property

    Public ReadOnly Property v_telefonos As String
        Get
            Return v_telefonosLinea
        End Get
    End Property

    ''' <summary>Each link as its kind and the person at its other end.</summary>
    Public ReadOnly Property v_Vinculos As String
        Get
            Return String.Join("; ", lst_Relacion.Where(Function(r) r.EstadoFila <> "D").
                Select(Function(r) r.relacion & ": " & If(r.entidad_id_Origen = id, r.Entidad_destino, r.Entidad_origen).AyN))
        End Get
    End Property

    Private _lstDuplicados As List(Of cliente_duplicado)
    Private _criterioDuplicados As String
    ''' <summary>The active clients that share with this one what criterio names; read again when set to Nothing or asked by another criterion.</summary>
    Public Property v_lst_Duplicados(criterio As String) As List(Of cliente_duplicado)
        Get
            If _lstDuplicados Is Nothing OrElse _criterioDuplicados <> criterio Then
                Dim k = Claves(criterio)
                _lstDuplicados = Lista(Of cliente_duplicado)(ClsVariablesSesion.Instancia.getConn,
                    Consulta & "e.baja=0 AND " & k & "=(SELECT " & k & " FROM entidad e WHERE e.id=@p0) ORDER BY e.id", id)
                _criterioDuplicados = criterio
            End If
            Return _lstDuplicados
        End Get
        Set(value As List(Of cliente_duplicado))
            _lstDuplicados = value
            _criterioDuplicados = criterio
        End Set
    End Property

    ''' <summary>
    ''' One client of each group of two or more active clients that share the name, DNI or CUIL (buscarPor);
    ''' groups with that field empty are left out when omitirVacios.
    ''' </summary>
    Public Shared Function FillListDuplicados(conn As MySqlConnection, buscarPor As String, omitirVacios As Boolean) As List(Of cliente_duplicado)
        Dim k = Claves(buscarPor)
        Return Lista(Of cliente_duplicado)(conn, Consulta & "c.entidad_id IN (SELECT MIN(c.entidad_id) FROM cliente c JOIN entidad e ON e.id=c.entidad_id" &
            " WHERE e.baja=0" & If(omitirVacios, " AND " & k & "<>''", "") & " GROUP BY " & k & " HAVING COUNT(*)>1)")
    End Function

    ''' <summary>Moves the rows that clave names from the client idOrigen to this one.</summary>
    Public Sub Traspasar(clave As String, idOrigen As Integer, conn As MySqlConnection, trn As MySqlTransaction)
        Dim t = Traspasos(clave)
        If CInt(Escalar(conn, "SELECT COUNT(*) FROM information_schema.tables WHERE table_schema=DATABASE() AND table_name=@p0", t(0))) = 0 Then Return
        Ejecutar(conn, trn, "UPDATE " & t(0) & " SET " & t(1) & "=@p0 WHERE " & t(1) & "=@p1", id, idOrigen)
    End Sub

    ''' <summary>Updates the person and its cliente row, with what this screen copies.</summary>
    Public Shadows Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        MyBase.Update(conn, trn)
        Actualizar(conn, trn, "cliente", Me, ColumnasDuplicado, "entidad_id")
    End Sub
End Class
