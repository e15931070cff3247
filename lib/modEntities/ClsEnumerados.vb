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
End Class
