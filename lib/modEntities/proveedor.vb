''' <summary>A supplier (table proveedor): a person (entidad) with its trade data; baja 1900-01-01 means active.</summary>
Public Class proveedor
    ''' <summary>
    ''' Columns written by Insert and Update. Insert copies entidad_id from Entidad before writing.
    ''' </summary>
    Private Const Columnas As String = "entidad_id,razon_social,fnombre,legajo,codigo,condicioniva,condimpgan,cupo,direccion_empresa,baja"
    ''' <summary>
    ''' Base query for FillListByFilter. It joins the person so filters can test surname, name and
    ''' CUIT, and the trailing space lets WHERE follow directly.
    ''' </summary>
    Private Const Consulta As String = "SELECT p.* FROM proveedor p JOIN entidad e ON e.id=p.entidad_id "

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property razon_social As String = ""
    Public Property fnombre As String = ""
    Public Property legajo As Integer
    Public Property codigo As String = ""
    Public Property condicioniva As String = ""
    Public Property condimpgan As String = ""
    Public Property cupo As Decimal
    Public Property direccion_empresa As String = ""
    Public Property baja As Date = New Date(1900, 1, 1)

    Private _Entidad As entidad
    Public Property Entidad As entidad
        Get
            ' With entidad_id 0, a blank entidad is created and cached, so Insert and InsertUpdate
            ' see Entidad.id = 0 and insert the person first. The cache is not refreshed if
            ' entidad_id changes later.
            If _Entidad Is Nothing Then
                _Entidad = New entidad
                If entidad_id > 0 Then _Entidad.FillByentidad(entidad_id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Entidad
        End Get
        Set(value As entidad)
            _Entidad = value
            ' A person with id 0 is cached but entidad_id is left unchanged; Insert and
            ' InsertUpdate copy the id once the person has been inserted.
            If value IsNot Nothing AndAlso value.id > 0 Then entidad_id = value.id
        End Set
    End Property

    Public ReadOnly Property ApellidoProv As String
        Get
            Return Entidad.apellido
        End Get
    End Property

    Public ReadOnly Property NombreProv As String
        Get
            Return Entidad.nombre
        End Get
    End Property

    Public ReadOnly Property v_domicilio As String
        Get
            Return Entidad.domicilio
        End Get
    End Property

    Public ReadOnly Property vProvincia As String
        Get
            ' A person with no locality gives "", and in that case Localidad is never read.
            Return If(Entidad.localidad_id = 0, "", Entidad.Localidad.Provincia.nombre)
        End Get
    End Property

    Public ReadOnly Property cuil As String
        Get
            Return Entidad.cuil
        End Get
    End Property

    Private _lst_ProveedorProveedorCategoria As List(Of proveedor_proveedor_categoria)
    Public Property lst_ProveedorProveedorCategoria As List(Of proveedor_proveedor_categoria)
        Get
            ' This list, and the two below, are loaded once by the supplier's id on first read.
            ' Read before the supplier is inserted, they hold the rows for id 0 and stay cached.
            If _lst_ProveedorProveedorCategoria Is Nothing Then _lst_ProveedorProveedorCategoria = proveedor_proveedor_categoria.FillListByProveedor(id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_ProveedorProveedorCategoria
        End Get
        Set(value As List(Of proveedor_proveedor_categoria))
            _lst_ProveedorProveedorCategoria = value
        End Set
    End Property

    Private _lstProveedorMoneda As List(Of proveedor_moneda)
    Public Property lstProveedorMoneda As List(Of proveedor_moneda)
        Get
            If _lstProveedorMoneda Is Nothing Then _lstProveedorMoneda = proveedor_moneda.FillListByProveedor(id, ClsVariablesSesion.Instancia.getConn)
            Return _lstProveedorMoneda
        End Get
        Set(value As List(Of proveedor_moneda))
            _lstProveedorMoneda = value
        End Set
    End Property

    Private _lst_Cliente_Sucursal As List(Of cliente_sucursal)
    Public Property lst_Cliente_Sucursal As List(Of cliente_sucursal)
        Get
            If _lst_Cliente_Sucursal Is Nothing Then _lst_Cliente_Sucursal = cliente_sucursal.FillListByProveedor(id, ClsVariablesSesion.Instancia.getConn)
            Return _lst_Cliente_Sucursal
        End Get
        Set(value As List(Of cliente_sucursal))
            _lst_Cliente_Sucursal = value
        End Set
    End Property

    ''' <summary>The next free legajo: one more than the highest.</summary>
    Public Function ReturnLastNro() As Integer
        ' IFNULL makes an empty table give 1; a highest legajo of 57 gives 58. The value is only
        ' read, not reserved in the table.
        Return CInt(Escalar(ClsVariablesSesion.Instancia.getConn, "SELECT IFNULL(MAX(legajo),0)+1 FROM proveedor"))
    End Function

    Public Sub FillByproveedor(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT * FROM proveedor WHERE id=@p0", id)
    End Sub

    Public Shared Function FillList(conn As MySqlConnection) As List(Of proveedor)
        Return Lista(Of proveedor)(conn, "SELECT * FROM proveedor ORDER BY razon_social")
    End Function

    Public Shared Function FillListByEntidad(entidadId As Integer, conn As MySqlConnection) As List(Of proveedor)
        Return Lista(Of proveedor)(conn, "SELECT * FROM proveedor WHERE entidad_id=@p0", entidadId)
    End Function

    ''' <summary>
    ''' The suppliers whose razón social, fantasy name, surname and name hold every word of texto, whose surname, name
    ''' and CUIT contain the texts given and whose legajo is legajo ("" any); those de baja only when conBajas;
    ''' conciliado True/False keeps those with/without the characteristic PROVEEDOR CONCILIADO "SI", Nothing all.
    ''' </summary>
    Public Shared Function FillListByFilter(conn As MySqlConnection, texto As String, apellido As String, nombre As String,
                                            legajo As String, cuil As String, conBajas As Boolean, conciliado As Boolean?) As List(Of proveedor)
        ' Parameters @p0 to @p4 have fixed places, and each word of texto adds one at index
        ' valores.Count, which keeps placeholders and values aligned. An empty apellido, nombre or
        ' cuil becomes "%%", which matches any non-null value.
        Dim valores As New List(Of Object) From {"%" & apellido & "%", "%" & nombre & "%", legajo, "%" & cuil & "%", conBajas}
        ' @p2 = '' lets an empty legajo match every supplier. A true @p4 skips the test for baja
        ' 1900-01-01 (active only).
        Dim sql = Consulta & "WHERE e.apellido LIKE @p0 AND e.nombre LIKE @p1 AND (@p2='' OR p.legajo=@p2) AND e.cuil LIKE @p3 AND (@p4 OR p.baja='1900-01-01')"
        ' Nothing is treated as "", and repeated spaces give no empty words. For example, "acme
        ' sur" adds two tests, @p5 "%acme%" and @p6 "%sur%", and both must match the joined names.
        For Each palabra In If(texto, "").Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            sql &= " AND CONCAT_WS(' ', p.razon_social, p.fnombre, e.apellido, e.nombre) LIKE @p" & valores.Count
            valores.Add("%" & palabra & "%")
        Next
        If conciliado.HasValue Then
            ' True keeps suppliers whose person has a characteristic of tipo PROVEEDOR CONCILIADO
            ' with descripcion SI. False keeps every other supplier, including those with no
            ' characteristic of that tipo.
            sql &= If(conciliado.Value, " AND", " AND NOT") & " EXISTS (SELECT 1 FROM entidad_caracteristica ec JOIN caracteristica c ON c.id=ec.caracteristica_id" &
                   " WHERE ec.entidad_id=p.entidad_id AND c.tipo='PROVEEDOR CONCILIADO' AND c.descripcion='SI')"
        End If
        Return Lista(Of proveedor)(conn, sql & " ORDER BY p.razon_social", valores.ToArray)
    End Function

    ''' <summary>Whether other records hang from the supplier (its branches, payments into its accounts), so that it cannot be deleted.</summary>
    Public Function TieneMovimientos(conn As MySqlConnection) As Boolean
        ' The two counts are added in SQL. Branches are matched by the supplier's id, and payments
        ' by the accounts of its person, so both id and entidad_id must be loaded.
        Return CInt(Escalar(conn, "SELECT (SELECT COUNT(*) FROM cliente_sucursal WHERE proveedor_id=@p0) + (SELECT COUNT(*) FROM pago_prov_cuenta pp" &
                                  " JOIN entidad_cuenta ec ON ec.id=pp.entidad_cuenta_id WHERE ec.entidad_id=@p1)", id, entidad_id)) > 0
    End Function

    ''' <summary>Inserts the supplier, and first its person when that is new; returns the supplier's id.</summary>
    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        ' Reading Entidad may create a blank person, which is inserted here; an existing person is
        ' not updated by Insert.
        If Entidad.id = 0 Then Entidad.Insert(conn, trn)
        entidad_id = Entidad.id
        ' entidad_id has to be set before Insertar runs, because it is among the columns written.
        id = Insertar(conn, trn, "proveedor", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "proveedor", Me, Columnas)
    End Sub

    ''' <summary>Deletes the supplier with its categories and currencies; its person stays.</summary>
    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        ' Category and currency rows go first, then the supplier, all in the caller's transaction.
        ' Branch and payment rows are not removed here; TieneMovimientos reports whether any
        ' exist.
        Ejecutar(conn, trn, "DELETE FROM proveedor_proveedor_categoria WHERE proveedor_id=@p0", id)
        Ejecutar(conn, trn, "DELETE FROM proveedor_moneda WHERE proveedor_id=@p0", id)
        Ejecutar(conn, trn, "DELETE FROM proveedor WHERE id=@p0", id)
    End Sub

    ''' <summary>Saves the person and the supplier: inserts what is new, updates what exists.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        ' The person is saved first so its id is known, then id 0 chooses insert over update for
        ' the supplier. Insert's own check then finds Entidad.id nonzero and does not insert the
        ' person again.
        If Entidad.id = 0 Then Entidad.Insert(conn, trn) Else Entidad.Update(conn, trn)
        entidad_id = Entidad.id
        If id = 0 Then Insert(conn, trn) Else Update(conn, trn)
    End Sub
End Class
