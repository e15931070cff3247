''' <summary>
''' Drives the branch screens end to end against the live MySQL connection held by the session, the
''' way a user would, by clicking buttons and filling boxes. Then it reads the tables back through
''' parameterized scalar queries to check what was saved. Each test clears or replaces the cached
''' branch lists in ClsEnumerados before opening a form. Each test builds its own rows with a random
''' suffix so runs do not collide, and deletes those rows at the end.
''' </summary>
Public Class SucursalesTests
    Private Shared Function Leer(sql As String, ParamArray valores() As Object) As Object
        Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, ClsVariablesSesion.Instancia.getConn)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Return cmd.ExecuteScalar
        End Using
    End Function

    ''' <summary>
    ''' Inserts a branch with number 90 and company, entity and locality 1. Its id is what the later
    ''' queries and deletes use.
    ''' </summary>
    Private Shared Function NuevaSucursal(nombre As String) As sucursal
        Dim s As New sucursal With {.nro = 90, .nombre = nombre, .empresa_id = 1, .entidad_id = 1, .localidad_id = 1}
        s.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
        Return s
    End Function

    Private Shared Sub Seleccionar(dgv As DataGridView, nombre As String)
        ' First throws if no bound row has that name, so a branch missing from the grid fails the
        ' test here.
        Dim fila = dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, sucursal).nombre = nombre)
        ' Setting CurrentCell to a hidden column throws in WinForms, so the first visible column
        ' is chosen.
        dgv.CurrentCell = fila.Cells(dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index)
    End Sub

    <Fact>
    Public Sub AltaYModificacionGuardanLaSucursalConSusAdicionales()
        BaseDatos.Conectar()
        ' Eight hex characters of a new GUID keep the name unique, so the WHERE nombre queries
        ' below find only this row.
        Dim nombre = "SUC ALTA " & Guid.NewGuid.ToString("N").Substring(0, 8)
        ClsEnumerados.Instancia.lst_SucursalActivas = Nothing
        Using frm As New FrmSucursal(ClsVariablesSesion.Instancia)
            frm.Show()
            frm.btnNuevo.PerformClick()
            ' A non-numeric number must be refused with the error on the number box before
            ' anything is saved.
            frm.txtNroSuc.Text = "siete"
            frm.txtNombre.Text = nombre
            frm.btnGuardar.PerformClick()
            Assert.Equal("Ingrese número de sucursal.", frm.ErrorProvider1.GetError(frm.txtNroSuc))
            frm.txtNroSuc.Text = "7"
            frm.txtNombre.Text = nombre
            frm.txtDir.Text = "Calle 7"
            frm.txtPrefijo.Text = "S7"
            frm.cbxEmpresa.SelectedValue = 1
            frm.cbxLocalidad.SelectedValue = 2
            Dim persona As New entidad With {.apellido = nombre}
            persona.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
            ' Registers actions to run on the DlgEntidad that btnBuscarEnt opens: search by the
            ' new person's surname, then accept.
            Dialogos.AlAbrir(Of DlgEntidad)(Sub(d)
                                                d.txtApellido.Text = nombre
                                                d.btnBuscar.PerformClick()
                                                d.btnAceptar.PerformClick()
                                            End Sub)
            frm.btnBuscarEnt.PerformClick()
            Assert.Equal(persona.AyN, frm.lblEntidad.Text)
            frm.btnGuardar.PerformClick()
            ' A row matches only if every typed value, the chosen entity and active=1 were stored.
            Dim id = CInt(Leer("SELECT id FROM sucursal WHERE nombre=@p0 AND nro=7 AND direccion='Calle 7' AND localidad_id=2 AND empresa_id=1 AND activa=1 AND entidad_id=@p1", nombre, persona.id))
            Assert.Equal("S7", Leer("SELECT valor FROM sucursal_adicional WHERE sucursal_id=@p0 AND clave='prefijo'", id))
            Assert.True(frm.dgvSucursal.Enabled)

            Seleccionar(frm.dgvSucursal, nombre)
            Assert.Equal("S7", frm.txtPrefijo.Text)
            frm.btnEditar.PerformClick()
            frm.txtNombre.Text = nombre & " M"
            frm.txtPrefijo.Text = "S8"
            frm.btnGuardar.PerformClick()
            Assert.Equal(nombre & " M", Leer("SELECT nombre FROM sucursal WHERE id=@p0", id))
            ' GROUP_CONCAT would return "S7,S8" if editing added a second prefijo row instead of
            ' updating the first, so only "S8" proves an update.
            Assert.Equal("S8", Leer("SELECT GROUP_CONCAT(valor) FROM sucursal_adicional WHERE sucursal_id=@p0 AND clave='prefijo'", id))
            ' Child rows go first, then the branch they point to.
            Leer("DELETE FROM sucursal_adicional WHERE sucursal_id=@p0", id)
            Leer("DELETE FROM sucursal WHERE id=@p0", id)
        End Using
    End Sub

    <Fact>
    Public Sub DarDeBajaReactivarYEliminar()
        BaseDatos.Conectar()
        Dim s = NuevaSucursal("0SUC BAJA " & Guid.NewGuid.ToString("N").Substring(0, 8))
        ClsEnumerados.Instancia.lst_SucursalActivas = Nothing
        ClsEnumerados.Instancia.lst_Sucursal = Nothing
        ' RespondeMensajes answers every message box with Yes and keeps their texts in order in
        ' Mensajes.
        Using frm As New FrmSucursal(ClsVariablesSesion.Instancia), r As New RespondeMensajes(DialogResult.Yes)
            frm.Show()
            Seleccionar(frm.dgvSucursal, s.nombre)
            frm.btnBaja.PerformClick()
            Assert.False(CBool(Leer("SELECT activa FROM sucursal WHERE id=@p0", s.id)))

            ' Showing removed branches turns the low button into "Reactivar", so the same click
            ' reactivates.
            frm.chkEliminados.Checked = True
            Assert.Equal("Reactivar", frm.btnBaja.Text)
            Seleccionar(frm.dgvSucursal, s.nombre)
            frm.btnBaja.PerformClick()
            Assert.True(CBool(Leer("SELECT activa FROM sucursal WHERE id=@p0", s.id)))

            frm.chkEliminados.Checked = False
            Seleccionar(frm.dgvSucursal, s.nombre)
            frm.btnEliminar.PerformClick()
            Assert.Equal(0, CInt(Leer("SELECT COUNT(*) FROM sucursal WHERE id=@p0", s.id)))
            Assert.DoesNotContain(frm.dgvSucursal.Rows.Cast(Of DataGridViewRow), Function(f) CType(f.DataBoundItem, sucursal).id = s.id)
            ' Each of the three actions yields a confirmation followed by a success notice, six
            ' texts in all.
            Assert.Equal({"Atencion: ¿Esta seguro que desea dar de baja en la Sucursal " & s.nombre & "?", "Sucursal: la operación se realizó con exito.",
                          "Atencion: ¿Esta seguro que desea Reactivar la Sucursal " & s.nombre & "?", "Sucursal: la operación se realizó con exito.",
                          "Atencion: ¿Esta seguro que desea eliminar la Sucursal " & s.nombre & "?", "Sucursal: la operación se realizó con exito."}, r.Mensajes)
        End Using
    End Sub

    <Fact>
    Public Sub NoDaDeBajaLaUltimaSucursalActiva()
        BaseDatos.Conectar()
        Dim s = NuevaSucursal("0SUC UNICA " & Guid.NewGuid.ToString("N").Substring(0, 8))
        ' With the cached active list holding only this branch, the form must refuse the low and
        ' leave the row active.
        ClsEnumerados.Instancia.lst_SucursalActivas = New List(Of sucursal) From {s}
        Using frm As New FrmSucursal(ClsVariablesSesion.Instancia), r As New RespondeMensajes(DialogResult.Yes)
            frm.Show()
            frm.btnBaja.PerformClick()
            Assert.Equal({"Sucursal: Debe existir al menos una sucursal activa, no se puede continuar."}, r.Mensajes)
            Assert.True(CBool(Leer("SELECT activa FROM sucursal WHERE id=@p0", s.id)))
        End Using
        ' Clears the cached list so later tests do not see this one-item list.
        ClsEnumerados.Instancia.lst_SucursalActivas = Nothing
        Leer("DELETE FROM sucursal WHERE id=@p0", s.id)
    End Sub

    <Fact>
    Public Sub DlgSucursalFiltraExcluyeYDevuelveLaSucursalOLaLista()
        BaseDatos.Conectar()
        Dim marca = "QZ" & Guid.NewGuid.ToString("N").Substring(0, 6)
        ' Created in the order B, A, C, so suc(0) is B and suc(1) is A.
        Dim suc = {"B", "A", "C"}.Select(Function(x) NuevaSucursal(marca & " " & x)).ToList
        ClsEnumerados.Instancia.lst_Sucursal = Nothing
        Using dlg As New DlgSucursal(False, Nothing)
            dlg.Show()
            ' The lowercase filter must still match the uppercase marker.
            dlg.tbxBuscar.Text = marca.ToLower
            ' The grid lists the three branches sorted by name, A B C, whatever their insertion
            ' order.
            Assert.Equal({marca & " A", marca & " B", marca & " C"}, dlg.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, sucursal).nombre))
            ' Row 1 is "B" after sorting, which is suc(0).
            dlg.dgv.CurrentCell = dlg.dgv.Rows(1).Cells(0)
            dlg.btnSeleccionar.PerformClick()
            Assert.Equal(suc(0).id, CType(dlg.Tag, sucursal).id)
        End Using
        ' Multi-select mode with suc(1), "A", excluded, so only B and C can come back.
        Using dlg As New DlgSucursal(True, New List(Of sucursal) From {New sucursal With {.id = suc(1).id}})
            dlg.Show()
            dlg.tbxBuscar.Text = marca
            dlg.dgv.SelectAll()
            dlg.btnSeleccionar.PerformClick()
            ' The ids are sorted because the order of selected rows is not fixed.
            Assert.Equal({suc(0).id, suc(2).id}, CType(dlg.Tag, List(Of sucursal)).Select(Function(x) x.id).OrderBy(Function(x) x))
        End Using
        For Each s In suc
            Leer("DELETE FROM sucursal WHERE id=@p0", s.id)
        Next
        ClsEnumerados.Instancia.lst_Sucursal = Nothing
    End Sub
End Class
