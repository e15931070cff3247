Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports modEntities
Imports modFunciones

Public Class ClsUsuario
    Inherits ClsMain
    Private _Usuario As usuario
    Public Property Usuario As usuario
        Get
            If _Usuario Is Nothing Then _Usuario = New usuario()
            Return _Usuario
        End Get
        Set(value As usuario)
            _Usuario = value
        End Set
    End Property

    Private Property _UsuarioAutogestion As usuario

    Public Property UsuarioAutogestion As usuario
        Get
            If _UsuarioAutogestion Is Nothing Then _UsuarioAutogestion = New usuario
            Return _UsuarioAutogestion
        End Get
        Set(value As usuario)
            _UsuarioAutogestion = value
        End Set
    End Property

    Private _Cliente As cliente
    Public Property Cliente As cliente
        Get
            If _Cliente Is Nothing Then _Cliente = New cliente()
            Return _Cliente
        End Get
        Set(value As cliente)
            _Cliente = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the user's branch list from the tree's checked nodes and replaces any earlier
    ''' selection. Only the top-level nodes are read, so checked child nodes are ignored. Each
    ''' checked node's Tag must expose an id, which is read late-bound. The list is written to the
    ''' database later by PersistirUsuarioSucursal.
    ''' </summary>
    Public Sub CargarSucursales(tvSucursales As TreeView)
        Usuario.lst_UsuarioSucursal.Clear()
        For Each n As TreeNode In tvSucursales.Nodes
            If n.Checked Then
                Dim us As usuario_sucursal = New usuario_sucursal()
                us.sucursal_id = n.Tag.id
                Usuario.lst_UsuarioSucursal.Add(us)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Saves the current user, its phones, mails and branch links through the ClsMain connection
    ''' and transaction. It does not itself start, commit or roll back that transaction. On failure
    ''' it shows the message and returns False instead of throwing.
    ''' </summary>
    Public Function SaveUsuario() As Boolean
        With Usuario
            ' The person data is edited on the user object, so it is copied onto the linked entity
            ' before the write. Without this, Insert or Update would store stale entity values.
            .Entidad.nro_documento = .nro_documento
            .Entidad.tipo_documento = .tipo_documento
            .Entidad.apellido = .apellido
            .Entidad.nombre = .nombre
            .Entidad.domicilio = .domicilio
            .Entidad.localidad_id = .localidad_id
            .Entidad.cuil = .cuil
            .Entidad.sexo = .sexo
            .Entidad.fecha_nacimiento = .fecha_nacimiento
            .Entidad.observacion = .observacion
            .Entidad.baja = .baja
        End With

        Try
            ' A row is inserted when it has no entity yet or is flagged "N"; any other case is an
            ' update. Both operands of Or are always evaluated.
            If Usuario.entidad_id = 0 Or Usuario.EstadoFila_usuario = "N" Then
                Usuario.Insert(getConn, gettrn)
                PersistirTelefonosUsuario()
                PersistirMailsUsuario()
            Else
                Usuario.Update(getConn, gettrn)
                PersistirTelefonosUsuario()
                PersistirMailsUsuario()
            End If
            PersistirUsuarioSucursal()
            ' The shared user and user-branch caches are cleared so the next reader reloads them.
            ' This is done on both the success path and the failure path.
            ClsEnumerados.Instancia.lst_Usuario = Nothing
            ClsEnumerados.Instancia.lst_Usuario_Sucursal = Nothing
            Return True
        Catch ex As Exception
            ClsEnumerados.Instancia.lst_Usuario = Nothing
            ClsEnumerados.Instancia.lst_Usuario_Sucursal = Nothing
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Either changes only the password (soloClave) or writes the user row according to
    ''' EstadoFila_usuario. Any other state writes nothing. It returns True in every case;
    ''' exceptions are not caught and reach the caller.
    ''' </summary>
    Public Function PersistirUsuario(Optional soloClave As Boolean = False) As Boolean
        With Usuario
            If soloClave Then
                .UpdatePassword()
            Else
                If .EstadoFila_usuario = "N" Then
                    .Insert(getConn, gettrn)
                    ' A newly inserted user is appended to the shared cached list rather than
                    ' clearing it, so the cache stays usable without a reload.
                    ClsEnumerados.Instancia.lst_Usuario.Add(Usuario)
                ElseIf .EstadoFila_usuario = "U" Then
                    .Update(getConn, gettrn)
                End If
            End If
        End With
        Return True
    End Function

    ''' <summary>
    ''' Writes each phone according to its row flag: "N" inserts, "U" updates, "D" deletes. Every
    ''' phone is first re-pointed to the user's entity, which matters when the entity id was only
    ''' just assigned by an insert.
    ''' </summary>
    Public Sub PersistirTelefonosUsuario()
        For Each t As telefono In Usuario.lst_Telefono
            t.entidad_id = Usuario.entidad_id
            If t.EstadoFila = "N" Then
                ' Insert returns the new key, which is stored so a later save of the same object
                ' updates it instead of inserting it again.
                t.id = t.Insert(getConn, gettrn)
            ElseIf t.EstadoFila = "U" Then
                t.Update(getConn, gettrn)
            ElseIf t.EstadoFila = "D" Then
                t.Delete(getConn, gettrn)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mails are saved by replacement: every stored mail of the entity is deleted, then each
    ''' in-memory mail not flagged "D" is inserted again. For example, stored {a, b} with memory {a,
    ''' c(D)} ends as {a}.
    ''' </summary>
    Public Sub PersistirMailsUsuario()
        For Each m As mail In mail.FillListByEntidad(Usuario.Entidad.id, getConn)
            m.Delete(getConn, gettrn)
        Next

        For Each m As mail In Usuario.lstMail
            If m.EstadoFila = "D" Then Continue For
            m.entidad_id = Usuario.entidad_id
            m.Insert(getConn, gettrn)
        Next
    End Sub

    ''' <summary>
    ''' Replaces the user's branch links for the session's company only; links under other companies
    ''' are left in place. All existing rows are deleted first, then each entry in
    ''' lst_UsuarioSucursal is inserted. An empty list therefore removes every branch for that
    ''' company.
    ''' </summary>
    Public Sub PersistirUsuarioSucursal()
        Dim us As usuario_sucursal = New usuario_sucursal
        With us
            For Each usu As usuario_sucursal In usuario_sucursal.FillListByUsuarioEmpresa(Usuario.entidad_id, ClsVariablesSesion.Instancia.Empresa.id, getConn)
                usu.Delete(getConn, gettrn)
            Next


            For Each usu As usuario_sucursal In Usuario.lst_UsuarioSucursal
                usu.usuario_id = Usuario.entidad_id
                usu.Insert(getConn, gettrn)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Creates or refreshes the online login for the current client inside its own transaction,
    ''' committing on success and rolling back on any exception. The new password is hashed with
    ''' generarMD5 before it is stored.
    ''' </summary>
    Function UpdateUsuarioOnline(Rol As rol, nuevaContraseña As String) As Boolean
        IniciarTrn()
        Try
            ' When no user is loaded yet, it tries to find the one that belongs to the client's
            ' entity. If none is found, id stays 0 and the insert branch runs.
            If Usuario.id = 0 Then Usuario.FillByUsuario(Cliente.entidad_id, ClsVariablesSesion.Instancia.getConn)
            With Usuario
                If .id = 0 Then
                    .entidad_id = Cliente.Entidad.id
                    .password = FuncUtiles.generarMD5(nuevaContraseña)
                    ' A new login is enabled for the online-sales and self-service systems and
                    ' then linked to the requested role.
                    .sistema = "VENTA ONLINE,AUTOGESTION"
                    .Insert(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                    Dim ur As usuario_rol = New usuario_rol()
                    With ur
                        .usuario_id = Usuario.entidad_id
                        .rol_id = Rol.id
                        .Insert(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                    End With
                Else
                    .entidad_id = Cliente.Entidad.id
                    .password = FuncUtiles.generarMD5(nuevaContraseña)
                    .Update(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                    ' The role list is reset before the search, so the lookup runs on whatever the
                    ' property yields after the reset rather than on the old in-memory list.
                    .lst_UsuarioRol = Nothing
                    Dim u As usuario_rol = .lst_UsuarioRol.Find(Function(x) x.rol_id = Rol.id)
                    ' An existing link to this role is updated; if there is none, a new one is
                    ' inserted. Either way the user ends with this role.
                    If u IsNot Nothing Then
                        u.UpdateRol(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                    Else
                        u = New usuario_rol()
                        With u
                            .usuario_id = Usuario.id
                            .rol_id = Rol.id
                            .Insert(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                        End With
                    End If
                End If
            End With
            ' The cached user-role list is cleared so it is reloaded after the commit.
            ClsEnumerados.Instancia.Usuario_Roles = Nothing
            gettrn.Commit()
            Return True

        Catch ex As Exception
            gettrn.Rollback()
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves a self-service user and everything tied to it in one transaction: the entity first,
    ''' then the user, mails, roles and vehicles. The order matters because the user row and the
    ''' mail rows use ids that the earlier inserts assign. Any exception rolls back everything and
    ''' returns False.
    ''' </summary>
    Function PersistirUsuariosAutogestion(lstRoles As List(Of rol), Optional nuevaContraseña As String = "") As Boolean
        IniciarTrn()
        Try
            With UsuarioAutogestion.Entidad
                If .id = 0 Then
                    ' A new entity takes its locality from the session branch.
                    .localidad_id = ClsVariablesSesion.Instancia.Sucursal.localidad_id
                    .Insert(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                Else
                    .Update(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                End If

            End With
            With UsuarioAutogestion
                ' A blank or whitespace password keeps the stored hash; only a real value replaces
                ' it.
                If Not String.IsNullOrWhiteSpace(nuevaContraseña) Then
                    .password = FuncUtiles.generarMD5(nuevaContraseña)
                End If
                If .id = 0 Then
                    'insert
                    .sistema = "VENTA ONLINE,AUTOGESTION"
                    .Insert(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                Else
                    'update
                    .Update(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                End If
                ' Only "N" and "U" mails are written. New ones are keyed by the user's id, and
                ' mails flagged "D" are not deleted here.
                For Each m As mail In .Entidad.lstMail
                    If m.EstadoFila = "N" Then
                        m.entidad_id = .id
                        m.Insert(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                    ElseIf m.EstadoFila = "U" Then
                        m.Update(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                    End If
                Next
                .lst_UsuarioRol = Nothing
                ' Web roles are replaced wholesale: every current web role link is deleted, then
                ' one link is inserted per entry in lstRoles. An empty lstRoles leaves the user
                ' without web roles.
                For Each ur As usuario_rol In .vLstUsuarioRolesWeb
                    ur.Delete(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                Next

                For Each rl As rol In lstRoles
                    Dim us As usuario_rol
                    us = New usuario_rol
                    With us
                        .usuario_id = UsuarioAutogestion.id
                        .rol_id = rl.id

                        .Insert(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                    End With
                Next

                ' Vehicle links follow their row flag: "N" inserts and "D" deletes. Both are
                ' stamped with the user id first, so links created before the user existed still
                ' get the right owner.
                For Each uv In .lstUsuarioVehiculos()
                    If uv.EstadoFila = "N" Then
                        uv.usuario_id = .id
                        uv.Insert(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                    ElseIf uv.EstadoFila = "D" Then
                        uv.usuario_id = .id
                        uv.Delete(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
                    End If
                Next
            End With
            ClsEnumerados.Instancia.Usuario_Roles = Nothing
            gettrn.Commit()
            Return True

        Catch ex As Exception
            gettrn.Rollback()
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Wrapper that saves the self-service user with the given roles and password and returns
    ''' whether the transaction committed.
    ''' </summary>
    Function GuardarUsuarioAutogestion(lstRoles As List(Of rol), nuevacontraseña As String) As Boolean
        Dim r As Boolean = PersistirUsuariosAutogestion(lstRoles, nuevacontraseña)
        Return r
    End Function

    ''' <summary>
    ''' Removes a given user and its web-role link using the session connection and transaction,
    ''' then clears the user and role caches. The Usuario parameter hides the class property inside
    ''' this method. The link row is deleted before the user row.
    ''' </summary>
    Sub BajaUsuarioAutogestion(Usuario As usuario, rol As rol)
        With Usuario
            Dim us As usuario_rol
            us = New usuario_rol
            With us
                .usuario_id = Usuario.entidad_id
                ' The role to unlink is taken from the user's RolWeb, not from the rol argument.
                .rol_id = Usuario.RolWeb.id

                .Delete(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
            End With
            Usuario.Delete(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
            ClsEnumerados.Instancia.lst_Usuario = Nothing
            ClsEnumerados.Instancia.Usuario_Roles = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Deletes the loaded self-service user. Its web-role links and vehicle links go first, so no
    ''' link row is left pointing at a removed user. The shared caches are then cleared. No
    ''' transaction is started here.
    ''' </summary>
    Sub EliminarUsuarioAutogestion()
        With UsuarioAutogestion

            For Each ur As usuario_rol In .vLstUsuarioRolesWeb
                ur.Delete(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)

            Next

            For Each uv In .lstUsuarioVehiculos()
                uv.Delete(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
            Next
            .Delete(ClsVariablesSesion.Instancia.getConn, ClsVariablesSesion.Instancia.getTrn)
            ClsEnumerados.Instancia.lst_Usuario = Nothing
            ClsEnumerados.Instancia.Usuario_Roles = Nothing

        End With
    End Sub

    ''' <summary>
    ''' Reports whether the mail already belongs to some user of a different entity. A mail used
    ''' only by the current client's own entity returns False, so that client can keep its address.
    ''' </summary>
    Function existeUsuario(mail As String) As Boolean
        Dim result As List(Of usuario) = usuario.fillListByMail(mail, ClsVariablesSesion.Instancia.getConn)
        Return (result.Exists(Function(x) x.entidad_id <> Cliente.entidad_id))
    End Function
    ''' <summary>
    ''' Generates a numeric password, creates or updates the client's online user with it, and mails
    ''' the password to mailDest. It returns True only when both the save and the send succeed.
    ''' </summary>
    Function GenerarUsuarioAutogestion(mailDest As mail, Rol As rol) As Boolean
        Try
            Dim bOk As Boolean = False
            Dim salu As New salutacion
            Dim value As Integer
            Dim bytes(3) As Byte
            Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
                rng.GetBytes(bytes)
            End Using
            ' Four random bytes form an unsigned 32-bit number, reduced mod 899999 and offset by
            ' 100000, which gives a six-digit value from 100000 to 999998. For example, 1,000,000
            ' mod 899999 = 100001, so the value is 200001.
            value = 100000 + CInt(BitConverter.ToUInt32(bytes, 0) Mod 899999UI)
            ' The user is keyed to the client's entity, so an unsaved client (id 0) cannot get a
            ' login. The method stops here before touching the database.
            If Cliente.Entidad.id = 0 Then
                MessageBox.Show("Es necesario guardar los datos del Cliente antes de generar el Usuario." & vbNewLine &
                                "Por favor guarde los datos.", "Usuario Online", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If
            Dim rta As Boolean
            ' The integer is passed where a string is expected, so the password hashed is its
            ' decimal text.
            rta = UpdateUsuarioOnline(Rol, value)
            If rta Then
                Usuario.EstadoFila = "U"
            End If
            ' If the save failed, the function ends without an explicit Return and so yields
            ' False. UpdateUsuarioOnline has already shown the error.
            If rta Then
                'se generó el usuario online
                Dim link As String = parametro.GetValor("URL_AUTOGESTION", "https://autogestion.nortario.example", "URL Acceder al autogestion de NORTARIO")

                With salu
                    .asunto = "NORTARIO: Clave de Usuario Autogestión"
                    .mensaje =
                        $"Estimado Cliente {Usuario.v_ApeyNom}: se le ha generado su contraseña para el servicio de Autogestión de Nortario, y la misma es: " & vbNewLine &
                        "-> " & value & vbNewLine &
                        "El link para acceder al sistema es: " & vbNewLine &
                        "-> " & link & vbNewLine & vbNewLine &
                        "Saludos cordiales." & vbNewLine & vbNewLine &
                        "Nortario Neumáticos S.A." & vbNewLine

                    Dim lstMailRem = ClsVariablesSesion.Instancia.Sucursal.Entidad.mailsRemitentes()
                    If lstMailRem.Any() Then
                        Dim MailRemitente As mail
                        ' The sender is the first mailbox of the session branch whose permissions
                        ' include the AUTOGESTION category. If no mailbox matches, nothing is sent
                        ' and bOk stays False, which leads to the error message.
                        MailRemitente = lstMailRem.Where(Function(m)
                                                             Return m.lstMailPermiso.Exists(Function(x) x.Salutacion_categoria.descripcion = "AUTOGESTION")
                                                         End Function).FirstOrDefault

                        If MailRemitente IsNot Nothing Then
                            .Mail = MailRemitente
                            .mail_id = .Mail.id

                            Dim envio As New ClsEnvioMail(.Mail.v_email, .Mail.vUsuarioAdic,
                                                             .Mail.vPasswordAdic, .Mail.vServidorSMTPAdic, .Mail.vPuertoAdic,
                                                             .Mail.vDesdeNombreAdic, .Mail.vIsEnableSslAdic)

                            bOk = FuncUtiles.EnviarMail(envio, mailDest.v_email, .asunto, .mensaje, False)
                        End If
                    End If
                End With

                If bOk Then
                    MessageBox.Show("Se envió un correo electrónico con los datos al mail seleccionado." & vbNewLine &
                                    "Recuerdo por favor guardar los datos antes de cerrar la ventan para que el usuario de autogestion se guarde correctamente", "Usuario Online", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Return True
                Else
                    MessageBox.Show("Ocurrió un error al intentar enviar el mail.", "Usuario Online", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Mails a new user its login name and the plain password given in NuevaClave. The message goes
    ''' to the user's self-service address and is sent from the branch's AUTOGESTION mailbox.
    ''' </summary>
    Function EnviarMailUsuarioAutogestion(Usuario As usuario, NuevaClave As String) As Boolean
        Dim salu As New salutacion
        Dim link As String
        link = parametro.GetValor("URL_AUTOGESTION", "https://autogestion.nortario.example", "URL Acceder al autogestion de NORTARIO")
        With salu
            .asunto = "Confirmación de Creación de Usuario en NORTARIO Autogestión"
            .mensaje = $"Estimado Cliente {Usuario.v_ApeyNom}: Nos complace informarle que se ha creado correctamente su usuario para el servicio de Autogestión de NORTARIO. A continuación, le proporcionamos los detalles de acceso: " & vbNewLine &
                        "- Usuario: " & Usuario.usuario & vbNewLine &
                        "- Clave: " & NuevaClave & vbNewLine &
                        "Para acceder al sistema, por favor utilice el siguiente enlace: " & vbNewLine &
                        link & vbNewLine & vbNewLine &
                        "Si tiene alguna pregunta o necesita asistencia adicional, no dude en contactarnos" & vbNewLine &
                        "Atentamente." & vbNewLine &
                        "Nortario Neumáticos S.A." & vbNewLine
            Dim lstMailRem = ClsVariablesSesion.Instancia.Sucursal.Entidad.mailsRemitentes()
            If lstMailRem.Any() Then
                Dim MailRemitente As mail
                MailRemitente = lstMailRem.Where(Function(m)
                                                     Return m.lstMailPermiso.Exists(Function(x) x.Salutacion_categoria.descripcion = "AUTOGESTION")
                                                 End Function).FirstOrDefault

                If MailRemitente IsNot Nothing Then
                    .Mail = MailRemitente
                    .mail_id = .Mail.id

                    Dim envio As New ClsEnvioMail(.Mail.v_email, .Mail.vUsuarioAdic,
                                                     .Mail.vPasswordAdic, .Mail.vServidorSMTPAdic, .Mail.vPuertoAdic,
                                                     .Mail.vDesdeNombreAdic, .Mail.vIsEnableSslAdic)

                    ' The function name holds the result. It stays False when the branch has no
                    ' sender mailboxes or none has the AUTOGESTION permission.
                    EnviarMailUsuarioAutogestion = FuncUtiles.EnviarMail(envio, Usuario.vMailAutogestion.v_email, .asunto, .mensaje, False)
                End If
            End If
        End With


        If EnviarMailUsuarioAutogestion Then
            MessageBox.Show("Se envió un correo electrónico con los datos al mail del usuario." & vbNewLine &
            "Recuerde por favor guardar los datos antes de cerrar la ventan para que el usuario de autogestion se guarde correctamente", "Usuario Online", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return True
        Else
            MessageBox.Show("Ocurrió un error al intentar enviar el mail.", "Usuario Online", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
    End Function
    ''' <summary>
    ''' Searches entities by last name, first name and document number. A match is handed to
    ''' UsuarioExistente; with no match, both flags mark the user as new.
    ''' </summary>
    Sub BuscarEntidadesRelacionadas(apellido As String, nombre As String, dni As UInt32)
        Dim listent As List(Of entidad) = New List(Of entidad)
        listent = entidad.FillListByFilter(getConn, apellido, nombre, dni, "", "TODOS", False, "")
        If listent.Count > 0 Then
            UsuarioExistente(listent)
        Else
            Usuario.EstadoFila_usuario = "N"
            Usuario.EstadoFila = "N"
        End If
    End Sub

    ''' <summary>
    ''' Lets the operator reuse an existing entity when MostrarMensaje returns True. One match is
    ''' loaded directly; several open a picker whose chosen entity comes back in its Tag.
    ''' EstadoFila_usuario becomes "U" when that entity already has a user row and "N" when only the
    ''' entity exists. Otherwise both flags are set to "N".
    ''' </summary>
    Sub UsuarioExistente(listent As List(Of entidad))

        Dim ent As ClsEntidades = New ClsEntidades
        If ent.MostrarMensaje(listent, "") Then
            If listent.Count = 1 Then
                Usuario = New usuario
                Usuario.FillByUsuario(listent(0).id, getConn)
                If Usuario.entidad_id <> 0 Then
                    Usuario.EstadoFila_usuario = "U"
                Else
                    Usuario.EstadoFila_usuario = "N"
                End If
                cargarEntidadEnUsuario(listent(0))
            Else
                Dim f As DlgEntidad
                f = New DlgEntidad(listent, False)
                f.MdiParent = Nothing
                If f.ShowDialog() = DialogResult.OK Then
                    Usuario = New usuario
                    Usuario.FillByUsuario(f.Tag.id, getConn)
                    If Usuario.entidad_id <> 0 Then
                        Usuario.EstadoFila_usuario = "U"
                    Else
                        Usuario.EstadoFila_usuario = "N"
                    End If
                    cargarEntidadEnUsuario(f.Tag)
                End If
                f.Dispose()
            End If
            ' The entity flag is set to "U" after either branch, including when the picker is not
            ' confirmed.
            Usuario.EstadoFila = "U"
        Else
            Usuario.EstadoFila_usuario = "N"
            Usuario.EstadoFila = "N"
        End If
    End Sub

    ''' <summary>
    ''' Copies an entity's personal data, mails, phones and locality onto the current user, so the
    ''' form shows and saves the existing person. Existing user fields such as login and password
    ''' are not touched.
    ''' </summary>
    Public Sub cargarEntidadEnUsuario(ent As entidad)
        With Usuario
            .entidad_id = ent.id
            .cuil = ent.cuil
            .apellido = ent.apellido
            .nombre = ent.nombre
            .estado_civil = ent.estado_civil
            .sexo = ent.sexo
            .domicilio = ent.domicilio
            .fecha_nacimiento = ent.fecha_nacimiento
            .tipo_documento = ent.tipo_documento
            .nro_documento = ent.nro_documento
            .mail = ent.mail
            .lstMail = ent.lstMail
            .observacion = ent.observacion
            .iva = ent.iva
            .foto = ent.foto
            .localidad_id = ent.localidad_id
            Usuario.baja = ent.baja

            .lst_Telefono = ent.lst_Telefono

            .Localidad = ent.Localidad

        End With
    End Sub

    ''' <summary>
    ''' Attaches vehicle links to each self-service user of the client. It uses one query for the
    ''' client's vehicles and one for the links of all its users, then matches them in memory.
    ''' Nothing changes if the client is unsaved, has no such users, or has no vehicles.
    ''' </summary>
    Sub CargarUsuariosVehiculosCliente()
        If Cliente.id = 0 Then Return
        If Cliente.lstUsuarioAutogestion.Any() Then
            Dim lstVehic As List(Of vehiculo) = vehiculo.FillListbyFilter(getConn, "", Cliente.id, Nothing)
            Dim lstUsuIds As List(Of Integer) = Cliente.lstUsuarioAutogestion.Select(Function(x) x.id).ToList
            Dim lstUsuVehi As List(Of usuario_vehiculo) = usuario_vehiculo.FillListByUsuariosIDs(lstUsuIds, getConn)

            If lstVehic.Any Then
                For Each u In Cliente.lstUsuarioAutogestion
                    Dim lstUsVehiSel As List(Of usuario_vehiculo) = lstUsuVehi.FindAll(Function(x) x.usuario_id = u.id)
                    If lstUsVehiSel IsNot Nothing Then
                        u.lstUsuarioVehiculos = lstUsVehiSel
                        For Each uv In u.lstUsuarioVehiculos
                            ' Each link gets its vehicle object from the client's list; a link
                            ' whose vehicle is not in that list gets Nothing.
                            uv.Vehiculo = lstVehic.Find(Function(x) x.id = uv.vehiculo_id)
                        Next
                    Else
                        u.lstUsuarioVehiculos = New List(Of usuario_vehiculo)
                    End If

                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the user form from the current user: personal data, location, phones, mails and login
    ''' fields.
    ''' </summary>
    Sub CargarUsuarioEnForm(Frm As FrmUsuario)
        With Usuario
            Frm.mtbCuil.Text = .cuil
            Frm.txtApellido.Text = .apellido
            Frm.txtNombre.Text = .nombre
            Frm.CbxEstadoCivil.Text = .estado_civil
            Frm.CbxSexo.Text = .sexo
            Frm.txtDomicilio.Text = .domicilio
            ' The date 1900-01-01 stands for no birth date, so the checkbox is cleared and the
            ' picker disabled; SetUsuario writes the same date back when the box is unchecked.
            If .fecha_nacimiento = DateTime.Parse("1900-01-01 00:00:00") Then
                Frm.CheckBoxFechaNacimiento.Checked = False
                Frm.dtpFechaNac.Enabled = False
            Else
                Frm.CheckBoxFechaNacimiento.Checked = True
                Frm.dtpFechaNac.Enabled = True
            End If
            Frm.dtpFechaNac.Value = .fecha_nacimiento
            Frm.CbxTipoDoc.Text = .tipo_documento
            Frm.txtDni.Text = .nro_documento
            Frm.txtObservaciones.Text = .observacion
            If .iva <> "" Then
                Frm.cbxIva.Text = .iva
            Else
                ' An empty tax category is shown as CONSUMIDOR FINAL.
                Frm.cbxIva.Text = "CONSUMIDOR FINAL"
            End If

            If .foto IsNot Nothing Then
                Frm.PbFoto.Image = FuncUtiles.Bytes2Image(.foto)
            End If

            If .localidad_id <> 0 Then
                Try
                    Frm.Cbxpais.SelectedValue = .Localidad.Provincia.pais_id
                    Frm.CbxProvincia.SelectedValue = .Localidad.provincia_id
                    Frm.CbxLocalidad.SelectedValue = .localidad_id

                    'Check del CUIL y/o del RUC
                    Select Case Frm.Cbxpais.Text

                        Case "ARGENTINA"
                            Frm.mtbCuil.Text = .cuil
                            Frm.mtbRUC.Text = ""

                        Case "PARAGUAY"
                            Frm.mtbCuil.Text = ""
                            'Es un RUC
                            If .cuil.Length = 10 Then
                                Frm.mtbRUC.Text = .cuil
                            Else
                                Frm.mtbRUC.Text = FuncUtiles.CerosAIzq(.cuil, 10, " ", True)
                            End If

                    End Select

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If

            Frm.chkBaja.Checked = .baja

            ' Errors while binding phones and mails are swallowed, so the rest of the form still
            ' loads.
            Try
                Frm.bgsTelefonos.DataSource = FillTelefonosUsuario()
                Frm.bgsTelefonos.ResetBindings(False)

                Frm.bgsEmail.DataSource = FillEmailsUsuario()
                Frm.bgsEmail.ResetBindings(False)

                With Frm.lbxMail
                    .DisplayMember = "v_email"
                    .ValueMember = "id"
                End With

            Catch ex As Exception
            End Try


            Frm.txtUsuario.Text = .usuario
            Frm.chkUsuarioActivo.Checked = .activo
            Frm.nudNroUsuario.Value = .vNroUsuarioAdic

        End With
    End Sub

    ''' <summary>
    ''' Copies the form back into the current user before it is saved.
    ''' </summary>
    Sub SetUsuario(Frm As FrmUsuario)


        With Usuario

            .apellido = Frm.txtApellido.Text
            .nombre = Frm.txtNombre.Text
            .sexo = Frm.CbxSexo.Text
            .domicilio = Frm.txtDomicilio.Text
            ' A blank marital status keeps the previous value.
            If Frm.CbxEstadoCivil.Text <> "" Then .estado_civil = Frm.CbxEstadoCivil.Text

            .iva = Frm.cbxIva.Text

            ' A mask with only dashes and spaces counts as empty. The RUC is assigned after the
            ' CUIL, so when both are filled the RUC wins and is stored without spaces.
            If Frm.mtbCuil.Text.Replace("-", "").Trim.Length > 0 Then
                .cuil = Frm.mtbCuil.Text
            End If
            If Frm.mtbRUC.Text.Replace("-", "").Trim.Length > 0 Then
                .cuil = Frm.mtbRUC.Text.Replace(" ", String.Empty)
            End If


            If Frm.CheckBoxFechaNacimiento.Checked Then
                .fecha_nacimiento = Frm.dtpFechaNac.Value
            Else
                .fecha_nacimiento = DateTime.Parse("1900-01-01 00:00:00")
            End If
            If IsNumeric(Frm.txtDni.Text) Then
                .nro_documento = Frm.txtDni.Text
            Else
                ' Non-numeric document text is stored as 0.
                .nro_documento = 0
            End If
            .tipo_documento = Frm.CbxTipoDoc.Text
            .localidad_id = Frm.CbxLocalidad.SelectedValue
            .observacion = Frm.txtObservaciones.Text

            Dim fotoBytes As Byte() = FuncUtiles.Image2Bytes(Frm.PbFoto.Image)
            ' The photo is stored only when it differs byte for byte from the default user
            ' picture, so the placeholder image is never saved as a real photo.
            If Not fotoBytes.SequenceEqual(FuncUtiles.Image2Bytes(My.Resources.kuser1)) Then
                .foto = fotoBytes
            End If

            .baja = Frm.chkBaja.Checked

            .usuario = Frm.txtUsuario.Text
            .activo = Frm.chkUsuarioActivo.Checked
            ' A user with no password gets a fixed default hash.
            If .password.Length = 0 Then .password = FuncUtiles.generarMD5("cambiame")
            ' A zero user number keeps the existing value.
            If Frm.nudNroUsuario.Value <> 0 Then .vNroUsuarioAdic = Frm.nudNroUsuario.Value

        End With
    End Sub

    ''' <summary>
    ''' Returns the phones without those flagged "D" for display. The flagged rows stay in
    ''' lst_Telefono, so PersistirTelefonosUsuario can still delete them.
    ''' </summary>
    Function FillTelefonosUsuario() As List(Of telefono)
        Dim r = Usuario.lst_Telefono.Where(Function(t) t.EstadoFila <> "D")
        Return r.ToList()
    End Function
    ''' <summary>
    ''' Returns the mails without those flagged "D" for display. PersistirMailsUsuario skips the
    ''' same rows when it re-inserts.
    ''' </summary>
    Function FillEmailsUsuario() As List(Of mail)
        Dim r = Usuario.lstMail.Where(Function(m) m.EstadoFila <> "D")
        Return r.ToList()
    End Function


End Class
