''' <summary>
''' Tests FrmDatosCrediticios: which fields are enabled for each property state, saving the form
''' into the client's Dato_Crediticio and domicilio, and reopening it to show the saved values.
''' </summary>
Public Class DatosCrediticiosTests
    Inherits ClientesPrueba

    <Fact>
    Public Sub HabilitaSegunLaPropiedadYGuardaEnElDatoCrediticioDelCliente()
        Dim c = NuevoCliente(Unico("Cred"))
        Using f As New FrmDatosCrediticios(c)
            f.Show()
            ' With Alquilada, the payment and owner fields are disabled and the end date is
            ' enabled. With Otros, the payment and free-text fields are enabled.
            f.cbxEstadoPropiedad.SelectedItem = "Alquilada"
            Assert.False(f.cbxPagoPropiedad.Enabled)
            Assert.False(f.txtPropietario.Enabled)
            Assert.True(f.dtpFechaFin.Enabled)
            f.cbxEstadoPropiedad.SelectedItem = "Otros"
            Assert.True(f.cbxPagoPropiedad.Enabled)
            Assert.True(f.txtOtrosCasos.Enabled)
            f.cbxPagoPropiedad.SelectedItem = "Pagándose"
            Assert.True(f.dtpFechaFin.Enabled)

            f.txtOtrosCasos.Text = "Usufructo"
            f.txtDomicilioDatosCrediticios.Text = "Calle 9 900"
            f.txtIngresosMensuales.Text = "1500"
            f.cbxRelacionLaboral.SelectedItem = "Autónomo"
            f.txtCasa1.Text = "Casa Sur"
            f.txtDomicilio1.Text = "Calle 1"
            f.txtContacto3.Text = "Luis"
            f.btnGuardarDatoCrediticio.PerformClick()
            Assert.Equal("Cerrar", f.btnCancelarDatoCrediticio.Text)
        End Using
        With c.Dato_Crediticio
            ' The saved state is the free text with a period added, and reopening shows Otros with
            ' the text without that period.
            Assert.Equal("Usufructo.", .estado_propiedad)
            Assert.Equal("Pagándose", .pago_propiedad)
            Assert.Equal(1500D, .ingresos)
            Assert.Equal("Autónomo", .relacion_laboral)
            Assert.Equal(c.id, .entidad_id)
        End With
        Assert.Equal("Calle 9 900", c.domicilio)

        ' Opened again on the same client, the card shows what was saved, and saving it again
        ' keeps the free text as it was.
        Using f As New FrmDatosCrediticios(c)
            f.Show()
            Assert.Equal("Otros", f.cbxEstadoPropiedad.Text)
            Assert.Equal("Usufructo", f.txtOtrosCasos.Text)
            Assert.Equal({"Casa Sur", "Calle 1", "Luis"}, {f.txtCasa1.Text, f.txtDomicilio1.Text, f.txtContacto3.Text})
            f.btnGuardarDatoCrediticio.PerformClick()
        End Using
        Assert.Equal("Usufructo.", c.Dato_Crediticio.estado_propiedad)
    End Sub
End Class
