''' <summary>
''' These tests drive FrmUsuariosPrecio against the database through the Usuarios helpers. The first
''' inserts two price lists with a shared suffix, points a new client at the second and checks that
''' the grid marks only that row in ColSeleccion and that BuscarLista returns its id. The second
''' registers a handler with Dialogos.AlAbrir before clicking btnAdministrar, so the FrmListaPrecio
''' that click opens is driven inside the handler: create, save, rename, save again, close. The
''' closing SQL checks show that the second save updated the same row, because the description was
''' kept and no row has the old name.
''' </summary>
Public Class ListaPrecioTests
    Private Shared Function Nombres(grilla As DataGridView) As List(Of String)
        Return grilla.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colNombre").Value)).ToList
    End Function

    <Fact>
    Public Sub FrmUsuariosPrecioMarcaLaListaDelClienteYBuscarListaLaDevuelve()
        Usuarios.Sesion()
        Dim suf = Usuarios.Sufijo()
        Usuarios.Sql("INSERT INTO lista_precio (nombre) VALUES (@p0)", "A" & suf)
        Dim propia = CInt(Usuarios.Sql("INSERT INTO lista_precio (nombre) VALUES (@p0)", "B" & suf))
        Dim cli = Usuarios.NuevoCliente("Precio" & suf)
        cli.lista_precio_id = propia
        Using frm As New FrmUsuariosPrecio(cli)
            frm.Show()
            Dim marcadas = frm.dgvListaPrecios.Rows.Cast(Of DataGridViewRow).Where(Function(r) CBool(r.Cells("ColSeleccion").Value))
            Assert.Equal(propia, marcadas.Single.Cells("colId").Value)
            Assert.Equal(propia, frm.BuscarLista())
        End Using
    End Sub

    <Fact>
    Public Sub FrmListaPrecioAgregaYModificaUnaLista()
        Usuarios.Sesion()
        Dim nombre = "Lista" & Usuarios.Sufijo()
        Using frm As New FrmUsuariosPrecio(Usuarios.NuevoCliente(nombre))
            frm.Show()
            Dialogos.AlAbrir(Of FrmListaPrecio)(Sub(f)
                                                    f.btnNuevo.PerformClick()
                                                    f.txtNombre.Text = nombre
                                                    f.txtDescripcion.Text = "Nueva"
                                                    f.btnGuardar.PerformClick()
                                                    f.txtNombre.Text = nombre & " editada"
                                                    f.btnGuardar.PerformClick()
                                                    f.btnCerrar.PerformClick()
                                                End Sub)
            frm.btnAdministrar.PerformClick()
            Assert.Contains(nombre & " editada", Nombres(frm.dgvListaPrecios))
        End Using
        Assert.Equal("Nueva", Usuarios.Sql("SELECT descripcion FROM lista_precio WHERE nombre=@p0", nombre & " editada"))
        Assert.Equal(0L, Usuarios.Sql("SELECT COUNT(*) FROM lista_precio WHERE nombre=@p0", nombre))
    End Sub
End Class
