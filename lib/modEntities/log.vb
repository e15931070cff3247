''' <summary>A line of the audit log (table log): what was done (accion) to which row of which table, by whom and when.</summary>
Public Class log
    Public Property id As Integer
    Public Property fecha As Date = Date.Now
    Public Property usuario_id As Integer
    Public Property accion As String = ""
    Public Property tabla As String = ""
    Public Property registro_id As Integer
    Public Property detalle As String = ""

    Public Sub New(accion As String, tabla As String, registroId As Integer, detalle As String)
        Me.accion = accion
        Me.tabla = tabla
        registro_id = registroId
        Me.detalle = detalle
        usuario_id = ClsVariablesSesion.Instancia.Usuario.entidad_id
    End Sub

    Public Sub Insert(conn As MySqlConnection, trn As MySqlTransaction)
        id = Insertar(conn, trn, "log", Me, "fecha,usuario_id,accion,tabla,registro_id,detalle,adicionales")
    End Sub

    ''' <summary>Extra data of the line (e.g. the id of the row it is about), kept as JSON.</summary>
    Public Property adicionales As String = "{}"

    Public Sub New(accion As String, tabla As String, detalle As String)
        Me.New(accion, tabla, 0, detalle)
    End Sub

    Public Sub setAdicional(clave As String, valor As Object)
        Dim j = Newtonsoft.Json.Linq.JObject.Parse(If(String.IsNullOrWhiteSpace(adicionales), "{}", adicionales))
        j(clave) = Newtonsoft.Json.Linq.JToken.FromObject(valor)
        adicionales = j.ToString(Newtonsoft.Json.Formatting.None)
    End Sub
End Class
