''' <summary>
''' Links an online user account to a client and issues that account a new numeric password by
''' email. Cliente and Usuario_Online are written within the shared session's connection and
''' transaction according to their EstadoFila, and a new account takes the client's entity id on
''' insert. enviarMailContraseña generates a six-digit code and stores only its MD5 hash. It then
''' saves the account and mails the plain code and a configured link from the branch's first sender
''' address.
''' </summary>
Public Class ClsUsuarioOnline
    Inherits ClsMain
    Public Sub New()
        MyBase.New()
    End Sub

    Private _usuario_online As modEntities.usuario_online
    Public Property Usuario_Online() As modEntities.usuario_online
        Get
            Return _usuario_online
        End Get
        Set(ByVal Value As modEntities.usuario_online)
            _usuario_online = Value
        End Set
    End Property

    Private _Cliente As modEntities.cliente
    Public Property Cliente() As modEntities.cliente
        Get
            If _Cliente Is Nothing Then
                _Cliente = New modEntities.cliente
            End If
            Return _Cliente
        End Get
        Set(ByVal Value As modEntities.cliente)
            _Cliente = Value
        End Set
    End Property

    ''' <summary>
    ''' Only rows marked "U" are written; this method never inserts the client.
    ''' </summary>
    Public Sub updateCliente()
        With Cliente
            If .EstadoFila = "U" Then
                .Update(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
            End If
        End With
    End Sub

    Public Sub UpdateUsuarioOnline()
        With Usuario_Online
            If .EstadoFila = "N" Then
                .entidad_id = Cliente.Entidad.id
                .Insert(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
            ElseIf .EstadoFila = "U" Then
                .Update(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
            End If
        End With
    End Sub

    Public Function existeUsuario(ByVal mail As String) As Boolean
        Dim usuarios As List(Of modEntities.usuario_online) = modEntities.usuario_online.fillListbyMail(mail, ClsVariablesSesion.Instancia.getConn)
        ' True only when some account with this mail belongs to an entity other than the current
        ' client's. An empty result, or matches for this client only, gives False.
        Return usuarios.Exists(Function(x) x.entidad_id <> Cliente.entidad_id)
    End Function

    Public Function enviarMailContraseña(ByVal mailDest As modEntities.mail, Optional esInvitacion As Boolean = False) As Boolean

        Try
            Dim FueEnviado As Boolean = False

            Dim salutacionMail As New modEntities.salutacion
            Dim nuevaClave As Integer
            ' Four random bytes become an unsigned integer, and Mod 899999 yields 0 to 899998, so
            ' the code ranges from 100000 to 999998. For example, a remainder of 5 gives 100005.
            Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
                Dim bytesAleatorios(3) As Byte
                rng.GetBytes(bytesAleatorios)
                nuevaClave = 100000 + CInt(BitConverter.ToUInt32(bytesAleatorios, 0) Mod 899999UI)
            End Using
            ' Only the MD5 hash is stored on the account; the plain code is sent in the email.
            Me.Usuario_Online.clave = modFunciones.FuncUtiles.generarMD5(CStr(nuevaClave))
            Me.Usuario_Online.usuario = mailDest.v_email

            ' The account is saved before the mail is sent, so a send that fails still leaves the
            ' new hash stored.
            Me.UpdateUsuarioOnline()

            Dim enlace As String = modEntities.parametro.GetValor("URL_CLAVE_USR_ONLINE", "http://autogestion.norvel.example", "URL para resetear la clave de los usuarios Online para NORVEL")

            With salutacionMail
                .asunto = "NORVEL: Clave de Usuario Autogestión"

                If Not esInvitacion Then
                    .mensaje = String.Format("Estimado Cliente {0}: se le ha generado su contraseña para el servicio de Autogestión de Norvel, y la misma es: ", Me.Usuario_Online.v_ApeyNom) + nuevaClave.ToString + ". Le recordamos que debe ingresar a http://autogestion.norvel.example " + vbCrLf +
                                "Saludo Atentamente" + vbCrLf + "Norvel Neumáticos S.A." + vbCrLf + vbCrLf
                Else

                End If

                ' The link from URL_CLAVE_USR_ONLINE is appended on every path.
                .mensaje = .mensaje + "Enlace: " + enlace

                Dim mailsRemitente As List(Of modEntities.mail) = modEntities.ClsVariablesSesion.Instancia.Sucursal.Entidad.mailsRemitentes()
                ' With no sender address nothing is sent, and the function returns False without
                ' showing a message.
                If mailsRemitente.Any() Then

                    .Mail = mailsRemitente.First
                    .mail_id = .Mail.id

                    ' SMTP settings come from the chosen sender mail record.
                    Dim clsMailAdic As New modFunciones.ClsEnvioMail(.Mail.v_email, .Mail.vUsuarioAdic, .Mail.vPasswordAdic, .Mail.vServidorSMTPAdic, .Mail.vPuertoAdic, .Mail.vDesdeNombreAdic, .Mail.vIsEnableSslAdic)

                    FueEnviado = modFunciones.FuncUtiles.EnviarMail(clsMailAdic, mailDest.v_email, .asunto, .mensaje, False)
                End If
            End With

            If FueEnviado Then
                MessageBox.Show("Se envió un correo electrónico con los datos para generar la nueva clave de acceso.", "Usuario Online", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            End If

            Return False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

    End Function

End Class
