' STAND-IN: not the real web services. A small HTTP server on 127.0.0.1 that answers, for tries and tests
' on this machine, the calls the product makes to services it can't reach here: Tienda Nube's customers
' API (POST and GET /v1/{store}/customers), which keeps the customers it is sent, in memory, and gives
' them ids; and AFIP's padrón A5 (SOAP getPersona at /sr-padron/webservices/personaServiceA5), which
' answers from its own register: the persons in PadronA5.xml next to the program and those registered
' with RegistrarPersona. Run: mono WebServices.exe [port] (8089 by default).
Imports System.Net
Imports System.Text
Imports System.Xml.Linq
Imports Newtonsoft.Json.Linq

Public Module Program
    Public Sub Main(args As String())
        Using s As New ServidorWebServices(If(args.Length > 0, CInt(args(0)), 8089))
            s.Iniciar()
            Console.WriteLine("Servicios web (stand-in) en " & s.Prefijo)
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Using
    End Sub
End Module

''' <summary>The stand-in's server: its listener and the customers of each store it was sent.</summary>
Public Class ServidorWebServices
    Implements IDisposable

    Private ReadOnly listener As New HttpListener
    Private ultimoId As Integer = 1000
    Public ReadOnly Property Prefijo As String
    ''' <summary>The customers created, as the store keeps them (without the password).</summary>
    Public ReadOnly Property Clientes As New List(Of JObject)

    ''' <summary>The padrón A5's register: each person's personaReturn, by CUIT/CUIL.</summary>
    Public ReadOnly Property Padron As New Dictionary(Of Long, XElement)

    Public Sub New(puerto As Integer)
        Prefijo = "http://127.0.0.1:" & puerto & "/"
        listener.Prefixes.Add(Prefijo)
        Dim archivo = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PadronA5.xml")
        If IO.File.Exists(archivo) Then
            For Each p In XDocument.Load(archivo).Root.Elements("personaReturn")
                Padron(CLng(p.Element("datosGenerales").Element("idPersona"))) = p
            Next
        End If
    End Sub

    ''' <summary>
    ''' Registers a person in the padrón: a razón social (a company) or surname and name, the fiscal address,
    ''' and the taxes it is registered in (20 monotributo; 30 IVA, 32 IVA exento: régimen general).
    ''' </summary>
    Public Sub RegistrarPersona(cuit As Long, apellido As String, nombre As String, razonSocial As String,
                                direccion As String, localidad As String, provincia As String, ParamArray impuestos() As Integer)
        Dim generales As New XElement("datosGenerales", New XElement("idPersona", cuit))
        If razonSocial <> "" Then generales.Add(New XElement("razonSocial", razonSocial)) Else generales.Add(New XElement("apellido", apellido), New XElement("nombre", nombre))
        generales.Add(New XElement("domicilioFiscal", New XElement("direccion", direccion), New XElement("localidad", localidad),
                                   New XElement("descripcionProvincia", provincia)))
        Dim p As New XElement("personaReturn", generales)
        Dim mono = impuestos.Where(Function(i) i = 20).ToList, general = impuestos.Where(Function(i) i <> 20).ToList
        If mono.Any Then p.Add(New XElement("datosMonotributo", mono.Select(Function(i) New XElement("impuesto", New XElement("idImpuesto", i)))))
        If general.Any Then p.Add(New XElement("datosRegimenGeneral", general.Select(Function(i) New XElement("impuesto", New XElement("idImpuesto", i)))))
        SyncLock Padron
            Padron(cuit) = p
        End SyncLock
    End Sub

    ''' <summary>The SOAP answer to getPersona: the person registered, or an errorConstancia when there is none.</summary>
    Private Function ConsultaPadron(pedido As String) As String
        Dim id = CLng(XDocument.Parse(pedido).Descendants("idPersona").First.Value)
        Dim persona As XElement = Nothing
        SyncLock Padron
            Padron.TryGetValue(id, persona)
        End SyncLock
        If persona Is Nothing Then
            persona = New XElement("personaReturn", New XElement("errorConstancia",
                New XElement("error", "No existe persona con ese Id"), New XElement("idPersona", id)))
        End If
        Dim soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/", a5 As XNamespace = "http://a5.soap.ws.server.puc.sr/"
        Return New XElement(soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", soap), New XElement(soap + "Body",
            New XElement(a5 + "getPersonaResponse", New XAttribute(XNamespace.Xmlns + "ns2", a5), persona))).ToString
    End Function

    Public Sub Iniciar()
        listener.Start()
        listener.BeginGetContext(AddressOf Atender, Nothing)
    End Sub

    Private Sub Atender(ar As IAsyncResult)
        Dim ctx As HttpListenerContext
        Try
            ctx = listener.EndGetContext(ar)
        Catch ex As Exception
            Return ' stopped
        End Try
        listener.BeginGetContext(AddressOf Atender, Nothing)
        Dim estado = 200, cuerpo As JToken
        Try
            If ctx.Request.Url.AbsolutePath.TrimEnd("/"c) = "/sr-padron/webservices/personaServiceA5" AndAlso ctx.Request.HttpMethod = "POST" Then
                Using lector As New IO.StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                    Responder(ctx, 200, "text/xml; charset=utf-8", ConsultaPadron(lector.ReadToEnd))
                End Using
                Return
            End If
            Dim partes = ctx.Request.Url.AbsolutePath.Trim("/"c).Split("/"c)
            If partes.Length <> 3 OrElse partes(0) <> "v1" OrElse partes(2) <> "customers" Then
                estado = 404 : cuerpo = Error404()
            ElseIf ctx.Request.HttpMethod = "POST" Then
                Using lector As New IO.StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                    cuerpo = AltaCliente(partes(1), JObject.Parse(lector.ReadToEnd), estado)
                End Using
            Else
                SyncLock Clientes
                    cuerpo = New JArray(Clientes.Where(Function(c) c.Value(Of String)("store_id") = partes(1)))
                End SyncLock
            End If
        Catch ex As Exception
            estado = 400 : cuerpo = New JObject From {{"code", 400}, {"message", "Bad Request"}, {"description", ex.Message}}
        End Try
        Responder(ctx, estado, "application/json; charset=utf-8", cuerpo.ToString)
    End Sub

    Private Shared Sub Responder(ctx As HttpListenerContext, estado As Integer, tipo As String, texto As String)
        Dim bytes = Encoding.UTF8.GetBytes(texto)
        ctx.Response.StatusCode = estado
        ctx.Response.ContentType = tipo
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub

    Private Shared Function Error404() As JObject
        Return New JObject From {{"code", 404}, {"message", "Not Found"}, {"description", "Not Found"}}
    End Function

    ''' <summary>Creates the customer: name and email required, the email not taken in the store (422 otherwise).</summary>
    Private Function AltaCliente(tienda As String, datos As JObject, ByRef estado As Integer) As JObject
        Dim errores As New JObject
        For Each campo In {"name", "email"}
            If String.IsNullOrWhiteSpace(datos.Value(Of String)(campo)) Then errores(campo) = New JArray("can't be blank")
        Next
        SyncLock Clientes
            Dim email = datos.Value(Of String)("email")
            If Clientes.Any(Function(c) c.Value(Of String)("store_id") = tienda AndAlso String.Equals(c.Value(Of String)("email"), email, StringComparison.OrdinalIgnoreCase)) Then
                errores("email") = New JArray("has already been taken")
            End If
            If errores.HasValues Then
                estado = 422
                Return New JObject From {{"code", 422}, {"message", "Unprocessable Entity"}, {"description", errores}}
            End If
            ultimoId += 1
            Dim nuevo As New JObject From {
                {"id", ultimoId}, {"store_id", tienda}, {"name", datos("name")}, {"email", email},
                {"identification", datos("identification")}, {"send_email_invite", datos("send_email_invite")},
                {"created_at", Date.UtcNow.ToString("yyyy-MM-ddTHH:mm:ss+0000")}}
            Clientes.Add(nuevo)
            estado = 201
            Return nuevo
        End SyncLock
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub
End Class
