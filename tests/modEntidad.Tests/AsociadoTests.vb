Imports System.Drawing
Imports WebServices

''' <summary>
''' FrmAsociado, the associate card, opened as its callers open it: Form1 on cliente 2 with the session,
''' DlgCliente with no client (a new one) or with the one chosen; read-only with (cliente, True).
''' </summary>
Public Class AsociadoTests
    Inherits ClientesPrueba

    ''' <summary>
    ''' Reads the client afresh from the database through the shared connection, so the checks see
    ''' what was stored rather than the form's copy.
    ''' </summary>
    Private Shared Function Leer(id As Integer) As cliente
        Dim c As New cliente
        c.FillBycliente(id, Conn)
        Return c
    End Function

    ''' <summary>A valid CUIT for the DNI (prefix 20).</summary>
    Private Shared Function Cuit(dni As Integer) As String
        ' The ten digits to weigh are prefix 20 and the DNI padded to eight digits: 12345678 gives
        ' "2012345678".
        Dim d = "20" & dni.ToString("00000000")
        Dim pesos = {5, 4, 3, 2, 7, 6, 5, 4, 3, 2}
        ' VB's Mod binds tighter than minus, so this is 11 minus (the weighted sum Mod 11). For
        ' "2012345678" the sum is 10+0+3+4+21+24+25+24+21+16 = 148. 148 Mod 11 is 5, so v is 6.
        Dim v = 11 - Enumerable.Range(0, 10).Sum(Function(i) Val(d(i)) * pesos(i)) Mod 11
        ' A remainder of 0 makes v 11, which is written as 0; v 10 is written as 9. The example
        ' above gives "20-12345678-6", the CUIT that AgregaUnaCuentaBancaria types without dashes.
        Return d.Substring(0, 2) & "-" & d.Substring(2) & "-" & If(v = 11, 0, If(v = 10, 9, v))
    End Function

    ''' <summary>
    ''' Sets a parametro row only for the length of accion. The value FijarParametro returned is put
    ''' back even when accion or an assertion throws. Nested calls restore the innermost row first.
    ''' </summary>
    Private Shared Sub ConParametro(nombre As String, valor As String, accion As Action)
        Dim antes = FijarParametro(nombre, valor)
        Try
            accion()
        Finally
            PonerParametro(nombre, antes)
        End Try
    End Sub

    ''' <summary>
    ''' Edits cliente 2 through the card as Form1 opens it, adds a phone and a mail through their
    ''' dialogs, saves, then checks a fresh read.
    ''' </summary>
    <Fact>
    Public Sub ModificaElCliente2YLoLeeDeNuevo()
        Dim nombre = "Rosaura"
        ' Random street and phone values keep one run's data from matching another's.
        Dim calle = "Calle " & New Random().Next(1000, 9999)
        Dim numero = New Random().Next(1000000, 9999999).ToString
        Dim correo = Unico("socio").ToLower
        Try
            Using f As New FrmAsociado(Leer(2), ClsVariablesSesion.Instancia)
                f.Show()
                Assert.Equal("Socio", f.txtApellido.Text)
                f.txtNombre.Text = nombre
                f.txtDomicilio.Text = calle
                f.cbxLocalidad.SelectedValue = 2
                ' The handler must be registered before the click that opens the dialog. The
                ' dialog is modal, so the click returns only once the dialog has closed. A number
                ' is typed because FrmTelefono won't accept a blank one.
                Dialogos.AlAbrir(Of FrmTelefono)(Sub(t)
                                                      t.txtNumero.Text = numero
                                                      t.btnAceptar.PerformClick()
                                                  End Sub)
                f.AgregarToolStripMenuItem.PerformClick()
                Dialogos.AlAbrir(Of FrmMail)(Sub(m)
                                                  m.txtMail.Text = correo & "@example.com"
                                                  m.btnAceptar.PerformClick()
                                              End Sub)
                f.btoAddMail.PerformClick()
                Guardar(f)
                ' The saved client still has id 2, so the card updated the existing row rather
                ' than adding a client.
                Assert.Equal(2, CType(f.Tag, cliente).id)
            End Using
            Dim c = Leer(2)
            Assert.Equal((nombre, calle, 2), (c.nombre, c.domicilio, c.localidad_id))
            Assert.Contains(numero, c.lst_Telefono.Select(Function(t) t.numero))
            Assert.Contains(correo & "@example.com", c.lstMail.Select(Function(m) m.v_email))
        Finally
            ' Puts row 2 back to its base values and deletes the phone and mail rows, whether the
            ' checks passed or not.
            Ejecutar("UPDATE entidad SET nombre='Prueba', domicilio='Calle 7 700', localidad_id=1 WHERE id=2")
            Ejecutar("DELETE FROM telefono WHERE entidad_id=2 AND numero=@p0", numero)
            Ejecutar("DELETE FROM mail WHERE entidad_id=2 AND direccion=@p0", correo)
        End Try
    End Sub

    ''' <summary>A stored client of its own (surname unique, name Ana) and the card opened on it, as DlgCliente opens it.</summary>
    Private Shared Function Ficha() As FrmAsociado
        ' NuevoCliente stores a client with a unique surname. The update gives it profession and
        ' occupation 1 before Leer, so the card opens on a client with both set.
        Dim c = NuevoCliente(Unico("Ficha"))
        Ejecutar("UPDATE cliente SET profesion_id=1, ocupacion_id=1 WHERE entidad_id=@p0", c.id)
        ' Show runs the card's Load, so the controls are filled before the test touches them.
        Dim f As New FrmAsociado(Leer(c.id))
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' The card hands back the client it saved in Tag; callers read this after Guardar.
    ''' </summary>
    Private Shared Function Id(f As FrmAsociado) As Integer
        Return CType(f.Tag, cliente).id
    End Function

    ''' <summary>
    ''' With numbered legajos in format SSNNNN, a new associate starts with prefix 01 and the next
    ''' number, and saving another client's DNI asks first.
    ''' </summary>
    <Fact>
    Public Sub CreaUnAsociadoConElLegajoDelFormatoYPreguntaPorElDniRepetido()
        Dim otro = NuevoCliente(Unico("Otro"), New Random().Next(10000000, 99999999))
        Dim apellido = Unico("Alta")
        Dim r As RespondeMensajes = Nothing
        ConParametro("USA LEGAJO CLIENTE", "1", Sub() ConParametro("FORMATO LEGAJO CLIENTE", "SSNNNN", Sub() ConParametro("RETORNA ULTIMO LEGAJO CLIENTE", "1",
            Sub()
                ' The next number is read before the card opens, so the card and the check use the
                ' same value. For example, 37 shows as "01" and "0037" and is stored as "010037".
                Dim siguiente = New cliente().ReturnLastNroLegajo(2, "01")
                Using f As New FrmAsociado()
                    f.Show()
                    Assert.Equal(("01", siguiente.ToString("0000")), (f.txtPrefijoLegajo.Text, f.txtLegajo.Text))
                    f.txtApellido.Text = apellido
                    f.txtDocumento.Text = otro.nro_documento.ToString
                    ' Answering Yes lets the save go ahead despite the repeated DNI. Disposing the
                    ' responder right after stops it answering later boxes, while its Mensajes
                    ' stay readable.
                    r = New RespondeMensajes(DialogResult.Yes)
                    f.btnGuardarCliente.PerformClick()
                    r.Dispose()
                    Assert.Equal(DialogResult.OK, f.DialogResult)
                End Using
                Assert.Equal("01" & siguiente.ToString("0000"), Escalar("SELECT c.legajo FROM cliente c JOIN entidad e ON e.id=c.entidad_id WHERE e.apellido=@p0", apellido))
                ' A stored legajo shorter than the prefix is taken as the prefix.
                Dim corto = NuevoCliente(Unico("Corto"))
                Ejecutar("UPDATE cliente SET legajo='7' WHERE entidad_id=@p0", corto.id)
                Using f As New FrmAsociado(Leer(corto.id))
                    f.Show()
                    Assert.Equal("07", f.txtPrefijoLegajo.Text)
                End Using
            End Sub)))
        ' r is declared outside the lambdas so this check can run after every parametro has been
        ' restored.
        Assert.Contains(r.Mensajes, Function(m) m.Contains("mismo Número de Documento"))
    End Sub

    <Fact>
    Public Sub NoGuardaSinUnDatoObligatorio()
        ' Blanking a required field must stop the save at the error provider, before any message
        ' box is raised.
        Using f = Ficha(), r As New RespondeMensajes(DialogResult.Yes)
            Dim apellido = f.txtApellido.Text
            f.txtApellido.Text = ""
            f.btnGuardarCliente.PerformClick()
            Assert.Empty(r.Mensajes)
            Assert.NotEqual("", f.ErrorProvider1.GetError(f.txtApellido))
            ' The surname was read before it was cleared; one entity still having it shows the
            ' stored client was not overwritten.
            Assert.Equal(1L, CLng(Escalar("SELECT COUNT(*) FROM entidad WHERE apellido=@p0", apellido)))
        End Using
    End Sub

    ''' <summary>
    ''' A relative found through DlgEntidad is added as HIJO/A, saved, then removed on a reopened
    ''' card and saved again.
    ''' </summary>
    <Fact>
    Public Sub AgregaYQuitaUnaRelacionElegidaEnDlgEntidad()
        Dim pariente = NuevoCliente(Unico("Pariente"))
        ' The fixed birth date makes the anniversary cell checkable: 15 March shows as "15/03".
        Ejecutar("UPDATE entidad SET fecha_nacimiento='1980-03-15' WHERE id=@p0", pariente.id)
        Dim cli As Integer
        Using f = Ficha()
            Dialogos.AlAbrir(Of DlgEntidad)(Sub(d)
                                                d.txtApellido.Text = pariente.apellido
                                                d.btnBuscar.PerformClick()
                                                d.btnAceptar.PerformClick()
                                            End Sub)
            ' The relations tab is selected before searching, as a user would do.
            f.tbcAsociado.SelectedTab = f.tabRelaciones
            f.btnBuscar.PerformClick()
            f.cbxTipoRelacion.Text = "HIJO/A"
            f.btnAgregarRelacion.PerformClick()
            Guardar(f)
            cli = Id(f)
        End Using
        ' The relation is stored with the card's client as origin and the relative as destination.
        Assert.Equal("HIJO/A", Escalar("SELECT relacion FROM relacion WHERE entidad_id_Origen=@p0 AND entidad_id_Destino=@p1", cli, pariente.id))
        Using f As New FrmAsociado(Leer(cli))
            f.Show()
            Assert.Equal(1, f.dgvPersonasRelacionadas.Rows.Count)
            Assert.Equal("15/03", f.dgvPersonasRelacionadas.Rows(0).Cells(f.aniversario.Index).FormattedValue)
            f.dgvPersonasRelacionadas.Rows(0).Selected = True
            f.btnQuitarRelacion.PerformClick()
            Assert.Equal(0, f.dgvPersonasRelacionadas.Rows.Count)
            Guardar(f)
        End Using
        ' After removing and saving, no relation has the client as origin.
        Assert.Equal(0L, CLng(Escalar("SELECT COUNT(*) FROM relacion WHERE entidad_id_Origen=@p0", cli)))
    End Sub

    <Fact>
    Public Sub AgregaUnaCuentaBancariaConFrmCuentaEnt()
        Dim cli As Integer
        Using f = Ficha()
            Dialogos.AlAbrir(Of FrmCuentaEnt)(Sub(c)
                                                  c.txtNombre.Text = "SUELDO"
                                                  c.txtBanco.Text = "BANCO MACRO"
                                                  ' CBU and CUIT are typed as plain digits; the CUIT
                                                  ' is the one Cuit(12345678) builds.
                                                  c.txtCbu.Text = "2850590940090418135201"
                                                  c.txtCuit.Text = "20123456786"
                                                  c.rbtCajaAhorro.Checked = True
                                                  c.OK_Button.PerformClick()
                                              End Sub)
            f.btnCtaBancNueva.PerformClick()
            Assert.Equal(1, f.lbxCuentaBancaria.Items.Count)
            Guardar(f)
            cli = Id(f)
        End Using
        Assert.Equal("2850590940090418135201", Escalar("SELECT cbu FROM entidad_cuenta WHERE entidad_id=@p0 AND descripcion='SUELDO'", cli))
        Using f As New FrmAsociado(Leer(cli))
            f.Show()
            ' Only the bank is typed in the second dialog; the check reads back the bank of the
            ' client's account.
            Dialogos.AlAbrir(Of FrmCuentaEnt)(Sub(c)
                                                  c.txtBanco.Text = "BANCO NACION"
                                                  c.OK_Button.PerformClick()
                                              End Sub)
            f.btnCtaBancModificar.PerformClick()
            Guardar(f)
        End Using
        Assert.Equal("BANCO NACION", Escalar("SELECT banco FROM entidad_cuenta WHERE entidad_id=@p0", cli))
    End Sub

    <Fact>
    Public Sub EligeLaCategoriaYCambiaLaCuota()
        Dim adherente = ClsEnumerados.Instancia.lstClienteCategoria.Find(Function(x) x.categoria = "ADHERENTE")
        Dim cli As Integer
        ' Showing the category lets the card offer it and its fee.
        ConParametro("MOSTRAR CATEGORIA CLIENTE", "1",
            Sub()
                Using f = Ficha()
                    f.chkCategoria.Checked = True
                    ' A Yes is queued for the box that choosing a category raises, before the
                    ' selection that raises it.
                    Dialogos.Responder(DialogResult.Yes)
                    f.cbxCategoria.SelectedValue = adherente.id
                    ' The label shows the category's fee in the current currency format. The 950
                    ' typed in FrmIngresar then replaces it.
                    Assert.Contains(String.Format("{0:C}", adherente.vImporteCuota), f.lblImporteCuota.Text)
                    Dialogos.AlAbrir(Of modFunciones.FrmIngresar)(Sub(i)
                                                                      i.txtValor.Text = "950"
                                                                      i.btnAceptar.PerformClick()
                                                                  End Sub)
                    f.btnModificarCuota.PerformClick()
                    Assert.Contains(String.Format("{0:C}", 950D), f.lblImporteCuota.Text)
                    Guardar(f)
                    cli = Id(f)
                End Using
            End Sub)
        Dim c = Leer(cli)
        ' The client has exactly one category link, to ADHERENTE, and keeps the typed 950 as its
        ' fee instead of the category's.
        Assert.Equal((adherente.id, 950D), (c.lst_ClienteClienteCat.Single.cliente_categoria_id, c.vImporteCuota))
    End Sub

    <Fact>
    Public Sub CargaUnaFotoDeArchivoYOtraDeLaCamara()
        Dim ruta = IO.Path.Combine(IO.Path.GetTempPath, Unico("foto") & ".png")
        ' A 30 by 40 PNG in the temp folder is the file photo; its size tells it apart from the
        ' camera frame.
        Using bmp As New Bitmap(30, 40)
            bmp.Save(ruta, Imaging.ImageFormat.Png)
        End Using
        Dim cli As Integer
        Try
            Using f = Ficha()
                ' The path is queued for the file dialog that clicking the picture box opens.
                Dialogos.ElegirArchivo(ruta)
                Clic(f.pbFoto)
                Assert.Equal("1 de 1", f.lblNumImg.Text)
                ' Start, capture and confirm add a frame from DispositivoVideo, a 320 by 240
                ' image, as the second photo.
                f.btnFotoIniciar.PerformClick()
                f.btnFotoCapturar.PerformClick()
                f.btnFotoConfirmar.PerformClick()
                Assert.Equal("2 de 2", f.lblNumImg.Text)
                Guardar(f)
                cli = Id(f)
            End Using
        Finally
            IO.File.Delete(ruta)
        End Try
        Dim tamanios = Leer(cli).lstFoto.Select(Function(x) modFunciones.FuncUtiles.Bytes2Image(x.foto).Size).ToList
        ' Both photos come back in the order they were added, told apart by their sizes.
        Assert.Equal({New Size(30, 40), New Size(320, 240)}, tamanios)
    End Sub

    ''' <summary>Clicks a control that has no PerformClick.</summary>
    Private Shared Sub Clic(c As Control)
        ' OnClick is protected, so it is reached through reflection; it raises Click as a user's
        ' click would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs accion with the padrón A5 stand-in hosted here and the parametro row pointing at it.</summary>
    Private Shared Sub ConPadron(accion As Action(Of ServidorWebServices))
        ' Binding port 0 on loopback lets the system choose a free port. Its number is read and
        ' the port released so the server can listen on it.
        Dim puerto = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        puerto.Start()
        Dim nro = CType(puerto.LocalEndpoint, Net.IPEndPoint).Port
        puerto.Stop()
        ' The parametro row points the card's padrón lookup at this server only while accion runs.
        ' Disposing the server closes its listener.
        ConParametro("AFIP PADRON A5 URL", "http://127.0.0.1:" & nro & "/sr-padron/webservices/personaServiceA5",
            Sub()
                Using srv As New ServidorWebServices(nro)
                    srv.Iniciar()
                    accion(srv)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub BuscarCuitCompletaLaPersonaDelPadron()
        Dim cuil = Cuit(New Random().Next(10000000, 99999999))
        ConPadron(Sub(srv)
                      ' Registered with tax 20 only, the person is filed under datosMonotributo,
                      ' which the card shows as MONOTRIBUTO in the IVA combo.
                      srv.RegistrarPersona(CLng(cuil.Replace("-", "")), "GARCIA", "ANA MARIA", "", "CALLE 50 505", "MAR DEL PLATA", "BUENOS AIRES", 20)
                      Using f As New FrmAsociado(), r As New RespondeMensajes(DialogResult.Yes)
                          f.Show()
                          f.mtbCuil.Text = cuil
                          f.btnBuscarCuit.PerformClick()
                          Assert.Equal(("GARCIA", "ANA MARIA", "CALLE 50 505"), (f.txtApellido.Text, f.txtNombre.Text, f.txtDomicilio.Text))
                          Assert.Equal((2, "MONOTRIBUTO"), (CInt(f.cbxLocalidad.SelectedValue), f.cbxIva.Text))
                          ' The card reports the person it found in a message, captured here by
                          ' the responder.
                          Assert.Contains(r.Mensajes, Function(m) m.Contains("Nombre: GARCIA ANA MARIA"))
                      End Using
                  End Sub)
    End Sub

    <Fact>
    Public Sub BuscarCuitAvisaCuandoElPadronNoLoTiene()
        ConPadron(Sub(srv)
                      Using f As New FrmAsociado(), r As New RespondeMensajes(DialogResult.OK)
                          f.Show()
                          ' A random CUIT not registered here gets the server's errorConstancia.
                          ' The card leaves the fields empty and shows the error text.
                          f.mtbCuil.Text = Cuit(New Random().Next(10000000, 99999999))
                          f.btnBuscarCuit.PerformClick()
                          Assert.Equal("", f.txtApellido.Text)
                          Assert.Contains(r.Mensajes, Function(m) m.Contains("No se encontraron registros en Afip") AndAlso m.Contains("No existe persona"))
                      End Using
                  End Sub)
    End Sub

    <Fact>
    Public Sub LosDatosNutricionalesCalculanElImcYGuardanUnAlimentoYUnaCategoria()
        Dim categoria = Unico("PASTAS")
        ' Clearing lst_Rubro drops the cached list, so the card loads it again with the new
        ' category.
        Ejecutar("INSERT INTO rubro (descripcion, rubro_padre_id) VALUES (@p0, 1)", categoria)
        ClsEnumerados.Instancia.lst_Rubro = Nothing
        ' TABS_CLIENTE lists the optional tabs the card shows; here only the nutritional one.
        ConParametro("TABS_CLIENTE", "NUTRICIONALES",
            Sub()
                Dim cli As Integer
                Using f = Ficha()
                    f.tbcAsociado.SelectedTab = f.TabDatosNutricionales
                    f.txtPeso.Text = "80"
                    ' A height of zero leaves the index blank instead of dividing by zero.
                    f.txtEstatura.Text = "00"
                    Assert.Equal("", f.txtImc.Text)
                    ' ToString uses the current culture's decimal separator, as the card parses
                    ' it. 80 / 1.6² = 80 / 2.56 = 31.25, which the card labels "Obesidad grado I".
                    f.txtEstatura.Text = (1.6D).ToString
                    Assert.Equal((31.25D).ToString, f.txtImc.Text)
                    Assert.Equal("Obesidad grado I", f.lblDiagNutric.Text)
                    Dialogos.AlAbrir(Of DlgProducto)(Sub(d)
                                                         d.txtDescripcion.Text = "QUESO CREMOSO"
                                                         d.btnBuscar.PerformClick()
                                                         d.btnAceptar.PerformClick()
                                                     End Sub)
                    f.btnBuscarProducto.PerformClick()
                    Assert.Equal(1, f.dgvProductos.Rows.Count)
                    ' The new category is ticked by its text in the intolerance list.
                    f.clbIntolerancia.SetItemChecked(f.clbIntolerancia.Items.IndexOf(categoria), True)
                    Guardar(f)
                    cli = Id(f)
                End Using
                Dim c = Leer(cli)
                Assert.Equal((80D, 1.6D, "Obesidad grado I"), (c.ClienteNutricional.peso, c.ClienteNutricional.estatura, c.ClienteNutricional.diagnostico_nutricional))
                ' Of the two intolerances, the product chosen is the only one with a product id
                ' above zero, and that id is 2.
                Assert.Equal(2, c.lst_Intolerancias.Single(Function(i) i.cliente_intolerancia_producto_id > 0).cliente_intolerancia_producto_id)
                Using f As New FrmAsociado(c)
                    f.Show()
                    ' The reopened card ticks only the new category.
                    Assert.Equal({categoria}, f.clbIntolerancia.CheckedItems.Cast(Of String))
                    Guardar(f)
                End Using
                ' Saving the reopened card unchanged still leaves two rows, the product and the
                ' category, so nothing is doubled.
                Assert.Equal(2L, CLng(Escalar("SELECT COUNT(*) FROM cliente_intolerancias WHERE cliente_id=@p0", cli)))
            End Sub)
    End Sub

    <Fact>
    Public Sub LaEdadSonLosAniosCumplidos()
        Using f = Ficha()
            f.dtpFechaNacimiento.Value = Today.AddYears(-5)
            ' OnLinkClicked is protected; invoking it with the link's first Link raises
            ' LinkClicked, which writes the age in completed years.
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lnkEdad, {New LinkLabelLinkClickedEventArgs(f.lnkEdad.Links(0))})
            Assert.Equal("5  años", f.lblEdad.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LaFidelizacionAgregaUnaFuenteElegidaEnDlgFuente()
        Dim nombre = Unico("FERIA")
        ' Call lets a method run on a New expression as a statement. Clearing lstFuente makes the
        ' card reload the sources, including this one.
        Call New fuente With {.nombre = nombre, .tipo = "EVENTO"}.Insert(Conn, Nothing)
        ClsEnumerados.Instancia.lstFuente = Nothing
        Dim cli As Integer
        ' Both optional tabs are shown, so the nutritional boxes exist while fidelización is
        ' tested.
        ConParametro("TABS_CLIENTE", "FIDELIZACION,NUTRICIONALES",
            Sub()
                Using f = Ficha()
                    f.tbcAsociado.SelectedTab = f.TabFidelizacion
                    Dialogos.AlAbrir(Of DlgFuente)(Sub(d)
                                                       d.txtNombre.Text = nombre
                                                       d.TSBBuscar.PerformClick()
                                                       d.btnAceptar.PerformClick()
                                                   End Sub)
                    f.btnFuenBuscar.PerformClick()
                    Assert.Equal(1, f.dgvMotivaciones.Rows.Count)
                    ' The responder answers Yes to whatever the save asks; it is disposed once the
                    ' save returns.
                    Using New RespondeMensajes(DialogResult.Yes)
                        f.btnGuardarCliente.PerformClick()
                    End Using
                    cli = Id(f)
                End Using
                ' Saved with no height, it opens again whole, with no index.
                Using r As New RespondeMensajes(DialogResult.Yes), f As New FrmAsociado(Leer(cli))
                    f.Show()
                    Assert.Equal((1, ""), (f.dgvMotivaciones.Rows.Count, f.txtImc.Text))
                End Using
            End Sub)
        ' The source chosen in DlgFuente is the client's only motivation.
        Assert.Equal(nombre, Leer(cli).lst_Motivacion.Single.NombreFuente)
    End Sub

    ''' <summary>With a default price list (and branches and self-service on), every tab loads; ticking a list unticks the rest and the saved client takes it.</summary>
    <Fact>
    Public Sub ConListaPorDefectoCargaLasPestaniasYGuardaLaListaTildada()
        ' Sets a default price list, client branches, web self-service and the character name
        ' "Asociado" for the whole run.
        ConParametro("LISTA ID POR DEFECTO", "1", Sub() ConParametro("USA CLIENTE SUCURSAL", "1", Sub() ConParametro("USA AUTOGESTION WEB", "1", Sub() ConParametro("NOMBRE_CARACTER", "Asociado",
            Sub()
                Using r As New RespondeMensajes(DialogResult.Yes), f = Ficha()
                    Assert.Equal("Datos del Asociado", f.Text)
                    Dim tabs = f.tbcAsociado.TabPages.Cast(Of TabPage).ToList
                    ' Assert.Subset requires the tab titles to include these four; other tabs may
                    ' also be present.
                    Assert.Subset(tabs.Select(Function(t) t.Text).ToHashSet, {"Listas de Precios", "Sucursales", "Autogestión", "Percepciones"}.ToHashSet)
                    f.tbcAsociado.SelectedTab = tabs.Find(Function(t) t.Name = "tbpListasPrecios")
                    ' The search goes through nested controls, since the grid sits inside the form
                    ' embedded in the tab.
                    Dim dgv = CType(f.tbcAsociado.SelectedTab.Controls.Find("dgvListaPrecios", True)(0), DataGridView)
                    Dim celda = dgv.Rows.Cast(Of DataGridViewRow).First(Function(x) CInt(x.Cells("colId").Value) = 2).Cells("ColSeleccion")
                    Dim rect = dgv.GetCellDisplayRectangle(celda.ColumnIndex, celda.RowIndex, False)
                    ' Aims at the centre of the cell's displayed rectangle; the tab was selected
                    ' first, so the cell is shown and the rectangle isn't empty.
                    Dim clic As New MouseEventArgs(MouseButtons.Left, 1, rect.X + rect.Width \ 2, rect.Y + rect.Height \ 2, 0)
                    ' Mouse down, up and click are raised in that order, as a real click would
                    ' raise them, so the grid toggles the check box cell.
                    For Each m In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
                        GetType(DataGridView).GetMethod(m, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {clic})
                    Next
                    ' EditedFormattedValue reads the tick still being edited: the list with id 2
                    ' is ticked and every other is unticked.
                    Assert.Equal({2}, dgv.Rows.Cast(Of DataGridViewRow).Where(Function(x) CBool(x.Cells("ColSeleccion").EditedFormattedValue)).Select(Function(x) CInt(x.Cells("colId").Value)))
                    f.txtDomicilio.Text = "Calle 1"
                    ' EndEdit commits the pending tick before the save reads the grid.
                    dgv.EndEdit()
                    f.btnGuardarCliente.PerformClick()
                    Assert.Equal(2, CInt(Escalar("SELECT lista_precio_id FROM cliente WHERE entidad_id=@p0", CType(f.Tag, cliente).id)))
                End Using
            End Sub))))
    End Sub

    <Fact>
    Public Sub SoloLecturaNoCambiaNada()
        Dim c = NuevoCliente(Unico("Lectura"))
        Using f As New FrmAsociado(Leer(c.id), True), r As New RespondeMensajes(DialogResult.Yes)
            f.Show()
            ' In read-only mode both the save button and the surname box are disabled.
            Assert.False(f.btnGuardarCliente.Enabled)
            Assert.False(f.txtApellido.Enabled)
            f.txtApellido.Text = "Otro"
            ' The clicks are tried anyway; the stored surname must stay as it was.
            f.btnGuardarCliente.PerformClick()
            f.btnCerrarCliente.PerformClick()
        End Using
        Assert.Equal(c.apellido, Escalar("SELECT apellido FROM entidad WHERE id=@p0", c.id))
    End Sub
End Class
