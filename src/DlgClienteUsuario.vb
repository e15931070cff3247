Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Dialog that turns the entered user name and password into two Base64 hash strings and exposes
''' them as read-only properties. On OK, a random number is prefixed to the user name and
''' MD5-hashed; that digest becomes fast, and it is then prefixed to the password and SHA-1-hashed
''' to give password. Cancel sets both to empty strings, so callers should read them only after an
''' OK result.
''' </summary>
Public Class DlgClienteUsuario
    Public ReadOnly Property password As String
        Get
            Return _password
        End Get
    End Property
    Public ReadOnly Property fast As String
        Get
            Return _fast
        End Get
    End Property
    Dim parte1 As String = ""
    Dim concatenado1 As String = ""
    Dim parte2 As String = ""
    Dim concatenado2 As String = ""
    Dim aletorio As Integer = 0
    Dim _fast As String
    Dim _password As String
    ''' <summary>
    ''' Reads four random bytes as an unsigned 32-bit value, takes it modulo max minus min and adds
    ''' min, so results run from min to max-1. The subtraction is done as Long so wide ranges cannot
    ''' overflow Integer. When max is not above min, min is returned.
    ''' </summary>
    Public Function getAleatorio(ByVal min As Integer, ByVal max As Integer) As Integer
        Dim interruptor As Integer = min
        Dim rango As Long = CLng(max) - min
        If rango > 0 Then
            Dim bytes(3) As Byte
            Using aleatorio As New RNGCryptoServiceProvider()
                aleatorio.GetBytes(bytes)
            End Using
            interruptor = CInt(min + (BitConverter.ToUInt32(bytes, 0) Mod rango))
        End If
        Return interruptor
    End Function


    ''' <summary>
    ''' Hashes the UTF-8 bytes of the text and returns the digest as Base64, 28 characters here;
    ''' ComputeMD5 below gives 24.
    ''' </summary>
    Public Function ComputeSHA1(ByVal textToHash As String) As String
        Dim cryptoProvider As SHA1CryptoServiceProvider = New SHA1CryptoServiceProvider()
        Dim byteTextToHash As Byte() = Encoding.UTF8.GetBytes(textToHash)
        Dim byteHashedText As Byte() = cryptoProvider.ComputeHash(byteTextToHash)
        cryptoProvider.Clear()
        Return Convert.ToBase64String(byteHashedText)
    End Function

    Public Function ComputeMD5(ByVal textToHash As String) As String
        Dim cryptoProvider As MD5CryptoServiceProvider = New MD5CryptoServiceProvider()
        Dim byteTextToHash As Byte() = Encoding.UTF8.GetBytes(textToHash)
        Dim byteHashedText As Byte() = cryptoProvider.ComputeHash(byteTextToHash)
        cryptoProvider.Clear()
        Return Convert.ToBase64String(byteHashedText)
    End Function
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Gives 10000 to 99998, always five digits, and is drawn anew on each OK, so the same
        ' credentials yield different hashes every time.
        aletorio = getAleatorio(10000, 99999)
        concatenado1 = aletorio.ToString & tbxUsuario.Text
        parte1 = ComputeMD5(concatenado1)
        concatenado2 = parte1 & tbxContraseña.Text
        parte2 = ComputeSHA1(concatenado2)
        _fast = parte1
        _password = parte2
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' Tag ends up as the Boolean True.
        Me.Tag = (Me.DialogResult = Windows.Forms.DialogResult.OK)

        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        _fast = ""
        _password = ""
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DlgClienteUsuario_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
