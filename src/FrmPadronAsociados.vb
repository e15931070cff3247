' Lets the user search a members' roll for a date range, review and adjust the grid, and export it
' or generate the intake and withdrawal files. A search fills the exporter's list, which is bound
' to the grid through a BindingSource. After every search, edit or removal, Controlar recolors
' cells and recounts the summary labels. File generation runs only when Controlar returns True. A
' menu action also fills in a code on each stored locality by matching names against codes read
' from JSON.
Imports modEntities
Imports modEstilos
Imports modEntidad.ClsExportarAsociados
Imports modFunciones
Imports modPermisos
Public Class FrmPadronAsociados
    ''' <summary>
    ''' Shared by all handlers: it holds the searched list in LstPadron and supplies the connection
    ''' and transaction used for locality updates.
    ''' </summary>
    Dim Cls As New ClsExportarAsociados
    Dim BsPadronAsociados As New BindingSource

    Public Sub New()
        InitializeComponent()
        ' Only the designer columns show, so Controlar can address IngresoDataGridView,
        ' EgresoDataGridView and ActualizacionDataGridView by index.
        dgvPadronAsociados.AutoGenerateColumns = False
    End Sub

    Private Sub FrmPadronAsociados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        ' The range defaults to the session's current date through the value UltimoDiaDelMes
        ' returns.
        dtpDesde.Value = ClsVariablesSesion.Instancia.FechaHoy
        dtpHasta.Value = Cls.UltimoDiaDelMes()
    End Sub

    Private Sub btnBuscarPadron_Click(sender As Object, e As EventArgs) Handles btnBuscarPadron.Click
        ' The three checkboxes pass along which kinds of movement the search should include; the
        ' result is read back from Cls.LstPadron.
        Cls.FillPadron(dtpDesde.Value, dtpHasta.Value, chkAltaSocios.Checked, chkBajaSocios.Checked, chkModificacion.Checked)
        BsPadronAsociados.DataSource = New SortList(Of cliente)(Cls.LstPadron)
        dgvPadronAsociados.DataSource = BsPadronAsociados
        ' Runs before the empty-result message, so the labels reset to zero counts even when
        ' nothing is found.
        Controlar()
        If Cls.LstPadron.Count = 0 Then
            MessageBox.Show("No se encontraron registros para los criterios de búsqueda seleccionados.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnExportarExcel_Click(sender As Object, e As EventArgs) Handles btnExportarExcel.Click
        FuncUtiles.DataGridView2Excel(dgvPadronAsociados)
    End Sub

    Private Sub btnArchAltas_Click(sender As Object, e As EventArgs) Handles btnArchAltas.Click
        If Controlar() Then
            ' Generation is blocked when Controlar reports a problem; the numeric control's value
            ' is passed through unchanged.
            Cls.getArchivoAltaAsociadosVersionNueva(NUDCantidadSocios.Value)
        Else
            MessageBox.Show("Hay Asociados con incontingencias, verificar antes de generar el archivo", "Atencion", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub btnArchBajas_Click(sender As Object, e As EventArgs) Handles btnArchBajas.Click
        If Controlar() Then
            Cls.getArchivoBajaAsociadosVersionNueva(NUDCantidadSocios.Value)
        Else
            MessageBox.Show("Hay Asociados con incontingencias, verificar antes de generar el archivo", "Atencion", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub btnModificarDatos_Click(sender As Object, e As EventArgs) Handles btnModificarDatos.Click
        If dgvPadronAsociados.CurrentRow IsNot Nothing AndAlso dgvPadronAsociados.CurrentRow.DataBoundItem IsNot Nothing Then
            Dim frm As New Form
            ' The selected bound member goes to FrmAsociado together with the session, and the
            ' form is opened through the permissions loader.
            frm = ClsPermisos.loadForm(New FrmAsociado(dgvPadronAsociados.CurrentRow.DataBoundItem, ClsVariablesSesion.Instancia), True)
            If frm.ShowDialog = DialogResult.OK Then
                ' On OK the grid re-reads its items so edits show, and the counts and colors are
                ' recalculated.
                BsPadronAsociados.ResetBindings(False)
                Controlar()
            End If
        End If
    End Sub
    Private Sub btnEliminarDatos_Click(sender As Object, e As EventArgs) Handles btnEliminarDatos.Click
        If dgvPadronAsociados.SelectedRows.Count = 0 Then
            MessageBox.Show("Debe seleccionar al menos un asociado para quitar.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            If MessageBox.Show($"¿Está seguro que desea quitar los {dgvPadronAsociados.SelectedRows.Count} asociados seleccionados de la lista?", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Only rows with a bound item are removed, and only from the grid's list; the
                ' stored records are untouched.
                For Each row As DataGridViewRow In dgvPadronAsociados.SelectedRows
                    If row.DataBoundItem IsNot Nothing Then
                        BsPadronAsociados.Remove(row.DataBoundItem)
                    End If
                Next
                BsPadronAsociados.ResetBindings(False)
                Controlar()
            End If
        End If
    End Sub

    Private Function Controlar() As Boolean
        ' The result starts True, and the summary labels are rebuilt from scratch on every call.
        Controlar = True
        Dim cantActivs As Integer = 0
        Dim cantAdherents As Integer = 0
        Dim cantOtroCat As Integer = 0
        Dim cantAltas As Integer = 0
        Dim cantBajas As Integer = 0
        Dim cantModificaciones As Integer = 0
        Dim cantErrores As Integer = 0

        For Each row As DataGridViewRow In dgvPadronAsociados.Rows
            Dim socio As cliente = row.DataBoundItem
            'formateo color de la celda segun la fecha de alta, baja o actualizacion
            If socio.fecha_alta >= dtpDesde.Value Then
                cantAltas += 1
                dgvPadronAsociados.Item(IngresoDataGridView.Index, row.Index).Style.BackColor = Color.Green
            ElseIf socio.fecha_baja >= dtpDesde.Value Then
                cantBajas += 1
                dgvPadronAsociados.Item(EgresoDataGridView.Index, row.Index).Style.BackColor = Color.Green
            ElseIf socio.update_at >= dtpDesde.Value Then
                cantModificaciones += 1
                dgvPadronAsociados.Item(ActualizacionDataGridView.Index, row.Index).Style.BackColor = Color.Green
            End If

            'Controlo en que categoria esta el socio,
            If socio.lst_ClienteClienteCat.Any Then
                ' Only the first category is checked. A member with no categories counts as
                ' Activo.
                Select Case socio.lst_ClienteClienteCat.First.Cliente_categoria.categoria.ToUpper
                    Case "ACTIVO" : cantActivs += 1
                    Case "ADHERENTE" : cantAdherents += 1
                    Case Else
                        cantOtroCat += 1
                End Select
            Else
                cantActivs += 1
            End If

            socio = Nothing
        Next
        ' For example, 3 Activos, 1 Adherente and 2 others produce "3 Activos - 1 Adherentes - 2
        ' Otros". The Otros part is added only when that count is above zero.
        lblCantxCat.Text = cantActivs & " Activos - " & cantAdherents & " Adherentes"
        If cantOtroCat > 0 Then
            lblCantxCat.Text &= " - " & cantOtroCat & " Otros"
        End If
        lblErrores.Text = cantErrores & " Errores encontrados"
        lblAltasBajasModif.Text = cantAltas & " Altas " & cantBajas & " Bajas " & cantModificaciones & " Modificaciones"
        If cantErrores > 0 Then
            lblErrores.ForeColor = Color.Red
        Else
            lblErrores.ForeColor = Color.Green
        End If
    End Function

    Private Sub ActCodigosLocInaesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActCodigosLocInaesToolStripMenuItem.Click
        Dim lst As New List(Of CodigoLocalidadInaes)
        lst = Cls.LeerCodigosDesdeJson()
        Dim lstLoc As New List(Of localidad)

        lstLoc = localidad.FillList(Cls.getConn)
        Dim lstActualizados As New List(Of localidad)

        Dim frm As New Form
        Dim pb As New ProgressBar
        Dim lbl As New Label
        frm = FuncUtiles.FormularioProgreso(pb, lbl)
        pb.Maximum = lstLoc.Count
        frm.Show()

        For Each aro In lstLoc
            Dim actualizado As Boolean = False
            ' The match ignores case and surrounding spaces in both the locality name and its
            ' province's name.
            Dim lstCod As List(Of CodigoLocalidadInaes) = lst.FindAll(Function(x) x.localidad_nombre.Trim.ToUpper = aro.nombre.Trim.ToUpper AndAlso x.provincia_nombre.Trim.ToUpper = aro.Provincia.nombre.Trim.ToUpper).ToList
            If lst.Any Then
                ' A code is assigned only when exactly one entry matches. No match, several
                ' matches or an empty code list all fall through to the placeholder below.
                If lstCod.Count = 1 Then
                    lstActualizados.Add(aro)
                    aro.vCodLocInaesAdic = lstCod.First.codigo
                    aro.Update(Cls.getConn, Cls.gettrn)
                    actualizado = True
                End If
            End If
            'sino encontro emparejar, hay que poner un codigo dummy
            If Not actualizado Then
                aro.vCodLocInaesAdic = "H"
                aro.Update(Cls.getConn, Cls.gettrn)
            End If
            ' DoEvents keeps the progress form repainting while the loop runs on the UI thread.
            pb.Value += 1
            lbl.Text = "Actualizando codigo de localidades: " & pb.Value & " de " & pb.Maximum
            Application.DoEvents()
        Next
        frm.Close()
        ' Only single-match updates are counted here, so localities given the placeholder are left
        ' out of the message.
        If lstActualizados.Any Then
            MessageBox.Show($"Se actualizaron {lstActualizados.Count} codigos de localidades", "Atencion", MessageBoxButtons.OK)
        End If
    End Sub
End Class
