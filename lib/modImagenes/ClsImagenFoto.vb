''' <summary>The photos of the people.</summary>
Public Class ClsImagenFoto
    ''' <summary>
    ''' Writes the changed photos of a stored person as their EstadoFila says, within the session's transaction, and
    ''' marks them as saved; those of a person not yet stored (entidad_id 0) are left for the person's save.
    ''' </summary>
    Public Sub PersistirFotos(lista As List(Of foto))
        Dim sesion = ClsVariablesSesion.Instancia
        For Each f In lista.ToList
            If f.entidad_id = 0 OrElse f.EstadoFila = "" Then Continue For
            If f.EstadoFila = "D" Then
                f.Delete(sesion.getConn, sesion.getTrn)
                lista.Remove(f)
            Else
                f.InsertUpdate(sesion.getConn, sesion.getTrn)
                f.EstadoFila = ""
            End If
        Next
    End Sub

    ''' <summary>A new photo (not yet stored) of the image, under that file name.</summary>
    Public Function CargarRegistroFoto(nombre As String, imagen As Image) As foto
        Return New foto With {.nombre = nombre, .foto = modFunciones.FuncUtiles.Image2Bytes(imagen)}
    End Function
End Class
