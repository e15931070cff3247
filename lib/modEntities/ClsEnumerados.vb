''' <summary>The lookup lists of the program, each read from the database on first use and kept; set one to Nothing to read it again.</summary>
Public Class ClsEnumerados
    Public Enum Acceso
        Todos
        Usuario
        Publico
        Pertenece
        Sistema
    End Enum

    Private Shared _Instancia As ClsEnumerados
    Public Shared Property Instancia As ClsEnumerados
        Get
            If _Instancia Is Nothing Then _Instancia = New ClsEnumerados
            Return _Instancia
        End Get
        Set(value As ClsEnumerados)
            _Instancia = value
        End Set
    End Property

    Private ReadOnly listas As New Dictionary(Of String, List(Of String))

    ''' <summary>The values of one list of table enumerado, in their order.</summary>
    Private Function Valores(lista As String) As List(Of String)
        If Not listas.ContainsKey(lista) Then
            listas(lista) = Tabla(ClsVariablesSesion.Instancia.getConn, "SELECT valor FROM enumerado WHERE lista=@p0 ORDER BY orden, valor", lista).
                Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList
        End If
        Return listas(lista)
    End Function

    Public ReadOnly Property lst_Relacion As List(Of String)
        Get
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

    Private _Paises As List(Of pais)
    Public Property Paises As List(Of pais)
        Get
            If _Paises Is Nothing Then _Paises = Lista(Of pais)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM pais ORDER BY nombre")
            Return _Paises
        End Get
        Set(value As List(Of pais))
            _Paises = value
        End Set
    End Property

    ' Lists of the user screens (h5).
    Private _lst_Usuario As List(Of usuario)
    Public Property lst_Usuario As List(Of usuario)
        Get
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
    ''' The branches where users log in: the active ones (also the inactive with conInactivas) of the
    ''' session's company (of all with todasLasEmpresas), only those of the session's user with soloDelUsuario.
    ''' </summary>
    Public Function get_lst_SucursalConLogin(conInactivas As Boolean, todasLasEmpresas As Boolean, soloDelUsuario As Boolean) As List(Of sucursal)
        With ClsVariablesSesion.Instancia
            Return Lista(Of sucursal)(.getConn,
                "SELECT s.*, e.razonsocial AS v_EmpresaNombre FROM sucursal s JOIN empresa e ON e.id=s.empresa_id" &
                " WHERE (@p0 OR s.activa=1) AND (@p1 OR s.empresa_id=@p2)" &
                " AND (NOT @p3 OR EXISTS (SELECT 1 FROM usuario_sucursal us WHERE us.sucursal_id=s.id AND us.usuario_id=@p4))" &
                " ORDER BY e.razonsocial, s.nro", conInactivas, todasLasEmpresas, .Empresa.id, soloDelUsuario, .Usuario.entidad_id)
        End With
    End Function
End Class
