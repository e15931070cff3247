''' <summary>
''' Tests the voucher search dialog and the form that picks mail recipients by driving their
''' controls against rows the tests insert. Comprobantes seeds a FACTURA and a RECIBO that share one
''' random number. The dialog tests search for that number, confirm, and read the chosen vouchers
''' back from the dialog's Tag. ConDosCorreos gives a new client two mail rows for the mail-form
''' tests. A form that a click opens is handled by a Dialogos callback registered before that click.
''' </summary>
Public Class ComprobantesTests
    Inherits ClientesPrueba

    ''' <summary>A FACTURA and a RECIBO numbered 0007-NNNNNNNN with a new number; returns the 8 digits.</summary>
    Private Shared Function Comprobantes() As String
        ' Random.Next excludes its upper bound, so the number always has 8 digits, from 10000000
        ' to 99999998.
        Dim nro = CStr(New Random().Next(10000000, 99999999))
        ' Both rows take the same @p0, so only tipo and proceso_id (71 and 72) tell them apart in
        ' the assertions.
        Ejecutar("INSERT INTO comprobante (proceso_id, tipo, nro_comprobante) VALUES (71, 'FACTURA', @p0), (72, 'RECIBO', @p0)", "0007-" & nro)
        Return nro
    End Function

    <Fact>
    Public Sub DlgComprobanteBuscaPorNumeroYTipoYDevuelveElElegido()
        Dim nro = Comprobantes()
        Using d As New DlgComprobante(False, False, New List(Of ComprobanteAux.TipoComprobante) From {ComprobanteAux.TipoComprobante.FACTURA})
            d.Show()
            ' The first search uses a number that no seeded row has, so the grid stays empty and
            ' Confirmar stays disabled. The second search expects the left part 7 to match the
            ' stored 0007.
            d.tbxParteIzq.Text = "7"
            d.tbxParteDer.Text = "1"
            d.btnBuscar.PerformClick()
            Assert.Equal(0, d.dgv.RowCount)
            Assert.False(d.btnConfirmar.Enabled)

            d.tbxParteDer.Text = nro
            d.btnBuscar.PerformClick()
            Assert.Equal(1, d.dgv.RowCount)
            Assert.True(d.btnConfirmar.Enabled)
            d.btnConfirmar.PerformClick()
            Dim c = CType(d.Tag, ComprobanteAux)
            Assert.Equal(("FACTURA", "0007-" & nro, 71), (c.tipo, c.nro_comprobante, c.getProcesoId))
        End Using
    End Sub

    <Fact>
    Public Sub DlgComprobanteEnDiferidoDevuelveLosSeleccionados()
        Dim nro = Comprobantes()
        ' No type list is passed here, so both the FACTURA and the RECIBO match. After they are
        ' selected and added with btnSeleccionar, Tag holds a list instead of a single
        ' ComprobanteAux.
        Using d As New DlgComprobante(True, True, Nothing)
            d.Show()
            d.tbxParteIzq.Text = "0007"
            d.tbxParteDer.Text = nro
            d.btnBuscar.PerformClick()
            d.dgv.SelectAll()
            d.btnSeleccionar.PerformClick()
            d.btnConfirmar.PerformClick()
            Dim lista = CType(d.Tag, List(Of ComprobanteAux))
            Assert.Equal({71, 72}, lista.Select(Function(c) c.getProcesoId).OrderBy(Function(x) x))
        End Using
    End Sub

    ''' <summary>A person with two mail addresses.</summary>
    Private Shared Function ConDosCorreos() As List(Of mail)
        Dim e = NuevoCliente(Unico("Com"))
        For Each nombre In {"uno", "dos"}
            Dim m As New mail With {.entidad_id = e.id, .direccion = nombre, .dominio = e.apellido & ".example"}
            m.Insert(Conn, Nothing)
        Next
        Return mail.FillListByEntidad(e.id, Conn)
    End Function

    <Fact>
    Public Sub EnviarMailComprobantesDevuelveLosDestinatariosTildadosYElRemitente()
        Dim dest = ConDosCorreos()
        Dim remitente = mail.FillListByEntidad(1, Conn)
        Using f As New FrmEnviarMailComprobantes(dest, remitente, remitente.First)
            f.Show()
            ' Only the second destination is checked, so the Tag list must hold that destination
            ' followed by the sender passed to the constructor.
            f.clbDestinatario.SetItemChecked(1, True)
            f.ckCambiarRemitente.Checked = True
            f.btnConfirmar.PerformClick()
            Assert.Equal({dest(1).id, remitente.First.id}, CType(f.Tag, List(Of mail)).Select(Function(m) m.id))
        End Using
    End Sub

    <Fact>
    Public Sub EnviarMailComprobantesAgregaYGuardaUnCorreoNuevo()
        Dim dest = ConDosCorreos()
        Using f As New FrmEnviarMailComprobantes(dest, New List(Of mail), Nothing)
            f.Show()
            ' btnNuevoMail opens FrmMail modally, so this callback must be set up before the
            ' click; it fills the address and accepts the form inside that modal loop.
            Dialogos.AlAbrir(Of FrmMail)(Sub(m)
                                            m.txtMail.Text = "nuevo@" & dest(0).dominio
                                            m.btnAceptar.PerformClick()
                                        End Sub)
            f.btnNuevoMail.PerformClick()
            Assert.True(f.chkGuardarMail.Checked)
            f.btnConfirmar.PerformClick()
            Assert.Equal("nuevo@" & dest(0).dominio, Assert.Single(CType(f.Tag, List(Of mail))).v_email)
        End Using
        ' chkGuardarMail came on with the new address, so closing the form stores the address
        ' under the client of the first mail.
        Assert.Contains("nuevo", mail.FillListByEntidad(dest(0).entidad_id, Conn).Select(Function(m) m.direccion))
    End Sub
End Class
