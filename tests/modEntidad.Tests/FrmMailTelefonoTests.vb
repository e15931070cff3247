''' <summary>
''' Checks that the mail and phone dialogs return what was typed in Tag. An address such as "juan"
''' is refused and leaves Tag Nothing, and a valid one is split at @ into user and domain. The phone
''' keeps type, area code and number apart.
''' </summary>
Public Class FrmMailTelefonoTests
    <Fact>
    Public Sub FrmMailDevuelveElCorreoEscritoYRechazaUnoInvalido()
        Using frm As New FrmMail
            frm.Show()
            frm.txtMail.Text = "juan"
            frm.btnAceptar.PerformClick()
            Assert.Null(frm.Tag)
            frm.txtMail.Text = "juan.perez@example.com"
            frm.btnAceptar.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Dim m = CType(frm.Tag, mail)
            Assert.Equal("juan.perez", m.direccion)
            Assert.Equal("example.com", m.dominio)
        End Using
    End Sub

    <Fact>
    Public Sub FrmTelefonoDevuelveElTelefonoEscrito()
        Using frm As New FrmTelefono
            frm.Show()
            frm.cbxTipo.Text = "CELULAR"
            frm.txtCodArea.Text = "221"
            frm.txtNumero.Text = "4567890"
            frm.btnAceptar.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Dim t = CType(frm.Tag, telefono)
            Assert.Equal(("CELULAR", "221", "4567890"), (t.tipo, t.cod_area, t.numero))
        End Using
    End Sub
End Class
