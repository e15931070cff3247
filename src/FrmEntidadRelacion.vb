' A form for viewing and editing the relations of one entity, kept in that entity's relation list
' through a ClsEntidades helper. The user searches for a target entity, picks a relation type and
' adds the relation. Rows can also be removed or the related person edited. Rows marked "D" stay
' in the list but are hidden from the grid. On accept, the form's Tag carries the entity on the
' other side of the selected relation.
Imports modEntities
Imports modPermisos

Public Class FrmEntidadRelacion
    Dim Cls As New ClsEntidades
    Sub New(ByVal ent As entidad)
        InitializeComponent()
        Cls = New ClsEntidades
        ' Add any initialization after the InitializeComponent() call.
        If ent IsNot Nothing Then
            ' An existing entity is flagged "U" and a missing one leaves the helper's own entity
            ' flagged "N", so later saving can tell an update from an insert.
            ent.EstadoFila = "U"c
            Cls.Entidad = ent
        Else
            Cls.Entidad.EstadoFila = "N"c
        End If
        dgvPersonasRelacionadas.AutoGenerateColumns = False
    End Sub
    Sub New(ByVal ent As entidad, ByRef rel As List(Of relacion))
        InitializeComponent()
        If ent IsNot Nothing Then
            ent.EstadoFila = "U"c
            Cls.Entidad = ent
            ' The caller's relation list is attached as the entity's list, so edits made here go
            ' into that same list.
            Cls.Entidad.lst_Relacion = rel
        Else
            Cls.Entidad.EstadoFila = "N"c
        End If
        dgvPersonasRelacionadas.AutoGenerateColumns = False
    End Sub
    Private Sub FrmEntidadRelacion_Load(sender As Object, e As EventArgs) Handles Me.Load
        ClsEstilo.AjustarColumnas(Me) ' Under Mono, refits the columns that fit their cells when rows come.
        Me.Text = "Relaciones de " & Cls.Entidad.AyN
        If Cls.Entidad IsNot Nothing Then
            cbxTipoRelacion.DataSource = ClsEnumerados.Instancia.lst_Relacion
            ' This starts on the first relation type so the combo never has an empty selection.
            cbxTipoRelacion.SelectedIndex = 0
            ReiniciarGrid()
            If Cls.Entidad.lst_Relacion.Count > 0 Then
                btnQuitarRelacion.Enabled = True
            Else
                btnQuitarRelacion.Enabled = False
            End If
            btnAgregarRelacion.Enabled = False
        End If
        lblEntidadBuscada.Text = ""
    End Sub
    Private Sub btnAgregarRelacion_Click(sender As Object, e As EventArgs) Handles btnAgregarRelacion.Click
        If Cls.EntidadDestino IsNot Nothing Then
            Cls.AddRelacion(cbxTipoRelacion.Text)
            ReiniciarGrid()
        End If
    End Sub
    Private Sub btnQuitarRelacion_Click(sender As Object, e As EventArgs) Handles btnQuitarRelacion.Click
        If dgvPersonasRelacionadas.SelectedRows.Count > 0 Then
            Cls.removeRelacion(CType(dgvPersonasRelacionadas.CurrentRow.DataBoundItem, relacion))
            ReiniciarGrid()
        End If
    End Sub
    Private Sub ReiniciarGrid()
        ' The chosen target is cleared on every refresh, so Add stays disabled until a new search
        ' picks one.
        Cls.EntidadDestino = Nothing
        ' Relations flagged "D" are kept in the list for saving but filtered out of what the grid
        ' shows.
        dgvPersonasRelacionadas.DataSource = Cls.Entidad.lst_Relacion.Where(Function(r) r.EstadoFila <> "D").ToList
        lblEntidadBuscada.Text = ""
        If Cls.Entidad.lst_Relacion.Count > 0 Then
            btnQuitarRelacion.Enabled = True
        Else
            btnQuitarRelacion.Enabled = False
        End If
        btnAgregarRelacion.Enabled = False
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        Cls.ArmarListaEntidadesRelacionadas()
        Dim f = loadForm(New DlgEntidad(Cls.lst_EntidadRelacionada, True), True)
        ' The search dialog is detached from any MDI parent because ShowDialog cannot show an MDI
        ' child form.
        f.MdiParent = Nothing
        If f.ShowDialog = DialogResult.OK Then
            ' The search dialog returns the chosen entity in its Tag.
            Cls.EntidadDestino = CType(f.Tag, entidad)
            lblEntidadBuscada.Text = Cls.EntidadDestino.AyN
            btnAgregarRelacion.Enabled = True
        Else
            lblEntidadBuscada.Text = ""
            Cls.EntidadDestino = Nothing
            btnAgregarRelacion.Enabled = False
        End If
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        DialogResult = DialogResult.OK
        If dgvPersonasRelacionadas.CurrentRow IsNot Nothing Then
            With CType(dgvPersonasRelacionadas.CurrentRow.DataBoundItem, relacion)
                ' Tag takes the counterpart entity. For example, if this entity has id 5 and the
                ' row goes from 5 to 9, the origin id equals 5, so the destination (9) is
                ' returned.
                Me.Tag = IIf(.entidad_id_Origen <> Cls.Entidad.id, .Entidad_origen, .Entidad_destino)
            End With
        End If
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' On cancel, the entity's relation list is set to Nothing before the dialog closes.
        Cls.Entidad.lst_Relacion = Nothing
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub FrmEntidadRelacion_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub dgvPersonasRelacionadas_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvPersonasRelacionadas.CellDoubleClick
        ' A double-click on a row confirms the same way as the Accept button.
        btnAceptar_Click(Nothing, Nothing)
    End Sub

    Private Sub ModificarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModificarToolStripMenuItem.Click
        If dgvPersonasRelacionadas.SelectedRows.Count > 0 Then
            Dim r As relacion = CType(dgvPersonasRelacionadas.CurrentRow.DataBoundItem, relacion)
            ' This picks the counterpart entity the same way as Accept, then refreshes the grid
            ' only if the person form is confirmed.
            Dim ent As entidad = If(r.entidad_id_Origen <> Cls.Entidad.id, r.Entidad_origen, r.Entidad_destino)
            Dim f As New FrmPersona(ent, False)
            If f.ShowDialog = DialogResult.OK Then ReiniciarGrid()
        End If
    End Sub
End Class
