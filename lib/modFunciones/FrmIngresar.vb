''' <summary>
''' Asks for one value: a number ("D" decimal, "E" whole) no lower than minimo, or a text; when obligatorio it may
''' not be left empty. On Aceptar the value goes to Tag (Decimal for numbers) and the form closes with OK.
''' </summary>
Public Class FrmIngresar
    Private ReadOnly tipo As Char
    Private ReadOnly minimo As Decimal
    Private ReadOnly obligatorio As Boolean

    Public Sub New(mensaje As String, titulo As String, valor As Object, tipo As Char, minimo As Decimal, obligatorio As Boolean, seleccionarTodo As Boolean)
        InitializeComponent()
        Me.tipo = Char.ToUpper(tipo)
        Me.minimo = minimo
        Me.obligatorio = obligatorio
        lblMensaje.Text = mensaje
        Text = titulo
        txtValor.Text = If(valor Is Nothing, "", CStr(valor))
        If seleccionarTodo Then txtValor.SelectAll() Else txtValor.SelectionStart = txtValor.TextLength
    End Sub

    Private ReadOnly Property EsNumero As Boolean
        Get
            Return tipo = "D"c OrElse tipo = "E"c
        End Get
    End Property

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Dim texto = txtValor.Text.Trim
        Dim numero As Decimal
        Dim errorTexto = ""
        If texto = "" Then
            If obligatorio Then errorTexto = "Indique un valor."
        ElseIf EsNumero AndAlso Not Decimal.TryParse(texto, numero) Then
            errorTexto = "Indique un número."
        ElseIf tipo = "E"c AndAlso numero <> Math.Truncate(numero) Then
            errorTexto = "Indique un número entero."
        ElseIf EsNumero AndAlso numero < minimo Then
            errorTexto = "El valor no puede ser menor que " & minimo & "."
        End If
        ErrorProvider1.SetError(txtValor, errorTexto)
        If errorTexto <> "" Then Return
        Tag = If(EsNumero, CObj(numero), texto)
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
