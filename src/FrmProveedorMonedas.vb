' Lets the user pick which currencies a supplier works with, editing the supplier's currency list
' in memory and saving it only on confirmation. Rows are never removed from the list: a new row is
' flagged EstadoFila "N" and a removed one "D", and every view filters out "D". MostrarDatos
' rebuilds both the grid and the currency combo after each change so the two stay complementary.
' Grid selection feeds Cls.ProveedorMoneda, which the remove button acts on. Saving runs
' PersistirProveedorMonedas inside a transaction that is committed or rolled back.
Imports modEntities

Public Class FrmProveedorMonedas
    Dim Cls As New ClsProveedor

    Public Sub New(ByVal Prov As proveedor)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Cls.Proveedor = Prov

    End Sub

    Private Sub FrmProveedorMonedas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        Me.Text = "Configurar Monedas del Proveedor: " & Cls.Proveedor.razon_social
        modEstilos.ClsEstilo.AplicarPropiedad(Me.lblTit, "ForeColor", "ColorResaltado2")

        btnAgregar.Image = My.Resources.Resources.add

        With cbxMoneda
            .FormattingEnabled = True
            .ValueMember = "id"
            .DisplayMember = "nombre"
        End With

        MostrarDatos()
    End Sub

    Private Sub MostrarDatos()
        ' Hidden "D" rows stay in the list; e.g. active currencies with orden 2 and 1 show in the
        ' order 1, 2.
        Me.dgvMonedas.DataSource = Cls.Proveedor.lstProveedorMoneda.FindAll(Function(x) x.EstadoFila <> "D").OrderBy(Function(x) x.Moneda.orden).ToList

        With Me.cbxMoneda
            ' The placeholder has id 0, which btnAgregar_Click rejects. After it come only
            ' currencies with no active row for this supplier, so a removed currency shows up here
            ' again.
            Dim lstMonedas As New List(Of moneda) From {New moneda With {.nombre = "(Seleccione una moneda)", .id = 0}}
            lstMonedas.AddRange(ClsEnumerados.Instancia.lst_Moneda.Where(Function(mo) Not Cls.Proveedor.lstProveedorMoneda.Exists(Function(pm) pm.EstadoFila <> "D" AndAlso pm.moneda_id = mo.id)).OrderBy(Function(mo) mo.orden).ToList)
            .DataSource = lstMonedas

            .AutoCompleteMode = AutoCompleteMode.Suggest
            .DropDownListElement.AutoCompleteSuggest = New modFunciones.CustomAutoCompleteSuggestHelper(Me.cbxMoneda.DropDownListElement)
            .DropDownListElement.AutoCompleteSuggest.SuggestMode = Telerik.WinControls.UI.SuggestMode.Suggest
        End With
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        ' SelectedValue > 0 skips the placeholder entry.
        If Me.cbxMoneda.SelectedItem IsNot Nothing AndAlso Me.cbxMoneda.SelectedValue > 0 Then

            Cls.ProveedorMoneda = Nothing
            With Cls.ProveedorMoneda
                .proveedor_id = Cls.Proveedor.id
                .moneda_id = Me.cbxMoneda.SelectedValue
                .EstadoFila = "N"
            End With

            ' The grid and combo do not show the new row until MostrarDatos rebinds them.
            Cls.Proveedor.lstProveedorMoneda.Add(Cls.ProveedorMoneda)

            MostrarDatos()
        End If
    End Sub

    Private Sub btnQuitar_Click(sender As Object, e As EventArgs) Handles btnQuitar.Click
        ' Acts on whichever row dgvMonedas_SelectionChanged last stored.
        Cls.ProveedorMoneda.EstadoFila = "D"
        MostrarDatos()
    End Sub

    Private Sub dgvMonedas_SelectionChanged(sender As Object, e As EventArgs) Handles dgvMonedas.SelectionChanged
        If dgvMonedas.CurrentRow IsNot Nothing Then
            ' The grid is bound to proveedor_moneda items, so the bound item is the list entry
            ' itself and changing it changes the supplier's list.
            Cls.ProveedorMoneda = DirectCast(dgvMonedas.CurrentRow.DataBoundItem, proveedor_moneda)
        Else
            Cls.ProveedorMoneda = Nothing
        End If
    End Sub

    Private Sub cmsMonedas_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsMonedas.Opening
        ' Without a current row the menu would have no row to act on.
        If dgvMonedas.CurrentRow Is Nothing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub btnConfirmar_Click(sender As Object, e As EventArgs) Handles btnConfirmar.Click
        ' Button2 makes "No" the default answer.
        If MessageBox.Show("¿Está seguro de que desea guardar los datos?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Dim ok As Boolean = False
            Cls.IniciarTrn()

            Try
                Cls.PersistirProveedorMonedas()

                Cls.gettrn.Commit()
                ok = True
            Catch ex As Exception
                Cls.gettrn.Rollback()
                MessageBox.Show(My.Resources.Resources.ERROR_GUARDAR & vbCrLf & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

            ' The success message and closing run only after Commit has completed without an
            ' exception.
            If ok Then
                MessageBox.Show(My.Resources.Resources.EXITO_GUARDAR, "Éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


End Class
