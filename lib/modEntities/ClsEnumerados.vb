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
End Class
