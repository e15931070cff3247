''' <summary>Picks a locality by country and province; on Aceptar the localidad goes to Tag and the dialog closes with OK.</summary>
Public Class DlgLocalidad
    Private ReadOnly geo As New ClsGeografia

    Private Sub DlgLocalidad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbxPais.DisplayMember = "nombre"
        cbxPais.ValueMember = "id"
        ' Binding a non-empty list selects its first country and raises SelectedIndexChanged,
        ' which fills the provinces; that in turn fills the localities.
        cbxPais.DataSource = ClsEnumerados.Instancia.Paises
    End Sub

    Private Sub cbxPais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxPais.SelectedIndexChanged
        ' The type check skips the events raised while a data source is being bound, when
        ' SelectedItem may be Nothing.
        If TypeOf cbxPais.SelectedItem Is pais Then geo.FillcbxbyProvincias(cbxProvincia, cbxPais.SelectedItem)
    End Sub

    Private Sub cbxProvincia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxProvincia.SelectedIndexChanged
        If TypeOf cbxProvincia.SelectedItem Is provincia Then geo.FillcbxbyLocalidades(cbxLocalidad, cbxProvincia.SelectedItem)
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' Only a localidad object counts as a choice; otherwise the error icon is shown and the
        ' dialog stays open.
        If TypeOf cbxLocalidad.SelectedItem IsNot localidad Then
            ErrorProvider1.SetError(cbxLocalidad, "Seleccione una localidad.")
            Return
        End If
        ' The caller reads Tag and casts it back to localidad.
        Tag = cbxLocalidad.SelectedItem
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
