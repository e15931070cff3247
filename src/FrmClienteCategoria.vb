' Lets the user browse a tree of client categories and create, edit or delete them. On load the
' form applies the session style, fills the tree and the parent combo through the shared Cls
' object, shows the fee field only when some enumerated category has a nonzero fee, and starts in
' browse mode. Clicking a node puts its Tag into Cls.ClienteCategoria, which the button handlers
' then read or mark with a row state of N, U or D. Saving validates the inputs, copies them back
' into that category, persists it inside a transaction and, on success, reloads the combo and the
' tree.
Imports modFunciones
Imports System.ComponentModel
Imports modEntities
Imports modEstilos

Public Class FrmClienteCategoria

    ''' <summary>
    ''' Cls holds the category being shown or edited and is shared by every handler, and it also
    ''' supplies the transaction used when saving.
    ''' </summary>
    Dim Cls As New ClsCliente

    ''' <summary>
    ''' The session passed in replaces the shared ClsVariablesSesion.Instancia, which Load then uses
    ''' for styling.
    ''' </summary>
    Public Sub New(ByVal VariableSesion As ClsVariablesSesion)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ClsVariablesSesion.Instancia = VariableSesion
    End Sub

    Private Sub FrmClienteCategoria_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)

        btnNueva.Image = My.Resources.Resources.add
        btnAgregarHijo.Image = My.Resources.Resources.add
        btnModificar.Image = My.Resources.Resources.modif
        btnEliminar.Image = My.Resources.Resources.borrar

        cargarArbol()
        cargarComboPadres(Me.cbxCatPadres)

        ' The fee label and box appear only when at least one enumerated category has a nonzero
        ' vImporteCuota, and save reads this same visibility.
        If ClsEnumerados.Instancia.lstClienteCategoria.Exists(Function(x) x.vImporteCuota <> 0) Then
            lblImporteCuota.Visible = True
            txtImporteCuota.Visible = True
        Else
            lblImporteCuota.Visible = False
            txtImporteCuota.Visible = False
        End If

        Habilitar(False)

    End Sub


    ''' <summary>
    ''' True switches to edit mode: the data panel, Save and Cancel are enabled, while the tree and
    ''' New are disabled so the selection cannot change in the middle of an edit. False reverses all
    ''' of this.
    ''' </summary>
    Private Sub Habilitar(ByVal valor As Boolean)
        pnlDatos.Enabled = valor
        btnGuardar.Enabled = valor
        btnCancelar.Enabled = valor
        TrVClienteCategoria.Enabled = Not valor
        btnNueva.Enabled = Not valor

        If valor Then
            cbxCatPadres.Focus()
        Else
            TrVClienteCategoria.Focus()
        End If

    End Sub

    Private Sub cargarArbol()
        TrVClienteCategoria.Nodes.Clear()
        Cls.ArmarArbolCategorias(TrVClienteCategoria)
    End Sub

    ''' <summary>
    ''' The value member is id, so SelectedValue compares directly with padre_id both when a
    ''' category is loaded and when it is saved.
    ''' </summary>
    Sub cargarComboPadres(ByRef combo As ComboBox)
        With combo
            .ValueMember = "id"
            .DisplayMember = "DescripcionModif"
            .DataSource = Cls.getArbolClienteCat(0, "")
        End With
    End Sub

    Private Sub TrVClienteCategoria_NodeMouseClick(sender As System.Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TrVClienteCategoria.NodeMouseClick

        ' A node without a Tag keeps the previous category, but the fields are still reloaded from
        ' it.
        If e.Node.Tag IsNot Nothing Then
            Me.Cls.ClienteCategoria = e.Node.Tag
        End If

        CargarCategoria()
    End Sub

    Private Sub CargarCategoria()
        With Cls.ClienteCategoria
            txtCategoria.Text = .categoria
            txtDescripcion.Text = .descripcion
            cbxCatPadres.SelectedValue = .padre_id
            txtImporteCuota.Text = .vImporteCuota
        End With
    End Sub


    Private Sub cmsCategoria_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles cmsCategoria.Opening
        ' The context menu does not open while the current category has id 0.
        If Cls.ClienteCategoria.id = 0 Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtImporteCuota_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtImporteCuota.KeyPress
        ' The character returned by contDecimal replaces the typed key, with 2 as the decimals
        ' argument.
        e.KeyChar = contDecimal(sender, e.KeyChar, False, 2)
    End Sub

    Private Sub btnNueva_Click(sender As System.Object, e As System.EventArgs) Handles btnNueva.Click
        Cls.ClienteCategoria = Nothing
        Cls.ClienteCategoria.EstadoFila = "N"c
        CargarCategoria()
        Habilitar(True)
    End Sub

    Private Sub btnAgregarHijo_Click(sender As System.Object, e As System.EventArgs) Handles btnAgregarHijo.Click
        ' The selected id is read before the current category is cleared, then preselected as the
        ' parent of the new one.
        Dim PadreId As Integer = Cls.ClienteCategoria.id
        Cls.ClienteCategoria = Nothing
        Cls.ClienteCategoria.EstadoFila = "N"c
        CargarCategoria()
        cbxCatPadres.SelectedValue = PadreId
        Habilitar(True)
    End Sub

    Private Sub btnModificar_Click(sender As System.Object, e As System.EventArgs) Handles btnModificar.Click
        ' Only the row state changes here; the edited values are copied into the category when
        ' Save runs.
        Cls.ClienteCategoria.EstadoFila = "U"c
        Habilitar(True)
    End Sub

    Private Sub btnEliminar_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminar.Click
        ' Deletion needs VerificarCategorias to pass and zero assigned clients. It then marks the
        ' row D and reuses the save handler, so it goes through the same validation and
        ' transaction.
        If Cls.VerificarCategorias(Cls.ClienteCategoria) Then
            Dim cantclientes As Integer = Cls.ClientesDeCategoria(Cls.ClienteCategoria)
            If cantclientes = 0 Then
                If MessageBox.Show("¿Está seguro de que desea eliminar la categoría: " & Cls.ClienteCategoria.categoria & "?", _
                                   "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Cls.ClienteCategoria.EstadoFila = "D"c
                    btnGuardar_Click(sender, e)
                End If
            Else
                MessageBox.Show("No puede eliminar la categoria " & Cls.ClienteCategoria.categoria & " porque existen " & cantclientes & " clientes asignados.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            MessageBox.Show("No puede eliminar la categoria " & Cls.ClienteCategoria.categoria & " porque tiene subcategias. Elimine primero las subcategorias.", "Eliminar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Sub cbxCatPadres_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles cbxCatPadres.Validating
        ' Only a saved category (id > 0) is checked against being its own parent. Cancelling makes
        ' ValidateChildren return False, so Save stops.
        If cbxCatPadres.Enabled AndAlso Cls.ClienteCategoria.id > 0 AndAlso Cls.ClienteCategoria.id = cbxCatPadres.SelectedValue Then
            Me.ErrorProvider1.SetError(sender, "La categoría padre no puede ser la misma que la categoría actual.")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(sender, Nothing)
        End If
    End Sub

    Private Sub txtCategoria_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtCategoria.Validating
        ' The Enabled check keeps this rule from firing while the panel is disabled.
        If txtCategoria.Enabled AndAlso String.IsNullOrWhiteSpace(txtCategoria.Text) Then
            Me.ErrorProvider1.SetError(sender, "Indique el nombre de la categoría")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(sender, Nothing)
        End If
    End Sub

    Private Sub btnGuardar_Click(sender As System.Object, e As System.EventArgs) Handles btnGuardar.Click

        If Me.ValidateChildren Then

            With Cls.ClienteCategoria
                If txtImporteCuota.Visible Then
                    Dim importeCuota As Decimal
                    ' A fee such as "12.50" is parsed with the current culture. If parsing fails,
                    ' the method exits before any transaction, and the form stays in edit mode.
                    ' When the box is hidden, 0 is stored.
                    If Not Decimal.TryParse(txtImporteCuota.Text, importeCuota) Then
                        MessageBox.Show("Indique un importe de cuota válido.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    .setAdicional(cliente_categoria.vNombreAdicCuota, importeCuota)
                Else
                    .setAdicional(cliente_categoria.vNombreAdicCuota, 0D)
                End If
                .padre_id = CInt(cbxCatPadres.SelectedValue)
                .categoria = txtCategoria.Text.Trim
                .descripcion = txtDescripcion.Text.Trim
            End With

            Dim bGuardo = False
            ' The delete flag is read before persisting so the form can decide afterwards whether
            ' to clear the fields.
            Dim bElimino As Boolean = (Cls.ClienteCategoria.EstadoFila = "D"c)
            ' A commit happens only if PersistirCategoria succeeds. Any exception rolls back and
            ' shows the message, and the form stays in edit mode so the user can retry.
            Cls.IniciarTrn()
            Try
                Cls.PersistirCategoria()
                Cls.gettrn.Commit()
                bGuardo = True
            Catch ex As Exception
                Cls.gettrn.Rollback()
                MessageBox.Show(My.Resources.Resources.ERROR_GUARDAR & vbCrLf & ex.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            If bGuardo Then
                If bElimino Then
                    Cls.ClienteCategoria = Nothing
                    CargarCategoria()
                End If
                Habilitar(False)
                ' Both the combo and the tree are rebuilt so that new, renamed or removed
                ' categories show up.
                cargarComboPadres(Me.cbxCatPadres)
                cargarArbol()
            End If

        End If

    End Sub

    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click
        ' Cancel only returns to browse mode: the typed values stay in the boxes and the row state
        ' set on Cls is left as it is.
        Habilitar(False)
    End Sub
End Class
