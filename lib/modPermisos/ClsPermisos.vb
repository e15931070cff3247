''' <summary>The rights of the session's user over screens and actions.</summary>
Public Module ClsPermisos

    ''' <summary>The form, ready to show; the program's main window, when it is an MDI container, becomes its parent.</summary>
    Public Function loadForm(frm As Form, Optional modal As Boolean = False) As Form
        Dim principal = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.IsMdiContainer)
        If Not modal AndAlso principal IsNot Nothing Then frm.MdiParent = principal
        Return frm
    End Function

    Public Function loadMForm(frm As Form) As Form
        Return loadForm(frm, False)
    End Function

    ''' <summary>Whether the session's user may open that screen (the right named after the form).</summary>
    Public Function getPermisoForm(frm As Form) As Boolean
        Return permiso.UsuarioTiene(ClsVariablesSesion.Instancia.Usuario, frm.Name, frm.Text, ClsVariablesSesion.Instancia.getConn)
    End Function

    ''' <summary>
    ''' Whether usu holds the right codigo; when not and pedirAutorizacion, another user who holds it may
    ''' authorize the action with login and password.
    ''' </summary>
    Public Function EstaAutorizadoPara(usu As usuario, codigo As String, pedirAutorizacion As Boolean, modulo As String, descripcion As String) As Boolean
        If permiso.UsuarioTiene(usu, codigo, descripcion, ClsVariablesSesion.Instancia.getConn) Then Return True
        If Not pedirAutorizacion Then Return False
        Using frm As New FrmAutorizar(codigo, descripcion)
            Return frm.ShowDialog = DialogResult.OK
        End Using
    End Function
End Module
