''' <summary>
''' Tests the user form and the user list against the database, using session, suffixes and SQL from
''' Usuarios. Message-box answers are queued with ResponderEnOrden before the click that shows the
''' boxes, in the order the boxes appear. Nested FrmTelefono, FrmMail and FrmUsuario forms are
''' answered by handlers registered before the button that opens them. Saved rows are checked after
''' the form is disposed.
''' </summary>
Public Class FrmUsuarioTests
    ''' <summary>Clicks Guardar (a Protected control of the designer).</summary>
    Private Shared Sub Guardar(frm As FrmUsuario)
        ' Find searches nested containers. Single fails unless exactly one control has that name.
        CType(frm.Controls.Find("BtnGuardar", True).Single, Button).PerformClick()
    End Sub

    <Fact>
    Public Sub AbiertoEnElUsuario330LoCarga()
        Dim s = Usuarios.Sesion()
        Dim u As New usuario
        u.FillByUsuario(330, s.getConn)
        Using frm As New FrmUsuario(u, s)
            frm.Show()
            Assert.Equal(("Administrador", "Usuario", "admin"), (frm.txtApellido.Text, frm.txtNombre.Text, frm.txtUsuario.Text))
            Assert.Equal("Modificar datos del Usuario Administrador Usuario", frm.Text)
            ' n.Tag is Object, so .id is late-bound. The node for sucursal 1 must be checked for
            ' this user.
            Assert.True(frm.trvSucursal.Nodes.Cast(Of TreeNode).Single(Function(n) n.Tag.id = 1).Checked)
        End Using
    End Sub

    <Fact>
    Public Sub CreaUnUsuarioConTelefonoMailYDosSucursales()
        Dim s = Usuarios.Sesion()
        Dim suf = Usuarios.Sufijo()
        ' A second branch for the new user, with Sql's result used as its id.
        Dim otra = CInt(Usuarios.Sql("INSERT INTO sucursal (nro, nombre, empresa_id) VALUES (99, @p0, 1)", "Sucursal " & suf))
        Using frm As New FrmUsuario(s)
            frm.Show()
            frm.txtApellido.Text = "Usuario" & suf
            frm.txtNombre.Text = "Nuevo"
            frm.txtUsuario.Text = "u" & suf
            frm.CheckBoxFechaNacimiento.Checked = True
            frm.dtpFechaNac.Value = New Date(1990, 5, 5)
            ' The box is checked, a date is set, and the box is unchecked again. The assertion
            ' below expects 1900-01-01, so an unchecked box wins over the chosen date.
            frm.CheckBoxFechaNacimiento.Checked = False
            Dialogos.AlAbrir(Of FrmTelefono)(Sub(f)
                                                 f.txtNumero.Text = "4567890"
                                                 f.btnAceptar.PerformClick()
                                             End Sub)
            frm.btnAddTel.PerformClick()
            ' The phone typed in the nested FrmTelefono appears in the grid at once.
            Assert.Equal("4567890", frm.dgvTelefonos.Rows(0).Cells(frm.NumeroDataGridView.Index).FormattedValue)
            Dialogos.AlAbrir(Of FrmMail)(Sub(f)
                                             f.txtMail.Text = "u" & suf & "@example.com"
                                             f.btnAceptar.PerformClick()
                                         End Sub)
            frm.btnAddMail.PerformClick()
            For Each n As TreeNode In frm.trvSucursal.Nodes
                ' Checks only sucursal 1 and the new branch, clearing every other node.
                n.Checked = n.Tag.id = 1 OrElse n.Tag.id = otra
            Next
            Usuarios.ResponderEnOrden(DialogResult.OK)
            Guardar(frm)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using

        Dim id = entidad.FillListByFilter(s.getConn, "Usuario" & suf, "", 0, "", "USUARIOS", False, "").Single.id
        Dim u As New usuario
        u.FillByUsuario(id, s.getConn)
        Assert.Equal(("u" & suf, "Nuevo"), (u.usuario, u.nombre))
        Assert.Equal(New Date(1900, 1, 1), u.fecha_nacimiento)
        Assert.Equal("4567890", u.lst_Telefono.Single.numero)
        Assert.Equal("u" & suf & "@example.com", u.lstMail.Single.v_email)
        ' Ids are sorted before comparing, since the stored order is not checked.
        Assert.Equal({1, otra}, u.lst_UsuarioSucursal.Select(Function(x) x.sucursal_id).OrderBy(Function(x) x))
    End Sub

    <Fact>
    Public Sub ReseteaLaClave()
        Dim s = Usuarios.Sesion()
        Dim u = Usuarios.NuevoUsuario("Clave" & Usuarios.Sufijo())
        Using frm As New FrmUsuario(u, s)
            frm.Show()
            ' Three OK answers for the boxes shown while resetting the password and saving.
            Usuarios.ResponderEnOrden(DialogResult.OK, DialogResult.OK, DialogResult.OK)
            frm.btnSetearClave.PerformClick()
            Guardar(frm)
        End Using
        ' After the reset, the stored password is the MD5 of "cambiame".
        Assert.Equal(modFunciones.FuncUtiles.generarMD5("cambiame"), Usuarios.Sql("SELECT password FROM usuario WHERE entidad_id=@p0", u.id))
    End Sub

    <Fact>
    Public Sub OfreceYCargaLaPersonaEncontradaPorNombre()
        Dim s = Usuarios.Sesion()
        Dim suf = Usuarios.Sufijo()
        Dim p As New entidad With {.apellido = "Persona" & suf, .nombre = "Hallada", .domicilio = "Calle " & suf, .localidad_id = 1}
        p.Insert(s.getConn, Nothing)
        Using frm As New FrmUsuario(s)
            frm.Show()
            frm.txtApellido.Text = p.apellido
            frm.txtNombre.Text = p.nombre
            ' Focusing txtNombre and then txtUsuario makes txtNombre lose focus, as a user's tab
            ' would, which runs the name lookup. Yes accepts the person offered, whose address
            ' then fills the form.
            frm.txtNombre.Focus()
            Usuarios.ResponderEnOrden(DialogResult.Yes)
            frm.txtUsuario.Focus()
            Assert.Equal(p.domicilio, frm.txtDomicilio.Text)

            frm.txtUsuario.Text = "p" & suf
            Usuarios.ResponderEnOrden(DialogResult.OK)
            Guardar(frm)
        End Using
        Assert.Equal("p" & suf, Usuarios.Sql("SELECT usuario FROM usuario WHERE entidad_id=@p0", p.id))
        ' One match shows the existing person was reused.
        Assert.Single(entidad.FillListByFilter(s.getConn, p.apellido, "", 0, "", "TODOS", False, ""))
    End Sub

    <Fact>
    Public Sub DlgUsuariosBuscaYAbreFrmUsuario()
        Dim s = Usuarios.Sesion()
        Dim u = Usuarios.NuevoUsuario("Lista" & Usuarios.Sufijo())
        Using dlg As New DlgUsuarios(s)
            dlg.Show()
            dlg.txtFiltro.Text = u.apellido
            dlg.tsbBuscar.PerformClick()
            Assert.Equal("Luis", dlg.dgvUsuarios.Rows.Cast(Of DataGridViewRow).Single.Cells("colNombre").Value)

            Dialogos.AlAbrir(Of FrmUsuario)(Sub(f)
                                                f.txtNombre.Text = "Modificado"
                                                Usuarios.ResponderEnOrden(DialogResult.OK)
                                                ' BeginInvoke posts Guardar to the message loop, so
                                                ' it runs after this handler returns.
                                                f.BeginInvoke(Sub() Guardar(f))
                                            End Sub)
            dlg.ModificarToolStripMenuItem.PerformClick()
            ' The list shows the saved change without a new search.
            Assert.Equal("Modificado", dlg.dgvUsuarios.Rows.Cast(Of DataGridViewRow).Single.Cells("colNombre").Value)

            Dim titulo = ""
            Dialogos.AlAbrir(Of FrmUsuario)(Sub(f)
                                                titulo = f.Text
                                                f.txtApellido.Text = "Cualquiera"
                                                ' Cancel closes the new-user form without saving;
                                                ' only its title is checked.
                                                CType(f.Controls.Find("BtnCancelar", True).Single, Button).PerformClick()
                                            End Sub)
            dlg.NuevoToolStripMenuItem.PerformClick()
            Assert.Equal("Nuevo Usuario", titulo)
        End Using
    End Sub

    <Fact>
    Public Sub QuitarUnMailGuardadoLoBorraAlGuardar()
        Dim s = Usuarios.Sesion()
        Dim u = Usuarios.NuevoUsuario("Mail" & Usuarios.Sufijo())
        ' Call is needed in VB to invoke a method directly on a New expression.
        Call New mail With {.entidad_id = u.id, .direccion = "viejo", .dominio = "example.com"}.Insert(s.getConn, Nothing)
        Using frm As New FrmUsuario(u, s)
            frm.Show()
            frm.lbxMail.SelectedIndex = 0
            frm.btnRemMail.PerformClick()
            Usuarios.ResponderEnOrden(DialogResult.OK)
            Guardar(frm)
        End Using
        ' Removing the selected mail and saving deletes its row.
        Assert.Equal(0L, Usuarios.Sql("SELECT COUNT(*) FROM mail WHERE entidad_id=@p0", u.id))
    End Sub
End Class
