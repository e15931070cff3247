''' <summary>
''' Links two new clients through FrmEntidadRelacion. The relative is picked in DlgEntidad, which
''' btnBuscar opens and a handler registered before that click answers. The relation is then added,
''' shown in the grid, removed, and added again. Finally the other person is returned in Tag after
''' Aceptar.
''' </summary>
Public Class FrmEntidadRelacionTests
    ''' <summary>A client born on 15 March and married on 20 May.</summary>
    Private Shared Function NuevaPersona(apellido As String) As entidad
        ' Surnames with a random suffix make the search in DlgEntidad match a single person.
        Dim e As New cliente With {.apellido = apellido, .nombre = "Luis", .fecha_nacimiento = New Date(1980, 3, 15), .fecha_casamiento = New Date(2005, 5, 20)}
        e.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
        Return e
    End Function

    Private Shared Sub BuscarYElegir(frm As FrmEntidadRelacion, apellido As String)
        Dialogos.AlAbrir(Of DlgEntidad)(Sub(d)
                                            d.txtApellido.Text = apellido
                                            d.btnBuscar.PerformClick()
                                            d.btnAceptar.PerformClick()
                                        End Sub)
        frm.btnBuscar.PerformClick()
    End Sub

    <Fact>
    Public Sub AgregaYQuitaUnaRelacionYDevuelveLaOtraPersona()
        BaseDatos.Conectar()
        Dim sufijo = Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim titular = NuevaPersona("Titular" & sufijo)
        Dim pariente = NuevaPersona("Pariente" & sufijo)
        Using frm As New FrmEntidadRelacion(titular)
            frm.Show()
            BuscarYElegir(frm, pariente.apellido)
            Assert.Equal(pariente.AyN, frm.lblEntidadBuscada.Text)
            frm.btnAgregarRelacion.PerformClick()
            Assert.Equal(1, frm.dgvPersonasRelacionadas.Rows.Count)
            ' A new relation gets "CONYUGE" and is kept on titular's own list, which the form
            ' changes in place.
            Assert.Equal("CONYUGE", titular.lst_Relacion.Single.relacion)
            Dim fila = frm.dgvPersonasRelacionadas.Rows(0)
            ' Both dates are shown as day/month text.
            Assert.Equal({"15/03", "20/05"}, {fila.Cells(frm.aniversario.Index).FormattedValue, fila.Cells(frm.cumpleanios.Index).FormattedValue})
            FuentesTests.SeLeeEntera(frm.dgvPersonasRelacionadas)

            frm.btnQuitarRelacion.PerformClick()
            Assert.Equal(0, frm.dgvPersonasRelacionadas.Rows.Count)
            ' Removing the relation empties that same list.
            Assert.Empty(titular.lst_Relacion)

            BuscarYElegir(frm, pariente.apellido)
            frm.btnAgregarRelacion.PerformClick()
            frm.btnAceptar.PerformClick()
            Assert.Equal(pariente.id, CType(frm.Tag, entidad).id)
        End Using
    End Sub
End Class
