''' <summary>A kind of message (table salutacion_categoria), e.g. AUTOGESTION.</summary>
Public Class salutacion_categoria
    Public Property id As Integer
    Public Property descripcion As String = ""

    Private Const Columnas As String = "descripcion,padre_id,baja,adicionales"

    Public Property EstadoFila As String = "N"
    Public Property padre_id As Integer
    Public Property baja As Boolean
    ''' <summary>The extra attributes as JSON: ES_PLANTILLA (true for template categories), TIPO (e.g. "ESTADO DE CUENTA CLIENTE"), CONDICIONES.</summary>
    Public Property adicionales As String = "{}"

    Public Sub setAdicional(clave As String, valor As Object)
        adicionales = EscribirAdicional(adicionales, clave, valor)
    End Sub

    ''' <summary>Whether its messages are templates rather than campaigns.</summary>
    Public ReadOnly Property vEsPlantillaAdic As Boolean
        Get
            Dim v = LeerAdicional(adicionales, "ES_PLANTILLA")
            Return v IsNot Nothing AndAlso v.Type = Newtonsoft.Json.Linq.JTokenType.Boolean AndAlso CBool(v)
        End Get
    End Property

    Public ReadOnly Property vTipoAdic As String
        Get
            Return AdicionalTexto(adicionales, "TIPO")
        End Get
    End Property

    ''' <summary>The conditions a campaign of this category may require of its recipients, "clave=texto" separated by "|".</summary>
    Public ReadOnly Property vCondicionesAdic As String
        Get
            Return AdicionalTexto(adicionales, "CONDICIONES")
        End Get
    End Property

    ''' <summary>Its name after those of its ancestors, e.g. "CLIENTES - CUMPLEAÑOS".</summary>
    Public ReadOnly Property vNombreCompleto As String
        Get
            Dim padre = If(padre_id = 0, Nothing, ClsEnumerados.Instancia.lst_Salutacion_categoria.Find(Function(c) c.id = padre_id))
            Return If(padre Is Nothing, descripcion, padre.vNombreCompleto & " - " & descripcion)
        End Get
    End Property

    ''' <summary>Its id and those of all its subcategories.</summary>
    Public Function vIdsConSubcategorias() As List(Of Integer)
        Dim ids As New List(Of Integer) From {id}
        For Each h In ClsEnumerados.Instancia.lst_Salutacion_categoria.FindAll(Function(c) c.padre_id = id AndAlso id <> 0)
            ids.AddRange(h.vIdsConSubcategorias)
        Next
        Return ids
    End Function

    Public Shared Function FillList(conn As MySqlConnection) As List(Of salutacion_categoria)
        Return Lista(Of salutacion_categoria)(conn, "SELECT * FROM salutacion_categoria ORDER BY descripcion")
    End Function

    ''' <summary>
    ''' The categories in use for templates (soloPlantillas) or for campaigns, by full name; headed, when conTitulo,
    ''' by an entry with id 0 that shows titulo.
    ''' </summary>
    Public Shared Function getArbolCategorias(conTitulo As Boolean, titulo As String, soloPlantillas As Boolean) As List(Of salutacion_categoria)
        Dim lista = ClsEnumerados.Instancia.lst_Salutacion_categoria.
            Where(Function(c) Not c.baja AndAlso c.vEsPlantillaAdic = soloPlantillas).OrderBy(Function(c) c.vNombreCompleto).ToList
        If conTitulo Then lista.Insert(0, New salutacion_categoria With {.descripcion = titulo, .EstadoFila = ""})
        Return lista
    End Function

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        id = Insertar(conn, trn, "salutacion_categoria", Me, Columnas)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "salutacion_categoria", Me, Columnas)
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM salutacion_categoria WHERE id=@p0", id)
    End Sub
End Class
