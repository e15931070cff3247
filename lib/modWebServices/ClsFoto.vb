Imports System.Net

''' <summary>The photos of the people kept by a web service, at the URL of the parametro row FOTOS WEB SERVICE URL (none when empty).</summary>
Public Class ClsFoto
    Public Shared Function UrlServicio() As String
        Return parametro.GetValor("FOTOS WEB SERVICE URL", "", "Dirección del servicio web que guarda las fotos de las personas (vacío: no se usa)").TrimEnd("/"c)
    End Function

    ''' <summary>Fills the stored photos of the list with the image the service keeps of each ({url}/{id}); only those without one when soloFaltantes.</summary>
    Public Shared Sub GetWsFotos(lista As List(Of foto), soloFaltantes As Boolean)
        Dim url = UrlServicio()
        If url = "" Then Return
        Using wc As New WebClient
            For Each f In lista.Where(Function(x) x.id > 0 AndAlso (Not soloFaltantes OrElse x.foto Is Nothing))
                Try
                    f.foto = wc.DownloadData(url & "/" & f.id)
                Catch ex As WebException
                    ' The photo stays as it is when the service doesn't give it.
                End Try
            Next
        End Using
    End Sub
End Class
