Imports modEntities
Imports modPermisos

''' <summary>The list of users: searches them and opens FrmUsuario for a new one or the selected one.</summary>
Public Class DlgUsuarios
    ''' <summary>
    ''' Holds the search results in lstUsuario, which each search replaces.
    ''' </summary>
    Protected Cls As New ClsEntidades
    Protected bgsUsuario As New BindingSource

    Public Sub New(ByVal VariableSesion As ClsVariablesSesion)
        InitializeComponent()
        ' The session instance must be set before Load applies the style with it.
        ClsVariablesSesion.Instancia = VariableSesion
        dgvUsuarios.AutoGenerateColumns = False
    End Sub

    Private Sub DlgUsuarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        txtFiltro.Control.MinimumSize = New Size(250, 0) ' The designer's width, which Mono's toolbar layout drops.
        ' Binding a Type gives the grid an empty list with the usuario columns until the first
        ' search.
        bgsUsuario.DataSource = GetType(usuario)
        dgvUsuarios.DataSource = bgsUsuario
        txtFiltro.Control.Select()
    End Sub

    Private Sub tsbBuscar_Click(sender As Object, e As EventArgs) Handles tsbBuscar.Click
        Cls.BuscarUsuarios(txtFiltro.Text.Trim)
        ' Each search rebinds to a new list built from lstUsuario, so the previous results are
        ' discarded.
        bgsUsuario.DataSource = New SortList(Of usuario)(Cls.lstUsuario)
        If bgsUsuario.Count > 0 Then
            dgvUsuarios.Focus()
        Else
            ' On no results the filter text is selected, so the next typing replaces it.
            MessageBox.Show("No se encontraron resultados.", "Sin Resultados", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtFiltro.SelectAll()
        End If
    End Sub

    Private Sub txtFiltro_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFiltro.KeyPress
        ' Enter runs the same search as the toolbar button.
        If e.KeyChar = Chr(13) Then tsbBuscar_Click(sender, e)
    End Sub

    Private Function UsuarioSeleccionado() As usuario
        ' TryCast yields Nothing when there is no current item or it is not a usuario.
        Return TryCast(bgsUsuario.Current, usuario)
    End Function

    Private Sub NuevoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NuevoToolStripMenuItem.Click
        ' Using disposes the form after it closes. An OK result re-runs the search with the
        ' current filter so the new user appears.
        Using frm As Form = ClsPermisos.loadForm(New FrmUsuario(ClsVariablesSesion.Instancia), True)
            If frm.ShowDialog() = DialogResult.OK Then tsbBuscar_Click(Nothing, Nothing)
        End Using
    End Sub

    Private Sub ModificarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModificarToolStripMenuItem.Click, dgvUsuarios.CellDoubleClick
        ' Reached from the menu or a double-click. With no selection, nothing opens.
        If UsuarioSeleccionado() Is Nothing Then Return
        Using frm As Form = ClsPermisos.loadForm(New FrmUsuario(UsuarioSeleccionado(), ClsVariablesSesion.Instancia), False)
            ' ShowDialog cannot show an MDI child form.
            frm.MdiParent = Nothing
            ' After an OK close, the list is searched again so the edited data shows.
            If frm.ShowDialog() = DialogResult.OK Then tsbBuscar_Click(Nothing, Nothing)
        End Using
    End Sub

    Private Sub DlgUsuarios_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
