''' <summary>
''' Tests the older client search dialog through its controls: searching with and without clients
''' marked as baja, returning a choice in Tag when modal, creating and editing through FrmAsociado,
''' and marking a client as baja. Each dialog or message box that a click opens is answered by a
''' Dialogos callback queued before that click.
''' </summary>
Public Class DlgClienteOldTests
    Inherits ClientesPrueba

    <Fact>
    Public Sub BuscaConYSinBajasYAvisaCuandoNoHayResultados()
        Dim apellido = Unico("Old")
        Dim activo = NuevoCliente(apellido & "A")
        Dim deBaja = NuevoCliente(apellido & "B", baja:=True)
        Using d As New DlgClienteOld
            d.Show()
            Buscar(d, apellido)
            Assert.Equal({activo.apellido}, Apellidos(d))
            d.chkVerBajas.Checked = True
            Buscar(d, apellido)
            Assert.Equal({activo.apellido, deBaja.apellido}, Apellidos(d))
            ' The next search matches nothing and raises a message box, so its OK answer is queued
            ' first. The grid must then be empty.
            Dialogos.Responder(DialogResult.OK)
            Buscar(d, apellido & "X")
            Assert.Equal(0, Grilla(d).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AbiertoModalDevuelveElClienteElegidoEnTag()
        Dim c = NuevoCliente(Unico("OldModal"))
        Using d As New DlgClienteOld
            ' This callback drives the dialog from inside its own ShowDialog loop, so it is
            ' registered before ShowDialog blocks.
            Dialogos.AlAbrir(Of DlgClienteOld)(Sub(f)
                                                   Buscar(f, c.apellido)
                                                   f.btnAceptar.PerformClick()
                                               End Sub)
            Assert.Equal(DialogResult.OK, d.ShowDialog)
            Assert.Equal(c.id, CType(d.Tag, cliente).id)
        End Using
    End Sub

    <Fact>
    Public Sub NuevoYModificarAbrenLaFichaYBuscanElClienteGuardado()
        Dim apellido = Unico("Oldnuevo")
        Using d As New DlgClienteOld
            d.Show()
            Dialogos.AlAbrir(Of FrmAsociado)(Sub(f)
                                                 f.txtApellido.Text = apellido
                                                 f.txtNombre.Text = "Rosa"
                                                 Guardar(f)
                                             End Sub)
            ' FrmAsociado opens modally from the menu item. After it saves, the dialog must list
            ' the new client by surname.
            Menu(d, "btnNuevo").PerformClick()
            Assert.Equal({apellido}, Apellidos(d))

            Dialogos.AlAbrir(Of FrmAsociado)(Sub(f)
                                                 Assert.Equal("Rosa", f.txtNombre.Text)
                                                 f.txtDomicilio.Text = "Calle 8 800"
                                                 Guardar(f)
                                             End Sub)
            ' Modifying opens the same form on the listed client, and the grid row must show the
            ' new domicilio without a fresh search.
            Menu(d, "btnModificar").PerformClick()
            Assert.Equal("Calle 8 800", CType(Grilla(d).Rows(0).DataBoundItem, cliente).domicilio)
        End Using
        Assert.Equal("Calle 8 800", Escalar("SELECT domicilio FROM entidad WHERE apellido=@p0", apellido))
    End Sub

    <Fact>
    Public Sub DaDeBajaUnCliente()
        Dim apellido = Unico("OldBaja")
        Dim c = NuevoCliente(apellido & "1")
        NuevoCliente(apellido & "2")
        Using d As New DlgClienteOld
            d.Show()
            Buscar(d, apellido)
            ' The Yes answers the confirmation that btnBajaCliente asks for. Afterwards only the
            ' second client is left in the list.
            Dialogos.Responder(DialogResult.Yes)
            d.btnBajaCliente.PerformClick()
            Assert.Equal({apellido & "2"}, Apellidos(d))
        End Using
        Assert.True(CBool(Escalar("SELECT baja FROM entidad WHERE id=@p0", c.id)))
    End Sub
End Class
