Imports System.Reflection

Public Class ProveedoresTests
    ''' <summary>
    ''' This single connection comes from the session singleton. The helpers use it to insert and
    ''' read back rows outside the forms.
    ''' </summary>
    Private ReadOnly conn As MySql.Data.MySqlClient.MySqlConnection

    Public Sub New()
        ' xUnit creates a new instance for each test, so the connection is opened and taken again
        ' before every test.
        BaseDatos.Conectar()
        conn = ClsVariablesSesion.Instancia.getConn
    End Sub

    Private Shared Function Unico() As String
        ' A fixed prefix plus twelve hex digits of a new GUID gives names no earlier run left
        ' behind, so searches by them find only this test's rows.
        Return "Prov" & Guid.NewGuid.ToString("N").Substring(0, 12)
    End Function

    Private Function NuevoProveedor(razon As String) As proveedor
        ' Only the supplier fields the insert needs are set. The linked Entidad gets a surname and
        ' locality 1 before Insert.
        Dim p As New proveedor With {.razon_social = razon, .fnombre = razon, .condicioniva = "RESPONSABLE INSCRIPTO", .condimpgan = "SI"}
        ' The file number is taken from ReturnLastNro before inserting. The search test later
        ' looks the supplier up by it.
        p.legajo = p.ReturnLastNro
        p.Entidad.apellido = razon
        p.Entidad.localidad_id = 1
        p.Insert(conn, Nothing)
        Return p
    End Function

    ''' <summary>
    ''' Reading a fresh copy from the database lets assertions see what was saved, not the object a
    ''' form edited.
    ''' </summary>
    Private Function Leer(id As Integer) As proveedor
        Dim p As New proveedor
        p.FillByproveedor(id, conn)
        Return p
    End Function

    ''' <summary>A control the form keeps Protected.</summary>
    Private Shared Function Ctl(Of T)(frm As Object, nombre As String) As T
        ' The property is looked up by name, public or not, and its value is cast to T. A name
        ' that does not exist makes the call fail.
        Return CType(frm.GetType.GetProperty(nombre, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(frm), T)
    End Function

    ''' <summary>
    ''' The search is depth-first: a node is checked before its children and the first match wins.
    ''' With duplicate texts it returns the earliest node in tree order, and it returns Nothing when
    ''' no node matches.
    ''' </summary>
    Private Shared Function Nodo(nodos As TreeNodeCollection, texto As String) As TreeNode
        For Each n As TreeNode In nodos
            If n.Text = texto Then Return n
            Dim h = Nodo(n.Nodes, texto)
            If h IsNot Nothing Then Return h
        Next
        Return Nothing
    End Function

    Private Shared Function Filas(dgv As DataGridView) As List(Of proveedor)
        ' Returns each row's bound proveedor, in grid order.
        Return dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, proveedor)).ToList
    End Function

    <Fact>
    Public Sub FrmProveedorDesdeForm1CreaUnProveedorConTelefonoYMail()
        ' The unique name goes into both the surname and the company name, so the saved row can be
        ' found by it.
        Dim razon = Unico()
        Using f As New FrmProveedor(ClsVariablesSesion.Instancia)
            f.Show()
            f.txtApellido.Text = razon
            f.txtRazonSocial.Text = razon
            f.txtFnombre.Text = "Fantasía"
            ' The handler is registered before the click that opens FrmTelefono. It runs when that
            ' form appears, fills it and accepts.
            Dialogos.AlAbrir(Of FrmTelefono)(Sub(t)
                                                t.cbxTipo.Text = "CELULAR"
                                                t.txtCodArea.Text = "221"
                                                t.txtNumero.Text = "4567890"
                                                t.btnAceptar.PerformClick()
                                            End Sub)
            f.btnAddTel.PerformClick()
            ' The new phone must appear in the grid's first row before saving.
            Assert.Equal("4567890", f.dgvTelefonos.Rows(0).Cells(f.colNumero.Index).FormattedValue)
            Dialogos.AlAbrir(Of FrmMail)(Sub(m)
                                            m.txtMail.Text = "ventas@" & razon & ".com"
                                            m.btnAceptar.PerformClick()
                                        End Sub)
            f.btnAddMail.PerformClick()
            ' This answer is queued for the message box that saving shows.
            Dialogos.Responder(DialogResult.OK)
            f.BtnGuardar.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
            Dim p = CType(f.Tag, proveedor)
            Dim leido = Leer(p.id)
            Assert.Equal((razon, "Fantasía"), (leido.razon_social, leido.fnombre))
            ' Phone and mail are read from their own tables by entity id, and each must exist
            ' exactly once. The mail's dominio is the part after the @.
            Assert.Equal("4567890", Assert.Single(telefono.FillListByEntidad(leido.entidad_id, conn)).numero)
            Assert.Equal(razon & ".com", Assert.Single(mail.FillListByEntidad(leido.entidad_id, conn)).dominio)
        End Using
    End Sub

    <Fact>
    Public Sub FrmProveedorSinFechaDeNacimientoGuardaLaFechaVacia()
        Dim p = NuevoProveedor(Unico())
        ' The birth date is written straight to the database, so the form opens with its check box
        ' ticked.
        p.Entidad.fecha_nacimiento = New Date(1980, 5, 6)
        p.Entidad.Update(conn, Nothing)
        Using f As New FrmProveedor(p, ClsVariablesSesion.Instancia)
            f.Show()
            Assert.True(f.CheckBoxFechaNacimiento.Checked)
            ' Unticking the box before saving must store the empty date, which is read back below
            ' as 1 January 1900.
            f.CheckBoxFechaNacimiento.Checked = False
            Dialogos.Responder(DialogResult.OK)
            f.BtnGuardar.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Dim e As New entidad
        e.FillByentidad(p.entidad_id, conn)
        Assert.Equal(New Date(1900, 1, 1), e.fecha_nacimiento)
    End Sub

    <Fact>
    Public Sub FrmProveedorNoTomaNingunaPersonaSiSeCancelaLaEleccion()
        Dim razon = Unico()
        NuevoProveedor(razon)
        ' Two suppliers share the surname, so the lookup that runs when txtNombre loses focus has
        ' more than one person to offer.
        NuevoProveedor(razon)
        Using f As New FrmProveedor(ClsVariablesSesion.Instancia)
            f.Show()
            f.CheckBoxFechaNacimiento.Checked = True
            f.dtpFechaNac.Value = New Date(1975, 3, 4)
            f.txtApellido.Text = razon
            ' Yes answers the question shown first, and the chooser is cancelled as soon as it
            ' opens.
            Dialogos.Responder(DialogResult.Yes)
            Dialogos.AlAbrir(Of DlgEntidad)(Sub(d) d.btnCancelar.PerformClick())
            ' OnLostFocus is protected on Control, so reflection raises the focus loss on
            ' txtNombre without moving the focus.
            GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtNombre, {EventArgs.Empty})
            ' Because the choice was cancelled, the date typed earlier must be left as it was.
            Assert.True(f.CheckBoxFechaNacimiento.Checked)
            Assert.Equal(New Date(1975, 3, 4), f.dtpFechaNac.Value)
        End Using
    End Sub

    <Fact>
    Public Sub DlgProveedorBuscaPorNombreYLegajoYAvisaSiNoHayResultados()
        ' The second name begins with the first, so filtering by the first finds both. They are
        ' expected in insertion order, p then otro.
        Dim p = NuevoProveedor(Unico()), otro = NuevoProveedor(p.razon_social & " Molinos del Plata")
        Using d As New DlgProveedor, r As New RespondeMensajes(DialogResult.OK)
            d.Show()
            Dim filtro = Ctl(Of ToolStripTextBox)(d, "txtFiltro"), legajo = Ctl(Of ToolStripTextBox)(d, "txtLegajo")
            Dim buscar = Ctl(Of ToolStripButton)(d, "tsbBuscar"), grilla = Ctl(Of DataGridView)(d, "dgvProveedores")
            filtro.Text = p.razon_social
            buscar.PerformClick()
            Assert.Equal({p.id, otro.id}, Filas(grilla).Select(Function(x) x.id))
            Assert.Equal(p.razon_social, grilla.Rows(0).Cells("razon_social").FormattedValue)
            FuentesTests.SeLeeEntera(grilla)
            filtro.Text = ""
            ' The filter is cleared so the file number alone selects. The test only checks that p
            ' is present, not that it is alone.
            legajo.Text = p.legajo.ToString
            buscar.PerformClick()
            Assert.Contains(Filas(grilla), Function(x) x.id = p.id)
            ' A fresh unique name matches nothing. The grid empties, and the only message
            ' collected is the no-results notice.
            filtro.Text = Unico()
            buscar.PerformClick()
            Assert.Empty(Filas(grilla))
            Assert.Equal({"Sin Resultados: No se encontraron resultados."}, r.Mensajes)
        End Using
    End Sub

    <Fact>
    Public Sub DlgProveedorNuevoYModificarPorFrmProveedorRefrescanLaLista()
        Dim razon = Unico()
        Using d As New DlgProveedor
            d.Show()
            Dim grilla = Ctl(Of DataGridView)(d, "dgvProveedores")
            ' The handler saves a new supplier inside the form that the New menu item opens.
            ' Afterwards the dialog's list must hold exactly that supplier.
            Dialogos.AlAbrir(Of FrmProveedor)(Sub(f)
                                                 f.txtApellido.Text = razon
                                                 f.txtRazonSocial.Text = razon
                                                 Dialogos.Responder(DialogResult.OK)
                                                 f.BtnGuardar.PerformClick()
                                             End Sub)
            Ctl(Of ToolStripMenuItem)(d, "NuevaEntidadToolStripMenuItem").PerformClick()
            Assert.Equal(razon, Assert.Single(Filas(grilla)).razon_social)

            Ctl(Of ToolStripTextBox)(d, "txtLegajo").Text = ""
            ' Filtering by the name keeps only this supplier in the list. Modificar then edits it,
            ' and the refreshed list must show the SRL name.
            Ctl(Of ToolStripTextBox)(d, "txtFiltro").Text = razon
            Dialogos.AlAbrir(Of FrmProveedor)(Sub(f)
                                                 f.txtRazonSocial.Text = razon & " SRL"
                                                 Dialogos.Responder(DialogResult.OK)
                                                 f.BtnGuardar.PerformClick()
                                             End Sub)
            Ctl(Of ToolStripMenuItem)(d, "ModificarToolStripMenuItem").PerformClick()
            Assert.Equal(razon & " SRL", Assert.Single(Filas(grilla)).razon_social)
        End Using
    End Sub

    ''' <summary>
    ''' Switches the session to user 330 for the deletion and restores the previous user in Finally,
    ''' even when an assertion fails. It returns the texts of the messages shown, each answered Yes.
    ''' </summary>
    Private Function Eliminar(p As proveedor) As List(Of String)
        Dim sesion = ClsVariablesSesion.Instancia, antes = sesion.Usuario
        sesion.Usuario = New usuario
        sesion.Usuario.FillByUsuario(330, conn)
        Try
            Using d As New DlgProveedor, r As New RespondeMensajes(DialogResult.Yes)
                d.Show()
                Ctl(Of ToolStripTextBox)(d, "txtFiltro").Text = p.razon_social
                Ctl(Of ToolStripButton)(d, "tsbBuscar").PerformClick()
                Ctl(Of ToolStripMenuItem)(d, "EliminarToolStripMenuItem").PerformClick()
                ' Whether the supplier is deleted or deactivated, the filtered grid must be empty
                ' after the refresh.
                Assert.Empty(Filas(Ctl(Of DataGridView)(d, "dgvProveedores")))
                Return r.Mensajes
            End Using
        Finally
            sesion.Usuario = antes
        End Try
    End Function

    <Fact>
    Public Sub DlgProveedorEliminaUnProveedorSinMovimientos()
        Dim p = NuevoProveedor(Unico())
        Assert.Contains("Éxito: El proveedor ha sido eliminado.", Eliminar(p))
        ' A supplier with no related rows is deleted outright, so no supplier remains for its
        ' entity.
        Assert.Empty(proveedor.FillListByEntidad(p.entidad_id, conn))
    End Sub

    <Fact>
    Public Sub DlgProveedorDaDeBajaUnProveedorConSucursales()
        Dim p = NuevoProveedor(Unico())
        ' A branch row pointing at the supplier turns deletion into deactivation. The supplier
        ' stays, with today's date in baja.
        Dim s As New cliente_sucursal With {.proveedor_id = p.id}
        s.Insert(conn, Nothing)
        Assert.Contains("Éxito: El proveedor ha sido dado de baja.", Eliminar(p))
        Assert.Equal(Date.Today, Leer(p.id).baja)
    End Sub

    <Fact>
    Public Sub DlgCategoriaProveedorAgregaRenombraYMueveUnaCategoria()
        Dim a = Unico(), b = Unico()
        Using f As New DlgCategoriaProveedor
            f.Show()
            ' Both categories go under parent 4 through the same sequence: New, name, parent,
            ' Save.
            For Each nombre In {a, b}
                f.btnNuevo.PerformClick()
                f.txtCategoria.Text = nombre
                f.cbxCategoria.SelectedValue = 4
                f.btnGuardar.PerformClick()
            Next
            ' b's id is looked up in the ClsEnumerados category list after both saves.
            Dim catB = ClsEnumerados.Instancia.Proveedor_Categorias.Find(Function(c) c.categoria = b)
            ' a is renamed and moved under b, so the tree must then show the renamed node as a
            ' child of b.
            f.trvCategorias.SelectedNode = Nodo(f.trvCategorias.Nodes, a)
            f.btnModificar.PerformClick()
            f.txtCategoria.Text = a & "X"
            f.cbxCategoria.SelectedValue = catB.id
            f.btnGuardar.PerformClick()
            Assert.Equal(b, Nodo(f.trvCategorias.Nodes, a & "X").Parent.Text)
        End Using
        ' In the database, b stays under 4 and the renamed a points to b's id.
        Dim leidas = proveedor_categoria.FillList(conn)
        Assert.Equal(4, leidas.Find(Function(c) c.categoria = b).padre_id)
        Assert.Equal(leidas.Find(Function(c) c.categoria = b).id, leidas.Find(Function(c) c.categoria = a & "X").padre_id)
    End Sub

    <Fact>
    Public Sub FrmProveedorCategoriaModificaUnaRaizSinMoverlaYNoEliminaUnaConHijas()
        Dim padre As New proveedor_categoria With {.categoria = Unico()}
        padre.Insert(conn, Nothing)
        Dim hija As New proveedor_categoria With {.categoria = Unico(), .padre_id = padre.id}
        hija.Insert(conn, Nothing)
        ' The parent and child were inserted directly. The cached category list is cleared before
        ' the form opens, so it is not reused from before these inserts.
        ClsEnumerados.Instancia.Proveedor_Categorias = Nothing
        Using f As New FrmProveedorCategoria, r As New RespondeMensajes(DialogResult.Yes)
            f.Show()
            f.trvCategorias.SelectedNode = Nodo(f.trvCategorias.Nodes, padre.categoria)
            ' Modify followed by Save with no changes must keep the parent as a top-level node.
            f.btnModificar.PerformClick()
            f.btnGuardar.PerformClick()
            Assert.Contains(padre.categoria, f.trvCategorias.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            f.trvCategorias.SelectedNode = Nodo(f.trvCategorias.Nodes, padre.categoria)
            ' A category that has children is refused, with a single message that starts with the
            ' refusal.
            f.btnEliminar.PerformClick()
            Assert.StartsWith("Eliminar: No puede eliminar", Assert.Single(r.Mensajes))
            f.trvCategorias.SelectedNode = Nodo(f.trvCategorias.Nodes, hija.categoria)
            ' The childless category is removed from the tree and, as checked below, from the
            ' database.
            f.btnEliminar.PerformClick()
            Assert.Null(Nodo(f.trvCategorias.Nodes, hija.categoria))
        End Using
        Dim ids = proveedor_categoria.FillList(conn).Select(Function(c) c.id).ToList
        Assert.Contains(padre.id, ids)
        Assert.DoesNotContain(hija.id, ids)
    End Sub

    <Fact>
    Public Sub FrmProveedorCategoriaQueNoSeGuardaSigueEnEdicion()
        Dim nombre = UCase(Unico())
        Using f As New FrmProveedorCategoria, r As New RespondeMensajes(DialogResult.OK)
            f.Show()
            f.btnNuevo.PerformClick()
            ' The name padded with 100 X characters is expected to fail to save. The form reports
            ' the error and keeps Save enabled, so the plain name can then be saved.
            f.txtCategoria.Text = nombre & New String("X"c, 100)
            f.btnGuardar.PerformClick()
            Assert.StartsWith("ATENCION: Se produjo un error", Assert.Single(r.Mensajes))
            Assert.True(f.btnGuardar.Enabled)
            f.txtCategoria.Text = nombre
            f.btnGuardar.PerformClick()
            Assert.NotNull(Nodo(f.trvCategorias.Nodes, nombre))
        End Using
    End Sub

    ''' <summary>Fills the next FrmCuentaEnt with a current account named nombre and accepts it.</summary>
    Private Shared Sub LlenarCuenta(nombre As String)
        Dialogos.AlAbrir(Of FrmCuentaEnt)(Sub(c)
                                             c.txtNombre.Text = nombre
                                             c.rbtCtaCte.Checked = True
                                             c.txtBanco.Text = "B"
                                             c.txtCuit.Text = "20123456786"
                                             ' This CBU is the value the account test reads back
                                             ' after saving.
                                             c.txtCbu.Text = "2850590940090418135201"
                                             c.OK_Button.PerformClick()
                                         End Sub)
    End Sub

    ''' <summary>Ticks PAPELERIA in the next FrmProveedorAddCategoria and closes it.</summary>
    Private Shared Sub TildarPapeleria()
        Dialogos.AlAbrir(Of FrmProveedorAddCategoria)(Sub(c)
                                                         ' Nodo searches the whole tree, so PAPELERIA is
                                                         ' found under its parent. The tests then expect
                                                         ' category id 2 to be saved.
                                                         Nodo(c.trvCategoriaProveedor.Nodes, "PAPELERIA").Checked = True
                                                         c.btnCerrar.PerformClick()
                                                     End Sub)
    End Sub

    Private Sub Guardar(f As FrmEntidad)
        ' Saving asks a question and then reports the result, so Yes and OK are answered in that
        ' order. The form must then close with OK.
        ResponderEnOrden(DialogResult.Yes, DialogResult.OK)
        f.BtnGuardar.PerformClick()
        Assert.Equal(DialogResult.OK, f.DialogResult)
    End Sub

    <Fact>
    Public Sub FrmProveedorAntGuardaElProveedorConUnaCuentaBancaria()
        Dim p = NuevoProveedor(Unico())
        Using f As New FrmProveedorAnt(p)
            f.Show()
            ' The name is typed in upper case, but the saved fnombre is expected to read Acme
            ' Norte.
            f.txtFNombre.Text = "ACME NORTE"
            ' The account handler is queued before the New menu item opens FrmCuentaEnt.
            LlenarCuenta("C")
            f.NuevoToolStripMenuItem.PerformClick()
            Guardar(f)
        End Using
        Assert.Equal("Acme Norte", Leer(p.id).fnombre)
        Dim cuenta = Assert.Single(entidad_cuenta.FillListByEntidad(p.entidad_id, conn))
        Assert.Equal(("C", "2850590940090418135201"), (cuenta.descripcion, cuenta.cbu))
    End Sub

    <Fact>
    Public Sub FrmProveedorCompletoGuardaElProveedor()
        Dim p = NuevoProveedor(Unico())
        Using f As New FrmProveedorCompleto(p)
            f.Show()
            ' Lower-case input is read back as Acme Sur, and cupo is read back as 1500 in Decimal.
            f.txtFNombre.Text = "acme sur"
            f.txtCupo.Text = "1500"
            Guardar(f)
        End Using
        Dim leido = Leer(p.id)
        Assert.Equal(("Acme Sur", 1500D), (leido.fnombre, leido.cupo))
    End Sub

    <Fact>
    Public Sub FrmProveedorCompletoAgregaCategoriaYAgregaModificaYEliminaCuentas()
        Dim p = NuevoProveedor(Unico())
        ' Two accounts already exist, so the list starts with SUELDOS at index 0 and GASTOS at
        ' index 1.
        For Each d In {"SUELDOS", "GASTOS"}
            Dim c As New entidad_cuenta With {.entidad_id = p.entidad_id, .descripcion = d, .banco = "BANCO NACION", .cbu = "2850590940090418135201"}
            c.InsertUpdate(conn, Nothing)
        Next
        Using f As New FrmProveedorCompleto(Leer(p.id))
            f.Show()
            TildarPapeleria()
            f.btnCategorias.PerformClick()
            ' NUEVA and BORRAR land at indexes 2 and 3. Index 3, BORRAR, is then deleted after a
            ' Yes answer.
            For Each nombre In {"NUEVA", "BORRAR"}
                LlenarCuenta(nombre)
                f.NuevoToolStripMenuItem.PerformClick()
            Next
            f.lstCuentaProveedor.SelectedIndex = 3
            Dialogos.Responder(DialogResult.Yes)
            f.EliminarToolStripMenuItem.PerformClick()
            Assert.Equal({"SUELDOS", "GASTOS", "NUEVA"}, f.lstCuentaProveedor.Items.Cast(Of entidad_cuenta).Select(Function(c) c.descripcion))
            ' Index 0, SUELDOS, becomes HABERES, and then index 1, GASTOS, is deleted. That leaves
            ' HABERES and NUEVA to be saved.
            f.lstCuentaProveedor.SelectedIndex = 0
            LlenarCuenta("HABERES")
            f.ModificarToolStripMenuItem1.PerformClick()
            f.lstCuentaProveedor.SelectedIndex = 1
            Dialogos.Responder(DialogResult.Yes)
            f.EliminarToolStripMenuItem.PerformClick()
            Guardar(f)
        End Using
        Assert.Equal(2, Assert.Single(proveedor_proveedor_categoria.FillListByProveedor(p.id, conn)).proveedor_categoria_id)
        ' The descriptions are sorted before comparing, so the order the database returns does not
        ' matter.
        Assert.Equal({"HABERES", "NUEVA"}, entidad_cuenta.FillListByEntidad(p.entidad_id, conn).Select(Function(c) c.descripcion).OrderBy(Function(d) d))
    End Sub

    <Fact>
    Public Sub FrmProveedorAntYCompletoAbrenUnProveedorConCuentaBancaria()
        Dim p = NuevoProveedor(Unico())
        Dim c As New entidad_cuenta With {.entidad_id = p.entidad_id, .descripcion = "SUELDOS", .banco = "BANCO NACION", .cbu = "2850590940090418135201"}
        c.InsertUpdate(conn, Nothing)
        ' Both forms are built up front from separate reads. Each is then shown, checked through
        ' Ctl by control name, and disposed in turn.
        For Each f As Form In {New FrmProveedorAnt(Leer(p.id)), New FrmProveedorCompleto(Leer(p.id))}
            Using f
                f.Show()
                Assert.Equal(p.razon_social, Ctl(Of TextBox)(f, "txtRazonSocial").Text)
                ' The list's text is the selected item's display, expected to equal the account's
                ' v_descripcion_banco_cuenta.
                Assert.Equal(c.v_descripcion_banco_cuenta, Ctl(Of ListBox)(f, "lstCuentaProveedor").Text)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub FrmProveedorAddCategoriaTildaCategoriasDelProveedor()
        Dim p = NuevoProveedor(Unico())
        Using f As New FrmProveedorAnt(p)
            f.Show()
            TildarPapeleria()
            f.btnCategorias.PerformClick()
            ' After the category dialog closes, the list shows the ticked category by its tree
            ' path.
            Assert.Equal({"INSUMOS / PAPELERIA"}, f.ltbCategorias.Items.Cast(Of proveedor_proveedor_categoria).Select(Function(c) c.CategoriaArbol))
            Guardar(f)
        End Using
        Assert.Equal(2, Assert.Single(proveedor_proveedor_categoria.FillListByProveedor(p.id, conn)).proveedor_categoria_id)
    End Sub

    <Fact>
    Public Sub FrmProveedorAddCategoriaMuestraTildadasLasDelProveedorYQuitaLaDestildada()
        Dim p = NuevoProveedor(Unico())
        ' Category 3 is linked in advance, and LIMPIEZA is expected to open ticked for it. The
        ' handler records whether it was ticked and then unticks it.
        Dim link As New proveedor_proveedor_categoria With {.proveedor_id = p.id, .proveedor_categoria_id = 3}
        link.Insert(conn, Nothing)
        Dim tildada As Boolean
        Using f As New FrmProveedorAnt(p)
            f.Show()
            Dialogos.AlAbrir(Of FrmProveedorAddCategoria)(Sub(c)
                                                             Dim limpieza = Nodo(c.trvCategoriaProveedor.Nodes, "LIMPIEZA")
                                                             tildada = limpieza.Checked
                                                             limpieza.Checked = False
                                                             c.btnCerrar.PerformClick()
                                                         End Sub)
            f.btnCategorias.PerformClick()
            Assert.True(tildada)
            ' Unticking leaves the form's category list empty and, after saving, no link in the
            ' database.
            Assert.Empty(f.ltbCategorias.Items)
            Guardar(f)
        End Using
        Assert.Empty(proveedor_proveedor_categoria.FillListByProveedor(p.id, conn))
    End Sub

    <Fact>
    Public Sub FrmProveedorMonedasAgregaYQuitaMonedasYGuarda()
        Dim p = NuevoProveedor(Unico())
        ' The supplier starts with moneda 1. The form adds 2 and removes 1, so only 2 must be
        ' saved.
        Dim peso As New proveedor_moneda With {.proveedor_id = p.id, .moneda_id = 1}
        peso.Insert(conn, Nothing)
        Using f As New FrmProveedorMonedas(Leer(p.id))
            f.Show()
            ' The value 2 is selected in the drop-down before Agregar adds it.
            Ctl(Of Telerik.WinControls.UI.RadDropDownList)(f, "cbxMoneda").SelectedValue = 2
            f.btnAgregar.PerformClick()
            ' The current cell is moved to the row bound to moneda 1, so Quitar removes that row.
            f.dgvMonedas.CurrentCell = f.dgvMonedas.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, proveedor_moneda).moneda_id = 1).Cells(0)
            f.btnQuitar.PerformClick()
            ResponderEnOrden(DialogResult.Yes, DialogResult.OK)
            f.btnConfirmar.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Assert.Equal(2, Assert.Single(proveedor_moneda.FillListByProveedor(p.id, conn)).moneda_id)
    End Sub

    <Fact>
    Public Sub DlgProveedorGarsaniaFiltraPorConciliado()
        Usuarios.Sesion()
        Dim palabra = Unico()
        Dim conciliado = NuevoProveedor(palabra & " A"), otro = NuevoProveedor(palabra & " B")
        ' Only the first supplier gets this characteristic, so the default filter returns it
        ' alone.
        Dim ec As New entidad_caracteristica With {.entidad_id = conciliado.entidad_id, .caracteristica_id = caracteristica.getCaracteristicaId("SI", "PROVEEDOR CONCILIADO")}
        ec.Insert(conn, Nothing)
        Using d As New DlgProveedor_Garsania
            d.Show()
            Assert.True(d.txtFiltro.Visible AndAlso d.colFNombre.Visible, "user 330 sees the names")
            d.txtFiltro.Text = palabra
            d.tsbBuscar.PerformClick()
            Assert.Equal(conciliado.id, Assert.Single(Filas(d.dgvProveedores)).id)
            Assert.Equal(conciliado.razon_social, d.dgvProveedores.Rows(0).Cells(d.razon_social.Index).FormattedValue)
            FuentesTests.SeLeeEntera(d.dgvProveedores)
            ' The count label must reflect the single result.
            Assert.Equal("Encontrados: 1", d.lblEncontrados.Text)
            ' AMBOS drops the characteristic filter, bringing back both suppliers in insertion
            ' order.
            d.cbxCaractConciliado_pruebav.Text = "AMBOS"
            d.tsbBuscar.PerformClick()
            Assert.Equal({conciliado.id, otro.id}, Filas(d.dgvProveedores).Select(Function(x) x.id))
        End Using
    End Sub
End Class
