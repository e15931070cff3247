''' <summary>A country (table pais) and its provinces.</summary>
Public Class pais
    Public Property id As Integer
    Public Property nombre As String = ""

    Private _Provincias As List(Of provincia)
    Public Property Provincias As List(Of provincia)
        Get
            ' Provinces are read once, on first access, for the country's id at that moment.
            ' Changing id later does not reload them. Assigning Nothing through the setter makes
            ' the next read query again.
            If _Provincias Is Nothing Then _Provincias = Lista(Of provincia)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM provincia WHERE pais_id=@p0 ORDER BY nombre", id)
            Return _Provincias
        End Get
        Set(value As List(Of provincia))
            _Provincias = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return nombre
    End Function
End Class

''' <summary>A province (table provincia) and its localities.</summary>
Public Class provincia
    Public Property id As Integer
    Public Property pais_id As Integer
    Public Property nombre As String = ""

    Public ReadOnly Property Pais As pais
        Get
            ' Looked up in the country list held by ClsEnumerados rather than in the database;
            ' Nothing when no country there has pais_id.
            Return ClsEnumerados.Instancia.Paises.Find(Function(p) p.id = pais_id)
        End Get
    End Property

    Private _Localidades As List(Of localidad)
    Public Property Localidades As List(Of localidad)
        Get
            ' Same once-only loading as pais.Provincias: the localities of the province's id at
            ' first read, sorted by name. Assigning Nothing forces a reread.
            If _Localidades Is Nothing Then _Localidades = Lista(Of localidad)(ClsVariablesSesion.Instancia.getConn, "SELECT * FROM localidad WHERE provincia_id=@p0 ORDER BY nombre", id)
            Return _Localidades
        End Get
        Set(value As List(Of localidad))
            _Localidades = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return nombre
    End Function
End Class

''' <summary>A town (table localidad) with its postcode.</summary>
Public Class localidad
    Public Property id As Integer
    Public Property provincia_id As Integer
    Public Property nombre As String = ""
    Public Property cp As String = ""

    Private _Provincia As provincia
    Public ReadOnly Property Provincia As provincia
        Get
            ' The cached province is loaded on first read and is not reloaded if provincia_id
            ' changes afterwards.
            If _Provincia Is Nothing Then
                _Provincia = New provincia
                Llenar(_Provincia, ClsVariablesSesion.Instancia.getConn, "SELECT * FROM provincia WHERE id=@p0", provincia_id)
            End If
            Return _Provincia
        End Get
    End Property

    Public Sub FillBylocalidad(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT * FROM localidad WHERE id=@p0", id)
    End Sub

    Public Overrides Function ToString() As String
        Return nombre
    End Function

    ''' <summary>Extra attributes (the INAES locality code), kept as JSON.</summary>
    Public Property adicionales As String = "{}"

    ''' <summary>The locality's code in the files for INAES; "" when it has none.</summary>
    Public Property vCodLocInaesAdic As String
        Get
            ' A blank adicionales is treated as "{}", so no data or a missing key gives "". Parse
            ' throws when the text is not a JSON object.
            Dim v = Newtonsoft.Json.Linq.JObject.Parse(If(String.IsNullOrWhiteSpace(adicionales), "{}", adicionales))("COD_LOC_INAES")
            Return If(v Is Nothing, "", v.ToString)
        End Get
        Set(value As String)
            ' Other keys in adicionales are kept and only COD_LOC_INAES is added or replaced. The
            ' JSON is written back compact, e.g. "{}" with value "123" becomes
            ' {"COD_LOC_INAES":"123"}.
            Dim j = Newtonsoft.Json.Linq.JObject.Parse(If(String.IsNullOrWhiteSpace(adicionales), "{}", adicionales))
            j("COD_LOC_INAES") = value
            adicionales = j.ToString(Newtonsoft.Json.Formatting.None)
        End Set
    End Property

    Public Shared Function FillList(conn As MySqlConnection) As List(Of localidad)
        Return Lista(Of localidad)(conn, "SELECT * FROM localidad ORDER BY nombre")
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        ' Only the adicionales column is written, so the INAES code is saved while name, postcode
        ' and the other columns stay as they are in the table.
        Actualizar(conn, trn, "localidad", Me, "adicionales")
    End Sub

    ''' <summary>Whether it is its province's capital.</summary>
    Public Property capital As Boolean

    Public ReadOnly Property vLocalidadProvincia As String
        Get
            ' Goes through Provincia, which may query the database on first use; e.g. "Rosario" in
            ' province "Santa Fe" gives "Rosario, Santa Fe".
            Return nombre & ", " & Provincia.nombre
        End Get
    End Property
End Class
