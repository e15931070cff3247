Imports Newtonsoft.Json.Linq

''' <summary>
''' A category of clients (table cliente_categoria), in a tree by padre_id. Its extra attributes (the
''' membership fee, whether it is wholesale) are kept as JSON in the column adicionales.
''' </summary>
Public Class cliente_categoria
    Private Const Columnas As String = "categoria,descripcion,padre_id,adicionales"

    ''' <summary>The extra attribute that holds the category's membership fee.</summary>
    Public Shared ReadOnly Property vNombreAdicCuota As String = "IMPORTE_CUOTA"
    Private Const AdicMayorista As String = "ES_MAYORISTA"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property categoria As String = ""
    Public Property descripcion As String = ""
    Public Property padre_id As Integer
    Public Property adicionales As String = "{}"

    ''' <summary>The name shown in lists built as a tree (getArbolClienteCat): indented by its depth.</summary>
    Public Property DescripcionModif As String = ""

    Private Function Adicional(clave As String) As JToken
        Return JObject.Parse(If(String.IsNullOrWhiteSpace(adicionales), "{}", adicionales))(clave)
    End Function

    Public Sub setAdicional(clave As String, valor As Object)
        Dim j = JObject.Parse(If(String.IsNullOrWhiteSpace(adicionales), "{}", adicionales))
        j(clave) = JToken.FromObject(valor)
        adicionales = j.ToString(Newtonsoft.Json.Formatting.None)
    End Sub

    Public ReadOnly Property vImporteCuota As Decimal
        Get
            Dim v = Adicional(vNombreAdicCuota)
            Return If(v Is Nothing, 0D, v.Value(Of Decimal))
        End Get
    End Property

    Public ReadOnly Property vEsMayoristaAdic As Boolean
        Get
            Dim v = Adicional(AdicMayorista)
            Return v IsNot Nothing AndAlso v.Value(Of Boolean)
        End Get
    End Property

    ''' <summary>Its name after those of its ancestors, e.g. "MAYORISTA - CADENAS".</summary>
    Public ReadOnly Property vNombreCompleto As String
        Get
            Dim padre = ClsEnumerados.Instancia.lstClienteCategoria.Find(Function(c) c.id = padre_id)
            Return If(padre Is Nothing, categoria, padre.vNombreCompleto & " - " & categoria)
        End Get
    End Property

    ''' <summary>Its direct subcategories.</summary>
    Public ReadOnly Property lstClienteCategoria As List(Of cliente_categoria)
        Get
            Return ClsEnumerados.Instancia.lstClienteCategoria.FindAll(Function(c) c.padre_id = id AndAlso id <> 0)
        End Get
    End Property

    Public Shared Function FillList(conn As MySqlConnection) As List(Of cliente_categoria)
        Return Lista(Of cliente_categoria)(conn, "SELECT * FROM cliente_categoria ORDER BY categoria")
    End Function

    ''' <summary>Writes the row as EstadoFila says: insert, update or delete.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        id = Persistir(conn, trn, "cliente_categoria", Me, Columnas, EstadoFila, id)
    End Sub

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "cliente_categoria", Me, Columnas)
    End Sub
End Class
