Imports System.Text.RegularExpressions

''' <summary>
''' Each test builds its own rows with names ending in a Usuarios.Sufijo suffix, then finds them
''' again by that name or by id through Usuarios.Sql.
''' </summary>
Public Class AutogestionTests
    ''' <summary>Makes the branch of the session send its self-service mails from a sender at the receiver.</summary>
    Private Shared Sub RemitenteEn(receptor As ReceptorSmtp)
        ' The entity goes in first because the mail row needs e.id, and the mail goes in before
        ' the raw updates because they key on m.id.
        Dim s = ClsVariablesSesion.Instancia
        Dim e As New entidad With {.apellido = "Remitente" & Usuarios.Sufijo()}
        e.Insert(s.getConn, Nothing)
        Dim m As New mail With {.entidad_id = e.id, .direccion = "envios", .dominio = "prueba.example"}
        m.Insert(s.getConn, Nothing)
        ' These extra SMTP columns are written with raw SQL and point the sender at loopback on
        ' the receiver's port, so anything this sender mails reaches the ReceptorSmtp listener.
        Usuarios.Sql("UPDATE mail SET vServidorSMTPAdic='127.0.0.1', vPuertoAdic=@p0, vDesdeNombreAdic='Pruebas' WHERE id=@p1", receptor.Puerto, m.id)
        ' The INSERT ... SELECT copies the id of the category described AUTOGESTION; if no such
        ' category exists, nothing is inserted.
        Usuarios.Sql("INSERT INTO mail_permiso (mail_id, salutacion_categoria_id) SELECT @p0, id FROM salutacion_categoria WHERE descripcion='AUTOGESTION'", m.id)
        ' Changing the branch comes last, after the entity and its mail are complete.
        s.Sucursal.entidad_id = e.id
    End Sub

    <Fact>
    Public Sub GeneraElUsuarioYLeEnviaLaClaveAlCliente()
        ' The receiver stays open around the form's Using block, so the mail can still be checked
        ' after the form is disposed.
        Using receptor As New ReceptorSmtp
            ' The session has to exist before RemitenteEn, which reads the connection and branch
            ' from ClsVariablesSesion.Instancia.
            Usuarios.Sesion()
            RemitenteEn(receptor)
            Dim suf = Usuarios.Sufijo()
            Dim direccion = "cliente" & suf & "@example.com"
            ' The client gets two addresses, and the later assertions expect index 2 of cbxMails
            ' to resolve to the second one, direccion.
            Dim cli = Usuarios.NuevoCliente("Cliente" & suf, "otro" & suf & "@example.com", direccion)
            Using frm As New FrmUsuarioAutogestion(cli)
                frm.Show()
                ' The client has no web user yet, so Baja is hidden.
                Assert.False(frm.btnBaja.Visible)
                frm.cbxMails.SelectedIndex = 2
                frm.cbxRolesWeb.SelectedIndex = frm.cbxRolesWeb.FindStringExact("CLIENTE AUTOGESTION")
                ' The answers are used up in this order by the dialogs that the reset click
                ' raises: Yes first, then OK.
                Usuarios.ResponderEnOrden(DialogResult.Yes, DialogResult.OK)
                frm.btnResetPass.PerformClick()
            End Using

            Assert.True(receptor.Llego())
            Assert.Equal(direccion, receptor.Destinatario)
            ' The six digits after "-> " in the mail body are the key; the password check below
            ' compares their MD5 with the stored hash.
            Dim clave = Regex.Match(receptor.Cuerpo, "-> (\d{6})").Groups(1).Value
            ' The login created is the chosen address itself.
            Assert.Equal(direccion, Usuarios.Sql("SELECT usuario FROM usuario WHERE entidad_id=@p0", cli.id))
            Assert.Equal(modFunciones.FuncUtiles.generarMD5(clave), Usuarios.Sql("SELECT password FROM usuario WHERE entidad_id=@p0", cli.id))
            Assert.Equal("CLIENTE AUTOGESTION", Usuarios.Sql("SELECT r.nombre FROM usuario_rol ur JOIN rol r ON r.id=ur.rol_id WHERE ur.usuario_id=@p0", cli.id))
        End Using
    End Sub

    <Fact>
    Public Sub DarDeBajaQuitaElUsuarioYDejaElCliente()
        Dim s = Usuarios.Sesion()
        Dim suf = Usuarios.Sufijo()
        Dim direccion = "baja" & suf & "@example.com"
        Dim cli = Usuarios.NuevoCliente("Baja" & suf, direccion)
        ' The user and its role are written directly so the form opens on a client that already
        ' has a web login.
        Call New usuario With {.entidad_id = cli.id, .usuario = direccion, .sistema = "VENTA ONLINE,AUTOGESTION"}.Insert(s.getConn, Nothing)
        ' Single fails unless exactly one web role has that name; usuario_id is cli.id, the same
        ' key the count below checks.
        Call New usuario_rol With {.usuario_id = cli.id, .rol_id = ClsEnumerados.Instancia.lst_RolWeb.Single(Function(r) r.nombre = "CLIENTE AUTOGESTION").id}.Insert(s.getConn, Nothing)
        Using frm As New FrmUsuarioAutogestion(cli)
            frm.Show()
            Assert.True(frm.btnBaja.Visible)
            ' With a login present, the mail combo shows that login and is locked.
            Assert.Equal((direccion, False), (frm.cbxMails.Text, frm.cbxMails.Enabled))
            Usuarios.ResponderEnOrden(DialogResult.OK)
            ' Baja must drop the user and its role rows but leave the cliente row, as the three
            ' counts check.
            frm.btnBaja.PerformClick()
        End Using
        ' MySQL returns COUNT(*) as a 64-bit value, hence the Long literals.
        Assert.Equal(0L, Usuarios.Sql("SELECT COUNT(*) FROM usuario WHERE entidad_id=@p0", cli.id))
        Assert.Equal(0L, Usuarios.Sql("SELECT COUNT(*) FROM usuario_rol WHERE usuario_id=@p0", cli.id))
        Assert.Equal(1L, Usuarios.Sql("SELECT COUNT(*) FROM cliente WHERE entidad_id=@p0", cli.id))
    End Sub

    <Fact>
    Public Sub ClsUsuarioOnlineEnviaUnaClaveNueva()
        Using receptor As New ReceptorSmtp
            Usuarios.Sesion()
            RemitenteEn(receptor)
            Dim suf = Usuarios.Sufijo()
            Dim cli = Usuarios.NuevoCliente("Online" & suf, "online" & suf & "@example.com")
            ' A blank usuario_online is enough for enviarMailContraseña to create the login and
            ' key.
            Dim cls As New ClsUsuarioOnline With {.Cliente = cli, .Usuario_Online = New usuario_online}
            Usuarios.ResponderEnOrden(DialogResult.OK)
            ' lstMail.Single needs the client to have exactly one address, which NuevoCliente was
            ' given here.
            Assert.True(cls.enviarMailContraseña(cli.lstMail.Single))

            Assert.True(receptor.Llego())
            Assert.Equal("online" & suf & "@example.com", receptor.Destinatario)
            ' This mail words the key differently, so the pattern looks for six digits after "es:
            ' " instead.
            Dim clave = Regex.Match(receptor.Cuerpo, "es: (\d{6})").Groups(1).Value
            ' The online user is stored under the recipient address, with the MD5 of the mailed
            ' key.
            Assert.Equal(modFunciones.FuncUtiles.generarMD5(clave), Usuarios.Sql("SELECT clave FROM usuario_online WHERE entidad_id=@p0 AND usuario=@p1", cli.id, receptor.Destinatario))
        End Using
    End Sub

    <Fact>
    Public Sub GuardarUsuarioAutogestionEscribeLaPersonaYSuUsuario()
        Usuarios.Sesion()
        Dim suf = Usuarios.Sufijo()
        Dim cls As New ClsUsuario
        ' This save goes through ClsUsuario alone, with no form and no client row, so only the
        ' person and its user are written.
        With cls.UsuarioAutogestion
            .apellido = "Auto" & suf
            .usuario = "auto" & suf & "@example.com"
            .lstMail = New List(Of mail) From {New mail With {.direccion = "auto" & suf, .dominio = "example.com"}}
        End With
        Assert.True(cls.GuardarUsuarioAutogestion(ClsEnumerados.Instancia.lst_RolWeb, "clave1"))
        ' The user is found back through the entity's surname, and its password must be the MD5 of
        ' the plain key passed in.
        Assert.Equal(modFunciones.FuncUtiles.generarMD5("clave1"), Usuarios.Sql("SELECT u.password FROM usuario u JOIN entidad e ON e.id=u.entidad_id WHERE e.apellido=@p0", "Auto" & suf))
    End Sub

    ''' <summary>The client card on that client, as DlgCliente opens it.</summary>
    Private Shared Function Ficha(id As Integer) As FrmAsociado
        ' FillBycliente loads the client on the session connection; the caller owns the shown form
        ' and disposes it.
        Dim c As New cliente
        c.FillBycliente(id, ClsVariablesSesion.Instancia.getConn)
        Dim f As New FrmAsociado(c)
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub LaFichaGuardaElUsuarioDosVecesSinTocarLaPersonaYSeGuardaConElUsuarioHecho()
        Using receptor As New ReceptorSmtp
            Usuarios.Sesion()
            RemitenteEn(receptor)
            Dim suf = Usuarios.Sufijo()
            Dim cli = Usuarios.NuevoCliente("Nuevo" & suf, "nuevo" & suf & "@example.com")
            ' The person fields are filled directly so the snapshot taken next has values that a
            ' stray save would change.
            Usuarios.Sql("UPDATE entidad SET domicilio='Calle 5 500', tipo_documento='DNI', nro_documento=@p1, iva='CF', sexo='F' WHERE id=@p0", cli.id, New Random().Next(10000000, 99999999))
            ' CONCAT_WS joins the fields into one string, so a single equality covers all of them;
            ' it skips NULL fields.
            Dim persona = "SELECT CONCAT_WS('|', apellido, nombre, sexo, domicilio, tipo_documento, nro_documento, iva, localidad_id) FROM entidad WHERE id=@p0"
            ' The old parameter value is kept (Nothing if there was no row) so the Finally block
            ' can put it back.
            Dim antes = Usuarios.Sql(persona, cli.id), web = Usuarios.Sql("SELECT valor FROM parametro WHERE nombre='USA AUTOGESTION WEB'")
            ' The upsert turns web self-service on whether or not the parameter row already
            ' exists.
            Usuarios.Sql("INSERT INTO parametro (nombre, valor) VALUES ('USA AUTOGESTION WEB', '1') ON DUPLICATE KEY UPDATE valor='1'")
            Try
                Using f = Ficha(cli.id)
                    Dim guardar As Button = f.Controls.Find("btnGuardarUsuarioAutogestion", True).Single
                    ' Guardar stays disabled until a mail and a web role are chosen.
                    Assert.False(guardar.Enabled)
                    f.tbcAsociado.SelectedTab = f.tbcAsociado.TabPages("tbWeb")
                    CType(f.Controls.Find("cbxMails", True).Single, ComboBox).SelectedIndex = 1
                    With CType(f.Controls.Find("cbxRolesWeb", True).Single, ComboBox)
                        .SelectedIndex = .FindStringExact("CLIENTE AUTOGESTION")
                    End With
                    Assert.True(guardar.Enabled)
                    Usuarios.ResponderEnOrden(DialogResult.Yes, DialogResult.OK)
                    ' The queued Yes and OK answer the dialogs raised by this save, and afterwards
                    ' the button goes back to disabled.
                    guardar.PerformClick()
                    Assert.False(guardar.Enabled)
                    ' A dialog over the card (a phone added) leaves Guardar off.
                    Dialogos.AlAbrir(Of FrmTelefono)(Sub(t)
                                                          t.txtNumero.Text = "4551234"
                                                          t.btnAceptar.PerformClick()
                                                      End Sub)
                    f.AgregarToolStripMenuItem.PerformClick()
                    Assert.False(guardar.Enabled)
                    Usuarios.ResponderEnOrden(DialogResult.Yes, DialogResult.OK)
                    ' A second key reset sends the second mail that Llegaron(2) waits for.
                    CType(f.Controls.Find("btnResetPass", True).Single, Button).PerformClick()
                    Assert.False(guardar.Enabled)
                    Assert.True(receptor.Llegaron(2))
                    ' Neither user save nor the phone change may have changed the stored person
                    ' fields.
                    Assert.Equal(antes, Usuarios.Sql(persona, cli.id))
                    ' RespondeMensajes answers Yes and records each message, so the card save can
                    ' be checked for not asking to save the user first.
                    Using r As New RespondeMensajes(DialogResult.Yes)
                        f.btnGuardarCliente.PerformClick()
                        Assert.DoesNotContain(r.Mensajes, Function(m) m.Contains("primero guarde"))
                    End Using
                    Assert.Equal(DialogResult.OK, f.DialogResult)
                End Using
                ' Reopened, the client has its web login and the card saves.
                Using f = Ficha(cli.id), r As New RespondeMensajes(DialogResult.Yes)
                    f.btnGuardarCliente.PerformClick()
                    Assert.Equal(DialogResult.OK, f.DialogResult)
                End Using
            Finally
                ' Restores the previous value, or "0" when the parameter did not exist before.
                Usuarios.Sql("UPDATE parametro SET valor=@p0 WHERE nombre='USA AUTOGESTION WEB'", If(web, "0"))
            End Try
        End Using
    End Sub
End Class
