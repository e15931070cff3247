''' <summary>
''' A search box for a grid: typing selects the first row whose text, in the columns given, contains what was typed;
''' Enter goes on to the next such row; Escape clears it. The finder starts hidden, and Escape hides it, unless it is always shown (mostrarSiempre).
''' </summary>
Public Class GridFinder
    Private _mostrarSiempre As Boolean
    Private columnas As List(Of Integer)

    Public Property Grilla As DataGridView

    Public Sub mostrarSiempre(valor As Boolean)
        _mostrarSiempre = valor
        If valor Then Visible = True
    End Sub

    ''' <summary>The indexes of the columns to search in; all of them when never given.</summary>
    Public Sub buscarEnLista(indices As List(Of Integer))
        columnas = indices
    End Sub

    ''' <summary>Selects the first row after desde (wrapping round) that holds the text; False when none does.</summary>
    Private Function Buscar(desde As Integer) As Boolean
        If Grilla Is Nothing OrElse txtBuscar.Text = "" OrElse Grilla.RowCount = 0 Then Return False
        Dim cols = If(columnas, Enumerable.Range(0, Grilla.ColumnCount).ToList)
        For n = 1 To Grilla.RowCount
            Dim fila = Grilla.Rows((desde + n) Mod Grilla.RowCount)
            If cols.Any(Function(c) CStr(fila.Cells(c).FormattedValue).IndexOf(txtBuscar.Text, StringComparison.CurrentCultureIgnoreCase) >= 0) Then
                Grilla.CurrentCell = fila.Cells(cols.First(Function(c) Grilla.Columns(c).Visible))
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub txtBuscar_TextChanged(sender As Object, e As EventArgs) Handles txtBuscar.TextChanged
        txtBuscar.BackColor = If(txtBuscar.Text = "" OrElse Buscar(-1), SystemColors.Window, Color.MistyRose)
    End Sub

    Private Sub txtBuscar_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBuscar.KeyDown
        If e.KeyCode = Keys.Enter Then
            Buscar(If(Grilla?.CurrentCell Is Nothing, -1, Grilla.CurrentCell.RowIndex))
            e.SuppressKeyPress = True
        ElseIf e.KeyCode = Keys.Escape Then
            txtBuscar.Text = ""
            If Not _mostrarSiempre Then Visible = False
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
