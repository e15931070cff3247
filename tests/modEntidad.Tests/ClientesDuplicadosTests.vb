Imports System.Reflection

Public Class ClientesDuplicadosTests
    Inherits ClientesPrueba

    ''' <summary>
    ''' OnLinkClicked is protected, so reflection calls it to raise LinkClicked for the first link,
    ''' just as a user click would.
    ''' </summary>
    Private Shared Sub Clic(link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>
    ''' Single throws if the id is missing or appears twice, so each lookup also checks that the
    ''' client appears only once in that grid.
    ''' </summary>
    Private Shared Function Fila(dgv As DataGridView, id As Integer) As DataGridViewRow
        Return dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) CType(r.DataBoundItem, cliente_duplicado).id = id)
    End Function

    ''' <summary>Picks the group whose first client is id; returns the ids of its clients.</summary>
    Private Shared Function Grupo(f As FrmClientesDuplicados, id As Integer) As List(Of Integer)
        ' The first visible cell is used because a hidden cell cannot be made current. Changing
        ' the current row of dgvRepetidos makes the form reload dgvClientes with that group, and
        ' the return value reads those rows.
        f.dgvRepetidos.CurrentCell = Fila(f.dgvRepetidos, id).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        Return f.dgvClientes.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, cliente_duplicado).id).ToList
    End Function

    Private Shared Function Grupos(f As FrmClientesDuplicados) As List(Of Integer)
        ' Each dgvRepetidos row stands for one group and is identified by that group's first
        ' client.
        Return f.dgvRepetidos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, cliente_duplicado).id).ToList
    End Function

    ''' <summary>Makes the cell of client id in that column the current one.</summary>
    Private Shared Sub Celda(f As FrmClientesDuplicados, id As Integer, col As DataGridViewColumn)
        ' This only moves the current cell and raises no CellClick; columns that react to a click
        ' need ClicCelda.
        f.dgvClientes.CurrentCell = Fila(f.dgvClientes, id).Cells(col.Index)
    End Sub

    Private Shared Sub ClicCelda(f As FrmClientesDuplicados, id As Integer, col As DataGridViewColumn)
        Celda(f, id, col)
        ' OnCellClick is protected, so it is invoked through reflection to raise CellClick for the
        ' cell just made current.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(f.dgvClientes, {New DataGridViewCellEventArgs(col.Index, f.dgvClientes.CurrentCell.RowIndex)})
    End Sub

    Private Shared Function Dni() As Long
        ' Masking the hash to 30 bits gives 0 to 1073741823. Mod binds tighter than +, so the
        ' result is 100000000 plus a value below 900000000, which is always nine digits. For
        ' example, a hash of 1000000000 gives 100000000, and the result is 200000000.
        Return 100000000L + CLng(Guid.NewGuid.GetHashCode And &H3FFFFFFF) Mod 900000000L
    End Function

    ''' <summary>Two clients of the same name; the second lives at "Calle B 1".</summary>
    Private Shared Function Pareja() As cliente()
        ' Both clients get nombre "Ana" from NuevoCliente and share the surname. Only b has a
        ' domicilio, so copying that field is visible.
        Dim ape = Unico("Dup")
        Dim a = NuevoCliente(ape), b = NuevoCliente(ape)
        Ejecutar("UPDATE entidad SET domicilio='Calle B 1' WHERE id=@p0", b.id)
        Return {a, b}
    End Function

    <Fact>
    Public Sub EncuentraDuplicadosPorNombreDniYCuil()
        Dim ape = Unico("Dup"), doc = Dni(), cuil = "20-" & doc & "-1"
        Dim n1 = NuevoCliente(ape), n2 = NuevoCliente(ape)
        ' Each pair shares just one criterion: n by name, d by DNI and c by CUIL, with every other
        ' surname unique.
        Dim d1 = NuevoCliente(Unico("D"), doc), d2 = NuevoCliente(Unico("D"), doc)
        Dim c1 = NuevoCliente(Unico("C")), c2 = NuevoCliente(Unico("C"))
        Ejecutar("UPDATE entidad SET cuil=@p0 WHERE id IN (@p1, @p2)", cuil, c1.id, c2.id)
        Using f As New FrmClientesDuplicados
            f.Show()
            Assert.Equal({n1.id, n2.id}, Grupo(f, n1.id))
            ' colAyN in the group grid shows the surname followed by the first name, while
            ' colCliApellido shows the surname alone.
            Assert.Equal((ape & " Ana", ape), (CStr(Fila(f.dgvRepetidos, n1.id).Cells(f.colAyN.Index).FormattedValue), CStr(f.dgvClientes.Rows(0).Cells(f.colCliApellido.Index).FormattedValue)))
            Assert.DoesNotContain(d1.id, Grupos(f))
            ' The links switch the grouping criterion, which is by name until one is clicked.
            Clic(f.lklPorDni)
            Assert.Equal({d1.id, d2.id}, Grupo(f, d1.id))
            Clic(f.lklPorCuil)
            Assert.Equal({c1.id, c2.id}, Grupo(f, c1.id))
        End Using
    End Sub

    <Fact>
    Public Sub GuardarPasaLasFilasDelReemplazadoAlPreferidoYLoDaDeBaja()
        Dim p = Pareja(), a = p(0), b = p(1)
        Dim suc = Ejecutar("INSERT INTO cliente_sucursal (cliente_id, nombre) VALUES (@p0, 'Depósito')", b.id)
        Dim cat = Ejecutar("INSERT INTO cliente_cliente_cat (cliente_id, cliente_categoria_id) VALUES (@p0, 1)", b.id)
        Dim cred = Ejecutar("INSERT INTO dato_crediticio (entidad_id) VALUES (@p0)", b.id)
        Dim tel = Ejecutar("INSERT INTO telefono (entidad_id, numero) VALUES (@p0, '4444')", b.id)
        Dim mai = Ejecutar("INSERT INTO mail (entidad_id, direccion, dominio) VALUES (@p0, 'b', 'example.com')", b.id)
        ' Rows are attached to b so the merge can be checked to move them to a. hija is linked to
        ' both clients, so the merge must leave a single a-to-hija relation and not two.
        Dim rel = Ejecutar("INSERT INTO relacion (entidad_id_Origen, entidad_id_Destino, relacion) VALUES (@p0, @p1, 'HIJO/A')", b.id, NuevoCliente(Unico("Hijo")).id)
        Dim hija = NuevoCliente(Unico("Hija")).id
        For Each id In {a.id, b.id}
            Ejecutar("INSERT INTO relacion (entidad_id_Origen, entidad_id_Destino, relacion) VALUES (@p0, @p1, 'HIJO/A')", id, hija)
        Next
        Dim cpte = Ejecutar("INSERT INTO comprobante (entidad_id) VALUES (@p0)", b.id)
        Using f As New FrmClientesDuplicados, r As New RespondeMensajes(DialogResult.Yes)
            f.Show()
            Grupo(f, a.id)
            ' The first press of btnModificar enters edit mode and the second saves. The button
            ' reads "Guardar" while editing and "Modificar" after a successful save.
            f.btnModificar.PerformClick()
            ClicCelda(f, a.id, f.colCliPreferido)
            ClicCelda(f, b.id, f.colCliReemplazar)
            ' Each pass makes b's cell current in one column, and btnUtilizarEste copies that
            ' value onto the preferred client.
            For Each col In {f.colCliDomicilio, f.colCliTelefonos, f.colCliMails, f.colCliVinculos}
                Celda(f, b.id, col)
                f.btnUtilizarEste.PerformClick()
            Next
            f.btnModificar.PerformClick()
            Assert.Equal("Modificar", f.btnModificar.Text)
            ' Once merged, the pair no longer forms a duplicate group.
            Assert.DoesNotContain(a.id, Grupos(f))
        End Using
        Assert.Equal("Calle B 1", Escalar("SELECT domicilio FROM entidad WHERE id=@p0", a.id))
        For Each x In {("cliente_sucursal", "cliente_id", suc), ("cliente_cliente_cat", "cliente_id", cat), ("dato_crediticio", "entidad_id", cred),
                       ("telefono", "entidad_id", tel), ("mail", "entidad_id", mai), ("relacion", "entidad_id_Origen", rel), ("comprobante", "entidad_id", cpte)}
            ' The table name is placed on both sides so that a failure message names the table
            ' whose row did not move to a.
            Assert.Equal(x.Item1 & " " & a.id, x.Item1 & " " & CInt(Escalar("SELECT " & x.Item2 & " FROM " & x.Item1 & " WHERE id=@p0", x.Item3)))
        Next
        Assert.Equal(1L, CLng(Escalar("SELECT COUNT(*) FROM relacion WHERE entidad_id_Origen=@p0 AND entidad_id_Destino=@p1", a.id, hija)))
        Assert.True(CBool(Escalar("SELECT baja FROM entidad WHERE id=@p0", b.id)))
        ' b must be both flagged in entidad and given a baja_cliente date other than 1900-01-01.
        Assert.NotEqual(New Date(1900, 1, 1), CDate(Escalar("SELECT baja_cliente FROM cliente WHERE entidad_id=@p0", b.id)))
        Assert.False(CBool(Escalar("SELECT baja FROM entidad WHERE id=@p0", a.id)))
    End Sub

    <Fact>
    Public Sub NoReemplazaAUnClienteConUsuarioActivoYNoTocaNada()
        Dim p = Pareja(), a = p(0), b = p(1)
        ' An active user on b must block the replacement.
        Ejecutar("INSERT INTO usuario (entidad_id, usuario, activo) VALUES (@p0, @p1, 1)", b.id, Unico("U"))
        Dim suc = Ejecutar("INSERT INTO cliente_sucursal (cliente_id, nombre) VALUES (@p0, 'Depósito')", b.id)
        Using f As New FrmClientesDuplicados, r As New RespondeMensajes(DialogResult.Yes)
            f.Show()
            Grupo(f, a.id)
            f.btnModificar.PerformClick()
            ClicCelda(f, a.id, f.colCliPreferido)
            ClicCelda(f, b.id, f.colCliReemplazar)
            f.btnModificar.PerformClick()
            Assert.Contains(r.Mensajes, Function(m) m.Contains("Usuario Activo"))
            ' The button still reads "Guardar", so the form stays in edit mode. The checks below
            ' confirm that nothing moved and b stayed active.
            Assert.Equal("Guardar", f.btnModificar.Text)
        End Using
        Assert.Equal(b.id, CInt(Escalar("SELECT cliente_id FROM cliente_sucursal WHERE id=@p0", suc)))
        Assert.False(CBool(Escalar("SELECT baja FROM entidad WHERE id=@p0", b.id)))
    End Sub

    <Fact>
    Public Sub ReestablecerVuelveALosDatosGuardados()
        Dim p = Pareja(), a = p(0), b = p(1)
        Using f As New FrmClientesDuplicados
            f.Show()
            Grupo(f, a.id)
            f.btnModificar.PerformClick()
            ClicCelda(f, a.id, f.colCliPreferido)
            Celda(f, b.id, f.colCliDomicilio)
            f.btnUtilizarEste.PerformClick()
            Assert.Equal("Calle B 1", CType(Fila(f.dgvClientes, a.id).DataBoundItem, cliente_duplicado).domicilio)
            ' This queues a Yes for the confirmation that the Reestablecer link asks for.
            Dialogos.Responder(DialogResult.Yes)
            Clic(f.lklReestablecer)
            ' Reloading restores a's stored domicilio, which Pareja left empty.
            Assert.Equal("", CType(Fila(f.dgvClientes, a.id).DataBoundItem, cliente_duplicado).domicilio)
        End Using
    End Sub

    <Fact>
    Public Sub DarDeBajaDesactivaUnCliente()
        Dim p = Pareja(), a = p(0), b = p(1)
        Using f As New FrmClientesDuplicados, r As New RespondeMensajes(DialogResult.Yes)
            f.Show()
            Grupo(f, a.id)
            f.btnModificar.PerformClick()
            ' Dar de baja acts on the client in the current row, which here is b.
            Celda(f, b.id, f.colCliApellido)
            f.btnDarDeBaja.PerformClick()
            Assert.DoesNotContain(a.id, Grupos(f))
        End Using
        Assert.True(CBool(Escalar("SELECT baja FROM entidad WHERE id=@p0", b.id)))
        Assert.False(CBool(Escalar("SELECT baja FROM entidad WHERE id=@p0", a.id)))
    End Sub
End Class
