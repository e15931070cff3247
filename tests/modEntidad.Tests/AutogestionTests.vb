Imports System.Text.RegularExpressions

Public Class AutogestionTests
    ''' <summary>Makes the branch of the session send its self-service mails from a sender at the receiver.</summary>
    Private Shared Sub RemitenteEn(receptor As ReceptorSmtp)
        Dim s = ClsVariablesSesion.Instancia
        Dim e As New entidad With {.apellido = "Remitente" & Usuarios.Sufijo()}
        e.Insert(s.getConn, Nothing)
        Dim m As New mail With {.entidad_id = e.id, .direccion = "envios", .dominio = "prueba.example"}
        m.Insert(s.getConn, Nothing)
        Usuarios.Sql("UPDATE mail SET vServidorSMTPAdic='127.0.0.1', vPuertoAdic=@p0, vDesdeNombreAdic='Pruebas' WHERE id=@p1", receptor.Puerto, m.id)
        Usuarios.Sql("INSERT INTO mail_permiso (mail_id, salutacion_categoria_id) SELECT @p0, id FROM salutacion_categoria WHERE descripcion='AUTOGESTION'", m.id)
        s.Sucursal.entidad_id = e.id
    End Sub

    <Fact>
    Public Sub GeneraElUsuarioYLeEnviaLaClaveAlCliente()
        Using receptor As New ReceptorSmtp
            Usuarios.Sesion()
            RemitenteEn(receptor)
            Dim suf = Usuarios.Sufijo()
            Dim direccion = "cliente" & suf & "@example.com"
            Dim cli = Usuarios.NuevoCliente("Cliente" & suf, "otro" & suf & "@example.com", direccion)
            Using frm As New FrmUsuarioAutogestion(cli)
                frm.Show()
                Assert.False(frm.btnBaja.Visible)
                frm.cbxMails.SelectedIndex = 2
                frm.cbxRolesWeb.SelectedIndex = frm.cbxRolesWeb.FindStringExact("CLIENTE AUTOGESTION")
                Usuarios.ResponderEnOrden(DialogResult.Yes, DialogResult.OK)
                frm.btnResetPass.PerformClick()
            End Using

            Assert.True(receptor.Llego())
            Assert.Equal(direccion, receptor.Destinatario)
            Dim clave = Regex.Match(receptor.Cuerpo, "-> (\d{6})").Groups(1).Value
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
        Call New usuario With {.entidad_id = cli.id, .usuario = direccion, .sistema = "VENTA ONLINE,AUTOGESTION"}.Insert(s.getConn, Nothing)
        Call New usuario_rol With {.usuario_id = cli.id, .rol_id = ClsEnumerados.Instancia.lst_RolWeb.Single(Function(r) r.nombre = "CLIENTE AUTOGESTION").id}.Insert(s.getConn, Nothing)
        Using frm As New FrmUsuarioAutogestion(cli)
            frm.Show()
            Assert.True(frm.btnBaja.Visible)
            Assert.Equal((direccion, False), (frm.cbxMails.Text, frm.cbxMails.Enabled))
            Usuarios.ResponderEnOrden(DialogResult.OK)
            frm.btnBaja.PerformClick()
        End Using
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
            Dim cls As New ClsUsuarioOnline With {.Cliente = cli, .Usuario_Online = New usuario_online}
            Usuarios.ResponderEnOrden(DialogResult.OK)
            Assert.True(cls.enviarMailContraseña(cli.lstMail.Single))

            Assert.True(receptor.Llego())
            Assert.Equal("online" & suf & "@example.com", receptor.Destinatario)
            Dim clave = Regex.Match(receptor.Cuerpo, "es: (\d{6})").Groups(1).Value
            Assert.Equal(modFunciones.FuncUtiles.generarMD5(clave), Usuarios.Sql("SELECT clave FROM usuario_online WHERE entidad_id=@p0 AND usuario=@p1", cli.id, receptor.Destinatario))
        End Using
    End Sub

    <Fact>
    Public Sub FrmUsuarioAutogestionNuevoGuardaElUsuarioElegidoYQuedaSinCambiosPendientes()
        Using receptor As New ReceptorSmtp
            Usuarios.Sesion()
            RemitenteEn(receptor)
            Dim suf = Usuarios.Sufijo()
            Dim direccion = "nuevo" & suf & "@example.com"
            Dim cli = Usuarios.NuevoCliente("Nuevo" & suf, direccion)
            Using frm As New FrmUsuarioAutogestionNuevo(cli)
                frm.Show()
                Assert.False(frm.btnGuardarUsuarioAutogestion.Enabled)
                frm.cbxMails.SelectedIndex = 1
                frm.cbxRolesWeb.SelectedIndex = frm.cbxRolesWeb.FindStringExact("CLIENTE AUTOGESTION")
                Assert.True(frm.btnGuardarUsuarioAutogestion.Enabled)
                Usuarios.ResponderEnOrden(DialogResult.Yes, DialogResult.OK)
                frm.btnGuardarUsuarioAutogestion.PerformClick()
                Assert.False(frm.btnGuardarUsuarioAutogestion.Enabled)
            End Using
            Assert.True(receptor.Llego())
            Assert.Equal(direccion, Usuarios.Sql("SELECT usuario FROM usuario WHERE entidad_id=@p0", cli.id))
        End Using
    End Sub
End Class
