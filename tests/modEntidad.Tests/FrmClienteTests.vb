Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Runs the client screens on existing client rows and then checks the database with Escalar, so
''' each assertion reads what was saved rather than what the form shows.
''' </summary>
Public Class FrmClienteTests
    Inherits ClientesPrueba

    ''' <summary>Types texto into the grid's cell as a user does: edit, type, leave the cell.</summary>
    Private Shared Sub Escribir(grilla As DataGridView, celda As DataGridViewCell, texto As String)
        ' CurrentCell must be set first, because BeginEdit edits the current cell and
        ' EditingControl exists only while a cell is being edited.
        grilla.CurrentCell = celda
        grilla.BeginEdit(True)
        grilla.EditingControl.Text = texto
        ' EndEdit commits the typed text to the cell's value, as leaving the cell does.
        grilla.EndEdit()
    End Sub

    <Fact>
    Public Sub DesdeForm1CargaElCliente5448LoModificaYLoGuarda()
        Dim entidad As New cliente
        ' Loads an existing client, and the form opens on its saved data, which the first
        ' assertions check.
        entidad.FillBycliente(5448, Conn)
        Dim domicilio = Unico("Calle")
        Dim sucursal = Unico("Suc")
        Using f As New FrmCliente(entidad, ClsVariablesSesion.Instancia)
            f.Show()
            Assert.Equal("Gomez", f.txtApellido.Text)
            Assert.Equal("25544800", f.txtDni.Text)
            Assert.Contains("mgomez@example.com", f.lbxMail.Items.Cast(Of mail).Select(Function(m) m.v_email))
            Assert.NotEqual(0, f.dgvTelefonos.Rows.Count)
            f.txtDomicilio.Text = domicilio
            f.btnAddSucursal.PerformClick()
            ' The row just added by btnAddSucursal is taken as the last row.
            Dim fila = f.dgvSucursales.Rows(f.dgvSucursales.Rows.Count - 1)
            Escribir(f.dgvSucursales, fila.Cells("colSucNombre"), sucursal)
            Escribir(f.dgvSucursales, fila.Cells("colSucDireccion"), "Calle 9 900")
            f.BtnGuardar.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        ' Read after the form is disposed, so it checks what Guardar wrote.
        Assert.Equal(domicilio, Escalar("SELECT domicilio FROM entidad WHERE id=5448"))
        Assert.Equal("Calle 9 900", Escalar("SELECT direccion FROM cliente_sucursal WHERE cliente_id=5448 AND nombre=@p0", sucursal))
    End Sub

    <Fact>
    Public Sub FrmClienteUsuarioGuardaElClienteYSuUsuarioWeb()
        Dim entidad As New cliente
        entidad.FillBycliente(31049, Conn)
        Dim login = Unico("web")
        Using f As New FrmClienteUsuario(entidad, ClsVariablesSesion.Instancia)
            f.Show()
            f.txtDomicilio.Text = "Avenida 1 311"
            f.tbxUsuario.Text = login
            f.tbxPassword.Text = "Secreta1"
            ' Answered before the click so that the message shown while saving does not block the
            ' test.
            Dialogos.Responder(DialogResult.OK)
            f.BtnGuardar.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        ' Reopened, only the user name changed: the password stays.
        entidad = New cliente
        entidad.FillBycliente(31049, Conn)
        ' A new login, so the reopened form saves under a new user name.
        login = Unico("web")
        Using f As New FrmClienteUsuario(entidad, ClsVariablesSesion.Instancia)
            f.Show()
            f.tbxUsuario.Text = login
            Dialogos.Responder(DialogResult.OK)
            f.BtnGuardar.PerformClick()
        End Using
        Assert.Equal("Avenida 1 311", Escalar("SELECT domicilio FROM entidad WHERE id=31049"))
        Dim salt = CStr(Escalar("SELECT salt FROM sf_guard_user WHERE cliente_id='31049' AND username=@p0", login))
        ' The expected hash is SHA-1 over the stored salt followed by "secreta1", Base64-encoded,
        ' so the form must lowercase the typed "Secreta1". The salt is read from the row saved
        ' under the second login, so the first password carried over.
        Dim esperado = Convert.ToBase64String(SHA1.Create.ComputeHash(Encoding.UTF8.GetBytes(salt & "secreta1")))
        Assert.Equal(esperado, Escalar("SELECT clave FROM sf_guard_user WHERE cliente_id='31049' AND username=@p0", login))
        ' The first name is never typed; it comes from the client's own record.
        Assert.Equal("Carlos", Escalar("SELECT first_name FROM sf_guard_user WHERE cliente_id='31049' AND username=@p0", login))
    End Sub

    <Fact>
    Public Sub DlgClienteUsuarioDevuelveLosHashesConSal()
        Using d As New DlgClienteUsuario
            d.Show()
            d.tbxUsuario.Text = "juan"
            d.tbxContraseña.Text = "clave1"
            d.OK_Button.PerformClick()
            Assert.Equal(24, d.fast.Length)
            ' fast is used as the salt here: the password is SHA-1 of salt then password,
            ' Base64-encoded, the same formula the FrmClienteUsuario test applies.
            Assert.Equal(Convert.ToBase64String(SHA1.Create.ComputeHash(Encoding.UTF8.GetBytes(d.fast & "clave1"))), d.password)
        End Using
    End Sub

    <Fact>
    Public Sub FrmClienteSucursalModificaYGuardaLaSucursal()
        Dim entidad As New cliente
        entidad.FillBycliente(2530, Conn)
        Dim direccion = Unico("Ruta")
        Using f As New FrmClienteSucursal(ClsVariablesSesion.Instancia, entidad.lst_Cliente_sucursal.First)
            f.Show()
            Assert.Equal("Casa Central", f.txtNombre.Text)
            f.txtDireccion.Text = direccion
            ' The zone is chosen by value and read back by name below.
            f.cbxZona.SelectedValue = 3
            f.BtnGuardar.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Dim leida = cliente_sucursal.FillListByCliente(2530, Conn).First
        Assert.Equal(direccion, leida.direccion)
        Assert.Equal("SUR", leida.vZonaNombre)
    End Sub

    <Fact>
    Public Sub UnClienteNuevoConElNombreDeUnaPersonaExistenteTomaEsaPersona()
        Dim persona As New entidad With {.apellido = Unico("Per"), .nombre = "Julia", .nro_documento = 28111222}
        persona.Insert(Conn, Nothing)
        Using f As New FrmClienteUsuario
            f.Show()
            f.txtApellido.Text = persona.apellido
            f.txtNombre.Text = "Julia"
            ' Yes answers the offer to use the existing person with this surname and name.
            Dialogos.Responder(DialogResult.Yes)
            ' OnLostFocus is Protected, so reflection raises LostFocus on txtNombre without moving
            ' focus. The DNI filled in afterwards shows the existing person was found.
            GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtNombre, {EventArgs.Empty})
            Assert.Equal("28111222", f.txtDni.Text)
            f.tbxUsuario.Text = Unico("web")
            f.tbxPassword.Text = "otra"
            Dialogos.Responder(DialogResult.OK)
            f.BtnGuardar.PerformClick()
        End Using
        ' Each count of one shows the existing person was reused: one entidad, one client, and one
        ' web user keyed by the id as text.
        Assert.Equal(1L, CLng(Escalar("SELECT COUNT(*) FROM entidad WHERE apellido=@p0", persona.apellido)))
        Assert.Equal(1L, CLng(Escalar("SELECT COUNT(*) FROM cliente WHERE entidad_id=@p0", persona.id)))
        Assert.Equal(1L, CLng(Escalar("SELECT COUNT(*) FROM sf_guard_user WHERE cliente_id=@p0", CStr(persona.id))))
    End Sub
End Class
