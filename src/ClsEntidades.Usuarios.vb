Partial Public Class ClsEntidades
    ''' <summary>The users DlgUsuarios found.</summary>
    Public Property lstUsuario As New List(Of usuario)

    ''' <summary>The users whose surname, name or login contain every word of filtro.</summary>
    Public Sub BuscarUsuarios(filtro As String)
        Dim palabras = filtro.ToUpper.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        lstUsuario = ClsEnumerados.Instancia.lst_Usuario.FindAll(
            Function(u) palabras.All(Function(p) (u.AyN & " " & u.usuario).ToUpper.Contains(p)))
    End Sub
End Class
