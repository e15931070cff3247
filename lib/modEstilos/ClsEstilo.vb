''' <summary>The look of the program's screens.</summary>
Public Class ClsEstilo
    Private Shared ReadOnly ColorAlterno As Color = Color.FromArgb(240, 245, 250)

    ''' <summary>Gives the form and its grids the program's look.</summary>
    Public Shared Sub AplicarEstilo(frm As Form, sesion As ClsVariablesSesion)
        frm.KeyPreview = True
        For Each grilla In Controles(frm).OfType(Of DataGridView)()
            grilla.AlternatingRowsDefaultCellStyle.BackColor = ColorAlterno
        Next
    End Sub

    Private Shared Iterator Function Controles(padre As Control) As IEnumerable(Of Control)
        For Each c As Control In padre.Controls
            Yield c
            For Each h In Controles(c)
                Yield h
            Next
        Next
    End Function
End Class
