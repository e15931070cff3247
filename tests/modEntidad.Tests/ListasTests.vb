''' <summary>FrmProfesion, FrmOcupacion and FrmHobbie, opened as Form1 opens them.</summary>
Public Class ListasTests
    ''' <summary>
    ''' Appends the first eight hex digits of a new GUID in upper case, so names from different runs
    ''' don't collide. "PROF" gives a 13-character name: 4 letters, a space and 8 digits.
    ''' </summary>
    Private Shared Function Unico(prefijo As String) As String
        Return prefijo & " " & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
    End Function

    ''' <summary>
    ''' Reads the named column of every grid row as text, in display order, so a result can be
    ''' compared with an exact array.
    ''' </summary>
    Private Shared Function Nombres(grid As DataGridView, columna As String) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(columna).Value)).ToList
    End Function

    <Fact>
    Public Sub ProfesionAltaVaciaRechazadaModificacionBusquedaYBaja()
        BaseDatos.Conectar()
        Dim nombre = Unico("PROF"), otro = Unico("PROF")
        Using f As New FrmProfesion(ClsVariablesSesion.Instancia)
            f.Show()
            ' Saving straight after Nuevo with an empty name must be rejected. The form shows the
            ' message on the text box and keeps Guardar enabled, so it stays in edit mode.
            f.btnNuevo.PerformClick()
            f.btnGuardar.PerformClick()
            Assert.Equal("Ingrese profesión.", f.ErrorProvider1.GetError(f.txtProfesion))
            Assert.True(f.btnGuardar.Enabled)

            f.txtProfesion.Text = nombre
            f.dtpDiaCelebracion.Value = New Date(2020, 3, 8)
            f.btnGuardar.PerformClick()
            ' Single both finds the new row and proves that exactly one row with that name was
            ' inserted.
            Dim fila = profesion.FillList(ClsVariablesSesion.Instancia.getConn).Single(Function(x) x.profesion = nombre)
            Assert.Equal(New Date(2020, 3, 8), fila.fecha_celebracion)

            f.txtbuscar.Text = nombre
            f.btnBuscar.PerformClick()
            ' The unique suffix means no other row can match, so an exact one-element result shows
            ' that the search filters by the typed text.
            Assert.Equal({nombre}, Nombres(f.gridProfesion, "profesionDataGridView"))

            ' Editar acts on the selected row, so the row is selected first. The id comparison
            ' below shows that the edit updated that row instead of inserting a new one.
            f.gridProfesion.Rows(0).Selected = True
            f.btnEditar.PerformClick()
            f.txtProfesion.Text = otro
            f.btnGuardar.PerformClick()
            Dim lista = profesion.FillList(ClsVariablesSesion.Instancia.getConn)
            Assert.Equal(fila.id, lista.Single(Function(x) x.profesion = otro).id)
            Assert.DoesNotContain(lista, Function(x) x.profesion = nombre)

            f.txtbuscar.Text = otro
            f.btnBuscar.PerformClick()
            f.gridProfesion.Rows(0).Selected = True
            ' Yes is set in advance as the answer to the question btnEliminar asks, so the delete
            ' goes ahead without waiting for a user.
            Dialogos.Responder(DialogResult.Yes)
            f.btnEliminar.PerformClick()
            ' Searching again with the same text must now return no rows, and the database must no
            ' longer hold the id.
            f.btnBuscar.PerformClick()
            Assert.Equal(0, f.gridProfesion.RowCount)
            Assert.DoesNotContain(profesion.FillList(ClsVariablesSesion.Instancia.getConn), Function(x) x.id = fila.id)
        End Using
    End Sub

    <Fact>
    Public Sub OcupacionAltaVaciaRechazadaModificacionBusquedaYBaja()
        BaseDatos.Conectar()
        Dim nombre = Unico("OCUP"), otro = Unico("OCUP")
        Using f As New FrmOcupacion(ClsVariablesSesion.Instancia)
            f.Show()
            f.btnNuevo.PerformClick()
            f.btnGuardar.PerformClick()
            Assert.Equal("Ingrese ocupación.", f.ErrorProvider1.GetError(f.txtOcupacion))
            Assert.True(f.btnGuardar.Enabled)

            f.txtOcupacion.Text = nombre
            f.dtpDiaCelebracion.Value = New Date(2020, 4, 27)
            f.btnGuardar.PerformClick()
            Dim fila = ocupacion.FillList(ClsVariablesSesion.Instancia.getConn).Single(Function(x) x.ocupacion = nombre)
            Assert.Equal(New Date(2020, 4, 27), fila.fecha_celebracion)

            f.txtbuscar.Text = nombre
            f.btnBuscar.PerformClick()
            Assert.Equal({nombre}, Nombres(f.gridOcupacion, "ocupacionDataGridView"))

            f.gridOcupacion.Rows(0).Selected = True
            f.btnEditar.PerformClick()
            f.txtOcupacion.Text = otro
            f.btnGuardar.PerformClick()
            Dim lista = ocupacion.FillList(ClsVariablesSesion.Instancia.getConn)
            Assert.Equal(fila.id, lista.Single(Function(x) x.ocupacion = otro).id)
            Assert.DoesNotContain(lista, Function(x) x.ocupacion = nombre)

            f.txtbuscar.Text = otro
            f.btnBuscar.PerformClick()
            f.gridOcupacion.Rows(0).Selected = True
            Dialogos.Responder(DialogResult.Yes)
            f.btnEliminar.PerformClick()
            f.btnBuscar.PerformClick()
            Assert.Equal(0, f.gridOcupacion.RowCount)
            Assert.DoesNotContain(ocupacion.FillList(ClsVariablesSesion.Instancia.getConn), Function(x) x.id = fila.id)
        End Using
    End Sub

    <Fact>
    Public Sub HobbieAltaVaciaRechazadaModificacionBusquedaYBaja()
        BaseDatos.Conectar()
        Dim nombre = Unico("HOBBIE"), otro = Unico("HOBBIE")
        Using f As New FrmHobbie(ClsVariablesSesion.Instancia)
            f.Show()
            f.btnNuevo.PerformClick()
            f.btnGuardar.PerformClick()
            Assert.Equal("Ingrese Hobbie.", f.ErrorProvider1.GetError(f.txtHobbie))
            Assert.True(f.btnGuardar.Enabled)

            f.txtHobbie.Text = nombre
            f.dtpDiaCelebracion.Value = New Date(2020, 5, 15)
            f.btnGuardar.PerformClick()
            Dim fila = hobbie.FillList(ClsVariablesSesion.Instancia.getConn).Single(Function(x) x.nombre = nombre)
            Assert.Equal(New Date(2020, 5, 15), fila.fecha_celebracion)
            ' The hobby grid's name column is called "profesionDataGridView". The new name must
            ' already be listed after saving, before any search.
            Assert.Contains(nombre, Nombres(f.dgvHobbie, "profesionDataGridView"))

            f.txtbuscar.Text = nombre
            f.btnBuscar.PerformClick()
            Assert.Equal({nombre}, Nombres(f.dgvHobbie, "profesionDataGridView"))

            f.dgvHobbie.Rows(0).Selected = True
            f.btnEditar.PerformClick()
            f.txtHobbie.Text = otro
            f.btnGuardar.PerformClick()
            Dim lista = hobbie.FillList(ClsVariablesSesion.Instancia.getConn)
            Assert.Equal(fila.id, lista.Single(Function(x) x.nombre = otro).id)
            Assert.DoesNotContain(lista, Function(x) x.nombre = nombre)

            f.dgvHobbie.Rows(0).Selected = True
            ' Two answers are given in order: Yes for the confirmation, then OK for the further
            ' message the hobby delete shows.
            ResponderEnOrden(DialogResult.Yes, DialogResult.OK)
            f.btnEliminar.PerformClick()
            ' With the filter cleared the search lists every hobby, so the check only requires
            ' that the deleted name is absent.
            f.txtbuscar.Text = ""
            f.btnBuscar.PerformClick()
            Assert.DoesNotContain(otro, Nombres(f.dgvHobbie, "profesionDataGridView"))
            Assert.DoesNotContain(hobbie.FillList(ClsVariablesSesion.Instancia.getConn), Function(x) x.id = fila.id)
        End Using
    End Sub
End Class
