''' <summary>
''' FrmFuente is opened as DlgFuente opens it, DlgFuente as FrmAsociado does. Each test first stores a source of
''' its own: under Mono a FrmFuente search that replaces an empty list throws from the grid's
''' SelectionChanged (Mono raises it while clearing the rows), so the lists searched are never empty.
''' </summary>
Public Class FuentesTests
    Private Shared Function Prefijo(texto As String) As String
        Return texto & " " & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
    End Function

    Private Shared Sub Guardar(nombre As String)
        Call New fuente With {.nombre = nombre, .tipo = "EVENTO"}.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
        ClsEnumerados.Instancia.lstFuente = Nothing
    End Sub

    Private Shared Function Fuentes() As List(Of fuente)
        Return fuente.FillList(ClsVariablesSesion.Instancia.getConn)
    End Function

    ''' <summary>Each row of the grid can be read whole: its text stands out from the row's back colour, and each column
    ''' that fits its cells is as wide as its text.</summary>
    Friend Shared Sub SeLeeEntera(g As DataGridView)
        For Each r As DataGridViewRow In g.Rows
            For Each c As DataGridViewCell In r.Cells
                Dim s = c.InheritedStyle
                Assert.True(Math.Abs(s.ForeColor.GetBrightness - s.BackColor.GetBrightness) > 0.5, $"row {r.Index}: {s.ForeColor} on {s.BackColor}")
                If c.Visible AndAlso c.OwningColumn.InheritedAutoSizeMode.ToString.Contains("Cells") Then
                    Assert.True(c.OwningColumn.Width >= TextRenderer.MeasureText(CStr(c.FormattedValue), s.Font).Width, $"{c.OwningColumn.Name} cuts ""{c.FormattedValue}""")
                End If
            Next
        Next
    End Sub

    <Fact>
    Public Sub FrmFuenteAgregaYModificaUnaFuente()
        BaseDatos.Conectar()
        Dim p = Prefijo("FUENTE")
        Guardar(p & " BASE")
        Using f As New FrmFuente(ClsVariablesSesion.Instancia)
            f.Show()
            f.AgregarToolStripButton.PerformClick()
            f.NombreTextBox.Text = p & " NUEVA"
            f.TipoComboBox.Text = "EVENTO"
            f.chkFecha.Checked = True
            f.dtpFecha.Value = New Date(2021, 6, 1)
            f.GuardarToolStripButton.PerformClick()
            Dim fila = Fuentes().Single(Function(x) x.nombre = p & " NUEVA")
            Assert.Equal("EVENTO", fila.tipo)
            Assert.Equal(New Date(2021, 6, 1), fila.fecha)
            Assert.False(f.Panel2.Enabled)

            f.NombreToolStripTextBox.Text = p
            f.BuscarToolStripButton.PerformClick()
            Dim g = f.FuenteDataGridView
            g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.DataBoundItem IsNot Nothing AndAlso CType(r.DataBoundItem, fuente).id = fila.id).Cells("nombreDataGridView")
            Assert.Equal(p & " NUEVA", g.CurrentCell.FormattedValue)
            f.ModificarToolStripButton.PerformClick()
            f.NombreTextBox.Text = p & " OTRA"
            f.TipoComboBox.Text = "ENTIDAD"
            f.chkFecha.Checked = False
            f.GuardarToolStripButton.PerformClick()
            Dim cambiada = Fuentes().Single(Function(x) x.id = fila.id)
            Assert.Equal(p & " OTRA", cambiada.nombre)
            Assert.Equal("ENTIDAD", cambiada.tipo)
            Assert.Equal(New Date(1900, 1, 1), cambiada.fecha)
            Assert.Equal(p & " BASE", Fuentes().Single(Function(x) x.nombre.StartsWith(p) AndAlso x.id <> fila.id).nombre)
        End Using
    End Sub

    <Fact>
    Public Sub DlgFuenteBuscaYDevuelveLasFuentesElegidas()
        BaseDatos.Conectar()
        Dim p = Prefijo("ORIGEN")
        Guardar(p & " FERIA")
        Guardar(p & " RADIO")
        Using dlg As New DlgFuente
            dlg.Show()
            dlg.txtNombre.Text = p.ToLower
            dlg.TSBBuscar.PerformClick()
            Assert.Equal({p & " FERIA", p & " RADIO"}, dlg.dgvFuente.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("nombreDataGridView").FormattedValue)).OrderBy(Function(x) x))
            SeLeeEntera(dlg.dgvFuente)
            dlg.dgvFuente.SelectAll()
            dlg.btnAceptar.PerformClick()
            Assert.Equal(DialogResult.OK, dlg.DialogResult)
            Dim elegidas = Assert.IsType(Of List(Of fuente))(dlg.Tag)
            Assert.Equal({p & " FERIA", p & " RADIO"}, elegidas.Select(Function(x) x.nombre).OrderBy(Function(x) x))
        End Using
    End Sub
End Class
