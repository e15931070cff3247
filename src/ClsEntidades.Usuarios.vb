Partial Public Class ClsEntidades
    ''' <summary>The users DlgUsuarios found.</summary>
    Public Property lstUsuario As New List(Of usuario)

    ''' <summary>The users whose surname, name or login contain every word of filtro.</summary>
    Public Sub BuscarUsuarios(filtro As String)
        Dim palabras = filtro.ToUpper.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        lstUsuario = ClsEnumerados.Instancia.lst_Usuario.FindAll(
            Function(u) palabras.All(Function(p) (u.AyN & " " & u.usuario).ToUpper.Contains(p)))
    End Sub

    ''' <summary>Saves the mails of Entidad as their EstadoFila says.</summary>
    Public Sub UpdatelstMail()
        For Each m In Entidad.lstMail.ToList
            m.entidad_id = Entidad.id
            m.InsertUpdate(getConn, gettrn)
            If m.EstadoFila = "D" Then Entidad.lstMail.Remove(m) Else m.EstadoFila = ""
        Next
    End Sub
End Class
