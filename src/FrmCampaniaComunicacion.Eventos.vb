Imports modFunciones.FuncUtiles

Partial Public Class FrmCampaniaComunicacion

    ''' <summary>Shows or hides the box for adding recipients.</summary>
    Private Sub btnOcultarFiltros_Click(sender As Object, e As EventArgs) Handles btnOcultarFiltros.Click
        spcDestinatarios.Panel1Collapsed = Not spcDestinatarios.Panel1Collapsed
        btnOcultarFiltros.Image = If(spcDestinatarios.Panel1Collapsed, My.Resources.Resources.down, My.Resources.Resources.up)
    End Sub

    ''' <summary>Inserts the variable of the menu item at the caret of the subject or of the message, as the item's menu says.</summary>
    Private Sub btnVariable_Click(sender As Object, e As EventArgs)
        Dim item = CType(sender, ToolStripItem)
        Dim dato = CType(item.Tag, datoCadena)
        If item.Owner Is cmsAsunto Then
            txtAsunto.SelectedText = dato.id
        Else
            txtMensaje.SelectedText = dato.id
        End If
    End Sub

    ''' <summary>Adds the condition to those the campaign requires, or removes it.</summary>
    Private Sub MarcarCondicion(dato As datoCadena, marcar As Boolean)
        Cls.Salutacion.vLstCondiciones.Remove(dato.id)
        If marcar Then Cls.Salutacion.vLstCondiciones.Add(dato.id)
    End Sub
End Class
