Imports System.ComponentModel

''' <summary>
''' The tests share the session connection that BaseDatos.Conectar sets up and check seeded data, so
''' they depend on the test database's fixed contents.
''' </summary>
Public Class FundacionTests
    <Fact>
    Public Sub ConectarCargaSucursalUsuarioYEmpresa()
        BaseDatos.Conectar()
        With ClsVariablesSesion.Instancia
            ' Sucursal has to be filled before Empresa, because the company is looked up by the
            ' branch's empresa_id.
            .Sucursal.FillBysucursal(CInt(Global.modEntidad.My.MySettings.Default.SucId), .getConn)
            .Usuario.FillByUsuario(CInt(Global.modEntidad.My.MySettings.Default.UsuId), .getConn)
            .Empresa.FillByempresa(.Sucursal.empresa_id, .getConn)
            Assert.Equal("Casa Central", .Sucursal.nombre)
            Assert.Equal(330, .Usuario.entidad_id)
            Assert.Equal("Administrador", .Usuario.apellido)
            Assert.Equal("Empresa Demo S.A.", .Empresa.razonsocial)
        End With
    End Sub

    Public Class Fila
        Public Property Nombre As String
    End Class

    <Fact>
    Public Sub SortableBindingListOrdenaLaGrillaSinDistinguirMayusculasYConVaciosPrimero()
        Dim lista As New SortableBindingList(Of Fila)(New List(Of Fila) From {
            New Fila With {.Nombre = "beta"}, New Fila With {.Nombre = Nothing}, New Fila With {.Nombre = "Alfa"}})
        Dim reinicios = 0
        ' Only Reset notifications are counted. The assertion at the end expects one per Sort
        ' call, two in all, so each sort must be reported as a whole-list reset.
        AddHandler lista.ListChanged, Sub(s, e) If e.ListChangedType = ListChangedType.Reset Then reinicios += 1
        Using grilla As New DataGridView With {.DataSource = lista}, frm As New Form
            frm.Controls.Add(grilla)
            frm.Show()
            grilla.Sort(grilla.Columns("Nombre"), ListSortDirection.Ascending)
            ' The grid sorts the bound list itself, so lista's own order changes and not just the
            ' rows shown. The Nothing name comes first when ascending.
            Assert.Equal({Nothing, "Alfa", "beta"}, lista.Select(Function(f) f.Nombre))
            Assert.Equal("Alfa", grilla.Rows(1).Cells("Nombre").Value)
            grilla.Sort(grilla.Columns("Nombre"), ListSortDirection.Descending)
            Assert.Equal({"beta", "Alfa", Nothing}, lista.Select(Function(f) f.Nombre))
            Assert.Equal(2, reinicios)
        End Using
    End Sub
End Class
