Imports System.Windows.Forms

''' <summary>The data of a Paraguayan taxpayer by its RUC.</summary>
Public Class ClsRUC
    ''' <summary>Fills surname and name with those of the person registered with that RUC; says so when there is none.</summary>
    Public Sub AutocompletarDatos(ruc As String, txtNombre As TextBox, txtApellido As TextBox)
        Dim persona = entidad.FillListByCuil(ruc, ClsVariablesSesion.Instancia.getConn).FirstOrDefault
        If persona Is Nothing Then
            MessageBox.Show("No se encontraron datos para el RUC " & ruc & ".", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        txtApellido.Text = persona.apellido
        txtNombre.Text = persona.nombre
    End Sub
End Class
