' Lists, creates and edits fuente records on a Windows Form. The grid is bound through a
' BindingSource to a filtered list taken from the cached lstFuente collection. Selecting a row
' makes that row's object Cls.Fuente and fills the edit panel. Add and Modify lock the grid,
' unlock Panel2 and mark Cls.Fuente with row state N or U. Save writes the panel into Cls.Fuente,
' persists it inside a transaction and, on success, reruns the search and returns to browse mode.
Imports modFunciones.FuncUtiles
Imports modEntities
Imports modPermisos.ClsPermisos
Imports modEntities.ClsEnumerados
Public Class FrmFuente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the record being shown or edited in Cls.Fuente, plus the transaction that Save opens,
    ''' commits or rolls back.
    ''' </summary>
    Dim Cls As New ClsFidelizacion
    Dim FuenteBindingSource As New BindingSource
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Stores the given session as the shared ClsVariablesSesion instance, which
    ''' SelEntidadButton_Click later passes to DlgEntidad.
    ''' </summary>
    Public Sub New(ByVal ClsVarSes As ClsVariablesSesion)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        ClsVariablesSesion.Instancia = ClsVarSes
    End Sub

    Private Sub FrmFuente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NombreToolStripTextBox.Control.MinimumSize = New Size(233, 0) ' The designer's width, which Mono's toolbar layout drops.
        FuenteDataGridView.AutoGenerateColumns = False
        CerrarTodo()
        ' Binding to the type first gives the grid a schema before the search replaces DataSource
        ' with a real list.
        FuenteBindingSource.DataSource = GetType(fuente)
        FuenteDataGridView.DataSource = FuenteBindingSource
        TipoComboBox.DataSource = ClsEnumerados.Instancia.lst_Fuente_tipo
        ' Fills the grid using whatever is in the toolbar box, then sets dtpFecha's enabled state
        ' to match chkFecha.
        BuscarToolStripButton_Click(Nothing, Nothing)
        chkFecha_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub AgregarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgregarToolStripButton.Click
        NombreTextBox.Text = ""
        FuenteDataGridView.Enabled = False
        Panel2.Enabled = True
        ' Only the name box is cleared, so the type and date controls keep the values from the
        ' last selected row until they are changed.
        Cls.Fuente = New fuente
        Cls.Fuente.EstadoFila = "N"c
    End Sub

    Private Sub CerrarTodo()
        Panel2.Enabled = False
        FuenteDataGridView.Enabled = True
    End Sub

    Private Sub ModificarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarToolStripButton.Click
        If FuenteDataGridView.SelectedRows.Count > 0 Then
            FuenteDataGridView.Enabled = False
            Panel2.Enabled = True
            ' The edited object is the bound list item itself, so Save changes that row in place.
            Cls.Fuente = FuenteBindingSource.Item(FuenteBindingSource.Position)
            Cls.Fuente.EstadoFila = "U"c
        End If
    End Sub

    Private Sub BuscarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarToolStripButton.Click
        ' FindAll returns a new list, so the grid shows a filtered snapshot, and ResetBindings
        ' makes it redraw.
        FuenteBindingSource.DataSource = ClsEnumerados.Instancia.lstFuente.FindAll(Function(x) ContienePalabras(x.nombre, NombreToolStripTextBox.Text))
        FuenteBindingSource.ResetBindings(False)
        NombreToolStripTextBox.SelectAll()
    End Sub

    Private Sub SelEntidadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelEntidadButton.Click
        Dim dlg As DlgEntidad
        dlg = loadForm(New DlgEntidad(ClsVariablesSesion.Instancia), True)
        dlg.MdiParent = Nothing
        If dlg.ShowDialog() = DialogResult.OK Then
            ' Tag carries the chosen entidad. Its AyN goes into the name box, and Save then stores
            ' that text as nombre.
            Cls.Fuente.Entidad = CType(dlg.Tag, entidad)
            Cls.Fuente.entidad_id = dlg.Tag.id
            NombreTextBox.Text = Cls.Fuente.Entidad.AyN
        End If
    End Sub

    Private Sub NombreTextBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NombreTextBox.Validating
        If NombreTextBox.Text.Trim.Length = 0 Then
            ErrorProvider1.SetError(NombreTextBox, "Ingrese el nombre del Evento / Entidad")
            ' Cancelling keeps focus here and also makes ValidateChildren in Save return False,
            ' which stops the save.
            e.Cancel = True
        Else
            ErrorProvider1.SetError(NombreTextBox, Nothing)
        End If
    End Sub

    Private Sub chkFecha_CheckedChanged(sender As Object, e As EventArgs) Handles chkFecha.CheckedChanged
        dtpFecha.Enabled = chkFecha.Checked
    End Sub

#Region "funciones Genericas"

    Private Sub FuenteDataGridView_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuenteDataGridView.SelectionChanged
        If Me.FuenteDataGridView.CurrentRow IsNot Nothing Then
            ' This fires whenever the current row moves, including after each search rebind, so
            ' Cls.Fuente follows the grid while editing is off.
            Cls.Fuente = FuenteBindingSource.Item(FuenteBindingSource.Position)
            cargarFuente()
        Else
            Cls.Fuente = Nothing
        End If
    End Sub

    Private Sub cargarFuente()
        With Cls.Fuente
            ' 1900-01-01 stands for "no date". Save writes this value when chkFecha is off, so
            ' both places must use the same value.
            If .fecha <> "1900-01-01 00:00:00" Then
                dtpFecha.Value = .fecha
                chkFecha.Checked = True
            Else
                chkFecha.Checked = False
            End If
            NombreTextBox.Text = .nombre
            ' An empty type leaves the combo showing its previous text.
            If .tipo <> "" Then TipoComboBox.Text = .tipo
        End With
    End Sub

#End Region

    Private Sub GuardarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarToolStripButton.Click
        If Me.ValidateChildren = False Then
            Exit Sub
        End If
        ' The old values are kept so a failed save can restore the in-memory object, which for
        ' Modify is the grid's own row.
        Dim nombreAnt = Cls.Fuente.nombre, tipoAnt = Cls.Fuente.tipo, fechaAnt = Cls.Fuente.fecha
        With Cls.Fuente
            .nombre = NombreTextBox.Text
            .tipo = TipoComboBox.Text
            If chkFecha.Checked Then
                .fecha = dtpFecha.Value
            Else
                .fecha = "1900-01-01 00:00:00"
            End If
        End With
        Dim blnCommitOK As Boolean = False
        Cls.IniciarTrn()
        Try
            Cls.PersistirFuente()
            Cls.gettrn.Commit()
            blnCommitOK = True
        Catch ex As System.Exception
            Cls.gettrn.Rollback()
            ' Only nombre, tipo and fecha are restored. EstadoFila and any entidad set through
            ' SelEntidadButton keep their new values.
            Cls.Fuente.nombre = nombreAnt : Cls.Fuente.tipo = tipoAnt : Cls.Fuente.fecha = fechaAnt
            MessageBox.Show("Ha ocurrido un error." + vbCrLf + ex.Message, "Error")
        End Try
        If blnCommitOK Then
            ' Re-querying rebuilds the grid from lstFuente before the form leaves edit mode.
            BuscarToolStripButton_Click(Nothing, Nothing)
            CerrarTodo()
        End If
    End Sub

    Private Sub CancelarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelarToolStripButton.Click
        ' Cancel only relocks the panel. Panel fields were never written to Cls.Fuente, but an
        ' entidad chosen through SelEntidadButton has already been set on it.
        CerrarTodo()
    End Sub

End Class
