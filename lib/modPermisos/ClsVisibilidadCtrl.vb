''' <summary>Shows or hides a form's test controls: those whose name ends in "_pruebav".</summary>
Public Class ClsVisibilidadCtrl
    Public Property visiblePrueba As Boolean

    Public Sub MostrarOcultarPrueba(frm As Form)
        MostrarOcultar(frm)
    End Sub

    Private Sub MostrarOcultar(padre As Control)
        For Each c As Control In padre.Controls
            If c.Name.EndsWith("_pruebav", StringComparison.OrdinalIgnoreCase) Then c.Visible = visiblePrueba
            MostrarOcultar(c)
        Next
    End Sub
End Class
