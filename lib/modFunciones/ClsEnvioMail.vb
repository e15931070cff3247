''' <summary>The SMTP account a mail is sent from.</summary>
Public Class ClsEnvioMail
    ''' <summary>
    ''' EnviarMail uses Email and DesdeNombre as the sender's address and display name, and sends
    ''' Usuario and Password only when Usuario is not empty.
    ''' </summary>
    Public Property Email As String
    Public Property Usuario As String
    Public Property Password As String
    Public Property ServidorSMTP As String
    ''' <summary>
    ''' Puerto and EnableSsl go to the SmtpClient unchanged.
    ''' </summary>
    Public Property Puerto As Integer
    Public Property DesdeNombre As String
    Public Property EnableSsl As Boolean

    Public Sub New(email As String, usuario As String, password As String, servidorSMTP As String, puerto As Integer, desdeNombre As String, enableSsl As Boolean)
        Me.Email = email
        Me.Usuario = usuario
        Me.Password = password
        Me.ServidorSMTP = servidorSMTP
        Me.Puerto = puerto
        Me.DesdeNombre = desdeNombre
        Me.EnableSsl = enableSsl
    End Sub
End Class
