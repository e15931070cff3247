''' <summary>Fills the province and locality combos of the person screens.</summary>
Public Class ClsGeografia
    Public Sub FillcbxbyProvincias(cbx As ComboBox, p As pais)
        Llenar(cbx, p.Provincias)
    End Sub

    Public Sub FillcbxbyLocalidades(cbx As ComboBox, p As provincia)
        Llenar(cbx, p.Localidades)
    End Sub

    Private Sub Llenar(cbx As ComboBox, lista As Object)
        cbx.DisplayMember = "nombre"
        cbx.ValueMember = "id"
        cbx.DataSource = lista
    End Sub
End Class
