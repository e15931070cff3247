Imports Newtonsoft.Json.Linq

''' <summary>Reads and writes the extra attributes that a row keeps as JSON in its column adicionales.</summary>
Friend Module Adicionales
    Public Function LeerAdicional(json As String, clave As String) As JToken
        Return JObject.Parse(If(String.IsNullOrWhiteSpace(json), "{}", json))(clave)
    End Function

    ''' <summary>The JSON with the attribute clave set to valor.</summary>
    Public Function EscribirAdicional(json As String, clave As String, valor As Object) As String
        Dim j = JObject.Parse(If(String.IsNullOrWhiteSpace(json), "{}", json))
        j(clave) = If(valor Is Nothing, JValue.CreateNull, JToken.FromObject(valor))
        Return j.ToString(Newtonsoft.Json.Formatting.None)
    End Function

    ''' <summary>The attribute as text; "" when the row lacks it.</summary>
    Public Function AdicionalTexto(json As String, clave As String) As String
        Dim v = LeerAdicional(json, clave)
        Return If(v Is Nothing OrElse v.Type = JTokenType.Null, "", v.ToString)
    End Function
End Module
