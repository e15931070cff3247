Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>An SMTP receiver on 127.0.0.1 at a free port that takes messages and keeps their recipients and texts (the last in Destinatario and Datos).</summary>
Public Class ReceptorSmtp
    Implements IDisposable

    ''' <summary>
    ''' Port 0 lets the system pick a free port, and the constructor reads the real one into Puerto
    ''' after Start.
    ''' </summary>
    Private ReadOnly escucha As New TcpListener(IPAddress.Loopback, 0)
    ''' <summary>
    ''' The event is set after each message and never reset in this class. Once one message has
    ''' arrived, every later Llego call returns True at once.
    ''' </summary>
    Private ReadOnly recibido As New ManualResetEvent(False)
    Public ReadOnly Property Puerto As Integer
    Public Property Destinatario As String
    Public Property Datos As String
    ''' <summary>Each message received: its recipient and text.</summary>
    Public ReadOnly Property Mensajes As New List(Of (Destinatario As String, Datos As String))

    Public Sub New()
        escucha.Start()
        Puerto = CType(escucha.LocalEndpoint, IPEndPoint).Port
        ' A background thread accepts connections, so the listener never blocks the test thread or
        ' keeps the process alive.
        Call New Thread(AddressOf Atender) With {.IsBackground = True}.Start()
    End Sub

    ''' <summary>
    ''' Connections are handled one at a time. Stop in Dispose makes AcceptTcpClient throw, and the
    ''' Catch then ends the thread.
    ''' </summary>
    Private Sub Atender()
        Try
            Do
                AtenderConexion(escucha.AcceptTcpClient())
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AtenderConexion(conexion As TcpClient)
        Try
            Using cliente = conexion, s = cliente.GetStream(),
                  r As New StreamReader(s, Encoding.ASCII), w As New StreamWriter(s, Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
                w.WriteLine("220 localhost")
                Do
                    Dim linea = r.ReadLine()
                    If linea Is Nothing Then Exit Do
                    Dim orden = linea.ToUpperInvariant
                    If orden.StartsWith("RCPT TO:") Then
                        ' Each RCPT TO overwrites the previous recipient, so Destinatario keeps
                        ' the last one. For example, "RCPT TO:<a@b>" gives a@b.
                        Destinatario = linea.Substring(8).Trim(" "c, "<"c, ">"c)
                    ElseIf orden = "DATA" Then
                        w.WriteLine("354 Termine con .")
                        Dim sb As New StringBuilder
                        Do
                            Dim l = r.ReadLine()
                            ' A lone dot ends the message. A line starting with two dots loses
                            ' one, undoing SMTP dot-stuffing.
                            If l Is Nothing OrElse l = "." Then Exit Do
                            sb.Append(If(l.StartsWith(".."), l.Substring(1), l) & vbCrLf)
                        Loop
                        ' Mensajes doubles as the lock object, so Datos and the list are updated
                        ' together.
                        SyncLock Mensajes
                            Datos = sb.ToString
                            Mensajes.Add((Destinatario, Datos))
                        End SyncLock
                        w.WriteLine("250 OK")
                        recibido.Set()
                        ' Continue Do skips the generic reply below, because DATA has already
                        ' answered 250.
                        Continue Do
                    ElseIf orden.StartsWith("QUIT") Then
                        w.WriteLine("221 Adios")
                        Exit Do
                    End If
                    ' Every other command, such as HELO, MAIL FROM or RCPT TO, gets 250 OK.
                    w.WriteLine("250 OK")
                Loop
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Whether a message arrived within 10 seconds.</summary>
    Public Function Llego() As Boolean
        Return recibido.WaitOne(10000)
    End Function

    ''' <summary>Whether n messages arrived within 10 seconds.</summary>
    Public Function Llegaron(n As Integer) As Boolean
        ' Polls every 50 ms until n messages have been counted or 10 seconds have passed.
        Dim hasta = Now.AddSeconds(10)
        Do While Mensajes.Count < n AndAlso Now < hasta
            Thread.Sleep(50)
        Loop
        Return Mensajes.Count >= n
    End Function

    ''' <summary>The text of the message, decoded from base64 or quoted-printable.</summary>
    Public Function Cuerpo() As String
        ' The headers and the body are split at the first blank line. The decoding depends only on
        ' which transfer-encoding header text the header block contains.
        Dim partes = Datos.Split({vbCrLf & vbCrLf}, 2, StringSplitOptions.None)
        Dim cabecera = partes(0).ToLowerInvariant
        If cabecera.Contains("content-transfer-encoding: base64") Then
            Return Encoding.UTF8.GetString(Convert.FromBase64String(partes(1).Replace(vbCrLf, "")))
        ElseIf cabecera.Contains("content-transfer-encoding: quoted-printable") Then
            ' Soft line breaks, an = at line end, are removed first. Then each =XX becomes the
            ' byte with that hex value; for example, =C3=A9 gives bytes C3 A9, which UTF-8 reads
            ' as é.
            Dim texto = partes(1).Replace("=" & vbCrLf, "")
            Dim bytes As New List(Of Byte)
            Dim i = 0
            Do While i < texto.Length
                If texto(i) = "="c AndAlso i + 2 < texto.Length Then
                    bytes.Add(Convert.ToByte(texto.Substring(i + 1, 2), 16))
                    i += 3
                Else
                    ' Any other character is added as a single byte.
                    bytes.Add(AscW(texto(i)))
                    i += 1
                End If
            Loop
            Return Encoding.UTF8.GetString(bytes.ToArray)
        End If
        ' Any other encoding returns the body as received, CRLFs included.
        Return partes(1)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping the listener ends the accept loop in Atender.
        escucha.Stop()
    End Sub
End Class
