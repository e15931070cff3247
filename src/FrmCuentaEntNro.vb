Imports modFunciones

''' <summary>Builds a 22-digit CBU from the bank, branch and account numbers; returns it in Tag.</summary>
Public Class FrmCuentaEntNro

    Private Sub txtNumero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBanco.KeyPress, txtSucursal.KeyPress, txtCuenta.KeyPress
        e.KeyChar = contDecimal(sender, e.KeyChar, True, 0)
    End Sub

    ''' <summary>The CBU check digit of bloque: (10 - weighted sum mod 10) mod 10.</summary>
    Private Shared Function DigitoVerificador(bloque As String, pesos() As Integer) As String
        Dim suma = Enumerable.Range(0, pesos.Length).Sum(Function(i) Val(bloque(i)) * pesos(i))
        Return CStr((10 - suma Mod 10) Mod 10)
    End Function

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim bloque1 = CerosAIzq(txtBanco.Text, 3, "0", True) & CerosAIzq(txtSucursal.Text, 4, "0", True)
        Dim bloque2 = CerosAIzq(txtCuenta.Text, 13, "0", True)
        Me.Tag = bloque1 & DigitoVerificador(bloque1, {7, 1, 3, 9, 7, 1, 3}) &
                 bloque2 & DigitoVerificador(bloque2, {3, 9, 7, 1, 3, 9, 7, 1, 3, 9, 7, 1, 3})
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
