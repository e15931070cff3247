Imports WebServices

Public Class DlgClienteTests
    Inherits ClientesPrueba

    Private Shared Function ItemBuscarPor(d As DlgCliente, texto As String) As ToolStripMenuItem
        ' Single fails if the search menu has no item with that text or more than one.
        Return d.tsBuscarPor.DropDownItems.Cast(Of ToolStripMenuItem).Single(Function(i) i.Text = texto)
    End Function

    <Fact>
    Public Sub BuscaEnLosCamposElegidosYAvisaCuandoNoHayResultados()
        Dim domicilio = Unico("Calle")
        Dim c = NuevoCliente(Unico("Dom"))
        Ejecutar("UPDATE entidad SET domicilio=@p0 WHERE id=@p1", domicilio, c.id)
        Using d As New DlgCliente
            d.Show()
            ' Searching by default fields does not find the domicilio and raises a message box, so
            ' its OK answer is queued first.
            Dialogos.Responder(DialogResult.OK)
            Buscar(d, domicilio)
            Assert.Equal(0, Grilla(d).Rows.Count)

            ItemBuscarPor(d, "Domicilio").PerformClick()
            Buscar(d, domicilio)
            Assert.Equal({c.apellido}, Apellidos(d))
        End Using
    End Sub

    <Fact>
    Public Sub LosCamposDeBusquedaDelUsuarioSeGuardanYSeVuelvenACargar()
        Using d As New DlgCliente
            d.Show()
            Assert.False(ItemBuscarPor(d, "Domicilio").Checked)
            ' The click checks Domicilio, and it is expected to be saved for the session user.
            ItemBuscarPor(d, "Domicilio").PerformClick()
        End Using
        ' The user is reloaded from the database so that the second dialog reads the saved search
        ' fields, not the object already in memory.
        Dim leido As New usuario
        leido.FillByUsuario(ClsVariablesSesion.Instancia.Usuario.entidad_id, Conn)
        ClsVariablesSesion.Instancia.Usuario = leido
        Using d As New DlgCliente
            d.Show()
            Assert.True(ItemBuscarPor(d, "Domicilio").Checked)
            Assert.True(ItemBuscarPor(d, "Apellido").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub BuscaConYSinBajasYPorCategoria()
        Dim apellido = Unico("Cat")
        Dim activo = NuevoCliente(apellido & "A")
        Dim deBaja = NuevoCliente(apellido & "B", baja:=True)
        ' The active client goes into category 1 and the baja client into category 2. With bajas
        ' shown and the category filter set to 2, only the baja client should remain.
        Ejecutar("INSERT INTO cliente_cliente_cat (cliente_id, cliente_categoria_id) VALUES (@p0, 1), (@p1, 2)", activo.id, deBaja.id)
        Using d As New DlgCliente
            d.Show()
            Buscar(d, apellido)
            Assert.Equal({activo.apellido}, Apellidos(d))
            d.chkVerBajas.Checked = True
            Buscar(d, apellido)
            Assert.Equal({activo.apellido, deBaja.apellido}, Apellidos(d))
            d.chkFiltrarCategoria.Checked = True
            ' Controls.Find with True searches nested controls, so the category combo is reached
            ' by name wherever it sits.
            CType(d.Controls.Find("cbxCategoria", True)(0), ComboBox).SelectedValue = 2
            Buscar(d, apellido)
            Assert.Equal({deBaja.apellido}, Apellidos(d))
        End Using
    End Sub

    <Fact>
    Public Sub AbiertoModalDevuelveElClienteElegidoEnTag()
        Dim c = NuevoCliente(Unico("Modal"))
        Using d As New DlgCliente
            Dialogos.AlAbrir(Of DlgCliente)(Sub(f)
                                                Buscar(f, c.apellido)
                                                f.btnAceptar.PerformClick()
                                            End Sub)
            Assert.Equal(DialogResult.OK, d.ShowDialog)
            Assert.Equal(c.id, CType(d.Tag, cliente).id)
        End Using
    End Sub

    <Fact>
    Public Sub NuevoAbreLaFichaYBuscaElClienteGuardado()
        Dim apellido = Unico("Nuevo")
        ' A random 8-digit document number, used with the surname to count exactly one saved
        ' client.
        Dim dni = CLng(New Random().Next(10000000, 99999999))
        Using d As New DlgCliente
            d.Show()
            Dialogos.AlAbrir(Of FrmAsociado)(Sub(f)
                                                 f.txtApellido.Text = apellido
                                                 f.txtDocumento.Text = dni.ToString
                                                 Guardar(f)
                                             End Sub)
            Menu(d, "btnNuevo").PerformClick()
            Assert.Contains(apellido, Apellidos(d))
        End Using
        Assert.Equal(1L, CLng(Escalar("SELECT COUNT(*) FROM cliente c JOIN entidad e ON e.id=c.entidad_id WHERE e.apellido=@p0 AND e.nro_documento=@p1", apellido, dni)))
    End Sub

    <Fact>
    Public Sub ModificarAbreLaFichaSimplificadaCuandoElParametroLaPide()
        Dim c = NuevoCliente(Unico("Simp"))
        ' FijarParametro returns the previous value, and the Finally block puts it back whether or
        ' not the test passes.
        Dim antes = FijarParametro("USA CLIENTE SIMPLIFICADO", "1")
        Try
            Using d As New DlgCliente
                d.Show()
                Buscar(d, c.apellido)
                Dialogos.AlAbrir(Of FrmClienteSimplificado)(Sub(f)
                                                                f.txtNombre.Text = "Beatriz"
                                                                f.BtnGuardar.PerformClick()
                                                            End Sub)
                Menu(d, "btnModificar").PerformClick()
                Assert.Equal("Beatriz", CType(Grilla(d).Rows(0).DataBoundItem, cliente).nombre)
            End Using
        Finally
            PonerParametro("USA CLIENTE SIMPLIFICADO", antes)
        End Try
        Assert.Equal("Beatriz", Escalar("SELECT nombre FROM entidad WHERE id=@p0", c.id))
    End Sub

    <Fact>
    Public Sub DaDeBajaYReactivaUnCliente()
        Dim apellido = Unico("Baja")
        Dim c = NuevoCliente(apellido & "1")
        NuevoCliente(apellido & "2")
        Using d As New DlgCliente
            d.Show()
            Buscar(d, apellido)
            Dialogos.Responder(DialogResult.Yes)
            d.btnBajaCliente.PerformClick()
            Assert.Equal({apellido & "2"}, Apellidos(d))
            Assert.True(CBool(Escalar("SELECT baja FROM entidad WHERE id=@p0", c.id)))

            ' The baja client is found again only with bajas shown, and reactivating it clears
            ' both the entidad flag and baja_cliente.
            d.chkVerBajas.Checked = True
            Buscar(d, c.apellido)
            d.btnReactivarCliente.PerformClick()
        End Using
        Assert.False(CBool(Escalar("SELECT baja FROM entidad WHERE id=@p0", c.id)))
        Assert.Equal(New Date(1900, 1, 1), CDate(Escalar("SELECT baja_cliente FROM cliente WHERE entidad_id=@p0", c.id)))
    End Sub

    <Fact>
    Public Sub CreaElUsuarioDelClienteEnTiendaNube()
        Dim c = NuevoCliente(Unico("Web"), 30123456)
        Dim correo = Unico("web") & "@example.com"
        c.lstMail.Add(New mail With {.entidad_id = c.id, .direccion = correo.Split("@"c)(0), .dominio = "example.com"})
        c.lstMail(0).Insert(Conn, Nothing)
        ' Binding to port 0 lets the system pick a free loopback port. Its number is kept and the
        ' listener stopped so ServidorWebServices can use that port.
        Dim puerto = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        puerto.Start()
        Dim nro = CType(puerto.LocalEndpoint, Net.IPEndPoint).Port
        puerto.Stop()
        ' The store URL parameter is pointed at the local server for this test and restored in
        ' Finally.
        Dim antes = FijarParametro("TIENDA NUBE URL", "http://127.0.0.1:" & nro & "/v1/77")
        Try
            Using srv As New ServidorWebServices(nro), d As New DlgCliente
                srv.Iniciar()
                d.Show()
                Buscar(d, c.apellido)
                ' Queued before the click: the boxes the button raises get No and then OK.
                ResponderEnOrden(DialogResult.No, DialogResult.OK)
                d.btnCrearUsuarioEnTiendaNube.PerformClick()
                ' The local server must receive exactly one client, with the mail and document
                ' number given above. The id it returns must be stored as the client's id_web.
                Dim web = Assert.Single(srv.Clientes)
                Assert.Equal(correo, web.Value(Of String)("email"))
                Assert.Equal("30123456", web.Value(Of String)("identification"))
                Assert.Equal(web.Value(Of Integer)("id"), CInt(Escalar("SELECT id_web FROM cliente WHERE entidad_id=@p0", c.id)))
            End Using
        Finally
            PonerParametro("TIENDA NUBE URL", antes)
        End Try
    End Sub
End Class
