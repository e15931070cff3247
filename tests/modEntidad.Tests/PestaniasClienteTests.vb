''' <summary>The tabs FrmAsociado embeds, each opened on its own on a seeded client: it loads, changes and saves its rows (and removes them again).</summary>
Public Class PestaniasClienteTests
    ''' <summary>
    ''' Loads a seeded client by id. The tests use fixed ids (31049, 2530, 5448, 190), which must
    ''' exist in the test database.
    ''' </summary>
    Private Shared Function Cliente(id As Integer) As cliente
        Dim c As New cliente
        c.FillBycliente(id, ClsVariablesSesion.Instancia.getConn)
        Return c
    End Function

    ''' <summary>
    ''' Makes current the first cell of the single row whose bound item meets condicion. Single
    ''' throws if no row matches or if more than one does.
    ''' </summary>
    Private Shared Sub ElegirFila(grilla As DataGridView, condicion As Func(Of Object, Boolean))
        grilla.CurrentCell = grilla.Rows.Cast(Of DataGridViewRow).Single(Function(r) condicion(r.DataBoundItem)).Cells(0)
    End Sub

    <Fact>
    Public Sub FrmUsuariosClienteAsignaUnUsuarioEnUnRolYLoQuita()
        Usuarios.Sesion()
        ' The previous value is kept so that Finally can restore it; if the query gave Nothing,
        ' the parameter is set to an empty string.
        Dim antes = Usuarios.Sql("SELECT valor FROM parametro WHERE nombre='PERMISOS ROLES CON CLIENTES'")
        ' ON DUPLICATE KEY UPDATE sets the value whether or not the parameter row already exists.
        Usuarios.Sql("INSERT INTO parametro (nombre, valor) VALUES ('PERMISOS ROLES CON CLIENTES', 'VENDEDOR, COBRADOR') ON DUPLICATE KEY UPDATE valor='VENDEDOR, COBRADOR'")
        ' The lambda re-runs the count on each call. Checking against previas allows for rows left
        ' over from earlier runs.
        Dim contar = Function() Usuarios.Sql("SELECT COUNT(*) FROM cliente_usuario_sucursal WHERE cliente_id=31049 AND usuario_id=330 AND sucursal_id=1 AND permiso='COBRADOR'")
        Try
            Dim previas = contar()
            Using frm As New FrmUsuariosCliente(Cliente(31049))
                frm.Show()
                ' The permission combo must list exactly the roles from the parameter, split at
                ' the comma, trimmed and in order.
                Assert.Equal({"VENDEDOR", "COBRADOR"}, frm.cbxPermiso.Items.Cast(Of String))
                frm.cbxPermiso.SelectedItem = "COBRADOR"
                frm.cbxUsuario.SelectedValue = 330
                frm.btnAgregar.PerformClick()
                ' Agregar only adds the row to the grid; Guardar writes it. The count is checked
                ' after the form is disposed.
                frm.btnGuardar.PerformClick()
            End Using
            Assert.Equal(previas + 1, contar())
            ' A new form instance reloads the rows from the database, so the removal acts on the
            ' stored assignment.
            Using frm As New FrmUsuariosCliente(Cliente(31049))
                frm.Show()
                ElegirFila(frm.dgvUsuarios, Function(o) CType(o, cliente_usuario_sucursal).permiso = "COBRADOR")
                frm.btnQuitar.PerformClick()
                frm.btnGuardar.PerformClick()
            End Using
            Assert.Equal(previas, contar())
        Finally
            Usuarios.Sql("UPDATE parametro SET valor=@p0 WHERE nombre='PERMISOS ROLES CON CLIENTES'", If(antes, ""))
        End Try
    End Sub

    <Fact>
    Public Sub FrmEntidadSucursalAgregaUnaSucursalConLosDatosDelClienteYLaQuita()
        Usuarios.Sesion()
        Dim suf = Usuarios.Sufijo()
        Dim loc As New localidad
        loc.FillBylocalidad(1, ClsVariablesSesion.Instancia.getConn)
        Using frm As New FrmEntidadSucursal(Cliente(2530))
            ' The properties are set before Show. Nueva copies Nombre and Domicilio into the text
            ' boxes, and the address is then overwritten to test that edits are saved.
            frm.Localidad = loc
            frm.Domicilio = "Calle " & suf
            frm.Nombre = "Sucursal " & suf
            frm.Show()
            Assert.Contains("Casa Central", frm.dgvSucursales.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colNombre").Value)))
            frm.btnNueva.PerformClick()
            Assert.Equal(("Sucursal " & suf, "Calle " & suf), (frm.txtNombre.Text, frm.txtDireccion.Text))
            frm.txtDireccion.Text = "Avenida " & suf
            frm.cbxZona.SelectedValue = 3
            frm.btnGuardar.PerformClick()
        End Using
        ' COUNT(*) comes back as a Long, hence 1L. The query also checks that the zone and
        ' locality were saved.
        Assert.Equal(1L, Usuarios.Sql("SELECT COUNT(*) FROM cliente_sucursal WHERE cliente_id=2530 AND nombre=@p0 AND direccion=@p1 AND zona_id=3 AND localidad_id=1", "Sucursal " & suf, "Avenida " & suf))
        Using frm As New FrmEntidadSucursal(Cliente(2530))
            frm.Show()
            ElegirFila(frm.dgvSucursales, Function(o) CType(o, cliente_sucursal).nombre = "Sucursal " & suf)
            frm.btnQuitar.PerformClick()
            frm.btnGuardar.PerformClick()
        End Using
        Assert.Equal(0L, Usuarios.Sql("SELECT COUNT(*) FROM cliente_sucursal WHERE nombre=@p0", "Sucursal " & suf))
    End Sub

    <Fact>
    Public Sub FrmRetenPercepClienteProveedorAgregaUnaRetencionYLaQuita()
        Usuarios.Sesion()
        ' Same pattern as the user test: the rate is counted relative to previas and is expected
        ' to go up by one and come back.
        Dim contar = Function() Usuarios.Sql("SELECT COUNT(*) FROM entidad_retencion_percepcion WHERE entidad_id=5448 AND tipo='RETENCION' AND impuesto='GANANCIAS' AND alicuota=3")
        Dim previas = contar()
        Using frm As New FrmRetenPercepClienteProveedor(Cliente(5448))
            frm.Show()
            frm.cbxTipo.SelectedItem = "RETENCION"
            frm.cbxImpuesto.SelectedItem = "GANANCIAS"
            frm.txtAlicuota.Text = "3"
            frm.btnAgregar.PerformClick()
            frm.btnGuardar.PerformClick()
        End Using
        Assert.Equal(previas + 1, contar())
        Using frm As New FrmRetenPercepClienteProveedor(Cliente(5448))
            frm.Show()
            ElegirFila(frm.dgvRetenciones, Function(o) CType(o, entidad_retencion_percepcion).impuesto = "GANANCIAS")
            frm.btnQuitar.PerformClick()
            frm.btnGuardar.PerformClick()
        End Using
        Assert.Equal(previas, contar())
    End Sub

    <Fact>
    Public Sub DlgLocalidadDevuelveLaLocalidadElegida()
        Usuarios.Sesion()
        Dim loc As New localidad
        loc.FillBylocalidad(1, ClsVariablesSesion.Instancia.getConn)
        Using dlg As New modGeografia.DlgLocalidad
            dlg.Show()
            ' Country, province and locality are set in that order before Aceptar. The dialog then
            ' returns the chosen localidad in Tag.
            dlg.cbxPais.SelectedValue = loc.Provincia.pais_id
            dlg.cbxProvincia.SelectedValue = loc.provincia_id
            dlg.cbxLocalidad.SelectedValue = loc.id
            dlg.btnAceptar.PerformClick()
            Assert.Equal(DialogResult.OK, dlg.DialogResult)
            Assert.Equal(loc.id, CType(dlg.Tag, localidad).id)
        End Using
    End Sub

    <Fact>
    Public Sub FrmIngresarDevuelveElImporteYRechazaUnoMenorAlMinimo()
        Using frm As New modFunciones.FrmIngresar("Indique el importe", "Cuota", 10D, "D"c, 0, True, True)
            frm.Show()
            ' A value of -1 is refused: DialogResult stays None, so the form does not close. 250
            ' is then accepted and returned in Tag as a Decimal.
            frm.txtValor.Text = "-1"
            frm.btnAceptar.PerformClick()
            Assert.Equal(DialogResult.None, frm.DialogResult)
            frm.txtValor.Text = "250"
            frm.btnAceptar.PerformClick()
            Assert.Equal((DialogResult.OK, 250D), (frm.DialogResult, CType(frm.Tag, Decimal)))
        End Using
    End Sub

    <Fact>
    Public Sub FrmImagenesEntidadAdmAgregaUnDocumentoLoMuestraYLoQuita()
        Usuarios.Sesion()
        ' A small unique PNG is written to the temp folder; Finally deletes it whether or not the
        ' test passes.
        Dim ruta = IO.Path.Combine(IO.Path.GetTempPath, "dni" & Usuarios.Sufijo() & ".png")
        Using bmp As New Drawing.Bitmap(20, 10)
            bmp.Save(ruta, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim nombre = IO.Path.GetFileName(ruta)
        Try
            Using frm As New modImagenes.FrmImagenesEntidadAdm(Cliente(190), True)
                frm.Show()
                Dim pagina = frm.tbpImagenes
                ' The controls sit inside tbpImagenes, so they are found by name with a recursive
                ' Find. Index 0 throws if a control is missing.
                Dim lista = CType(pagina.Controls.Find("lvwImagenes", True)(0), ListView)
                Dim tipo = CType(pagina.Controls.Find("cbxTipo", True)(0), ComboBox)
                tipo.SelectedIndex = tipo.FindStringExact("DNI FRENTE")
                Dialogos.ElegirArchivo(ruta)
                CType(pagina.Controls.Find("btnAgregar", True)(0), Button).PerformClick()
                ' Joins foto to its characteristic to check that the chosen type was stored with
                ' the new image.
                Assert.Equal("DNI FRENTE", Usuarios.Sql("SELECT c.descripcion FROM foto f JOIN foto_caracteristica fc ON fc.foto_id=f.id JOIN caracteristica c ON c.id=fc.caracteristica_id WHERE f.entidad_id=190 AND f.nombre=@p0", nombre))

                Dim item = lista.Items.Cast(Of ListViewItem).Single(Function(x) CType(x.Tag, foto).nombre = nombre)
                Assert.Equal("DNI FRENTE", item.Text)
                item.Selected = True
                Dim vista As Drawing.Size
                ' The viewer handler records the shown image size and closes the viewer, so
                ' btnVer's click returns. A size of 20x10 shows that the saved file was the one
                ' displayed.
                Dialogos.AlAbrir(Of modImagenes.FrmVerFoto)(Sub(v)
                                                                 vista = v.pbFoto.Image.Size
                                                                 v.Close()
                                                             End Sub)
                CType(pagina.Controls.Find("btnVer", True)(0), Button).PerformClick()
                Assert.Equal(New Drawing.Size(20, 10), vista)

                CType(pagina.Controls.Find("btnQuitar", True)(0), Button).PerformClick()
            End Using
            ' After Quitar the photo row must be gone from the database.
            Assert.Equal(0L, Usuarios.Sql("SELECT COUNT(*) FROM foto WHERE nombre=@p0", nombre))
        Finally
            IO.File.Delete(ruta)
        End Try
    End Sub
End Class
