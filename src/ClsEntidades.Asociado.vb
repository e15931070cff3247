Partial Public Class ClsEntidades

    ''' <summary>Whether every mail of the list (not to delete) has the kinds of message it may receive.</summary>
    Public Shared Function ControlarPermisosMails(lista As List(Of mail)) As Boolean
        Return lista.Where(Function(m) m.EstadoFila <> "D").All(Function(m) m.lstMailPermiso.Any)
    End Function

    ''' <summary>Moves the mail one place up (subir) or down among those of the list (not to delete), by their vOrdenAdic.</summary>
    Public Shared Sub MoverMail(lista As List(Of mail), m As mail, subir As Boolean)
        Dim orden = lista.Where(Function(x) x.EstadoFila <> "D").OrderBy(Function(x) x.vOrdenAdic).ToList
        Dim i = orden.IndexOf(m), j = If(subir, i - 1, i + 1)
        If i < 0 OrElse j < 0 OrElse j >= orden.Count Then Return
        orden(i) = orden(j)
        orden(j) = m
        For k = 0 To orden.Count - 1
            If orden(k).vOrdenAdic = k + 1 Then Continue For
            orden(k).vOrdenAdic = k + 1
            If orden(k).EstadoFila = "" Then orden(k).EstadoFila = "U"
        Next
    End Sub
End Class
