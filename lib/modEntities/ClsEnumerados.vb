''' <summary>The lookup lists of the program, each read from the database on first use and kept; set one to Nothing to read it again.</summary>
Public Class ClsEnumerados
    Public Enum Acceso
        Todos
        Usuario
        Publico
        Pertenece
        Sistema
        BaseDeDatos
    End Enum

    Private Shared _Instancia As ClsEnumerados
    ''' <summary>
    ''' Created on first read. Assigning Nothing drops every cached list at once, because the next
    ''' read builds a fresh object whose dictionaries and fields start empty. This is the only way
    ''' to reload the lists served by Valores, since those properties have no setter.
    ''' </summary>
    Public Shared Property Instancia As ClsEnumerados
        Get
            If _Instancia Is Nothing Then _Instancia = New ClsEnumerados
            Return _Instancia
        End Get
        Set(value As ClsEnumerados)
            _Instancia = value
        End Set
    End Property

    ''' <summary>
    ''' Cache of the enumerado lists, keyed by the list name as passed to Valores. The default
    ''' comparer is case-sensitive, so "SEXO" and "sexo" would be separate entries and separate
    ''' queries.
    ''' </summary>
    Private ReadOnly listas As New Dictionary(Of String, List(Of String))

    ''' <summary>The values of one list of table enumerado, in their order.</summary>
    Private Function Valores(lista As String) As List(Of String)
        ' The query runs only when the name is absent. After that, the same List object is
        ' returned to every caller, so a caller that adds or removes items changes what all other
        ' callers see.
        If Not listas.ContainsKey(lista) Then
            ' @p0 carries the list name. Rows come sorted by orden and, on equal orden, by valor,
            ' and only the first column is kept, as text.
            listas(lista) = Tabla(ClsVariablesSesion.Instancia.getConn, "SELECT valor FROM enumerado WHERE lista=@p0 ORDER BY orden, valor", lista).
                Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList
        End If
        Return listas(lista)
    End Function

    Public ReadOnly Property lst_Relacion As List(Of String)
        Get
            ' The name must match enumerado.lista exactly. A name with no rows gives an empty list
            ' that is cached as well, so rows added later are not seen until Instancia is
            ' replaced.
            Return Valores("RELACION")
        End Get
    End Property

    Public ReadOnly Property lst_Sexo As List(Of String)
        Get
            Return Valores("SEXO")
        End Get
    End Property

    Public ReadOnly Property lst_Tipo_Doc As List(Of String)
        Get
            Return Valores("TIPO_DOC")
        End Get
    End Property

    Public ReadOnly Property lst_Estado_Civil As List(Of String)
        Get
            Return Valores("ESTADO_CIVIL")
        End Get
    End Property

    Public ReadOnly Property lst_CondicionIVA As List(Of String)
        Get
            Return Valores("CONDICION_IVA")
        End Get
    End Property

    ''' <summary>
    ''' Here and in the object lists below, the backing field also serves as the loaded flag:
    ''' Nothing means not yet read. The setter lets a screen hand in a list it already holds, or
    ''' clear the field to force a reload.
    ''' </summary>
    Private _Paises As List(Of pais)
    Public Property Paises As List(Of pais)
        Get
            ' Sorting is done by the query, by name.
            If _Paises Is Nothing Then _Paises = Lista(Of pais)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM pais ORDER BY nombre")
            Return _Paises
        End Get
        Set(value As List(Of pais))
            _Paises = value
        End Set
    End Property
    Private _Profesiones As List(Of profesion)
    Public Property Profesiones As List(Of profesion)
        Get
            If _Profesiones Is Nothing Then _Profesiones = profesion.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _Profesiones
        End Get
        Set(value As List(Of profesion))
            _Profesiones = value
        End Set
    End Property

    Private _Ocupaciones As List(Of ocupacion)
    Public Property Ocupaciones As List(Of ocupacion)
        Get
            If _Ocupaciones Is Nothing Then _Ocupaciones = ocupacion.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _Ocupaciones
        End Get
        Set(value As List(Of ocupacion))
            _Ocupaciones = value
        End Set
    End Property

    Private _Hobbies As List(Of hobbie)
    Public Property Hobbies As List(Of hobbie)
        Get
            If _Hobbies Is Nothing Then _Hobbies = hobbie.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _Hobbies
        End Get
        Set(value As List(Of hobbie))
            _Hobbies = value
        End Set
    End Property

    Private _lstFuente As List(Of fuente)
    Public Property lstFuente As List(Of fuente)
        Get
            If _lstFuente Is Nothing Then _lstFuente = fuente.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _lstFuente
        End Get
        Set(value As List(Of fuente))
            _lstFuente = value
        End Set
    End Property

    Public ReadOnly Property lst_Fuente_tipo As List(Of String)
        Get
            Return Valores("FUENTE_TIPO")
        End Get
    End Property

    Private _lst_Sucursal As List(Of sucursal)
    ''' <summary>Every branch, active or not, by name.</summary>
    Public Property lst_Sucursal As List(Of sucursal)
        Get
            ' Includes inactive branches. get_lst_SucursalConLogin filters this list in memory
            ' rather than querying again.
            If _lst_Sucursal Is Nothing Then _lst_Sucursal = Lista(Of sucursal)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM sucursal ORDER BY nombre")
            Return _lst_Sucursal
        End Get
        Set(value As List(Of sucursal))
            _lst_Sucursal = value
        End Set
    End Property

    Private _lst_SucursalActivas As List(Of sucursal)
    Public Property lst_SucursalActivas As List(Of sucursal)
        Get
            ' Kept apart from lst_Sucursal: clearing one does not clear the other, so after a
            ' branch changes both may need to be set to Nothing.
            If _lst_SucursalActivas Is Nothing Then _lst_SucursalActivas = Lista(Of sucursal)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM sucursal WHERE activa=1 ORDER BY nombre")
            Return _lst_SucursalActivas
        End Get
        Set(value As List(Of sucursal))
            _lst_SucursalActivas = value
        End Set
    End Property

    Private _lst_Usuario As List(Of usuario)
    Public Property lst_Usuario As List(Of usuario)
        Get
            ' Each row carries both the entidad columns and the usuario columns joined on
            ' entidad_id, sorted by the entity's surname and then first name.
            If _lst_Usuario Is Nothing Then _lst_Usuario = Lista(Of usuario)(ClsVariablesSesion.Instancia.getConn, "SELECT e.*, u.* FROM usuario u JOIN entidad e ON e.id=u.entidad_id ORDER BY e.apellido, e.nombre")
            Return _lst_Usuario
        End Get
        Set(value As List(Of usuario))
            _lst_Usuario = value
        End Set
    End Property

    Private _lst_Usuario_Sucursal As List(Of usuario_sucursal)
    Public Property lst_Usuario_Sucursal As List(Of usuario_sucursal)
        Get
            ' The query has no ORDER BY, so the order is whatever the server returns.
            If _lst_Usuario_Sucursal Is Nothing Then _lst_Usuario_Sucursal = Lista(Of usuario_sucursal)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM usuario_sucursal")
            Return _lst_Usuario_Sucursal
        End Get
        Set(value As List(Of usuario_sucursal))
            _lst_Usuario_Sucursal = value
        End Set
    End Property

    Private _Usuario_Roles As List(Of usuario_rol)
    Public Property Usuario_Roles As List(Of usuario_rol)
        Get
            If _Usuario_Roles Is Nothing Then _Usuario_Roles = Lista(Of usuario_rol)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM usuario_rol")
            Return _Usuario_Roles
        End Get
        Set(value As List(Of usuario_rol))
            _Usuario_Roles = value
        End Set
    End Property

    Private _lst_RolWeb As List(Of rol)
    Public Property lst_RolWeb As List(Of rol)
        Get
            ' Only roles flagged web=1 are read, sorted by name.
            If _lst_RolWeb Is Nothing Then _lst_RolWeb = Lista(Of rol)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM rol WHERE web=1 ORDER BY nombre")
            Return _lst_RolWeb
        End Get
        Set(value As List(Of rol))
            _lst_RolWeb = value
        End Set
    End Property

    Private _lstListaPrecio As List(Of lista_precio)
    Public Property lstListaPrecio As List(Of lista_precio)
        Get
            If _lstListaPrecio Is Nothing Then _lstListaPrecio = Lista(Of lista_precio)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM lista_precio ORDER BY nombre")
            Return _lstListaPrecio
        End Get
        Set(value As List(Of lista_precio))
            _lstListaPrecio = value
        End Set
    End Property

    ''' <summary>
    ''' The branches a user can be given to log in to, by company and name: the active ones (all with incluirInactivas),
    ''' of every company or only the session's; recargar reads the branches again first.
    ''' </summary>
    Public Function get_lst_SucursalConLogin(soloEmpresaSesion As Boolean, incluirInactivas As Boolean, recargar As Boolean) As List(Of sucursal)
        ' With recargar, the cached lst_Sucursal is dropped so the next line reads it again.
        ' lst_SucursalActivas is a separate cache and stays as it was.
        If recargar Then lst_Sucursal = Nothing
        ' Read once before filtering, so every branch is compared with the same company id.
        Dim empresaId = ClsVariablesSesion.Instancia.Empresa.id
        ' Filtering happens in memory over the full branch list. For example, with
        ' soloEmpresaSesion False and incluirInactivas False, an inactive branch is dropped and
        ' the active branches of every company pass. The result is re-sorted by company name, then
        ' branch name, into a new List, so removing items from it leaves the cache untouched,
        ' although the sucursal objects are shared.
        Return lst_Sucursal.Where(Function(s) (incluirInactivas OrElse s.activa) AndAlso (Not soloEmpresaSesion OrElse s.empresa_id = empresaId)).
            OrderBy(Function(s) s.v_EmpresaNombre).ThenBy(Function(s) s.nombre).ToList
    End Function

    Private _lstTiposCaracteristicas As List(Of String)
    ''' <summary>The types of characteristic: the distinct values of caracteristica.tipo.</summary>
    Public ReadOnly Property lstTiposCaracteristicas As List(Of String)
        Get
            If _lstTiposCaracteristicas Is Nothing Then
                ' DISTINCT gives each type once, even when many characteristics share it. The
                ' property has no setter, so ClearLstTiposCaracteristicas is the way to reload it.
                _lstTiposCaracteristicas = Tabla(ClsVariablesSesion.Instancia.getConn, "SELECT DISTINCT tipo FROM caracteristica ORDER BY tipo").
                    Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList
            End If
            Return _lstTiposCaracteristicas
        End Get
    End Property

    ''' <summary>
    ''' Only the type list is dropped. lstCaracteristica and lstCaracteristicaActivas are cached
    ''' separately and keep their contents.
    ''' </summary>
    Public Sub ClearLstTiposCaracteristicas()
        _lstTiposCaracteristicas = Nothing
    End Sub

    Private _lstClienteCategoria As List(Of cliente_categoria)
    Public Property lstClienteCategoria As List(Of cliente_categoria)
        Get
            If _lstClienteCategoria Is Nothing Then _lstClienteCategoria = cliente_categoria.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _lstClienteCategoria
        End Get
        Set(value As List(Of cliente_categoria))
            _lstClienteCategoria = value
        End Set
    End Property

    Private _lstZona As List(Of zona)
    Public Property lstZona As List(Of zona)
        Get
            If _lstZona Is Nothing Then _lstZona = zona.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _lstZona
        End Get
        Set(value As List(Of zona))
            _lstZona = value
        End Set
    End Property

    Private _Proveedor_Categorias As List(Of proveedor_categoria)
    ''' <summary>The supplier categories; the screens that add or delete one keep it in step.</summary>
    Public Property Proveedor_Categorias As List(Of proveedor_categoria)
        Get
            If _Proveedor_Categorias Is Nothing Then _Proveedor_Categorias = proveedor_categoria.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _Proveedor_Categorias
        End Get
        Set(value As List(Of proveedor_categoria))
            _Proveedor_Categorias = value
        End Set
    End Property

    Private _lst_Proveedor As List(Of proveedor)
    Public Property lst_Proveedor As List(Of proveedor)
        Get
            If _lst_Proveedor Is Nothing Then _lst_Proveedor = proveedor.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _lst_Proveedor
        End Get
        Set(value As List(Of proveedor))
            _lst_Proveedor = value
        End Set
    End Property

    Private _lst_Moneda As List(Of moneda)
    Public Property lst_Moneda As List(Of moneda)
        Get
            If _lst_Moneda Is Nothing Then _lst_Moneda = moneda.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _lst_Moneda
        End Get
        Set(value As List(Of moneda))
            _lst_Moneda = value
        End Set
    End Property

    Private _lstCaracteristicaActivas As List(Of caracteristica)
    ''' <summary>Every characteristic (not the rows that only keep a type), by type and description.</summary>
    Public Property lstCaracteristicaActivas As List(Of caracteristica)
        Get
            ' The filter descripcion<>'' also leaves out rows whose descripcion is NULL, since in
            ' SQL a comparison with NULL is never true.
            If _lstCaracteristicaActivas Is Nothing Then _lstCaracteristicaActivas = Lista(Of caracteristica)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM caracteristica WHERE descripcion<>'' ORDER BY tipo, descripcion")
            Return _lstCaracteristicaActivas
        End Get
        Set(value As List(Of caracteristica))
            _lstCaracteristicaActivas = value
        End Set
    End Property

    Public ReadOnly Property lst_Estado_Propiedad As List(Of String)
        Get
            Return Valores("ESTADO_PROPIEDAD")
        End Get
    End Property

    Public ReadOnly Property lst_Pago_Propiedad As List(Of String)
        Get
            Return Valores("PAGO_PROPIEDAD")
        End Get
    End Property

    Public ReadOnly Property lst_Relacion_Laborales As List(Of String)
        Get
            Return Valores("RELACION_LABORAL")
        End Get
    End Property

    Public ReadOnly Property lst_Tipo_Propiedad As List(Of String)
        Get
            Return Valores("TIPO_PROPIEDAD")
        End Get
    End Property

    Public ReadOnly Property Tipos_Propietario As List(Of String)
        Get
            Return Valores("TIPO_PROPIETARIO")
        End Get
    End Property

    ''' <summary>The owner types of a vehicle: those of a property.</summary>
    Public ReadOnly Property lst_Tipo_Propietario_Rodado As List(Of String)
        Get
            ' Both this property and Tipos_Propietario read TIPO_PROPIETARIO through Valores, so
            ' they return the very same List object, and editing one changes the other.
            Return Valores("TIPO_PROPIETARIO")
        End Get
    End Property

    Private _Localidades As List(Of localidad)
    ''' <summary>All the localities.</summary>
    Public Property Localidades As List(Of localidad)
        Get
            If _Localidades Is Nothing Then _Localidades = localidad.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _Localidades
        End Get
        Set(value As List(Of localidad))
            _Localidades = value
        End Set
    End Property
    Private _lst_Salutacion_categoria As List(Of salutacion_categoria)
    ''' <summary>The kinds of message; Nothing reloads them.</summary>
    Public Property lst_Salutacion_categoria As List(Of salutacion_categoria)
        Get
            If _lst_Salutacion_categoria Is Nothing Then _lst_Salutacion_categoria = salutacion_categoria.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _lst_Salutacion_categoria
        End Get
        Set(value As List(Of salutacion_categoria))
            _lst_Salutacion_categoria = value
        End Set
    End Property

    Private _lstSalutacionPlantillaActiva As List(Of salutacion)
    ''' <summary>The active templates; Nothing reloads them.</summary>
    Public Property lstSalutacionPlantillaActiva As List(Of salutacion)
        Get
            If _lstSalutacionPlantillaActiva Is Nothing Then _lstSalutacionPlantillaActiva = salutacion.FillListPlantillasActivas(ClsVariablesSesion.Instancia.getConn)
            Return _lstSalutacionPlantillaActiva
        End Get
        Set(value As List(Of salutacion))
            _lstSalutacionPlantillaActiva = value
        End Set
    End Property

    Private _lstFormularioConfiguracion As List(Of formulario_configuracion)
    ''' <summary>The options of the screens; Nothing reloads them.</summary>
    Public Property lstFormularioConfiguracion As List(Of formulario_configuracion)
        Get
            If _lstFormularioConfiguracion Is Nothing Then _lstFormularioConfiguracion = formulario_configuracion.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _lstFormularioConfiguracion
        End Get
        Set(value As List(Of formulario_configuracion))
            _lstFormularioConfiguracion = value
        End Set
    End Property

    Private _lst_Rubro As List(Of rubro)
    ''' <summary>The product categories, by order.</summary>
    Public Property lst_Rubro As List(Of rubro)
        Get
            If _lst_Rubro Is Nothing Then _lst_Rubro = rubro.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _lst_Rubro
        End Get
        Set(value As List(Of rubro))
            _lst_Rubro = value
        End Set
    End Property

    ''' <summary>The taxes that withholdings and perceptions are of.</summary>
    Public ReadOnly Property lst_Impuesto_Retencion As List(Of String)
        Get
            Return Valores("IMPUESTO_RETENCION")
        End Get
    End Property

    Private _lstCondicionIva As List(Of condicion_iva)
    Public Property lstCondicionIva As List(Of condicion_iva)
        Get
            If _lstCondicionIva Is Nothing Then _lstCondicionIva = condicion_iva.FillList(ClsVariablesSesion.Instancia.getConn)
            Return _lstCondicionIva
        End Get
        Set(value As List(Of condicion_iva))
            _lstCondicionIva = value
        End Set
    End Property

    ''' <summary>The conditions of a client in Ingresos Brutos.</summary>
    Public ReadOnly Property lstClienteIIBB As List(Of String)
        Get
            Return Valores("CLIENTE_IIBB")
        End Get
    End Property

    Public ReadOnly Property lst_ingesta_alimentaria_actual As List(Of String)
        Get
            Return Valores("INGESTA_ALIMENTARIA_ACTUAL")
        End Get
    End Property

    Private _lstCaracteristica As List(Of caracteristica)
    ''' <summary>Every row of caracteristica, those that only keep a type included.</summary>
    Public Property lstCaracteristica As List(Of caracteristica)
        Get
            ' Unlike lstCaracteristicaActivas, there is no filter on descripcion, so rows with an
            ' empty description are included.
            If _lstCaracteristica Is Nothing Then _lstCaracteristica = Lista(Of caracteristica)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM caracteristica ORDER BY tipo, descripcion")
            Return _lstCaracteristica
        End Get
        Set(value As List(Of caracteristica))
            _lstCaracteristica = value
        End Set
    End Property

    Private _Estados As List(Of estado)
    Public Property Estados As List(Of estado)
        Get
            If _Estados Is Nothing Then _Estados = Lista(Of estado)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM estado ORDER BY estado")
            Return _Estados
        End Get
        Set(value As List(Of estado))
            _Estados = value
        End Set
    End Property

    Private _Provincias As List(Of provincia)
    Public Property Provincias As List(Of provincia)
        Get
            If _Provincias Is Nothing Then _Provincias = Lista(Of provincia)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM provincia ORDER BY nombre")
            Return _Provincias
        End Get
        Set(value As List(Of provincia))
            _Provincias = value
        End Set
    End Property

    ''' <summary>
    ''' Cache of column definitions keyed by "table.column". A column that was not found is cached
    ''' as Nothing, so it is not queried again either.
    ''' </summary>
    Private ReadOnly definiciones As New Dictionary(Of String, DataRow)

    ''' <summary>The definition of a column of the database (information_schema.columns).</summary>
    Private Function Columna(tabla As String, nombre As String) As DataRow
        ' For example, Columna("pais", "nombre") is cached under "pais.nombre".
        Dim clave = tabla & "." & nombre
        If Not definiciones.ContainsKey(clave) Then
            ' DATABASE() limits the lookup to the schema the session connection is using, so a
            ' table of the same name in another schema on the server is not matched.
            Dim dt = Datos.Tabla(ClsVariablesSesion.Instancia.getConn, "SELECT CHARACTER_MAXIMUM_LENGTH, NUMERIC_PRECISION FROM information_schema.columns" &
                           " WHERE table_schema=DATABASE() AND table_name=@p0 AND column_name=@p1", tabla, nombre)
            ' Only the first row is kept. With no row, the entry is Nothing, which both getters
            ' below turn into 0.
            definiciones(clave) = If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
        End If
        Return definiciones(clave)
    End Function

    ''' <summary>How many characters the text column holds; 0 when it is not one.</summary>
    Public Function getLengthColumn(tabla As String, columna As String) As Integer
        Dim r = Me.Columna(tabla, columna)
        ' CHARACTER_MAXIMUM_LENGTH is NULL for non-text columns, giving 0. It can exceed an
        ' Integer for the long text types, so it is read as Long and capped: a LONGTEXT's
        ' 4294967295 comes back as 2147483647.
        Return If(r Is Nothing OrElse IsDBNull(r(0)), 0, CInt(Math.Min(CLng(r(0)), Integer.MaxValue)))
    End Function

    ''' <summary>How many digits the numeric column holds; 0 when it is not one.</summary>
    Public Function getPrecisionColumn(tabla As String, columna As String) As Integer
        Dim r = Me.Columna(tabla, columna)
        ' NUMERIC_PRECISION is NULL for text columns, giving 0. For a DECIMAL(12,2) column it is
        ' 12, the total digits including the 2 after the point.
        Return If(r Is Nothing OrElse IsDBNull(r(1)), 0, CInt(r(1)))
    End Function
End Class
