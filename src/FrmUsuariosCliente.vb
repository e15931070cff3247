Imports modEntities

''' <summary>
''' The client's users tab: which user serves the client at the session's branch in each role (the permissions named
''' in "PERMISOS ROLES CON CLIENTES"). FrmAsociado embeds tbpUsuarios and calls the Load itself.
''' </summary>
Public Class FrmUsuariosCliente
    ''' <summary>
    ''' Holds the client whose user-and-branch links this tab edits; the constructor stores the
    ''' caller's cliente here.
    ''' </summary>
    Private Cls As New ClsCliente
    Private ReadOnly bgsUsuarios As New BindingSource

    Public Sub New(ByVal cli As cliente)
        InitializeComponent()
        Cls.Cliente = cli
    End Sub

    ''' <summary>
    ''' Public so that the embedding form can run it. Columns stop auto-generating before binding so
    ''' only the designed columns show.
    ''' </summary>
    Public Sub FrmUsuariosCliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        dgvUsuarios.AutoGenerateColumns = False
        ' The permissions come from one parametro holding a comma-separated list. Each name is
        ' trimmed and empty entries are dropped: "VENDEDOR, COBRADOR," gives VENDEDOR and
        ' COBRADOR. The other arguments describe the row GetValor uses when it doesn't exist yet.
        cbxPermiso.DataSource = parametro.GetValor("PERMISOS ROLES CON CLIENTES", "", "Conjunto de nombres de PERMISOS que permiten vincular a un usuario con un cliente. Ej: VENDEDOR,COBRADOR, etc.", ClsEnumerados.Acceso.SISTEMA, "SISTEMA").
            Split(","c).Select(Function(x) x.Trim).Where(Function(x) x <> "").ToList
        cbxUsuario.DisplayMember = "AyN"
        cbxUsuario.ValueMember = "id"
        ' Only active users can be chosen; the combo shows AyN and yields the user's id as its
        ' value.
        cbxUsuario.DataSource = ClsEnumerados.Instancia.lst_Usuario.FindAll(Function(x) x.activo)
        RefrescarGrilla()
        dgvUsuarios.DataSource = bgsUsuarios
    End Sub

    Private Sub RefrescarGrilla()
        bgsUsuarios.Position = 0
        ' Only links of the session's branch that aren't marked "D" are shown; links of other
        ' branches stay in the list untouched. A new list is built on each call.
        bgsUsuarios.DataSource = Cls.Cliente.lst_ClienteUsuarioSucursal.FindAll(Function(x) x.EstadoFila <> "D" AndAlso x.sucursal_id = ClsVariablesSesion.Instancia.Sucursal.id)
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        ' Both a permission and a user must be chosen, else nothing is added.
        If cbxPermiso.SelectedItem Is Nothing OrElse cbxUsuario.SelectedItem Is Nothing Then Return
        ' The new link has id 0 and takes the session's branch, so it shows in this grid at once.
        Cls.Cliente.lst_ClienteUsuarioSucursal.Add(New cliente_usuario_sucursal With {.cliente_id = Cls.Cliente.id, .permiso = cbxPermiso.SelectedItem,
                                                   .usuario_id = cbxUsuario.SelectedValue, .sucursal_id = ClsVariablesSesion.Instancia.Sucursal.id})
        RefrescarGrilla()
    End Sub

    Private Sub btnQuitar_Click(sender As Object, e As EventArgs) Handles btnQuitar.Click
        Dim cu = TryCast(bgsUsuarios.Current, cliente_usuario_sucursal)
        If cu Is Nothing Then Return
        ' An unsaved link (id 0) is dropped from the list; a stored one is marked "D" for the save
        ' and hidden by the filter.
        If cu.id = 0 Then Cls.Cliente.lst_ClienteUsuarioSucursal.Remove(cu) Else cu.EstadoFila = "D"
        RefrescarGrilla()
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' The grid is refreshed only when the save succeeds.
        If Cls.PersistirUsuariosCliente() Then RefrescarGrilla()
    End Sub
End Class
