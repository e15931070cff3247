' Implements a client search and selection dialog that can also create, edit, deactivate,
' reactivate and register clients on the Tienda Nube web store. Search fields come from the user's
' session, or from a default list that is saved on first use, and become checkable menu items
' whose Tag holds each field definition. Searching gathers the checked definitions, the search
' text, the deactivated-clients flag and an optional category, and passes them to
' Cls.FindClientes, then rebinds the grid through ClienteBinding. Grid selection events keep
' Cls.Cliente and Cls.ClienteSucursal current, and the context menu and action buttons read that
' shared state. When the dialog is shown modally, accepting hands the chosen client back through
' Tag and DialogResult.OK.
Imports modEntities
Imports modEstilos
Imports modFunciones
Imports modPermisos
Imports modWebServices
Imports System.Security.Cryptography

Public Class DlgCliente

    ''' <summary>
    ''' Shared state for the whole form: lstCliente holds the last results, and Cliente and
    ''' ClienteSucursal hold the current selections that the grid events set and the menu actions
    ''' read.
    ''' </summary>
    Protected Friend Cls As New ClsCliente
    ''' <summary>
    ''' The grid binds through this source, so its Position is what ClienteSeleccionado returns; it
    ''' is -1 when the list is empty.
    ''' </summary>
    Protected ClienteBinding As New BindingSource

    ''' <summary>
    ''' These are the same entries that are stored in the user's session; btnBuscarPor_Click changes
    ''' their valor in place and saves the whole list.
    ''' </summary>
    Private lstFiltrosBusqueda As New List(Of cliente.filtro_busqueda_json)
    ''' <summary>
    ''' Set only by the constructor that takes a client list, so that cmsCliente_Opening cancels the
    ''' menu for a fixed list.
    ''' </summary>
    Private ocultarMenuCliente As Boolean = False

    Public Sub New()
        InitializeComponent()
        Init()
    End Sub
    ''' <summary>
    ''' Shows a list the caller supplies, with no search, and turns the client context menu off
    ''' completely.
    ''' </summary>
    Public Sub New(ByVal Lstcli As List(Of cliente))
        InitializeComponent()
        Init()
        Cls.lstCliente = Lstcli
        ClienteBinding.DataSource = Cls.lstCliente
        dgvClientes.DataSource = ClienteBinding
        cmsCliente.Visible = False
        ocultarMenuCliente = True
    End Sub

    ''' <summary>
    ''' Both constructors share this; with AutoGenerateColumns off, only the designer's columns
    ''' appear for cliente properties.
    ''' </summary>
    Private Sub Init()
        dgvClientes.AutoGenerateColumns = False
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
    End Sub

    Private Sub DlgCliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        txtStrBusqueda.Control.MinimumSize = New Size(200, 0) ' The designer's width, which Mono's toolbar layout drops.

        btnBajaCliente.Image = My.Resources.lock
        btnReactivarCliente.Image = My.Resources.lock

        ' The legajo column is moved to the front only when the legajo setting is on.
        If cfg_Configuracion.Param_USA_LEGAJO_CLIENTE Then
            colLegajo.DisplayIndex = 0
        End If

        CargarCamposFiltroBusqueda()
        txtStrBusqueda.Control.Select()

        tsClientes.Visible = True

        With cbxCategoria
            .ValueMember = "id"
            .DisplayMember = "vNombreCompleto"
            .DataSource = ClsEnumerados.Instancia.lstClienteCategoria.OrderBy(Function(x) x.vNombreCompleto).ToList
        End With
        FuncUtiles.cbxAjustaAncho(cbxCategoria)

        ' The second split panel is shown only when the form was opened with ShowDialog.
        If Modal Then
            splPpal.Panel2Collapsed = False
        Else
            splPpal.Panel2Collapsed = True
        End If

        ' This happens only when the list constructor supplied rows, since a plain constructor
        ' starts with an empty binding.
        If ClienteBinding.List.Count > 0 Then
            dgvClientes.Focus()
            dgvClientes.Select()
        End If

        SplitContainer1.Panel2Collapsed = True
        ' Called directly so that cbxCategoria starts enabled or disabled to match the checkbox's
        ' initial value.
        chkFiltrarCategoria_CheckedChanged(Nothing, Nothing)


    End Sub

    ''' <summary>
    ''' Builds the "search by" dropdown, with one checkable item per field definition. A
    ''' definition's valor sets whether its item starts checked.
    ''' </summary>
    Private Sub CargarCamposFiltroBusqueda()
        'Cargamos los filtros de busqueda particulares para este usuario.

        If ClsVariablesSesion.Instancia.Usuario.JsonUsuario.lstFiltrosBusqueda IsNot Nothing AndAlso ClsVariablesSesion.Instancia.Usuario.JsonUsuario.lstFiltrosBusqueda.Any Then
            lstFiltrosBusqueda = ClsVariablesSesion.Instancia.Usuario.JsonUsuario.lstFiltrosBusqueda
        Else
            'Si el usuario no tiene nada almacenado tomamos la lista por defecto
            lstFiltrosBusqueda = ClsVariablesSesion.Instancia.Usuario.npLstFiltrosBusquedaClienteDefecto

            'Aprovechamos de paso y guardamos el filtro de búsqueda por defecto para que puedan modificarlo más tarde.
            ClsVariablesSesion.Instancia.Usuario.SaveFiltroBusquedaCliente(lstFiltrosBusqueda)
        End If

        tsBuscarPor.DropDownItems.Clear()
        For Each cBusqueda In lstFiltrosBusqueda
            Dim ttsAux As New ToolStripMenuItem($"btn_{cBusqueda.identificador}")
            ttsAux.Text = cBusqueda.nombre
            ttsAux.Tag = cBusqueda 'cargamos la definicion del filtros de busqueda en el control para poder leerla luego.
            ttsAux.Checked = cBusqueda.valor
            ' The legajo item is never added to the dropdown while the setting is off, so
            ' GetFiltrosCamposBusquedaSeleccionados can never return it.
            If cBusqueda.identificador = "legajo" AndAlso Not cfg_Configuracion.Param_USA_LEGAJO_CLIENTE Then
                'Si el legato estaba activado pero el parametro de configuracion con el uso del campo lo desactivo, forzamos en forma interna el filtro de busqueda a falso para no realizar una consulta innecesaria.
                ttsAux.Checked = False
            Else
                AddHandler ttsAux.Click, AddressOf btnBuscarPor_Click
                tsBuscarPor.DropDownItems.Add(ttsAux)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the Tag definitions of the checked items in dropdown order. An empty result makes
    ''' tsbBuscar_Click refuse to search.
    ''' </summary>
    Private Function GetFiltrosCamposBusquedaSeleccionados() As List(Of cliente.filtro_busqueda_json)
        GetFiltrosCamposBusquedaSeleccionados = New List(Of cliente.filtro_busqueda_json)

        For Each ttsAux As ToolStripMenuItem In tsBuscarPor.DropDownItems
            If ttsAux.Checked Then
                Dim filtro As cliente.filtro_busqueda_json = ttsAux.Tag
                GetFiltrosCamposBusquedaSeleccionados.Add(filtro)
            End If
        Next
    End Function

    Public Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' Accepting needs exactly one selected row; with zero or several rows the click does
        ' nothing.
        If dgvClientes.SelectedRows.Count = 1 Then
            Cls.Cliente = ClienteSeleccionado()
            ' The caller reads the chosen cliente from the form's Tag after ShowDialog returns OK.
            Me.Tag = ClienteSeleccionado()
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Public Function ClienteSeleccionado() As cliente
        If ClienteBinding.Position <> -1 Then Return ClienteBinding.Item(ClienteBinding.Position) Else Return Nothing
    End Function

    ''' <summary>
    ''' Besides the button, this runs on Enter in the search box, from VolverABuscarCliente, and
    ''' after a successful deactivation or reactivation, all with Nothing arguments, which it does
    ''' not read.
    ''' </summary>
    Public Overridable Sub tsbBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        Dim filtros_busqueda As List(Of cliente.filtro_busqueda_json) = GetFiltrosCamposBusquedaSeleccionados() 'Si no hay seleccionado ningun filtro de búsqueda forzamos a que no se pueda buscar.

        If filtros_busqueda.Count = 0 Then
            MessageBox.Show("Seleccione al menos un campo de los filtros de búsqueda para poder buscar los clientes", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The category id is 0 when the category filter is unchecked. IIf evaluates both branches,
        ' so SelectedValue is read even then.
        Cls.FindClientes(txtStrBusqueda.Text.Trim, chkVerBajas.Checked, IIf(chkFiltrarCategoria.Checked, cbxCategoria.SelectedValue, 0), filtros_busqueda)
        ' Rebinding picks up whatever list FindClientes left in Cls.lstCliente.
        ClienteBinding.DataSource = Cls.lstCliente
        dgvClientes.DataSource = ClienteBinding

        If ClienteBinding.List.Count > 0 Then
            dgvClientes.Focus()
            dgvClientes.Select()
            ClienteBinding.ResetBindings(False)
            dgvClientes.Focus()
        Else
            ' With no results, focus goes back to the search text with its contents selected so
            ' that a new term can replace it.
            MessageBox.Show("No se encontraron resultados para la busqueda", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtStrBusqueda.Focus()
            txtStrBusqueda.SelectAll()
        End If
    End Sub

    Public Sub txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStrBusqueda.KeyPress
        If e.KeyChar = vbCr Then tsbBuscar_Click(sender, e)
    End Sub

    Private Sub dgvClientes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dgvClientes.KeyPress
        If e.KeyChar = vbCr Then
            Dim clickE As New DataGridViewCellEventArgs(dgvClientes.CurrentCell.ColumnIndex, dgvClientes.CurrentCell.RowIndex)
            dgvClientes_CellDoubleClick(sender, clickE)
        End If
    End Sub

    Public Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click

        ' MdiParent is cleared because ShowDialog raises an error on an MDI child form.
        Dim dlgAsociado As Form = ClsPermisos.loadForm(New FrmAsociado, False)
        dlgAsociado.MdiParent = Nothing

        If dlgAsociado.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The edit form returns the saved cliente in its Tag, and the grid is searched again
            ' so that the client shows up.
            VolverABuscarCliente(CType(dlgAsociado.Tag, cliente))
        End If

    End Sub

    ''' <summary>
    ''' Picks a search key for the given client in this order: document number above 0, then a
    ''' non-blank cuil, then "apellido nombre". For example, nro_documento 0 with a cuil filled in
    ''' searches by cuil. The first two branches search immediately and the closing call searches
    ''' again; the name branch relies on the closing call alone.
    ''' </summary>
    Protected Sub VolverABuscarCliente(cliente As cliente)
        With cliente
            If .nro_documento > 0 Then
                txtStrBusqueda.Text = .nro_documento
                tsbBuscar_Click(Nothing, Nothing)
            ElseIf Not String.IsNullOrWhiteSpace(.cuil) Then
                txtStrBusqueda.Text = .cuil
                tsbBuscar_Click(Nothing, Nothing)
            ElseIf Not String.IsNullOrWhiteSpace(cliente.ApeyNom) Then
                txtStrBusqueda.Text = cliente.apellido.Trim & " " & cliente.nombre.Trim
            End If
        End With
        tsbBuscar_Click(Nothing, Nothing)
        ClienteBinding.ResetBindings(False)

    End Sub

    ''' <summary>
    ''' Config chooses the simplified client form or the full one. Either form gets the selected
    ''' client and returns the saved one through Tag.
    ''' </summary>
    Public Sub btnModificar_Click(sender As Object, e As EventArgs) Handles btnModificar.Click

        If dgvClientes.SelectedRows.Count > 0 Then
            Cls.Cliente = ClienteSeleccionado()

            Dim dlgAsociado As Form

            If cfg_Configuracion.Param_USA_CLIENTE_SIMPLIFICADO Then
                dlgAsociado = ClsPermisos.loadForm(New FrmClienteSimplificado(Cls.Cliente), False)
                dlgAsociado.MdiParent = Nothing
            Else
                dlgAsociado = ClsPermisos.loadForm(New FrmAsociado(Cls.Cliente), False)
                dlgAsociado.MdiParent = Nothing
            End If

            If dlgAsociado.ShowDialog() = Windows.Forms.DialogResult.OK Then
                VolverABuscarCliente(CType(dlgAsociado.Tag, cliente))
            End If
        End If
    End Sub

    Private Sub DlgCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub dgvClientes_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvClientes.CellDoubleClick
        ' A double-click or Enter accepts only in a modal dialog; in a non-modal window it does
        ' nothing.
        If Me.Modal Then btnAceptar_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Every item is enabled only when the grid has a current row. Deactivate or reactivate is
    ''' shown according to v_Baja of Cls.Cliente, which dgvClientes_SelectionChanged keeps up to
    ''' date.
    ''' </summary>
    Private Sub cmsCliente_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsCliente.Opening
        If ocultarMenuCliente Then
            e.Cancel = True
            Exit Sub
        End If
        For Each s As ToolStripItem In cmsCliente.Items
            s.Visible = True
            s.Enabled = (dgvClientes.CurrentRow IsNot Nothing)
        Next
        btnNuevo.Enabled = True
        btnBajaCliente.Visible = Not Cls.Cliente.v_Baja
        btnReactivarCliente.Visible = Cls.Cliente.v_Baja

        If cfg_Configuracion.Param_USA_TIENDA_NUBE Then
            btnCrearUsuarioEnTiendaNube.Visible = True
            ' An id_web of 0 means the client has no web user yet;
            ' btnCrearUsuarioEnTiendaNube_Click sets it after a successful registration.
            If Cls.Cliente.id_web = 0 Then
                btnCrearUsuarioEnTiendaNube.Enabled = True
            Else
                btnCrearUsuarioEnTiendaNube.Enabled = False
                btnCrearUsuarioEnTiendaNube.ToolTipText = "El cliente ya tiene un usuario registrado"
            End If

            ' In the SYDETEC project, web users are allowed only for wholesale categories and
            ' their direct subcategories (one level down), matched against the client's category
            ' id.
            If ClsVariablesSesion.Instancia.cfg.proyecto = cfg_Configuracion.cfg_proyecto.SYDETEC Then
                Dim lstClienteCatMayorista As List(Of cliente_categoria) = ClsEnumerados.Instancia.lstClienteCategoria.Where(Function(x) x.vEsMayoristaAdic).ToList

                Dim lstClienteCatMayoristaTodas As New List(Of cliente_categoria)

                For Each clienteCat As cliente_categoria In lstClienteCatMayorista
                    lstClienteCatMayoristaTodas.Add(clienteCat)
                    lstClienteCatMayoristaTodas.AddRange(clienteCat.lstClienteCategoria)
                Next

                If Not lstClienteCatMayoristaTodas.Exists(Function(x) x.id = Cls.ClienteClienteCat.Cliente_categoria.id) Then
                    btnCrearUsuarioEnTiendaNube.Enabled = False
                    btnCrearUsuarioEnTiendaNube.ToolTipText = "El cliente no es Mayorista"
                End If
            End If
        Else
            btnCrearUsuarioEnTiendaNube.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Colors each row by v_Informacion. The selection color is set to the same value so that a
    ''' highlighted row still shows its status, and any other value keeps the default style.
    ''' </summary>
    Private Sub PintarClientes()
        For Each cliEnDataGridRow As DataGridViewRow In dgvClientes.Rows
            Select Case CType(cliEnDataGridRow.DataBoundItem, cliente).v_Informacion
                Case "INCOMPLETA"
                    cliEnDataGridRow.DefaultCellStyle.BackColor = Color.DarkRed
                    cliEnDataGridRow.DefaultCellStyle.SelectionBackColor = Color.DarkRed
                Case "BASICA"
                    cliEnDataGridRow.DefaultCellStyle.BackColor = Color.Olive
                    cliEnDataGridRow.DefaultCellStyle.SelectionBackColor = Color.Olive
                Case "COMPLETA"
                    cliEnDataGridRow.DefaultCellStyle.BackColor = Color.DarkGreen
                    cliEnDataGridRow.DefaultCellStyle.SelectionBackColor = Color.DarkGreen
            End Select
        Next
    End Sub

    ''' <summary>
    ''' When there is no current row, Cls.Cliente is set to Nothing. The branch panel opens when the
    ''' client has more than one branch in total, counting ones marked "D". For example, two
    ''' branches with one marked "D" open the panel with a single row.
    ''' </summary>
    Private Sub dgvClientes_SelectionChanged(sender As Object, e As EventArgs) Handles dgvClientes.SelectionChanged
        If dgvClientes.CurrentRow IsNot Nothing Then
            Cls.Cliente = CType(dgvClientes.CurrentRow.DataBoundItem, cliente)
            If Cls.Cliente.lst_Cliente_sucursal.Count > 1 Then
                SplitContainer1.Panel2Collapsed = False
                dgvClienteSucrusal.DataSource = ListaClienteSucursal()
            Else
                SplitContainer1.Panel2Collapsed = True
                dgvClienteSucrusal.DataSource = Nothing
            End If
        Else
            Cls.Cliente = Nothing
        End If
    End Sub


    ''' <summary>
    ''' The permission check comes first, and deactivation runs only when deactivated clients are
    ''' not being listed. A successful deactivation searches again so that the row disappears.
    ''' </summary>
    Private Sub btnBajaCliente_Click(sender As Object, e As EventArgs) Handles btnBajaCliente.Click
        If ClsPermisos.EstaAutorizadoPara(ClsVariablesSesion.Instancia.Usuario, "ELIMINAR_CLIENTE", True, "", "Creado dinamicamente, agregar descripcion") Then

            If dgvClientes.SelectedRows.Count > 0 Then
                Cls.Cliente = ClienteSeleccionado()

                If Not chkVerBajas.Checked Then
                    If Cls.BajaCliente(Cls.Cliente) Then tsbBuscar_Click(Nothing, Nothing)
                End If
            End If
        End If
    End Sub

    Private Sub dgvClientes_KeyDown(sender As Object, e As KeyEventArgs) Handles dgvClientes.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True 'aca lo que se hace es evitar que salga el ding, porque no queda otra forma de controlar esto.
            ' Nothing is passed for both arguments, which the double-click handler ignores; it
            ' only checks Modal.
            dgvClientes_CellDoubleClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub chkFiltrarCategoria_CheckedChanged(sender As Object, e As EventArgs) Handles chkFiltrarCategoria.CheckedChanged
        cbxCategoria.Enabled = chkFiltrarCategoria.Checked
    End Sub

    ''' <summary>
    ''' Toggles the clicked field and finds its definition by identificador. It then saves the
    ''' updated list and puts it back on the session user so that the next search and the next
    ''' opening of the dialog see the change.
    ''' </summary>
    Private Sub btnBuscarPor_Click(sender As Object, e As EventArgs)
        Dim tsMenuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        tsMenuItem.Checked = Not tsMenuItem.Checked

        Dim auxEstado As cliente.filtro_busqueda_json = tsMenuItem.Tag

        Dim auxLista As cliente.filtro_busqueda_json = lstFiltrosBusqueda.Find(Function(x) x.identificador = auxEstado.identificador)

        If auxLista IsNot Nothing Then
            auxLista.valor = tsMenuItem.Checked

            'Guardamos el nuevo estado de la opcion elegida por el usuario para la próxima vez que ingrese.
            ClsVariablesSesion.Instancia.Usuario.SaveFiltroBusquedaCliente(lstFiltrosBusqueda)

            'Actualizamos la lista temporal de las opciones seleccionadas en el usuario.
            ClsVariablesSesion.Instancia.Usuario.JsonUsuario.lstFiltrosBusqueda = lstFiltrosBusqueda
        End If
    End Sub

    Private Function ListaClienteSucursal() As List(Of cliente_sucursal)

        ' Hides branches whose EstadoFila is "D" and sorts the rest by nombre for the branch grid.
        Return Cls.Cliente.lst_Cliente_sucursal.Where(Function(cs) cs.EstadoFila <> "D").OrderBy(Function(cs) cs.nombre).ToList

    End Function

    ''' <summary>
    ''' Keeps Cls.ClienteSucursal in line with the branch grid, and clears it when no row is
    ''' current.
    ''' </summary>
    Private Sub dgvClienteSucrusal_SelectionChanged(sender As Object, e As EventArgs) Handles dgvClienteSucrusal.SelectionChanged
        If dgvClienteSucrusal.CurrentRow IsNot Nothing Then
            Cls.ClienteSucursal = CType(dgvClienteSucrusal.CurrentRow.DataBoundItem, cliente_sucursal)
        Else
            Cls.ClienteSucursal = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Reactivation needs the deactivated-clients view to be on and the client to be deactivated.
    ''' Only then is the permission asked for, and Cls.ReactivarClienteBaja runs before
    ''' Cls.ReactivacionCliente.
    ''' </summary>
    Private Sub btnReactivarCliente_Click(sender As Object, e As EventArgs) Handles btnReactivarCliente.Click

        If dgvClientes.SelectedRows.Count > 0 Then
            Cls.Cliente = ClienteSeleccionado()
            If chkVerBajas.Checked AndAlso Cls.Cliente.v_Baja Then
                'Solo verifico permiso si se esta queriendo reactivar un cliente que ya se encuentra dado de baja.
                If ClsPermisos.EstaAutorizadoPara(ClsVariablesSesion.Instancia.Usuario, "REACTIVAR_CLIENTE", True, "", "Creado dinamicamente, agregar descripcion") Then
                    Cls.ReactivarClienteBaja()
                    If Cls.ReactivacionCliente(Cls.Cliente) Then tsbBuscar_Click(Nothing, Nothing)
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Default answer is No, so the invitation email is sent only on an explicit Yes. A password is
    ''' generated only for a valid CUIT or a document number above 0; without one, nothing is sent
    ''' to the web store.
    ''' </summary>
    Private Sub btnCrearUsuarioEnTiendaNube_Click(sender As Object, e As EventArgs) Handles btnCrearUsuarioEnTiendaNube.Click
        Dim EnviarInvitacionEmail As Boolean
        If MessageBox.Show("Se creará un usuario para el cliente en la página web. ¿Desea enviarle una invitación al correo electrónico?", "Registrar cliente en la página web", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            EnviarInvitacionEmail = True
        Else
            EnviarInvitacionEmail = False
        End If

        Dim ErrorString As String = ""
        Dim cliPass As String = ""
        If FuncUtiles.CuitValido(Cls.Cliente.cuil) OrElse Cls.Cliente.nro_documento > 0 Then cliPass = GenerarContrasenia(12)
        If Not String.IsNullOrWhiteSpace(cliPass) Then
            Dim idUsuario As Integer = api_tienda_nube.SincronizarCliente(Cls.Cliente, cliPass, EnviarInvitacionEmail, ErrorString)
            If idUsuario > 0 Then
                ' The returned web id is kept on the in-memory client, which disables this menu
                ' item the next time the menu opens for that client.
                Cls.Cliente.id_web = idUsuario

                Dim strDatosUsuario As String = $"Usuario: {Cls.Cliente.v_FirstMail}{vbCrLf}Contraseña: {cliPass}"

                MessageBox.Show($"El cliente ha sido registrado correctamente en la paginá web.{vbCrLf}{strDatosUsuario}", "Usuario Registrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' A failed registration with an empty ErrorString shows no message.
                If Not String.IsNullOrWhiteSpace(ErrorString) Then
                    MessageBox.Show($"Ocorrio un error al intentar dar de alta el cliente en la web.{vbCrLf}{ErrorString}", "No se pudo registrar al cliente en la página web", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Else
            MessageBox.Show($"Ocorrio un error al intentar dar de alta el cliente en la web.{vbCrLf}. El cliente debe tener un cuil o dni valido ya que el mismo es utilizado para registrarlo en la pagina.", "No se pudo registrar al cliente en la página web", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Builds a random password from a 57-character alphabet without I, O, l, 0 or 1, using one
    ''' cryptographic byte per attempt.
    ''' </summary>
    Private Shared Function GenerarContrasenia(longitud As Integer) As String
        Const caracteres As String = "ABCDEFGHJKLMNPQRSTUVWXYZabcdefghijkmnopqrstuvwxyz23456789"
        ' 256 Mod 57 is 28, so limite is 228. Only bytes 0 to 227 are used, and they map onto the
        ' alphabet exactly four times each, so every character is equally likely.
        Dim limite As Integer = 256 - (256 Mod caracteres.Length)
        Dim sb As New System.Text.StringBuilder(longitud)
        Dim buffer(0) As Byte
        Using rng As New RNGCryptoServiceProvider()
            While sb.Length < longitud
                rng.GetBytes(buffer)
                ' Bytes of 228 or more are dropped and another byte is drawn. For example, byte
                ' 100 gives index 100 Mod 57 = 43, which is "u", while byte 230 adds nothing.
                If buffer(0) < limite Then sb.Append(caracteres(buffer(0) Mod caracteres.Length))
            End While
        End Using
        Return sb.ToString()
    End Function

End Class
