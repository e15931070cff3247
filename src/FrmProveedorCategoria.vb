' Windows Forms screen for maintaining a tree of supplier categories. Selecting a tree node puts
' its record in Cls.Proveedor_cat and shows its name and parent. The New, Modify and Delete
' buttons mark that shared record with a row state ("N", "U" or "D"). Save then writes it inside a
' transaction, rolls back on any exception, and rebuilds the parent combo and the tree. The
' toolbar switches between a browse state and an edit state.
Imports modFunciones.FuncUtiles
Imports modEntities
Imports modEstilos
Imports modEntidad.ClsProveedor

Public Class FrmProveedorCategoria

#Region " Constructores "
    Public Sub New()
        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal VariableSesion As ClsVariablesSesion)
        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        ' Load reads this shared session for styling and the icon; the parameterless constructor
        ' leaves whatever session is already set.
        ClsVariablesSesion.Instancia = VariableSesion
    End Sub
#End Region
    ''' <summary>
    ''' Cls carries the current category from node selection through the button handlers to Save.
    ''' </summary>
    Dim Cls As New ClsProveedor

    Private Sub FrmProveedorCategoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        Icon = Bytes2Icon(ClsVariablesSesion.Instancia.Sucursal.pic_icon)

        ' The edit panel is disabled before loading, so the form opens in browse state.
        CerrarTodo()
        cargarArbol()
        cargarComboPadres()
    End Sub
    Private Sub CerrarTodo()
        Panel2.Enabled = False
        trvCategorias.Enabled = True
        txtCategoria.Text = ""
    End Sub
    Private Sub cargarArbol()
        ' Clearing first keeps nodes from being duplicated when the tree is rebuilt after each
        ' save.
        trvCategorias.Nodes.Clear()
        Cls.ArmarArbolProveedorCategorias(trvCategorias)
    End Sub
    Sub cargarComboPadres()
        With cbxCategoria
            .ValueMember = "id"
            .DisplayMember = "categoria"
            ' The parent list is built from the current category, so it is reloaded on every
            ' selection and after every save.
            .DataSource = Cls.CargarListaPadresProveedor(Cls.Proveedor_cat)
        End With
    End Sub
    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        txtCategoria.Text = ""
        ' A fresh record replaces the selected one; disabling the tree stops a selection from
        ' swapping it out mid-edit.
        Cls.Proveedor_cat = New proveedor_categoria
        Cls.Proveedor_cat.EstadoFila = "N"
        Panel2.Enabled = True
        trvCategorias.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnEliminar.Enabled = False
        btnGuardar.Enabled = True
        btnCancelar.Enabled = True
    End Sub
    Private Sub btnModificar_Click(sender As Object, e As EventArgs) Handles btnModificar.Click
        Panel2.Enabled = True
        trvCategorias.Enabled = False
        Cls.Proveedor_cat.EstadoFila = "U"
        ' A root has no parent, so the selection is cleared. Mono undoes the first -1 (the list's position goes back to row 0); the second one stays.
        If Not (Cls.Proveedor_cat.padre_id > 0) Then cbxCategoria.SelectedIndex = -1 : cbxCategoria.SelectedIndex = -1
        btnModificar.Enabled = False
        btnNuevo.Enabled = False
        btnEliminar.Enabled = False
        btnGuardar.Enabled = True
        btnCancelar.Enabled = True
    End Sub
    Private Sub btnBorrar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        ' Deletion goes ahead only when this check returns True, which the warning below treats as
        ' having no subcategories.
        If Cls.VerificarCategoriasProveedor(Cls.Proveedor_cat) Then
            If MessageBox.Show("Esta seguro que desea eliminar " & Cls.Proveedor_cat.categoria, "Eliminar",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Cls.Proveedor_cat.EstadoFila = "D"
                ' Delete reuses the save path, so the text box and combo values are also copied
                ' into the record before it is written.
                btnGuardar_Click(sender, e)
            End If
        Else
            MessageBox.Show("No puede eliminar una categoria que tenga subcategias. Elimine primero las subcategorias.", "Eliminar",
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        CerrarTodo()
        btnModificar.Enabled = True
        btnNuevo.Enabled = True
        btnEliminar.Enabled = True
        btnGuardar.Enabled = False
        btnCancelar.Enabled = False
    End Sub
    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        If ValidateChildren() Then
            Cls.IniciarTrn()
            Try
                Cls.Proveedor_cat.categoria = txtCategoria.Text
                ' The parent comes from the combo, which is why the Modify handler clears it for
                ' roots.
                Cls.Proveedor_cat.padre_id = cbxCategoria.SelectedValue
                Cls.ModificarCategoriaProveedor()
                ' The combo, the panel and the tree are all refreshed so they reflect the
                ' committed change.
                cargarComboPadres()
                CerrarTodo()
                cargarArbol()
                ' The toolbar returns to browse state once saved; failed validation or a rollback
                ' leaves the edit open to be corrected and saved again.
                btnModificar.Enabled = True
                btnNuevo.Enabled = True
                btnEliminar.Enabled = True
                btnGuardar.Enabled = False
                btnCancelar.Enabled = False
            Catch ex As Exception
                ' This undoes the transaction opened before the try block.
                Cls.gettrn.Rollback()
                MessageBox.Show("Se produjo un error " & ex.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    Private Sub trvCategorias_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles trvCategorias.AfterSelect
        Panel2.Enabled = False
        ' Nodes without a Tag are ignored, and the previous record stays current.
        If Not e.Node.Tag Is Nothing Then
            Cls.Proveedor_cat = CType(e.Node.Tag, proveedor_categoria)
            cargarComboPadres()
            With Cls.Proveedor_cat
                txtCategoria.Text = .categoria
                ' A root shows itself in the combo. For example, root id 5 shows 5, and a child
                ' with padre_id 5 also shows 5.
                If .padre_id = 0 Then cbxCategoria.SelectedValue = .id Else cbxCategoria.SelectedValue = .padre_id
            End With
        End If
    End Sub

End Class
