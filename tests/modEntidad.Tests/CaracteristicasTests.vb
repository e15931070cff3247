Public Class CaracteristicasTests
    Private Shared Function Leer(sql As String, ParamArray valores() As Object) As Object
        Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, ClsVariablesSesion.Instancia.getConn)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Return cmd.ExecuteScalar
        End Using
    End Function

    Private Shared Sub Seleccionar(dgv As DataGridView, descripcion As String)
        ' First throws when no bound caracteristica has that description. Moving CurrentCell
        ' changes the current row, and the asserts that follow expect the form's fields to track
        ' that row.
        dgv.CurrentCell = dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, caracteristica).descripcion = descripcion).Cells(0)
    End Sub

    <Fact>
    Public Sub ClsCaracteristicaTipoCuentaAgregaRenombraYEliminaUnTipo()
        BaseDatos.Conectar()
        ' "T" plus 8 uppercase hex characters from a fresh GUID keeps this run's types apart from
        ' any others. lstCaracteristicaTipo is expected to list each type as prefix & "." & name.
        Dim cls As New ClsCaracteristicaTipo With {.PrefijoTipo = "T" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper}
        cls.CaracteristicaTipo = "COLORES"
        cls.Tipo_EstadoFila = "N"
        cls.PersistirCaracteristicaTipo()
        Assert.Equal({cls.PrefijoTipo & ".COLORES"}, cls.lstCaracteristicaTipo)
        ' The stored name is "COLORES" but the lookup uses "colores", so ExisteTipo is expected to
        ' ignore case.
        Assert.True(cls.ExisteTipo("colores"))
        Assert.Equal(0, cls.getCantCaracteristicasTipo(cls.PrefijoTipo & ".COLORES"))
        Dim c As New caracteristica With {.tipo = cls.PrefijoTipo & ".COLORES", .descripcion = "ROJO"}
        ' Inserting a characteristic straight under the type raises its count from 0 to 1, so the
        ' rename below can be seen to carry it along.
        c.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
        Assert.Equal(1, cls.getCantCaracteristicasTipo(cls.PrefijoTipo & ".COLORES"))

        ' On an update, CaracteristicaTipoAux holds the old name and CaracteristicaTipo the new
        ' one. A count of 1 under TONOS shows that the existing characteristic followed the
        ' rename.
        cls.CaracteristicaTipoAux = "COLORES"
        cls.CaracteristicaTipo = "TONOS"
        cls.Tipo_EstadoFila = "U"
        cls.PersistirCaracteristicaTipo()
        Assert.Equal({cls.PrefijoTipo & ".TONOS"}, cls.lstCaracteristicaTipo)
        Assert.Equal(1, cls.getCantCaracteristicasTipo(cls.PrefijoTipo & ".TONOS"))

        ' A delete names the type through CaracteristicaTipoAux. The COUNT over prefix & ".%"
        ' checks that its characteristics went with it.
        cls.CaracteristicaTipoAux = "TONOS"
        cls.Tipo_EstadoFila = "D"
        cls.PersistirCaracteristicaTipo()
        Assert.Empty(cls.lstCaracteristicaTipo)
        Assert.Equal(0L, CLng(Leer("SELECT COUNT(*) FROM caracteristica WHERE tipo LIKE @p0", cls.PrefijoTipo & ".%")))
    End Sub

    <Fact>
    Public Sub FrmCaracteristicaDeForm1AgregaModificaYEliminaConSusCampos()
        BaseDatos.Conectar()
        Dim desc = "PRUEBA " & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        ' Listing COLOR, IMAGEN and DETALLE is expected to show the detail column and the colour
        ' and image buttons, and to hide Seleccionar. RespondeMensajes answers Yes to every
        ' message, and Assert.Single at the end requires exactly one message over the whole flow.
        Using frm As New FrmCaracteristica(False, "COLOR,IMAGEN,DETALLE", "", "ESTADO ORDEN PENDIENTE", ""), r As New RespondeMensajes(DialogResult.Yes)
            frm.Show()
            Assert.True(frm.colDetalle.Visible AndAlso frm.btnColor.Visible AndAlso frm.btnImagen.Visible)
            Assert.False(frm.btnSeleccionar.Visible)
            Seleccionar(frm.dgvCaracteristicas, "DEMORADA")
            Assert.Equal("Falta mercadería", frm.txtDetalle.Text)
            Assert.Equal({"DEMORADA", "Falta mercadería"}, frm.dgvCaracteristicas.CurrentRow.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.FormattedValue))
            Assert.Equal(System.Drawing.Color.Red.ToArgb, frm.pnlColor.BackColor.ToArgb)

            frm.btnNuevo.PerformClick()
            ' Saving a new row with a blank description must stop at the ErrorProvider on
            ' txtDescripcion.
            frm.btnGuardar.PerformClick()
            Assert.Equal("Ingrese la descripción.", frm.ErrorProvider1.GetError(frm.txtDescripcion))
            frm.txtDescripcion.Text = desc
            frm.txtDetalle.Text = "Uno"
            frm.btnGuardar.PerformClick()
            ' Finding the row by type, description and detail together proves all three were
            ' written. Its id is reused for the edit and delete checks.
            Dim id = CInt(Leer("SELECT id FROM caracteristica WHERE tipo='ESTADO ORDEN PENDIENTE' AND descripcion=@p0 AND detalle='Uno'", desc))

            Seleccionar(frm.dgvCaracteristicas, desc)
            ' The new row is reselected so that Editar and Eliminar act on it.
            frm.btnEditar.PerformClick()
            frm.txtDetalle.Text = "Dos"
            frm.btnGuardar.PerformClick()
            Assert.Equal("Dos", Leer("SELECT detalle FROM caracteristica WHERE id=@p0", id))

            Seleccionar(frm.dgvCaracteristicas, desc)
            frm.btnEliminar.PerformClick()
            Assert.Equal(0L, CLng(Leer("SELECT COUNT(*) FROM caracteristica WHERE id=@p0", id)))
            Assert.Single(r.Mensajes)
        End Using
    End Sub

    <Fact>
    Public Sub FrmCaracteristicaDeFrmAsociadoDevuelveLasElegidasEnTag()
        BaseDatos.Conectar()
        ' This constructor opens the form for picking rather than editing, so the detail column
        ' stays hidden.
        Using frm As New FrmCaracteristica(ClsVariablesSesion.Instancia, True, "DIAGNOSTICO", True)
            frm.Show()
            Assert.False(frm.colDetalle.Visible)
            For Each fila As DataGridViewRow In frm.dgvCaracteristicas.Rows
                fila.Selected = {"CELIAQUIA", "HIPERTENSION"}.Contains(CType(fila.DataBoundItem, caracteristica).descripcion)
            Next
            frm.btnSeleccionar.PerformClick()
            ' Assert.Equal compares the sequences in order, so Tag must hold the chosen items in
            ' grid order.
            Assert.Equal({"CELIAQUIA", "HIPERTENSION"}, CType(frm.Tag, IEnumerable(Of caracteristica)).Select(Function(c) c.descripcion))
        End Using
    End Sub

    <Fact>
    Public Sub FrmCaracteristicasDinamMuestraUnaListaPorTipoConLaDeLaEntidad()
        BaseDatos.Conectar()
        Dim lista = entidad_caracteristica.FillListByEntidad(165169, ClsVariablesSesion.Instancia.getConn).Select(Function(x) x.Caracteristica).ToList
        Using frm As New FrmCaracteristicasDinam("CLIENTE_", lista, ClsVariablesSesion.Instancia)
            frm.Show()
            ' The form fills pnlTodo with a FlowLayoutPanel of SplitContainers, each showing a
            ' type name in Panel1 and its value in Panel2. ToDictionary throws if a type name
            ' repeats. The empty CANAL entry shows that a type the entity lacks still gets a row.
            Dim filas = CType(frm.pnlTodo.Controls(0), FlowLayoutPanel).Controls.Cast(Of SplitContainer).ToList
            Dim mostrado = filas.ToDictionary(Function(s) s.Panel1.Controls(0).Text, Function(s) s.Panel2.Controls(0).Text)
            Assert.Equal("COMERCIO", mostrado("RUBRO"))
            Assert.Equal("SUR", mostrado("ZONA"))
            Assert.Equal("", mostrado("CANAL"))
            ' Ids are sorted first, so the check ignores the order in which the form returns them.
            Assert.Equal({6, 10}, frm.getCaracteristicasSeleccionadas.Select(Function(c) c.id).OrderBy(Function(i) i))
        End Using
    End Sub
End Class
