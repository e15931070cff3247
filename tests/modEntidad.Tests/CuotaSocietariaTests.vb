''' <summary>
''' Tests FrmActualizarCuota, which finds clients of a category by their current fee and changes the
''' fee. Socio writes the fee into a client's adicionales JSON and links the client to the category,
''' and CuotaDe reads the fee back from a fresh load. The test then checks the stored fees, the
''' category JSON and the log rows.
''' </summary>
Public Class CuotaSocietariaTests
    Inherits ClientesPrueba

    ''' <summary>A client of the category with that fee.</summary>
    Private Shared Function Socio(categoriaId As Integer, cuota As Decimal) As cliente
        Dim c = NuevoCliente(Unico("Cuo"))
        ' Formatting with the invariant culture keeps a decimal point in the JSON whatever the
        ' machine's culture is.
        Ejecutar("UPDATE cliente SET adicionales=@p1 WHERE entidad_id=@p0", c.id, "{""IMPORTE_CUOTA"":" & cuota.ToString(Globalization.CultureInfo.InvariantCulture) & "}")
        Ejecutar("INSERT INTO cliente_cliente_cat (cliente_id, cliente_categoria_id) VALUES (@p0, @p1)", c.id, categoriaId)
        Return c
    End Function

    Private Shared Function CuotaDe(c As cliente) As Decimal
        Dim leido As New cliente
        leido.FillBycliente(c.id, Conn)
        Return leido.vImporteCuota
    End Function

    <Fact>
    Public Sub ConfirmarActualizaLaCuotaDelSocioElegidoYDeLaCategoriaConSuRegistro()
        Dim catId = CInt(Ejecutar("INSERT INTO cliente_categoria (categoria, adicionales) VALUES (@p0, '{""IMPORTE_CUOTA"":100.0}')", Unico("Cat")))
        ClsEnumerados.Instancia.lstClienteCategoria = Nothing
        ' Two clients pay 100 and one pays 200 in the same category. Searching by 100 must list
        ' only the first two.
        Dim elegido = Socio(catId, 100), otro = Socio(catId, 100), conOtraCuota = Socio(catId, 200)
        Using f As New FrmActualizarCuota
            f.Show()
            f.cbxCategoria.SelectedValue = catId
            ' The first item that is not blank and parses to 100 is picked, so a blank entry in
            ' the list is skipped.
            f.cbxImporteCuota.SelectedItem = f.cbxImporteCuota.Items.Cast(Of String).First(Function(s) s <> "" AndAlso CDec(s) = 100D)
            f.btnBuscar.PerformClick()
            Assert.Equal({elegido.id, otro.id}.OrderBy(Function(x) x), f.dgvClientes.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(f.colvCliente.Index).Value.id)).OrderBy(Function(x) x))
            For Each r As DataGridViewRow In f.dgvClientes.Rows
                ' Only elegido is selected, so with AMBOS the result should be elegido at 150,
                ' otro still 100, conOtraCuota still 200, and the category at 150.0.
                r.Selected = r.Cells(f.colvCliente.Index).Value.id = elegido.id
            Next
            f.cbxActualizar.SelectedValue = "AMBOS"
            f.txtNuevaCuota.Text = "150"
            f.btnPrevisualizar.PerformClick()
            Using New RespondeMensajes(DialogResult.Yes)
                f.btnConfirmar.PerformClick()
            End Using
        End Using
        Assert.Equal((150D, 100D, 200D), (CuotaDe(elegido), CuotaDe(otro), CuotaDe(conOtraCuota)))
        Assert.Equal("{""IMPORTE_CUOTA"":150.0}", Escalar("SELECT adicionales FROM cliente_categoria WHERE id=@p0", catId))
        Assert.EndsWith(String.Format("Valor anterior de cuota: {0:c}. Nuevo importe: {1:c}.", 100D, 150D),
                        CStr(Escalar("SELECT detalle FROM log WHERE accion='ACTUALIZACION IMPORTE CUOTA' AND tabla='cliente' AND JSON_VALUE(adicionales, '$.id')=@p0", elegido.id)))
        Assert.Equal(1L, Escalar("SELECT COUNT(*) FROM log WHERE accion='ACTUALIZACION IMPORTE CUOTA' AND tabla='cliente_categoria' AND JSON_VALUE(adicionales, '$.id')=@p0", catId))
    End Sub
End Class
