''' <summary>
''' Exercises the main form. Connecting with default values fills the session singleton and enables
''' the button group, while a non-numeric user id leaves the group disabled. Each button must open
''' its own screen, and toolbar search boxes must keep their widths. Widths are collected while
''' walking each form's controls breadth first, so the expected list depends on both the order of
''' the forms and that walk.
''' </summary>
Public Class Form1Tests
    <Fact>
    Public Sub ConectarConLosValoresPorDefectoHabilitaLosBotonesYDesconectarLosApaga()
        Using frm As New Form1
            frm.Show()
            frm.btnConnect.PerformClick()
            Assert.True(frm.GroupBox1.Enabled)
            With ClsVariablesSesion.Instancia
                ' One tuple comparison checks branch, user and company together, so a failure
                ' prints all three values.
                Assert.Equal(("Casa Central", 330, "Empresa Demo S.A."), (.Sucursal.nombre, .Usuario.entidad_id, .Empresa.razonsocial))
            End With
            frm.btnDisconnect.PerformClick()
            Assert.False(frm.GroupBox1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub UnUsuarioNoNumericoMuestraElErrorYDejaLosBotonesApagados()
        Try
            Using frm As New Form1, r As New RespondeMensajes(DialogResult.OK)
                frm.Show()
                frm.txtUsuarioId.Text = "admin"
                frm.btnConnect.PerformClick()
                Assert.False(frm.GroupBox1.Enabled)
                ' Single requires exactly one message box during the failed connect.
                Assert.StartsWith(": No se pudo abrir la conexion", r.Mensajes.Single)
            End Using
        Finally
            ' Runs even when an assertion throws, so other tests start from the default settings.
            Global.modEntidad.My.MySettings.Default.Reset()
        End Try
    End Sub

    <Fact>
    Public Sub CadaBotonAbreSuPantalla()
        Using frm As New Form1
            frm.Show()
            frm.btnConnect.PerformClick()
            Dim botones As New Dictionary(Of Button, Type) From {
                {frm.Button1, GetType(DlgEntidad)}, {frm.Button2, GetType(FrmPersona)}, {frm.Button3, GetType(DlgCategoriaProveedor)},
                {frm.Button4, GetType(DlgClienteOld)}, {frm.btnProveedor, GetType(FrmProveedor)},
                {frm.btnProveedorCaegoria, GetType(FrmProveedorCategoria)}, {frm.Button5, GetType(FrmClienteCategoria)},
                {frm.Button7, GetType(FrmUsuario)}, {frm.Button8, GetType(FrmAsociado)}, {frm.Button9, GetType(DlgProveedor)},
                {frm.Button10, GetType(FrmEmpresa)}, {frm.Button11, GetType(FrmSucursal)}, {frm.Button12, GetType(FrmProfesion)},
                {frm.Button13, GetType(FrmOcupacion)}, {frm.Button14, GetType(FrmHobbie)}, {frm.btnClienteUsuario, GetType(FrmClienteUsuario)},
                {frm.btnClienteSucursal, GetType(FrmClienteSucursal)}, {frm.Button16, GetType(FrmCaracteristica)},
                {frm.btnCaracteristicasDinam, GetType(FrmCaracteristicasDinam)}, {frm.Button17, GetType(FrmClienteSucursal)},
                {frm.Button18, GetType(DlgUsuarios)}}
            ' Keys are buttons, but values may repeat: two buttons open FrmClienteSucursal.
            For Each b In botones
                b.Key.PerformClick()
                ' Single fails when the form is not open, or when an earlier form of the same type
                ' is still open. For that reason each form is disposed at the end of its pass.
                Dim abierta = Application.OpenForms.Cast(Of Form).Single(Function(f) f.GetType Is b.Value)
                Assert.True(abierta.Visible, b.Key.Text)
                abierta.Dispose()
            Next

            ' FrmCliente opens modally, on client 5448.
            Dim cliente As String = Nothing
            ' Registered before Button6 is clicked. It records the title and closes the form so
            ' that the click can return.
            Dialogos.AlAbrir(Of FrmCliente)(Sub(f)
                                                cliente = f.Text
                                                f.Close()
                                            End Sub)
            frm.Button6.PerformClick()
            Assert.Equal("Cliente: Gomez Maria", cliente)
        End Using
    End Sub

    ''' <summary>The toolbar search boxes of each screen that has one, opened as its caller opens it: each box shows at its
    ''' designed width, and the toolbar's next item starts after it.</summary>
    <Fact>
    Public Sub LasCajasDeBusquedaDeLasBarrasTienenSuAncho()
        BaseDatos.Conectar()
        Dim s = ClsVariablesSesion.Instancia, anchos As New List(Of Integer)
        For Each frm As Form In {New DlgCliente, New DlgClienteOld, New DlgFuente, New DlgProducto(False), New DlgProveedor, New DlgProveedor_Garsania,
                                 New DlgUsuarios(s), New FrmFuente, New FrmHobbie(s), New FrmOcupacion(s), New FrmProfesion(s)}
            Using frm
                frm.Show()
                ' Breadth-first walk from the form, so ToolStrips nested inside containers are
                ' found too.
                Dim controles As New Queue(Of Control)({frm})
                While controles.Count > 0
                    Dim c = controles.Dequeue()
                    For Each h As Control In c.Controls
                        controles.Enqueue(h)
                    Next
                    If Not TypeOf c Is ToolStrip Then Continue While
                    ' Only visible items on the main strip count, and items moved to the overflow
                    ' are left out. Show is needed so that Visible and Bounds reflect the laid-out
                    ' form.
                    Dim items = CType(c, ToolStrip).Items.Cast(Of ToolStripItem).Where(Function(i) i.Visible AndAlso i.Placement = ToolStripItemPlacement.Main).ToList
                    For Each caja In items.OfType(Of ToolStripTextBox)
                        anchos.Add(caja.Control.Width)
                        ' The item after a box must start at or past the box's right edge. The
                        ' form name and box name identify any failure.
                        If caja IsNot items.Last Then Assert.True(items(items.IndexOf(caja) + 1).Bounds.Left >= caja.Control.Bounds.Right, frm.Name & "." & caja.Name)
                    Next
                End While
            End Using
        Next
        ' Fifteen widths for eleven forms, in the order of the array and, within each form, of the
        ' breadth-first walk.
        Assert.Equal({200, 200, 116, 200, 80, 100, 200, 100, 200, 100, 250, 233, 200, 200, 200}, anchos)
    End Sub
End Class
