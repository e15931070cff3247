''' <summary>
''' Drives DlgEntidad against the database through its buttons. Each test connects and creates
''' people whose surname carries a random suffix, so a search by surname finds only them. It then
''' searches, accepts, and reads the chosen entidad back from the dialog's Tag. Showing the dialog
''' before typing and clicking lets its handlers run as they would for a user. The nested FrmPersona
''' is answered by a handler that is registered before the click that opens it.
''' </summary>
Public Class DlgEntidadTests
    Private Shared Function NuevaPersona(apellido As String) As entidad
        ' Connects first because Insert uses the session's connection. The entidad returned
        ' carries the id that the assertions compare with.
        BaseDatos.Conectar()
        Dim e As New entidad With {.apellido = apellido, .nombre = "Ana", .nro_documento = 30111222}
        e.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
        Return e
    End Function

    <Fact>
    Public Sub BuscaYDevuelveLaPersonaElegida()
        Dim apellido = "Busqueda" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim persona = NuevaPersona(apellido)
        Using dlg As New DlgEntidad("Todos")
            dlg.Show()
            dlg.txtApellido.Text = apellido
            dlg.btnBuscar.PerformClick()
            ' Only one person can have this random surname, so a count of 1 shows the search
            ' filtered by surname.
            Assert.Equal(1, dlg.dgvEntidades.Rows.Count)
            dlg.btnAceptar.PerformClick()
            Assert.Equal(DialogResult.OK, dlg.DialogResult)
            Assert.Equal(persona.id, CType(dlg.Tag, entidad).id)
        End Using
    End Sub

    <Fact>
    Public Sub UnaBusquedaSinResultadosNoDejaAceptar()
        BaseDatos.Conectar()
        Using dlg As New DlgEntidad("Todos")
            dlg.Show()
            dlg.txtApellido.Text = "NoExiste" & Guid.NewGuid.ToString("N")
            dlg.btnBuscar.PerformClick()
            Assert.Equal(0, dlg.dgvEntidades.Rows.Count)
            Assert.False(dlg.btnAceptar.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LasPersonasExcluidasNoAparecenEnLaBusqueda()
        Dim apellido = "Excluida" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim excluida = NuevaPersona(apellido)
        Dim otra = NuevaPersona(apellido)
        ' Both people share the surname, so only the exclusion list can keep excluida out. The
        ' grid must list otra's id alone.
        Using dlg As New DlgEntidad(New List(Of entidad) From {excluida}, True)
            dlg.Show()
            dlg.txtApellido.Text = apellido
            dlg.btnBuscar.PerformClick()
            Assert.Equal({otra.id}, dlg.dgvEntidades.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, entidad).id))
        End Using
    End Sub
    <Fact>
    Public Sub NuevaPersonaSeCreaEnFrmPersonaYQuedaElegida()
        BaseDatos.Conectar()
        Dim apellido = "Nueva" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Using dlg As New DlgEntidad("Todos")
            dlg.Show()
            ' Registered before btnNuevo is clicked. It runs when FrmPersona opens and saves a
            ' person with the new surname, which the dialog must then hold as its choice.
            Dialogos.AlAbrir(Of FrmPersona)(Sub(f)
                                                f.txtApellido.Text = apellido
                                                f.BtnGuardar.PerformClick()
                                            End Sub)
            dlg.btnNuevo.PerformClick()
            dlg.btnAceptar.PerformClick()
            Assert.Equal(apellido, CType(dlg.Tag, entidad).apellido)
            ' Single shows that the dialog saved one person, not two.
            Assert.Single(entidad.FillListByFilter(ClsVariablesSesion.Instancia.getConn, apellido, "", 0UI, "", "TODOS", False, ""))
        End Using
    End Sub
End Class
