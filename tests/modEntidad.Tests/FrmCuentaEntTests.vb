''' <summary>
''' Tests the bank account dialogs. OK must validate the CBU and return a filled entidad_cuenta in
''' Tag, while a wrong CBU leaves Tag empty. Cancel must leave a passed account untouched, and
''' FrmCuentaEntNro builds a CBU from its parts. Abrir connects, shows the form and types bank and
''' CUIT, and the caller disposes it.
''' </summary>
Public Class FrmCuentaEntTests

    Private Shared Function Abrir() As FrmCuentaEnt
        BaseDatos.Conectar()
        Dim frm As New FrmCuentaEnt(ClsVariablesSesion.Instancia, True, "nombre", "cuit", True)
        frm.Show()
        frm.txtBanco.Text = "BANCO MACRO"
        frm.txtCuit.Text = "20123456786"
        Return frm
    End Function

    <Fact>
    Public Sub AceptarDevuelveLaCuentaEnTag()
        Using frm = Abrir()
            frm.txtCbu.Text = "2850590940090418135201"
            frm.OK_Button.PerformClick()
            Dim cuenta = CType(frm.Tag, entidad_cuenta)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal("2850590940090418135201", cuenta.cbu)
            Assert.Equal("CAJA DE AHORRO", cuenta.tipo)
            Assert.Equal("nombre", cuenta.descripcion)
            Assert.Equal("BANCO MACRO", cuenta.banco)
            ' The CUIT typed as 11 digits is stored with dashes, split 2-8-1: "20123456786"
            ' becomes "20-12345678-6".
            Assert.Equal("20-12345678-6", cuenta.cuit)
        End Using
    End Sub

    <Fact>
    Public Sub UnCbuErroneoNoSeAcepta()
        Using frm = Abrir()
            ' Differs from the accepted CBU only in its last digit, so validation fails.
            frm.txtCbu.Text = "2850590940090418135202"
            frm.OK_Button.PerformClick()
            Assert.NotEqual(DialogResult.OK, frm.DialogResult)
            Assert.Null(frm.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub CancelarDejaComoEstabaLaCuentaQueSeModifica()
        Dim cuenta As New entidad_cuenta With {.descripcion = "SUELDOS", .banco = "B", .cuit = "20-12345678-6", .tipo = "CAJA DE AHORRO", .cbu = "2850590940090418135201"}
        Using frm As New FrmCuentaEnt(cuenta)
            frm.Show()
            frm.rbtCtaCte.Checked = True
            frm.txtCbu.Text = "2850590940090418135202"
            ' OK is rejected because of the bad CBU, and then Cancel is clicked. The passed object
            ' must keep its type and CBU, so edits reach it only on an accepted OK.
            frm.OK_Button.PerformClick()
            frm.Cancel_Button.PerformClick()
        End Using
        Assert.Equal(("CAJA DE AHORRO", "2850590940090418135201"), (cuenta.tipo, cuenta.cbu))
    End Sub

    <Fact>
    Public Sub NroCuentaArmaUnCbuValido()
        Using frm As New FrmCuentaEntNro
            frm.Show()
            frm.txtBanco.Text = "285"
            frm.txtSucursal.Text = "0590"
            frm.txtCuenta.Text = "4009041813520"
            frm.OK_Button.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            ' The 22 digits are 285, then 0590, then 9, then the 13-digit account, then 1, and
            ' CbuValido accepts the result.
            Assert.Equal("2850590940090418135201", CStr(frm.Tag))
            Assert.True(modFunciones.FuncUtiles.CbuValido(CStr(frm.Tag)))
        End Using
    End Sub
End Class
