Imports modEntidad.Tests.Usuarios

''' <summary>The campaign editor, opened as FrmAdmCampaniasComunicacion opens it: new (Nueva) or on a saved campaign (Modificar).</summary>
Public Class CampaniaEditorTests
    ''' <summary>
    ''' 1 March 2030 anchors every period and send date in these tests, for example a period of
    ''' Marzo to Marzo.AddDays(30), which is 1 to 31 March.
    ''' </summary>
    Private Shared ReadOnly Marzo As New Date(2030, 3, 1)

    Private Shared Function NuevaCategoria(descripcion As String, Optional adicionales As String = "{}") As salutacion_categoria
        Dim c As New salutacion_categoria With {.descripcion = descripcion, .adicionales = adicionales}
        c.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
        ' The cached category list is cleared after the insert, so a list built before it is not
        ' reused.
        ClsEnumerados.Instancia.lst_Salutacion_categoria = Nothing
        Return c
    End Function

    ''' <summary>A client with that birthday (and document number).</summary>
    Private Shared Function Cliente(apellido As String, nacimiento As Date, Optional dni As Long = 0) As cliente
        Dim c = NuevoCliente(apellido, LCase(apellido) & "@example.com")
        ' The birthday and document are set with raw SQL after creation; with no dni given, 0 is
        ' written.
        Sql("UPDATE entidad SET fecha_nacimiento=@p0, nro_documento=@p1 WHERE id=@p2", nacimiento, dni, c.id)
        Return c
    End Function

    ''' <summary>A saved campaign of March 2030, sent on its first day at 8, to those clients; read back as the list gives it.</summary>
    Private Shared Function Campania(cat As salutacion_categoria, asunto As String, mensaje As String, ParamArray clientes() As cliente) As salutacion
        ' Each client becomes one line dated Marzo, and the attachment list starts empty.
        Dim s As New salutacion With {.empresa_id = ClsVariablesSesion.Instancia.Empresa.id, .salutacion_categoria_id = cat.id, .nombre = "Camp" & Sufijo(),
                                      .fecha_desde = Marzo, .fecha_hasta = Marzo.AddDays(30), .asunto = asunto, .lstFoto = New List(Of foto),
                                      .lst_SalutacionLinea = clientes.Select(Function(c) New salutacion_linea With {.cliente_id = c.id, .fecha_salutacion = Marzo}).ToList}
        ' The message is stored as the RTF a RichTextBox makes from the plain text.
        Using r As New RichTextBox With {.Text = mensaje}
            s.mensaje = r.Rtf
        End Using
        s.vEnvioAdic = "FIJA"
        s.vFechaFijaEnvioAdic = Marzo
        s.vHoraEnvioAdic = 8
        ' Saving fills s.id, which the read-back below needs.
        Call New ClsCampaniaComunicacion With {.Salutacion = s}.GuardarSalutacion()
        Dim leida As New salutacion With {.id = s.id}
        ' Refresh reloads the campaign from the database, so callers see what was stored rather
        ' than what was built.
        leida.Refresh()
        Return leida
    End Function

    ''' <summary>The editor as Modificar opens it on the campaign.</summary>
    Private Shared Function Modificar(s As salutacion) As FrmCampaniaComunicacion
        Dim f As New FrmCampaniaComunicacion(s, True, True, False, False, False)
        f.Show()
        Return f
    End Function

    ''' <summary>The editor as Nueva opens it, with a category, name and period (March 2030) sent on birthdays at 8.</summary>
    Private Shared Sub Encabezado(f As FrmCampaniaComunicacion, cat As salutacion_categoria, nombre As String)
        f.cbxCategoria.SelectedValue = cat.id
        f.txtNombre.Text = nombre
        f.dtpHastaFecha.Value = Marzo.AddDays(30)
        f.dtpDesdeFecha.Value = Marzo
        f.cbxEnvio.SelectedValue = "CUMPLEANIOS"
    End Sub

    Private Shared Sub Elegir(dgv As DataGridView, fila As Integer)
        ' A DataGridView refuses a hidden cell as CurrentCell, so the first visible cell of the
        ' row is chosen.
        dgv.CurrentCell = dgv.Rows(fila).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
    End Sub

    Private Shared Function Destinatarios(f As FrmCampaniaComunicacion) As List(Of Integer)
        ' Returns the client ids in grid order, which later assertions on position rely on.
        Return f.dgvClientes.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, salutacion_linea).cliente_id).ToList
    End Function

    <Fact>
    Public Sub NuevaCampaniaConDestinatariosDeCadaModoSeGuardaYSeLista()
        Sesion()
        Dim suf = Sufijo()
        Dim cat = NuevaCategoria("Modos" & suf)
        Dim dni = CLng(New Random().Next(10000000, 99999999))
        Dim filtrado = Cliente("Filtrado" & suf, New Date(1990, 3, 15))
        Dim deExcel = Cliente("Excel" & suf, New Date(1980, 3, 2), dni)
        Dim buscado = Cliente("Buscado" & suf, New Date(1985, 3, 20))
        Dim deudor = Cliente("Deudor" & suf, New Date(1970, 3, 9))
        Dim alDia = Cliente("AlDia" & suf, New Date(1970, 3, 9))
        Dim deBaja = Cliente("Baja" & suf, New Date(1970, 3, 9))
        Sql("UPDATE entidad SET baja=1 WHERE id=@p0", deBaja.id)
        ' The debtor owes 1000 - 400 = 600, while the other client nets 500 - 500 = 0; only the
        ' debtor may be added by DEUDORES.
        Sql("INSERT INTO comprobante (tipo, nro_comprobante, entidad_id, importe) VALUES ('FACTURA','0001-1',@p0,1000), ('RECIBO','0001-2',@p0,400)," &
            " ('FACTURA','0001-3',@p1,500), ('NOTA_CREDITO','0001-4',@p1,500)", deudor.id, alDia.id)
        ' The workbook has a DNI header and one row with the Excel client's document, written to
        ' the temp folder.
        Dim excel = IO.Path.Combine(IO.Path.GetTempPath, "destinatarios" & suf & ".xlsx")
        Using libro As New ClosedXML.Excel.XLWorkbook
            Dim hoja = libro.AddWorksheet("Clientes")
            hoja.Cell(1, 1).Value = "DNI"
            hoja.Cell(2, 1).Value = dni
            libro.SaveAs(excel)
        End Using

        ' The editor opens from the admin form, so everything it does runs in the AlAbrir handler
        ' and any failure is captured in fallo.
        Dim editor As FrmCampaniaComunicacion = Nothing
        Dim fallo As Exception = Nothing
        Dim antesDeFiltrar As List(Of Integer) = Nothing
        Using adm As New FrmAdmCampaniasComunicacion, mensajes As New RespondeMensajes(DialogResult.OK)
            adm.Show()
            AlAbrir(Of FrmCampaniaComunicacion)(
                Sub(f)
                    editor = f
                    Try
                        Encabezado(f, cat, "Modos" & suf)
                        f.cbxAgregarDest.SelectedValue = "EXCEL"
                        ' The queued path answers the file dialog that EXCEL opens on Buscar.
                        Dialogos.ElegirArchivo(excel)
                        f.btnBuscarClientes.PerformClick()
                        f.cbxAgregarDest.SelectedValue = "BUSCAR"
                        ' The search dialog is driven by finding its tool strip items by name,
                        ' searching the unique surname, and accepting.
                        AlAbrir(Of DlgCliente)(Sub(d)
                                                   Dim ts As ToolStrip = d.Controls.Find("tsClientes", True)(0)
                                                   ts.Items("txtStrBusqueda").Text = "Buscado" & suf
                                                   ts.Items("btnBuscar").PerformClick()
                                                   d.btnAceptar.PerformClick()
                                               End Sub)
                        f.btnBuscarClientes.PerformClick()
                        f.cbxAgregarDest.SelectedValue = "DEUDORES"
                        f.btnBuscarClientes.PerformClick()
                        ' Taken before FILTRAR, this snapshot shows what the first three modes
                        ' added and in what order.
                        antesDeFiltrar = Destinatarios(f)
                        f.cbxAgregarDest.SelectedValue = "FILTRAR"
                        f.btnBuscarClientes.PerformClick()
                        f.btnGuardar.PerformClick()
                    Catch ex As Exception
                        fallo = ex
                    End Try
                    ' If saving did not close the editor, cancelling it lets btnNueva return so
                    ' the failure can surface.
                    If f.Visible Then f.DialogResult = DialogResult.Cancel
                End Sub)
            ' The admin filter is set to the campaign's period and category first, so its list
            ' shows the new campaign once Nueva returns.
            adm.dtpDesde.Value = Marzo
            adm.dtpHasta.Value = Marzo.AddDays(30)
            adm.cbxCategoria.SelectedValue = cat.id
            adm.btnNueva.PerformClick()
            editor.Dispose()
            ' A failure inside the handler is rethrown here, after the editor is disposed.
            If fallo IsNot Nothing Then Throw fallo
            ' The whole flow must show no message at all.
            Assert.Empty(mensajes.Mensajes)
            Assert.Equal({"Modos" & suf}, adm.dgvCampanias.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, salutacion).nombre))
        End Using

        Dim id = Sql("SELECT id FROM salutacion WHERE nombre=@p0", "Modos" & suf)
        Dim lineas = Tabla("SELECT cliente_id, fecha_salutacion FROM salutacion_linea WHERE salutacion_id=@p0", id)
        ' Each send date keeps the client's birth month and day in 2030 at 08:00; born 15 March
        ' 1990 gives 15 March 2030 08:00.
        Dim esperado = {(filtrado.id, New Date(2030, 3, 15, 8, 0, 0)), (deExcel.id, New Date(2030, 3, 2, 8, 0, 0)),
                        (buscado.id, New Date(2030, 3, 20, 8, 0, 0)), (deudor.id, New Date(2030, 3, 9, 8, 0, 0))}
        For Each e In esperado
            Assert.Contains((e.Item1, e.Item2), lineas)
        Next
        ' The Excel client and the searched client come first, in the order their modes ran.
        Assert.Equal({deExcel.id, buscado.id}, antesDeFiltrar.Take(2))
        Assert.Contains(deudor.id, antesDeFiltrar)
        Assert.DoesNotContain(alDia.id, antesDeFiltrar)
        ' The client marked baja must not reach the saved lines, although its birthday is in the
        ' period.
        Assert.DoesNotContain(lineas, Function(l) l.Item1 = deBaja.id)
    End Sub

    Private Shared Function Tabla(sql As String, ParamArray valores() As Object) As List(Of (Integer, Date))
        Dim lista As New List(Of (Integer, Date))
        ' Parameters are named @p0, @p1 … by position, the same convention Usuarios.Sql uses in
        ' these tests.
        Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, ClsVariablesSesion.Instancia.getConn)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Using r = cmd.ExecuteReader
                While r.Read
                    ' Only the first two columns are read: an Int32 id and a date.
                    lista.Add((r.GetInt32(0), r.GetDateTime(1)))
                End While
            End Using
        End Using
        Return lista
    End Function

    <Fact>
    Public Sub GuardarRechazaSinNombreSinCategoriaOConElPeriodoAlReves()
        Sesion()
        Dim suf = Sufijo()
        Dim cat = NuevaCategoria("Rechazo" & suf)
        Using f As New FrmCampaniaComunicacion(True, True, True, False)
            f.Show()
            Encabezado(f, cat, "")
            f.btnGuardar.PerformClick()
            ' Each refusal leaves a non-empty error on the control at fault.
            Assert.NotEqual("", f.erpError.GetError(f.txtNombre))

            f.txtNombre.Text = "Rechazo" & suf
            f.cbxCategoria.SelectedValue = 0
            f.btnGuardar.PerformClick()
            Assert.NotEqual("", f.erpError.GetError(f.cbxCategoria))

            f.cbxCategoria.SelectedValue = cat.id
            ' A start of 1 May after an end of 31 March is refused without an error check, so the
            ' test looks at visibility and the row count instead.
            f.dtpDesdeFecha.Value = Marzo.AddMonths(2)
            f.btnGuardar.PerformClick()
            Assert.True(f.Visible)
            Assert.Equal(0L, Sql("SELECT COUNT(*) FROM salutacion WHERE nombre=@p0", "Rechazo" & suf))

            f.dtpDesdeFecha.Value = Marzo
            f.btnGuardar.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM salutacion WHERE nombre=@p0", "Rechazo" & suf))
    End Sub

    <Fact>
    Public Sub CambiarLasFechasPideActualizarLosDestinatariosYElLinkLoHace()
        Sesion()
        Dim suf = Sufijo()
        Dim cat = NuevaCategoria("Fechas" & suf)
        Dim deMarzo = Cliente("Marzo" & suf, New Date(1990, 3, 15))
        Dim deAbril = Cliente("Abril" & suf, New Date(1990, 4, 10))
        Using f As New FrmCampaniaComunicacion(True, True, True, False)
            f.Show()
            Encabezado(f, cat, "Fechas" & suf)
            ' FILTRAR over 1 to 31 March takes the 15 March birthday and leaves out the 10 April
            ' one.
            f.cbxAgregarDest.SelectedValue = "FILTRAR"
            f.btnBuscarClientes.PerformClick()
            Assert.Contains(deMarzo.id, Destinatarios(f))
            Assert.DoesNotContain(deAbril.id, Destinatarios(f))
            Assert.False(f.lklActualizarFecha.Visible)

            ' The end moves to 30 April (1 April plus 29 days); together with the hour change this
            ' shows the update link, and Guardar is refused while it shows.
            f.dtpHastaFecha.Value = Marzo.AddMonths(1).AddDays(29)
            f.nudHora.Value = 10
            Assert.True(f.lklActualizarFecha.Visible)
            f.btnGuardar.PerformClick()
            Assert.True(f.Visible)

            f.dtpDesdeFecha.Value = Marzo.AddMonths(1)
            ' LinkLabel has no PerformClick, so its protected OnLinkClicked is called through
            ' reflection with the first link.
            Dim clic = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            clic.Invoke(f.lklActualizarFecha, {New LinkLabelLinkClickedEventArgs(f.lklActualizarFecha.Links(0))})
            Assert.False(f.lklActualizarFecha.Visible)
            ' With the period now 1 to 30 April, the update rebuilds the list and the March client
            ' drops out.
            Assert.DoesNotContain(deMarzo.id, Destinatarios(f))
            f.btnGuardar.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Dim id = Sql("SELECT id FROM salutacion WHERE nombre=@p0", "Fechas" & suf)
        Assert.Empty(Tabla("SELECT cliente_id, fecha_salutacion FROM salutacion_linea WHERE salutacion_id=@p0 AND cliente_id=@p1", id, deMarzo.id))
    End Sub

    <Fact>
    Public Sub LosDestinatariosSeVenModificanYQuitan()
        Sesion()
        Dim suf = Sufijo()
        Dim cat = NuevaCategoria("Dest" & suf)
        Dim uno = Cliente("Uno" & suf, New Date(1900, 1, 1))
        Dim dos = Cliente("Dos" & suf, New Date(1900, 1, 1))
        Dim s = Campania(cat, "Hola", "Texto", uno, dos)
        Using f = Modificar(s)
            Elegir(f.dgvClientes, Destinatarios(f).IndexOf(uno.id))
            Dim visto = ("", True)
            ' Ver opens the client card read-only, so its save button must be disabled; the Yes
            ' answers whatever closing the card asks.
            AlAbrir(Of FrmAsociado)(Sub(a)
                                        visto = (a.txtApellido.Text, a.btnGuardarCliente.Enabled)
                                        Dialogos.Responder(DialogResult.Yes)
                                        a.Close()
                                    End Sub)
            f.btnCliVer.PerformClick()
            Assert.Equal(("Uno" & suf, False), visto)

            AlAbrir(Of FrmAsociado)(Sub(a)
                                        a.txtApellido.Text = "Cambiado" & suf
                                        ResponderEnOrden(DialogResult.Yes, DialogResult.OK)
                                        a.btnGuardarCliente.PerformClick()
                                    End Sub)
            f.btnCliModificar.PerformClick()
            ' After the card saves, the grid's name for that line shows the new surname.
            Assert.Contains(f.dgvClientes.Rows.Cast(Of DataGridViewRow), Function(r) CType(r.DataBoundItem, salutacion_linea).AyN.Contains("Cambiado" & suf))

            Elegir(f.dgvClientes, Destinatarios(f).IndexOf(dos.id))
            f.btnCliQuitar.PerformClick()
            Assert.Equal({uno.id}, Destinatarios(f))
            Assert.Equal("# Clientes: 1", f.lblTotClientes.Text)
            f.btnGuardar.PerformClick()
        End Using
        ' GROUP_CONCAT yields one id only if a single line is left; two would give a comma list
        ' that does not equal uno.id.
        Assert.Equal(CLng(uno.id), CLng(Sql("SELECT GROUP_CONCAT(cliente_id) FROM salutacion_linea WHERE salutacion_id=@p0", s.id)))
        Assert.Equal("Cambiado" & suf, Sql("SELECT apellido FROM entidad WHERE id=@p0", uno.id))
    End Sub

    <Fact>
    Public Sub VerEstadoDeCuentaMuestraLosComprobantesYElSaldo()
        Sesion()
        Dim suf = Sufijo()
        ' The category's adicionales JSON sets TIPO to the account-statement kind, which makes the
        ' editor offer Ver estado de cuenta.
        Dim cat = NuevaCategoria("Cuenta" & suf, "{""TIPO"":""ESTADO DE CUENTA CLIENTE""}")
        Dim cli = Cliente("Cuenta" & suf, New Date(1900, 1, 1))
        Sql("INSERT INTO comprobante (tipo, nro_comprobante, entidad_id, importe) VALUES ('FACTURA','0002-1',@p0,1000), ('RECIBO','0002-2',@p0,400)", cli.id)
        Using f = Modificar(Campania(cat, "Su cuenta", "Adjuntamos su estado de cuenta", cli)), mensajes As New RespondeMensajes(DialogResult.OK)
            Elegir(f.dgvClientes, 0)
            f.btnVerEstadoCuenta.PerformClick()
            ' The statement is a single message: the invoice is positive, the receipt is negated,
            ' and the balance is 1000 - 400 = 600, each formatted with N2 in the current culture.
            Assert.Contains("FACTURA 0002-1" & vbTab & 1000D.ToString("N2"), Assert.Single(mensajes.Mensajes))
            Assert.Contains("RECIBO 0002-2" & vbTab & (-400D).ToString("N2"), mensajes.Mensajes(0))
            Assert.EndsWith("Saldo: " & 600D.ToString("N2"), mensajes.Mensajes(0))
        End Using
        ' The test category is marked baja afterwards.
        Sql("UPDATE salutacion_categoria SET baja=1 WHERE id=@p0", cat.id)
    End Sub

    <Fact>
    Public Sub LosAdjuntosSeAgreganVenRenombranYQuitan()
        Sesion()
        Dim suf = Sufijo()
        Dim cat = NuevaCategoria("Adj" & suf)
        Dim s = Campania(cat, "Hola", "Texto", Cliente("Adj" & suf, New Date(1900, 1, 1)))
        Dim carpeta = IO.Path.Combine(IO.Path.GetTempPath, "adj" & suf)
        IO.Directory.CreateDirectory(carpeta)
        Dim imagen = IO.Path.Combine(carpeta, "foto.png")
        Using bmp As New Drawing.Bitmap(4, 4)
            bmp.Save(imagen, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim texto = IO.Path.Combine(carpeta, "lista.txt")
        IO.File.WriteAllText(texto, "precios")
        Using f = Modificar(s)
            Dialogos.ElegirArchivo(imagen)
            f.btnAdjuntar.PerformClick()
            Dialogos.ElegirArchivo(texto)
            f.btnAdjuntar.PerformClick()
            Assert.Equal("Adjuntos: 2", f.gbxAdjuntos.Text)
            ' Each attachment is also offered by file name in the message's context menu.
            Assert.Contains(f.cmsMensaje.Items.Cast(Of ToolStripItem), Function(i) i.Text = "foto.png")

            Elegir(f.dgvAdjuntos, 0)
            Dim titulo = ""
            ' Previewing an image opens FrmVerFoto titled with the file name.
            AlAbrir(Of modImagenes.FrmVerFoto)(Sub(v)
                                                   titulo = v.Text
                                                   v.Close()
                                               End Sub)
            f.btnAdjPreview.PerformClick()
            Assert.Equal("foto.png", titulo)

            ' The rename box is found by its title among the open forms, using a 50 ms WinForms
            ' timer started before the click; its ticks are still pumped while the box is shown,
            ' and it stops once the box is found.
            Dim caja = Sub()
                           Dim reloj As New Timer With {.Interval = 50}
                           AddHandler reloj.Tick, Sub()
                                                      Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.Text = "Editar adjunto")
                                                      If box Is Nothing Then Return
                                                      reloj.Stop()
                                                      reloj.Dispose()
                                                      box.Controls.OfType(Of TextBox).First.Text = "portada.png"
                                                      box.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                                  End Sub
                           reloj.Start()
                       End Sub
            caja()
            f.btnAdjEditar.PerformClick()
            Assert.Contains(f.cmsMensaje.Items.Cast(Of ToolStripItem), Function(i) i.Text = "portada.png")

            ' Row 1 is the text file, so portada.png is the only attachment saved.
            Elegir(f.dgvAdjuntos, 1)
            f.btnAdjQuitar.PerformClick()
            Assert.Equal("Adjuntos: 1", f.gbxAdjuntos.Text)
            f.btnGuardar.PerformClick()
        End Using
        ' The stored name is read from NOMBRE_ARCHIVO in each photo's adicionales JSON.
        Assert.Equal("portada.png", Sql("SELECT GROUP_CONCAT(JSON_VALUE(adicionales, '$.NOMBRE_ARCHIVO')) FROM foto WHERE salutacion_id=@p0", s.id))
    End Sub

    <Fact>
    Public Sub LaVistaPreviaLlenaLasVariablesConElDestinatarioActual()
        Sesion()
        Dim suf = Sufijo()
        Dim cat = NuevaCategoria("Vista" & suf)
        Dim s = Campania(cat, "Hola [APELLIDO_NOMBRE]", "Estimado [APELLIDO_NOMBRE], DNI [DNI].",
                         Cliente("Primero" & suf, New Date(1900, 1, 1), 11111111), Cliente("Segundo" & suf, New Date(1900, 1, 1), 22222222))
        Using f = Modificar(s)
            ' Nothing lies over the start of the message box.
            Assert.Same(f.txtMensaje, f.spcMensaje.Panel1.GetChildAtPoint(f.txtMensaje.Location + New Drawing.Size(10, 10), GetChildAtPointSkip.Invisible))
            Elegir(f.dgvClientes, 0)
            Dim primero = CType(f.dgvClientes.Rows(0).DataBoundItem, salutacion_linea)
            ' Preview replaces [APELLIDO_NOMBRE] and [DNI] with the current line's AyN and
            ' vNroDocumento, and disables Guardar while it is on.
            f.btnPreview.PerformClick()
            Assert.Equal("Hola " & primero.AyN, f.txtAsunto.Text)
            Assert.Equal("Estimado " & primero.AyN & ", DNI " & primero.vNroDocumento & ".", f.txtMensaje.Text.Trim)
            Assert.False(f.btnGuardar.Enabled)

            Elegir(f.dgvClientes, 1)
            Dim segundo = CType(f.dgvClientes.Rows(1).DataBoundItem, salutacion_linea)
            ' While preview is on, choosing another line fills the subject again from that line.
            Assert.Equal("Hola " & segundo.AyN, f.txtAsunto.Text)

            ' A second click turns preview off and restores the placeholders.
            f.btnPreview.PerformClick()
            Assert.Equal("Hola [APELLIDO_NOMBRE]", f.txtAsunto.Text)
            Assert.Equal("Estimado [APELLIDO_NOMBRE], DNI [DNI].", f.txtMensaje.Text.Trim)
        End Using
    End Sub

    <Fact>
    Public Sub ElFormatoHtmlPideSuPermiso()
        Dim sesion = Usuarios.Sesion()
        Dim suf = Sufijo()
        Dim autorizante = NuevoUsuario("Autoriza" & suf)
        Sql("UPDATE usuario SET superusuario=1 WHERE entidad_id=@p0", autorizante.entidad_id)
        ' The session user becomes a fresh user without the HTML permission, so only RTF is
        ' offered and the permission button shows.
        sesion.Usuario = NuevoUsuario("SinHtml" & suf)
        Using f As New FrmCampaniaComunicacion(True, True, True, False)
            f.Show()
            Assert.Equal({"RTF"}, f.cbxFormato.Items.Cast(Of String))
            Assert.True(f.btnPermiso.Visible)

            ' Cancelling the authorization leaves the formats unchanged.
            AlAbrir(Of modPermisos.FrmAutorizar)(Sub(a) a.DialogResult = DialogResult.Cancel)
            f.btnPermiso.PerformClick()
            Assert.Equal({"RTF"}, f.cbxFormato.Items.Cast(Of String))

            AlAbrir(Of modPermisos.FrmAutorizar)(Sub(a)
                                                     ' Authorizing with the superuser created above
                                                     ' unlocks HTML: it becomes selected, the permission
                                                     ' button hides and the HTML link appears.
                                                     a.Controls.Find("txtUsuario", True)(0).Text = autorizante.usuario
                                                     a.Controls.Find("txtClave", True)(0).Text = "vieja"
                                                     CType(a.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
                                                 End Sub)
            f.btnPermiso.PerformClick()
            Assert.Equal("HTML", f.cbxFormato.SelectedItem)
            Assert.False(f.btnPermiso.Visible)
            Assert.True(f.lblVisualizarHtml.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub FrmPlantillaComunicacionEditaYGuardaLaPlantilla()
        Sesion()
        Dim suf = Sufijo()
        ' The category's adicionales marks it as a template, and the campaign saved under it has
        ' no recipients.
        Dim cat = NuevaCategoria("Plantilla" & suf, "{""ES_PLANTILLA"":true}")
        Dim s = Campania(cat, "Bienvenido", "Hola")
        Dim editor As FrmPlantillaComunicacion = Nothing
        ' adjuntar holds the gap between Adjuntar and each side of its group box.
        Dim adjuntos = 0, adjuntar = (Izq:=0, Der:=0)
        Using adm As New FrmAdmPlantillasComunicacion
            adm.Show()
            adm.cbxCategoria.SelectedValue = cat.id
            adm.btnBuscar.PerformClick()
            AlAbrir(Of FrmPlantillaComunicacion)(Sub(f)
                                                     editor = f
                                                     adjuntos = f.spcMensaje.Panel2.Width
                                                     ' The layout is measured inside the handler, while
                                                     ' the editor is open, before it saves.
                                                     adjuntar = (f.btnAdjuntar.Left, f.gbxAdjuntos.Width - f.btnAdjuntar.Right)
                                                     f.txtNombre.Text = "Editada" & suf
                                                     f.txtAsunto.Text = "Bienvenido [APELLIDO_NOMBRE]"
                                                     f.nudOrden.Value = 7
                                                     f.btnGuardar.PerformClick()
                                                     If f.Visible Then f.DialogResult = DialogResult.Cancel
                                                 End Sub)
            adm.btnModificar.PerformClick()
            editor.Dispose()
        End Using
        Dim leida As New salutacion With {.id = s.id}
        leida.Refresh()
        Assert.Equal(("Editada" & suf, "Bienvenido [APELLIDO_NOMBRE]", 7), (leida.nombre, leida.asunto, leida.vOrdenAdic))
        ' The designer's attachments panel (344 pixels) less the 30 the template editor gives the message; Adjuntar inside its box.
        Assert.Equal(314, adjuntos)
        ' Both gaps at least zero means Adjuntar fits inside its box; the tuple is the failure
        ' message.
        Assert.True(adjuntar.Izq >= 0 AndAlso adjuntar.Der >= 0, adjuntar.ToString)
    End Sub
End Class
