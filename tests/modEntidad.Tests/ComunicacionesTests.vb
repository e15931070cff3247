Imports modEntidad.Tests.Usuarios

Public Class ComunicacionesTests
    ''' <summary>
    ''' Each campaign date is counted from Marzo, and Lista searches from Marzo to the day before
    ''' the next month, so that single month decides which campaigns appear.
    ''' </summary>
    Private Shared ReadOnly Marzo As New Date(2030, 3, 1)

    Private Shared Function NuevaCategoria(descripcion As String, Optional esPlantilla As Boolean = False) As salutacion_categoria
        Dim c As New salutacion_categoria With {.descripcion = descripcion}
        ' Only categories flagged ES_PLANTILLA are used by the template test. The cached category
        ' list is cleared afterwards so that the new id is not missing when a form next reads it.
        If esPlantilla Then c.setAdicional("ES_PLANTILLA", True)
        c.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
        ClsEnumerados.Instancia.lst_Salutacion_categoria = Nothing
        Return c
    End Function

    ''' <summary>A saved campaign of the category with a line for each client (sent when its id is in enviados).</summary>
    Private Shared Function NuevaCampania(cat As salutacion_categoria, nombre As String, desde As Date, hasta As Date, clientes As IEnumerable(Of cliente),
                                          Optional enviados As IEnumerable(Of cliente) = Nothing, Optional mailId As Integer = 0) As salutacion
        Dim s As New salutacion With {.empresa_id = ClsVariablesSesion.Instancia.Empresa.id, .salutacion_categoria_id = cat.id, .nombre = nombre,
                                      .fecha_desde = desde, .fecha_hasta = hasta, .mail_id = mailId, .asunto = "Hola [APELLIDO_NOMBRE]",
                                      .mensaje = "Estimado [APELLIDO_NOMBRE]: le acercamos nuestra promoción.", .lstFoto = New List(Of foto),
                                      .lst_SalutacionLinea = New List(Of salutacion_linea)}
        ' Every campaign gets a fixed send setting at its start date, hour 8.
        s.vEnvioAdic = "FIJA"
        s.vFechaFijaEnvioAdic = desde
        s.vHoraEnvioAdic = 8
        For Each c In clientes
            ' Contains compares the cliente objects, so enviados must hold the same instances
            ' passed in clientes. A sent line gets Now as its send date; every other line gets the
            ' old default date, which the SQL checks below do not count as sent.
            Dim enviado = enviados IsNot Nothing AndAlso enviados.Contains(c)
            s.lst_SalutacionLinea.Add(New salutacion_linea With {.cliente_id = c.entidad_id, .fecha_salutacion = desde,
                                                                 .fechahora_envio = If(enviado, Now, New Date(1900, 1, 1))})
        Next
        ' GuardarSalutacion must fill s.id, because the tests use the returned campaign's id in
        ' their SQL checks and attachments.
        Call New ClsCampaniaComunicacion With {.Salutacion = s}.GuardarSalutacion()
        Return s
    End Function

    Private Shared Function Nombres(dgv As DataGridView) As String()
        Return dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, salutacion).nombre).ToArray
    End Function

    Private Shared Sub Seleccionar(dgv As DataGridView, nombre As String)
        ' Single fails when the name is missing or repeated, and the Sufijo suffix keeps names
        ' unique. The row is made current through its first visible cell, because a DataGridView
        ' rejects a hidden cell as CurrentCell.
        Dim fila = dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) CType(r.DataBoundItem, salutacion).nombre = nombre)
        dgv.CurrentCell = fila.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
    End Sub

    ''' <summary>The campaign list, as its caller opens it, searched for the category in March 2030.</summary>
    Private Shared Function Lista(cat As salutacion_categoria) As FrmAdmCampaniasComunicacion
        ' The form is opened with Show rather than modally, so the test keeps control and can set
        ' the filters and click Buscar itself.
        Dim frm As New FrmAdmCampaniasComunicacion
        frm.Show()
        frm.dtpDesde.Value = Marzo
        frm.dtpHasta.Value = Marzo.AddMonths(1).AddDays(-1)
        frm.cbxCategoria.SelectedValue = cat.id
        frm.btnBuscar.PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub BuscaLasCampaniasPorFechasCategoriaYEstado()
        Sesion()
        Dim suf = Sufijo()
        Dim cat = NuevaCategoria("Promos" & suf)
        Dim otra = NuevaCategoria("Otras" & suf)
        Dim cli = NuevoCliente("Buscado" & suf)
        ' Of these four campaigns, Mayo falls outside the searched month and OtraCategoria belongs
        ' to another category. That leaves Enviada and Pendiente, so the line count shows 2.
        NuevaCampania(cat, "Pendiente" & suf, Marzo.AddDays(9), Marzo.AddDays(19), {cli})
        NuevaCampania(cat, "Mayo" & suf, Marzo.AddMonths(2), Marzo.AddMonths(2).AddDays(20), {cli})
        NuevaCampania(cat, "Enviada" & suf, Marzo, Marzo.AddDays(30), {cli}, {cli})
        NuevaCampania(otra, "OtraCategoria" & suf, Marzo, Marzo.AddDays(30), {cli})

        Using frm = Lista(cat)
            Assert.Equal({"Enviada" & suf, "Pendiente" & suf}, Nombres(frm.dgvCampanias))
            Assert.Equal("2", frm.lblCantLineas.Text)
            ' The PENDIENTE filter drops Enviada, whose only line is already sent.
            frm.cbxEnvio.SelectedItem = "PENDIENTE"
            frm.btnBuscar.PerformClick()
            Assert.Equal({"Pendiente" & suf}, Nombres(frm.dgvCampanias))
        End Using
    End Sub

    <Fact>
    Public Sub ConfirmarYCancelarEnvioMarcanLaCampaniaElegida()
        Sesion()
        Dim suf = Sufijo()
        Dim cat = NuevaCategoria("Confirmar" & suf)
        Dim cli = NuevoCliente("Confirmado" & suf)
        Dim a = NuevaCampania(cat, "A" & suf, Marzo, Marzo.AddDays(9), {cli})
        Dim b = NuevaCampania(cat, "B" & suf, Marzo, Marzo.AddDays(9), {cli})
        Using frm = Lista(cat)
            Seleccionar(frm.dgvCampanias, "B" & suf)
            ' Each Responder is queued just before the click whose confirmation box it answers.
            ' Its timer acts only once that box is visible inside the click's modal loop.
            Responder(DialogResult.Yes)
            frm.btnConfirmarCampania.PerformClick()
            Responder(DialogResult.Yes)
            frm.btnAnularCampania.PerformClick()
        End Using
        ' Only B was selected for both actions, so B must end with both timestamps set and A with
        ' neither.
        Const Sql1900 = "SELECT COUNT(*) FROM salutacion WHERE id=@p0 AND fechahora_confirmacion > '1900-01-01' AND fechahora_anulacion > '1900-01-01'"
        Assert.Equal(1L, Sql(Sql1900, b.id))
        Assert.Equal(0L, Sql(Sql1900, a.id))
    End Sub

    ''' <summary>Clicks the menu item, answering Yes, and returns what the campaign editor it opens shows: name and recipients.</summary>
    Private Shared Function EditorAbiertoPor(frm As FrmAdmCampaniasComunicacion, item As ToolStripMenuItem) As (Nombre As String, Destinatarios As Integer)
        Dim editor As FrmCampaniaComunicacion = Nothing
        ' visto starts at -1 rows so that an editor that never opened cannot pass for one showing
        ' 0 recipients.
        Dim visto = ("", -1)
        Responder(DialogResult.Yes)
        ' The editor opens modally inside the item's click. This callback records its name and
        ' recipient count, then closes it with Cancel so nothing is saved.
        AlAbrir(Of FrmCampaniaComunicacion)(Sub(f)
                                                 editor = f
                                                 visto = (f.txtNombre.Text, f.dgvClientes.Rows.Count)
                                                 f.DialogResult = DialogResult.Cancel
                                             End Sub)
        item.PerformClick()
        ' If the editor never opened, editor is still Nothing and this line throws, which fails
        ' the test.
        editor.Dispose()
        Return visto
    End Function

    <Fact>
    Public Sub DuplicarYNuevaConLosMismosDestinatariosAbrenElEditorConLaCopia()
        Sesion()
        Dim suf = Sufijo()
        Dim cat = NuevaCategoria("Duplicar" & suf)
        NuevaCampania(cat, "Otra" & suf, Marzo, Marzo.AddDays(9), {NuevoCliente("Otro" & suf)})
        NuevaCampania(cat, "Origen" & suf, Marzo, Marzo.AddDays(9), {NuevoCliente("Uno" & suf), NuevoCliente("Dos" & suf)})
        Using frm = Lista(cat)
            Seleccionar(frm.dgvCampanias, "Origen" & suf)
            ' Duplicating keeps the name but shows no recipient rows. The new campaign with the
            ' same recipients has an empty name and Origen's two clients. The closing count shows
            ' that neither cancelled editor saved a copy.
            Assert.Equal(("Origen" & suf, 0), EditorAbiertoPor(frm, frm.btnDuplicarCampania))
            Assert.Equal(("", 2), EditorAbiertoPor(frm, frm.btnNuevaCampDest))
        End Using
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM salutacion WHERE nombre=@p0", "Origen" & suf))
    End Sub

    <Fact>
    Public Sub EnviarCampaniaMandaElMensajeYLosAdjuntosALosPendientes()
        Using receptor As New ReceptorSmtp
            Dim s = Sesion()
            Dim suf = Sufijo()
            Dim remitente As New entidad With {.apellido = "Remitente" & suf}
            remitente.Insert(s.getConn, Nothing)
            Dim m As New mail With {.entidad_id = remitente.id, .direccion = "campanias", .dominio = "prueba.example"}
            m.Insert(s.getConn, Nothing)
            ' The sender mail row is pointed at the local ReceptorSmtp port, so the campaign's
            ' messages land in this receiver.
            Sql("UPDATE mail SET vServidorSMTPAdic='127.0.0.1', vPuertoAdic=@p0 WHERE id=@p1", receptor.Puerto, m.id)
            Dim uno = NuevoCliente("Uno" & suf, "uno" & suf & "@example.com")
            Dim dos = NuevoCliente("Dos" & suf, "dos" & suf & "@example.com")
            Dim ya = NuevoCliente("Ya" & suf, "ya" & suf & "@example.com")
            Dim cat = NuevaCategoria("Enviar" & suf)
            ' The campaign has three lines and ya is already sent, so only uno and dos are pending
            ' and exactly two messages are expected.
            Dim camp = NuevaCampania(cat, "Envio" & suf, Marzo, Marzo.AddDays(9), {uno, dos, ya}, {ya}, m.id)
            ' The attachment is a foto row of the campaign, and each received message must contain
            ' its file name.
            Dim adjunto As New foto With {.salutacion_id = camp.id, .vAdicNombreArchivo = "promo" & suf & ".txt", .foto = Text.Encoding.UTF8.GetBytes("promo")}
            adjunto.InsertUpdate(s.getConn, Nothing)

            Using frm = Lista(cat)
                Seleccionar(frm.dgvCampanias, "Envio" & suf)
                Responder(DialogResult.Yes)
                frm.EnviarCampañaToolStripMenuItem.PerformClick()
            End Using

            Assert.True(receptor.Llegaron(2))
            Assert.Equal({"dos" & suf & "@example.com", "uno" & suf & "@example.com"}, receptor.Mensajes.Select(Function(x) x.Destinatario).OrderBy(Function(x) x))
            Assert.All(receptor.Mensajes, Sub(x) Assert.Contains("promo" & suf & ".txt", x.Datos))
            ' After sending, all 3 lines carry a send date: the two just sent plus ya.
            Assert.Equal(3L, Sql("SELECT COUNT(*) FROM salutacion_linea WHERE salutacion_id=@p0 AND fechahora_envio > '1900-01-01'", camp.id))
        End Using
    End Sub

    <Fact>
    Public Sub PlantillasSeActivanYDesactivanUnaPorCategoria()
        Sesion()
        Dim suf = Sufijo()
        Dim cat = NuevaCategoria("Plantillas" & suf, True)
        For Each nombre In {"P1" & suf, "P2" & suf}
            NuevaCampania(cat, nombre, Marzo, Marzo, {}, mailId:=1)
        Next
        ' Sql returns the boolean as a Long, 1 for active and 0 for inactive.
        Dim activa = "SELECT fechahora_confirmacion > '1900-01-01' FROM salutacion WHERE nombre=@p0"
        Using frm As New FrmAdmPlantillasComunicacion
            frm.Show()
            frm.cbxCategoria.SelectedValue = cat.id
            frm.btnBuscar.PerformClick()
            Assert.Equal({"P1" & suf, "P2" & suf}, Nombres(frm.dgvCampanias))

            Seleccionar(frm.dgvCampanias, "P1" & suf)
            Responder(DialogResult.Yes)
            frm.btnConfirmarCampania.PerformClick()
            Assert.Equal(1L, Sql(activa, "P1" & suf))

            Seleccionar(frm.dgvCampanias, "P2" & suf)
            ' While P1 is active, confirming P2 raises exactly one message, which mentions another
            ' active template. RespondeMensajes answers it with OK and records its text, and P2
            ' stays inactive.
            Using mensajes As New RespondeMensajes(DialogResult.OK)
                frm.btnConfirmarCampania.PerformClick()
                Assert.Contains("otra plantilla activa", Assert.Single(mensajes.Mensajes))
            End Using
            Assert.Equal(0L, Sql(activa, "P2" & suf))

            Seleccionar(frm.dgvCampanias, "P1" & suf)
            Responder(DialogResult.Yes)
            ' Confirming the already active P1 turns it off, so the same button toggles a
            ' template.
            frm.btnConfirmarCampania.PerformClick()
            Assert.Equal(0L, Sql(activa, "P1" & suf))
        End Using
    End Sub

    <Fact>
    Public Sub ClsSalutacionCategoriaGuardaCambiaYBorraLaCategoria()
        Sesion()
        Dim suf = Sufijo()
        Dim cls As New ClsSalutacion_categoria
        cls.Salutacion_categoria = New salutacion_categoria With {.descripcion = "Nueva" & suf}
        ' Before persisting, the new category is absent from the cached list. After the insert it
        ' is present with the id it was given.
        Assert.DoesNotContain(ClsEnumerados.Instancia.lst_Salutacion_categoria, Function(c) c.descripcion = "Nueva" & suf)
        cls.PersistirSalutacion_categoria()
        Assert.Contains(ClsEnumerados.Instancia.lst_Salutacion_categoria, Function(c) c.id = cls.Salutacion_categoria.id AndAlso c.descripcion = "Nueva" & suf)

        cls.Salutacion_categoria.descripcion = "Cambiada" & suf
        ' EstadoFila drives what PersistirSalutacion_categoria does: U updates the row and D
        ' deletes it. The first call, with EstadoFila untouched, inserted it.
        cls.Salutacion_categoria.EstadoFila = "U"
        cls.PersistirSalutacion_categoria()
        Assert.Equal("Cambiada" & suf, Sql("SELECT descripcion FROM salutacion_categoria WHERE id=@p0", cls.Salutacion_categoria.id))

        cls.Salutacion_categoria.EstadoFila = "D"
        cls.PersistirSalutacion_categoria()
        Assert.DoesNotContain(ClsEnumerados.Instancia.lst_Salutacion_categoria, Function(c) c.id = cls.Salutacion_categoria.id)
    End Sub
End Class
