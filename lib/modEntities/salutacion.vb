''' <summary>A message to send: its subject, text and the sender's mail.</summary>
Public Class salutacion
    Public Property asunto As String = ""
    Public Property mensaje As String = ""
    Public Property mail_id As Integer
    Public Property Mail As mail
End Class
