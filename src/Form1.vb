' Keeps connection settings between runs and opens the program's entity forms. The constructor
' copies saved settings into the text boxes. The connect button saves the current values and
' copies them into shared members of ClsVariablesSesion. It then loads the session's Sucursal,
' Usuario and Empresa through Instancia.getConn and enables GroupBox1 only when all three loads
' succeed. Most other buttons open a form non-modally, passing the shared session instance.
' Several of them first fill a cliente or usuario by a fixed id through getConn, so they need a
' successful connect beforehand.
Imports modEntities

Class Form1
    Public Sub New()

        ' La llamada a InitializeComponent es obligatoria para el diseñador.
        InitializeComponent()
        With My.Settings

            txtHost.Text = .host
            txtDB.Text = .db
            txtUsr.Text = .user
            txtPass.Text = .pass
            'puede retirarse
            If .SucId <> "" Then nudSuc.Value = .SucId
            If .UsuId <> "" Then txtUsuarioId.Text = .UsuId
        End With
    End Sub

    Private Sub btnConnect_Click(sender As Object, e As EventArgs) Handles btnConnect.Click
        Try
            ' Settings are saved before any database call, so the typed values persist even when
            ' the fills below fail.
            With My.Settings

                .host = txtHost.Text
                .db = txtDB.Text
                .user = txtUsr.Text
                .pass = txtPass.Text
                'puede quitarse
                .UsuId = txtUsuarioId.Text
                .SucId = CStr(nudSuc.Value)
                .Save()

                ' The four connection values are copied to shared members before the first
                ' Instancia.getConn call below.
                modEntities.ClsVariablesSesion.DbDomain = .host
                modEntities.ClsVariablesSesion.Db = .db
                modEntities.ClsVariablesSesion.DbUser = .user
                modEntities.ClsVariablesSesion.DbPass = .pass

            End With


            ' The order matters. Empresa is filled from Sucursal.empresa_id, so Sucursal must be
            ' filled first. CInt on txtUsuarioId.Text throws for empty or non-numeric text. That
            ' exception and any failed fill end in the Catch message, and GroupBox1 keeps its
            ' current state.
            modEntities.ClsVariablesSesion.Instancia.Sucursal.FillBysucursal(CInt(nudSuc.Value), modEntities.ClsVariablesSesion.Instancia.getConn)
            modEntities.ClsVariablesSesion.Instancia.Usuario.FillByUsuario(CInt(txtUsuarioId.Text), modEntities.ClsVariablesSesion.Instancia.getConn)
            modEntities.ClsVariablesSesion.Instancia.Empresa.FillByempresa(modEntities.ClsVariablesSesion.Instancia.Sucursal.empresa_id, modEntities.ClsVariablesSesion.Instancia.getConn)

            ' This line is reached only when all three fills finish without an exception.
            GroupBox1.Enabled = True
        Catch ex As Exception
            MessageBox.Show("No se pudo abrir la conexion " & ex.Message)
        End Try
    End Sub

    Private Sub btnDisconnect_Click(sender As Object, e As EventArgs) Handles btnDisconnect.Click
        ' The Close call is not wrapped in a Try, so any exception from getConn or Close reaches
        ' the caller of the event.
        modEntities.ClsVariablesSesion.Instancia.getConn.Close()
        GroupBox1.Enabled = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim obj As New DlgEntidad("Todos")
        obj.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim obj As New FrmPersona
        obj.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim obj As New DlgCategoriaProveedor
        obj.Show()
    End Sub

    Private Sub btnCategoriasClientes_Click(sender As Object, e As EventArgs) Handles btnCategoriasClientes.Click

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim obj As New DlgClienteOld
        obj.Show()
    End Sub

    Private Sub btnProveedor_Click(sender As Object, e As EventArgs) Handles btnProveedor.Click
        Dim obj As New FrmProveedor(modEntities.ClsVariablesSesion.Instancia)
        obj.Show()
    End Sub

    Private Sub btnProveedorCaegoria_Click(sender As Object, e As EventArgs) Handles btnProveedorCaegoria.Click
        Dim obj As New FrmProveedorCategoria
        obj.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim entidad As New cliente
        ' The cliente is loaded by the fixed id 5448. This form is the only one shown modally, so
        ' the handler waits until it closes.
        entidad.FillBycliente(5448, modEntities.ClsVariablesSesion.Instancia.getConn)
        Dim objN As New FrmCliente(entidad, modEntities.ClsVariablesSesion.Instancia)
        objN.MdiParent = Nothing
        objN.ShowDialog()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim entidad As New usuario

        ' The usuario is loaded by the fixed id 330 before the form is built around it.
        entidad.FillByUsuario(330, modEntities.ClsVariablesSesion.Instancia.getConn)
        Dim objN As New FrmUsuario(entidad, modEntities.ClsVariablesSesion.Instancia)
        objN.Show()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim entidad As New cliente
        ' The cliente with id 2 is loaded and passed to FrmAsociado, the same way as the other
        ' cliente-based forms.
        entidad.FillBycliente(2, modEntities.ClsVariablesSesion.Instancia.getConn)
        Dim objN As New FrmAsociado(entidad, modEntities.ClsVariablesSesion.Instancia)
        objN.Show()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim obj As New DlgProveedor
        obj.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim obj As New FrmClienteCategoria(modEntities.ClsVariablesSesion.Instancia)
        obj.Show()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim obj As New FrmEmpresa(modEntities.ClsVariablesSesion.Instancia)
        obj.Show()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim obj As New FrmSucursal(modEntities.ClsVariablesSesion.Instancia)
        obj.Show()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim obj As New FrmProfesion(modEntities.ClsVariablesSesion.Instancia)
        obj.Show()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim obj As New FrmOcupacion(modEntities.ClsVariablesSesion.Instancia)
        obj.Show()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Dim obj As New FrmHobbie(modEntities.ClsVariablesSesion.Instancia)
        obj.Show()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click

    End Sub


    Private Sub btnClienteUsuario_Click(sender As Object, e As EventArgs) Handles btnClienteUsuario.Click
        Dim entidad As New cliente
        ' The cliente is loaded by the fixed id 31049 for FrmClienteUsuario.
        entidad.FillBycliente(31049, modEntities.ClsVariablesSesion.Instancia.getConn)
        Dim obj As New FrmClienteUsuario(entidad, modEntities.ClsVariablesSesion.Instancia)
        obj.Show()
    End Sub

    Private Sub btnClienteSucursal_Click(sender As Object, e As EventArgs) Handles btnClienteSucursal.Click
        Dim entidad As New cliente
        entidad.FillBycliente(2530, modEntities.ClsVariablesSesion.Instancia.getConn)
        ' Only the first entry of lst_Cliente_sucursal for cliente 2530 is passed. First throws
        ' when that list is empty.
        Dim obj As New FrmClienteSucursal(modEntities.ClsVariablesSesion.Instancia, entidad.lst_Cliente_sucursal.First)
        obj.Show()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' FrmCaracteristica receives fixed literal arguments and no session instance.
        Dim frm As New FrmCaracteristica(False, "COLOR,IMAGEN,DETALLE", "", "ESTADO ORDEN PENDIENTE", "")
        frm.Show()
    End Sub

    Private Sub btnCaracteristicasDinam_Click(sender As Object, e As EventArgs) Handles btnCaracteristicasDinam.Click
        ' Each entidad_caracteristica for entity 165169 is projected to its Caracteristica, giving
        ' FrmCaracteristicasDinam a plain caracteristica list.
        Dim listaEntidadCaract As List(Of entidad_caracteristica) = entidad_caracteristica.FillListByEntidad(165169, modEntities.ClsVariablesSesion.Instancia.getConn)
        Dim listaCaract As List(Of caracteristica) = listaEntidadCaract.Select(Function(x) x.Caracteristica).ToList

        Dim obj As New FrmCaracteristicasDinam("CLIENTE_", listaCaract, modEntities.ClsVariablesSesion.Instancia)
        obj.Show()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click

        Dim entidad As New cliente
        entidad.FillBycliente(190, modEntities.ClsVariablesSesion.Instancia.getConn)
        ' This repeats btnClienteSucursal_Click with cliente 190, so the same First rule applies.
        Dim obj As New FrmClienteSucursal(modEntities.ClsVariablesSesion.Instancia, entidad.lst_Cliente_sucursal.First)
        obj.Show()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        ' DlgUsuarios receives the shared session instance, like the other session-based forms.
        Dim frm As New DlgUsuarios(modEntities.ClsVariablesSesion.Instancia)
        frm.Show()
    End Sub
End Class
