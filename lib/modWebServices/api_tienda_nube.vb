Imports System.Net
Imports System.Text
Imports Newtonsoft.Json.Linq

''' <summary>
''' The client of Tienda Nube's API for the store the parametro rows name: TIENDA NUBE URL (the store's
''' API root, e.g. https://api.../v1/STORE_ID) and TIENDA NUBE TOKEN (its access token).
''' </summary>
Public Class api_tienda_nube

    ''' <summary>
    ''' Registers cli as a customer of the web store with that password, its first mail as the login and
    ''' its CUIT or document as identification; the store mails it an invitation when enviarInvitacion. On
    ''' success the client keeps the customer's id as id_web and it is returned; else 0, with errorStr the
    ''' store's answer.
    ''' </summary>
    Public Shared Function SincronizarCliente(cli As cliente, password As String, enviarInvitacion As Boolean, ByRef errorStr As String) As Integer
        Dim url = parametro.GetValor("TIENDA NUBE URL", "http://127.0.0.1:8089/v1/1", "Dirección de la API de la tienda web (Tienda Nube)").TrimEnd("/"c)
        Dim token = parametro.GetValor("TIENDA NUBE TOKEN", "", "Token de acceso a la API de la tienda web (Tienda Nube)")
        Dim cuerpo As New JObject From {
            {"name", cli.AyN},
            {"email", cli.v_FirstMail},
            {"password", password},
            {"identification", If(cli.cuil <> "", cli.cuil.Replace("-", ""), cli.nro_documento.ToString)},
            {"send_email_invite", enviarInvitacion}}
        Try
            Using wc As New WebClient With {.Encoding = Encoding.UTF8}
                wc.Headers(HttpRequestHeader.ContentType) = "application/json"
                wc.Headers(HttpRequestHeader.UserAgent) = "modEntidad"
                wc.Headers("Authentication") = "bearer " & token
                Dim respuesta = JObject.Parse(wc.UploadString(url & "/customers", "POST", cuerpo.ToString))
                cli.id_web = respuesta.Value(Of Integer)("id")
            End Using
            cli.Update(ClsVariablesSesion.Instancia.getConn, Nothing)
            Return cli.id_web
        Catch ex As WebException When ex.Response IsNot Nothing
            Using lector As New IO.StreamReader(ex.Response.GetResponseStream)
                errorStr = lector.ReadToEnd
            End Using
        Catch ex As Exception
            errorStr = ex.Message
        End Try
        Return 0
    End Function
End Class
