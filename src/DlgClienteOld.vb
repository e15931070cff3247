''' <summary>
''' Client picker dialog: a grid bound through a BindingSource shows clients, and the user can
''' search, create, edit or deactivate them. When shown modally it returns the chosen client in both
''' Tag and Cls.Cliente, with DialogResult OK. Each search calls Cls.FindClientes and then points
''' the binding again at Cls.lstCliente. Creating or editing opens FrmAsociado modally, and on OK
''' searches again using the saved client's data so it shows in the grid.
''' </summary>
Public Class DlgClienteOld
    ''' <summary>
    ''' Shared state for every handler: the current list and the current client, which selection,
    ''' accept, edit and deactivation all write.
    ''' </summary>
    Protected Friend Cls As New ClsCliente
    ''' <summary>
    ''' The only link between Cls.lstCliente and the grid; ClienteSeleccionado reads its Position,
    ''' not the grid's selected row.
    ''' </summary>
    Protected ClienteBinding As New BindingSource

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Init()

    End Sub

    ''' <summary>
    ''' Shows a caller-supplied list with no search and hides the context menu.
    ''' </summary>
    Sub New(ByVal Lstcli As List(Of modEntities.cliente))

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Init()


        ' Assigned before binding so the grid shows the same list object that later searches
        ' replace.
        Cls.lstCliente = Lstcli

        Me.ClienteBinding.DataSource = Cls.lstCliente
        dgvClientes.DataSource = ClienteBinding
        cmsCliente.Visible = False



    End Sub

    Private Sub Init()
        dgvClientes.AutoGenerateColumns = False
        modEstilos.ClsEstilo.AplicarEstilo(Me, modEntities.ClsVariablesSesion.Instancia)
    End Sub

    Private Sub DlgCliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, modEntities.ClsVariablesSesion.Instancia)
        txtStrBusqueda.Control.MinimumSize = New Size(200, 0) ' The designer's width, which Mono's toolbar layout drops.

        btnBajaCliente.Image = Global.modEntidad.My.Resources.Resources.lock

        txtStrBusqueda.Control.Select()

        tsClientes.Visible = True
        ' A non-modal dialog hides the accept/cancel panel, matching CellDoubleClick, which does
        ' nothing then.
        If Not Me.Modal Then
            TableLayoutPanel1.Visible = False
        End If
        ' The grid gets focus only when it has rows, so Enter can pick one straight away.
        If ClienteBinding.List.Count > 0 Then
            dgvClientes.Focus()
            dgvClientes.Select()
        End If
    End Sub

    Public Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' Exactly one selected row is required; with none or several the dialog stays open.
        If dgvClientes.SelectedRows.Count = 1 Then

            Cls.Cliente = ClienteSeleccionado()
            Me.Tag = ClienteSeleccionado()

            DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Position is -1 when the list is empty, giving Nothing.
    ''' </summary>
    Function ClienteSeleccionado() As modEntities.cliente
        If ClienteBinding.Position <> -1 Then
            Return ClienteBinding(ClienteBinding.Position)
        Else
            Return Nothing

        End If
    End Function

    ''' <summary>
    ''' Overridable so a subclass can change the search; DataSource is assigned again each time so
    ''' the binding follows whatever list Cls.lstCliente now holds.
    ''' </summary>
    Public Overridable Sub tsbBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        Cls.FindClientes(txtStrBusqueda.Text.Trim, chkVerBajas.Checked, 0, Nothing)
        Me.ClienteBinding.DataSource = Cls.lstCliente
        dgvClientes.DataSource = Me.ClienteBinding

        If ClienteBinding.List.Count > 0 Then
            dgvClientes.Focus()
            dgvClientes.Select()

            ' Refreshes the displayed rows without re-reading the schema.
            ClienteBinding.ResetBindings(False)

            dgvClientes.Focus()
        Else
            ' On no results the search text is selected so the user can type over it.
            MessageBox.Show("No se encontraron resultados para la busqueda", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtStrBusqueda.Focus()
            txtStrBusqueda.SelectAll()

        End If

    End Sub

    Public Sub txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStrBusqueda.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            'para que ejecute el coso
            tsbBuscar_Click(sender, e)
        End If
    End Sub

    Private Sub dgvClientes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dgvClientes.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            ' Enter on the grid acts as a double-click on the current cell.
            Dim ev As New DataGridViewCellEventArgs(dgvClientes.CurrentCell.ColumnIndex, dgvClientes.CurrentCell.RowIndex)
            dgvClientes_CellDoubleClick(sender, ev)
        End If
    End Sub

    Public Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        Dim form = modPermisos.ClsPermisos.loadForm(New FrmAsociado, False)

        form.MdiParent = Nothing
        If form.ShowDialog = DialogResult.OK Then
            VolverABuscarCliente(form.Tag)

        End If
    End Sub

    ''' <summary>
    ''' Refills the search box from the saved client: document number if positive, else CUIL, else
    ''' the name; a search then runs at the end in every case.
    ''' </summary>
    Protected Sub VolverABuscarCliente(ByVal cliente As modEntities.cliente)
        With cliente
            If .nro_documento > 0 Then
                txtStrBusqueda.Text = .nro_documento
                tsbBuscar_Click(Nothing, Nothing)
            ElseIf Not String.IsNullOrWhiteSpace(.cuil) Then
                txtStrBusqueda.Text = .cuil
                tsbBuscar_Click(Nothing, Nothing)
            ElseIf Not String.IsNullOrWhiteSpace(.ApeyNom) Then
                ' The name check uses ApeyNom but the text is built from apellido and nombre, e.g.
                ' "Perez " and " Juan" give "Perez Juan".
                txtStrBusqueda.Text = .apellido.Trim() & " " & .nombre.Trim()
            End If
        End With
        tsbBuscar_Click(Nothing, Nothing)

        ClienteBinding.ResetBindings(False)
    End Sub

    Public Sub btnModificar_Click(sender As Object, e As EventArgs) Handles btnModificar.Click
        If dgvClientes.SelectedRows.Count > 0 Then
            Cls.Cliente = ClienteSeleccionado()
            ' Editing passes the selected client to FrmAsociado; creating passes none.
            Dim form = modPermisos.ClsPermisos.loadForm(New FrmAsociado(Cls.Cliente), False)

            form.MdiParent = Nothing
            If form.ShowDialog = DialogResult.OK Then
                VolverABuscarCliente(form.Tag)

            End If

        End If


    End Sub

    Private Sub DlgCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub dgvClientes_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvClientes.CellDoubleClick
        ' Outside modal use a double-click selects nothing.
        If Not Me.Modal Then Exit Sub
        btnAceptar_Click(sender, e)
    End Sub

    Private Sub cmsCliente_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsCliente.Opening
        Dim ctrl As ToolStripItem
        ' Every menu item is shown, and enabled only when the grid has a current row; btnNuevo is
        ' then enabled regardless of the current row.
        For Each ctrl In cmsCliente.Items
            ctrl.Visible = True
            ctrl.Enabled = Not (dgvClientes.CurrentRow Is Nothing)
        Next
        btnNuevo.Enabled = True
    End Sub

    ''' <summary>
    ''' Colours each row by v_Informacion; the selection colour matches so the hue stays visible
    ''' when selected, and any other value leaves the row's style unchanged.
    ''' </summary>
    Private Sub PintarClientes()
        For Each fila As DataGridViewRow In dgvClientes.Rows
            'Pintar el color de fondo según el grado de información del cliente
            Select Case CType(fila.DataBoundItem, modEntities.cliente).v_Informacion
                Case "INCOMPLETA"
                    fila.DefaultCellStyle.BackColor = Color.DarkRed
                    fila.DefaultCellStyle.SelectionBackColor = Color.DarkRed
                Case "BASICA"
                    fila.DefaultCellStyle.BackColor = Color.Olive
                    fila.DefaultCellStyle.SelectionBackColor = Color.Olive
                Case "COMPLETA"
                    fila.DefaultCellStyle.BackColor = Color.DarkGreen
                    fila.DefaultCellStyle.SelectionBackColor = Color.DarkGreen
            End Select


        Next
    End Sub

    ''' <summary>
    ''' Keeps Cls.Cliente in step with the grid's current row, clearing it when there is none.
    ''' </summary>
    Private Sub dgvClientes_SelectionChanged(sender As Object, e As EventArgs) Handles dgvClientes.SelectionChanged
        If dgvClientes.CurrentRow IsNot Nothing Then
            Cls.Cliente = CType(dgvClientes.CurrentRow.DataBoundItem, modEntities.cliente)
        Else
            Cls.Cliente = Nothing
        End If
    End Sub

    Private Sub btnBajaCliente_Click(sender As Object, e As EventArgs) Handles btnBajaCliente.Click
        ' The permission check runs before anything else; without "ELIMINAR_CLIENTE" nothing
        ' happens.
        If Not modPermisos.ClsPermisos.EstaAutorizadoPara(modEntities.ClsVariablesSesion.Instancia.Usuario, "ELIMINAR_CLIENTE", True, "", "Creado dinamicamente, agregar descripcion") Then Return
        If dgvClientes.SelectedRows.Count > 0 Then
            Cls.Cliente = Me.ClienteSeleccionado()
            ' Deactivation is skipped while deactivated clients are shown; on success the search
            ' reruns to refresh the list.
            If Not Me.chkVerBajas.Checked Then
                If Cls.BajaCliente(Cls.Cliente) Then
                    tsbBuscar_Click(Nothing, Nothing)
                End If
            End If
        End If
    End Sub

    Private Sub dgvClientes_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dgvClientes.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key press stops the grid moving to the next row and keeps
            ' dgvClientes_KeyPress from firing, so the pick happens once, here.
            e.SuppressKeyPress = True
            dgvClientes_CellDoubleClick(Nothing, Nothing)


        End If
    End Sub
End Class
