Imports System.Net
Imports System.Text
Imports System.Xml.Linq
Imports System.Xml.Serialization

''' <summary>AFIP's padrón A5 (ws_sr_padron_a5): the person registered under a CUIT/CUIL.</summary>
Namespace wsPersonaServiceA5

    ''' <summary>AFIP's ids of the IVA conditions (condicion_iva.afip_id).</summary>
    Public Enum CondicionFrenteIva
        ResponsableInscripto = 1
        Exento = 4
        Consumidor_Final = 5
        Monotributo = 6
    End Enum

    ''' <summary>The client of the service, at the URL of the parametro row AFIP PADRON A5 URL.</summary>
    Public Class PersonaServiceA5
        ''' <summary>
        ''' Only the request's getPersona element is put in this namespace; idPersona is sent
        ''' unqualified, and the answer's personaReturn is looked up with no namespace at all.
        ''' </summary>
        Private Const Ns As String = "http://a5.soap.ws.server.puc.sr/"

        ''' <summary>The person of that CUIT/CUIL as the padrón answers it (its error sections say when it has none).</summary>
        Public Function getPersona(idPersona As Long) As personaReturn
            Dim url = parametro.GetValor("AFIP PADRON A5 URL", "http://127.0.0.1:8089/sr-padron/webservices/personaServiceA5",
                                         "Dirección del servicio de AFIP padrón A5 (consulta de personas por CUIT)")
            ' The envelope is joined as text; idPersona is a Long, so only its digits are inserted
            ' (20123456789 gives <idPersona>20123456789</idPersona>) and no escaping is needed.
            Dim sobre = "<soapenv:Envelope xmlns:soapenv=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:a5=""" & Ns & """>" &
                        "<soapenv:Body><a5:getPersona><idPersona>" & idPersona & "</idPersona></a5:getPersona></soapenv:Body></soapenv:Envelope>"
            ' The UTF-8 encoding of the body matches the charset declared in the Content-Type
            ' header.
            Using wc As New WebClient With {.Encoding = Encoding.UTF8}
                wc.Headers(HttpRequestHeader.ContentType) = "text/xml; charset=utf-8"
                ' SOAP 1.1 expects the SOAPAction header to be present; its value here is an empty
                ' quoted string, two quote characters.
                wc.Headers("SOAPAction") = """"""
                ' UploadString throws a WebException on a non-success HTTP status, so a SOAP fault
                ' sent with an error status reaches the caller as an exception, not as Nothing.
                Dim respuesta = XDocument.Parse(wc.UploadString(url, "POST", sobre))
                Dim nodo = respuesta.Descendants("personaReturn").FirstOrDefault
                ' An answer without a personaReturn element gives Nothing rather than an empty
                ' object.
                If nodo Is Nothing Then Return Nothing
                Using lector = nodo.CreateReader
                    ' The root attribute carries no namespace, so it matches the unqualified
                    ' element found above; child elements are mapped by the property names below.
                    Return CType(New XmlSerializer(GetType(personaReturn), New XmlRootAttribute("personaReturn")).Deserialize(lector), personaReturn)
                End Using
            End Using
        End Function
    End Class

    ''' <summary>
    ''' Each section is filled only when the answer holds that element; a missing one stays Nothing,
    ''' so callers check it before use.
    ''' </summary>
    Public Class personaReturn
        Public Property datosGenerales As datosGenerales
        Public Property datosMonotributo As datosMonotributo
        Public Property datosRegimenGeneral As datosRegimenGeneral
        Public Property errorConstancia As errorConstancia
        Public Property errorMonotributo As errorMonotributo
        Public Property errorRegimenGeneral As errorRegimenGeneral
    End Class

    Public Class datosGenerales
        Public Property idPersona As Long
        ''' <summary>
        ''' The "" defaults and the new domicilio make absent elements read as empty text, not
        ''' Nothing.
        ''' </summary>
        Public Property apellido As String = ""
        Public Property nombre As String = ""
        Public Property razonSocial As String = ""
        Public Property domicilioFiscal As New domicilio
    End Class

    Public Class domicilio
        Public Property direccion As String = ""
        Public Property descripcionProvincia As String = ""
        Public Property localidad As String = ""
    End Class

    Public Class impuesto
        Public Property idImpuesto As Integer
    End Class

    Public Class datosMonotributo
        ''' <summary>
        ''' XmlElement maps repeated impuesto elements, placed directly under this section with no
        ''' wrapping element, into the array.
        ''' </summary>
        <XmlElement("impuesto")> Public Property impuesto As impuesto() = {}
    End Class

    Public Class datosRegimenGeneral
        <XmlElement("impuesto")> Public Property impuesto As impuesto() = {}
    End Class

    Public Class errorConstancia
        ''' <summary>
        ''' Each repeated error element becomes one string of the array.
        ''' </summary>
        <XmlElement("error")> Public Property [error] As String()
    End Class

    Public Class errorMonotributo
        <XmlElement("error")> Public Property [error] As String()
    End Class

    Public Class errorRegimenGeneral
        <XmlElement("error")> Public Property [error] As String()
    End Class
End Namespace
