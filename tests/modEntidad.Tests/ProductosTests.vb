''' <summary>
''' Drives the product search dialog and the combo info form against the database and checks what
''' they show and return. Each test starts a session with Usuarios.Sesion, and the product tests tag
''' their rows with Usuarios.Sufijo in upper case, so a search by that suffix finds only this run's
''' products. NuevoProducto inserts a product and its branch-1 stock, and Descripciones reads back
''' the descriptions bound to the result grid. The search test narrows by description, rubro,
''' barcode and supplier code in turn, then selects every row and accepts. The stock test checks the
''' quantity limits before accepting, and the combo test reads combo 1 and checks its rendered text.
''' </summary>
Public Class ProductosTests
    ''' <summary>A product of this test's own, with its stock at branch 1; returns its id.</summary>
    Private Shared Function NuevoProducto(descripcion As String, rubroId As Integer, codBar As String, codProv As String, stock As Decimal) As Integer
        ' The value Usuarios.Sql returns, converted with CInt, is taken as the new product's id.
        ' Marca, costo and margen are fixed, so products differ only in the fields the searches
        ' use.
        Dim id = CInt(Usuarios.Sql("INSERT INTO producto (descripcion, marca, cod_bar, cod_bar_proveedor, rubro_id, costo, margen) VALUES (@p0, 'PRUEBA', @p1, @p2, @p3, 100, 10)",
                                   descripcion, codBar, codProv, rubroId))
        ' This stock row is the limit the stock-checking dialog compares txtCantidad against, for
        ' example 5 units for HARINA.
        Usuarios.Sql("INSERT INTO producto_stock (producto_id, sucursal_id, cantidad) VALUES (@p0, 1, @p1)", id, stock)
        Return id
    End Function

    Private Shared Function Descripciones(frm As DlgProducto) As List(Of String)
        ' Each row must be bound to a producto. The list keeps grid order, which the assertions
        ' compare exactly.
        Return frm.dgvProductos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, producto).descripcion).ToList
    End Function

    <Fact>
    Public Sub DlgProductoBuscaPorDescripcionCodigosYRubroYDevuelveLosElegidos()
        Usuarios.Sesion()
        ' The suffix is upper-cased to match the upper-case descriptions built from it. A new
        ' suffix per run keeps earlier rows out of the results.
        Dim suf = Usuarios.Sufijo().ToUpper
        NuevoProducto("QUESO " & suf, 3, "B" & suf, "P" & suf, 1)
        ' AGUA has no barcodes, so the barcode and supplier-code searches below can only find
        ' QUESO.
        NuevoProducto("AGUA " & suf, 5, "", "", 1)
        Using frm As New DlgProducto(False)
            frm.Show()
            ' The rubro combo sits on the tool strip. It must not overlap the barcode box or the
            ' search button, or they would be hidden under it.
            For Each item As ToolStripItem In {frm.txtCodBar, frm.btnBuscar}
                Assert.False(frm.cbxRubro.Bounds.IntersectsWith(item.Bounds), item.Name & " lies under the rubro combo")
            Next
            frm.txtDescripcion.Text = suf
            frm.btnBuscar.PerformClick()
            ' Both products match the suffix, and the grid is expected to list AGUA before QUESO.
            Assert.Equal({"AGUA " & suf, "QUESO " & suf}, Descripciones(frm))
            ' Rubro 2 is expected to keep QUESO, inserted under rubro 3, and drop AGUA, inserted
            ' under rubro 5.
            frm.cbxRubro.SelectedValue = 2
            frm.btnBuscar.PerformClick()
            Assert.Equal({"QUESO " & suf}, Descripciones(frm))
            ' Setting the rubro to zero and emptying the description leave the barcode as the only
            ' criterion for the next search.
            frm.cbxRubro.SelectedValue = 0
            frm.txtDescripcion.Text = ""
            frm.txtCodBar.Text = "B" & suf
            frm.btnBuscar.PerformClick()
            Assert.Equal({"QUESO " & suf}, Descripciones(frm))
            frm.txtCodBar.Text = ""
            frm.txtCodProveedor.Text = "P" & suf
            frm.btnBuscar.PerformClick()
            Assert.Equal({"QUESO " & suf}, Descripciones(frm))
            ' RespondeMensajes answers the messages shown while it is in scope with OK and keeps
            ' their texts. Here that is the single no-results notice.
            Using r As New RespondeMensajes(DialogResult.OK)
                frm.txtCodProveedor.Text = "XX-999"
                frm.btnBuscar.PerformClick()
                Assert.Equal({"Atención: No se encontraron resultados para la busqueda"}, r.Mensajes)
            End Using
            ' After an empty search the grid is left with no rows.
            Assert.Equal(0, frm.dgvProductos.RowCount)

            frm.txtCodProveedor.Text = ""
            frm.txtDescripcion.Text = suf
            frm.btnBuscar.PerformClick()
            ' With both rows selected, accepting puts them in Tag as a List(Of producto). The test
            ' does not rely on their order there, so it sorts them before comparing.
            frm.dgvProductos.SelectAll()
            frm.btnAceptar.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal({"AGUA " & suf, "QUESO " & suf}, CType(frm.Tag, List(Of producto)).Select(Function(p) p.descripcion).OrderBy(Function(d) d))
        End Using
    End Sub

    <Fact>
    Public Sub DlgProductoConStockRechazaMasQueElStockOCeroYDevuelveElProducto()
        Usuarios.Sesion()
        Dim suf = Usuarios.Sufijo().ToUpper
        NuevoProducto("HARINA " & suf, 4, "", "", 5)
        ' The dialog is built with the product description, so the grid already holds HARINA when
        ' it is shown, before any search click.
        Using frm As New DlgProducto(0, New List(Of producto), "", "HARINA " & suf, True)
            frm.Show()
            Assert.Equal({"HARINA " & suf}, Descripciones(frm))
            ' 6 is more than the 5 units in stock, and 0 is no quantity. Each must keep the dialog
            ' open with DialogResult.None and set an error on txtCantidad.
            For Each cantidad In {"6", "0"}
                frm.txtCantidad.Text = cantidad
                frm.btnAceptar.PerformClick()
                Assert.Equal(DialogResult.None, frm.DialogResult)
                Assert.NotEqual("", frm.ErrorProvider1.GetError(frm.txtCantidad))
            Next
            ' A quantity equal to the stock is accepted, and Tag then holds a single producto
            ' carrying the chosen quantity.
            frm.txtCantidad.Text = "5"
            frm.btnAceptar.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal(5D, CType(frm.Tag, producto).v_CantidadSeleccionada)
        End Using
    End Sub

    <Fact>
    Public Sub AboutComboMuestraSusProductosYElTotal()
        Dim s = Usuarios.Sesion()
        Dim c As New combo
        ' Combo 1 comes from existing data rather than from this test, so the checks depend on its
        ' three products and their prices.
        c.FillBycombo(1, s.getConn)
        Using frm As New AboutCombo(s, c)
            frm.Show()
            Assert.Equal(("COMBO DESAYUNO", "CASA"), (frm.lblNombreCombo.Text, frm.lblMarcaCombo.Text))
            Assert.StartsWith("#Total de productos: 3 ", frm.gbxTexto.Text)
            Assert.Contains("- LECHE ENTERA 1L - LA SERENISIMA", frm.rtbComboLinea.Text)
            ' Formatting with {0:c} makes the expected price follow the current culture, as the
            ' form's text does.
            Assert.Contains("#2  - Precio de venta: " & String.Format("{0:c}", 1258.4D) & "  - Código: 7790001000011", frm.rtbComboLinea.Text)
            Assert.Contains("- HARINA 000 1KG - BLANCAFLOR", frm.rtbComboLinea.Text)
        End Using
    End Sub
End Class
