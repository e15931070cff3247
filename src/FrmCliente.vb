Imports modEstilos

''' <summary>
''' The client card: the client's person data, phones, mails and branches. Guardar saves them through
''' ClsCliente and returns the client in Tag. FrmClienteUsuario inherits it and saves on its own (Heredado).
''' </summary>
Public Class FrmCliente

    Protected Friend Cls As New ClsCliente
    ''' <summary>Set by an inheriting form that saves on its own; Guardar here then does nothing.</summary>
    Protected Heredado As Boolean
    ''' <summary>True once the name typed for a new client matched a person on file whose data were taken.</summary>
    Protected existeEntidad As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(cli As cliente, VariableSesion As ClsVariablesSesion)
        InitializeComponent()
        ClsVariablesSesion.Instancia = VariableSesion
        Cls.Cliente = cli
    End Sub

    Private Sub FrmCliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        CbxTipoDoc.DataSource = ClsEnumerados.Instancia.lst_Tipo_Doc
        Cls.CargarCliente(Me)
        ' The grids are bound once their sources hold their lists, so that edits in them reach the rows.
        dgvTelefonos.AutoGenerateColumns = False
        dgvTelefonos.DataSource = bgsTelefonos
        lbxMail.DisplayMember = "v_email"
        lbxMail.DataSource = bgsEmail
        dgvSucursales.AutoGenerateColumns = False
        dgvSucursales.DataSource = bgsSucursales
        Text = If(Cls.Cliente.id > 0, "Cliente: " & Cls.Cliente.AyN, "Nuevo cliente")
    End Sub

    Friend Sub MostrarListas()
        bgsTelefonos.DataSource = Cls.Cliente.lst_Telefono.Where(Function(t) t.EstadoFila <> "D").ToList
        bgsEmail.DataSource = Cls.Cliente.lstMail.Where(Function(m) m.EstadoFila <> "D").ToList
        bgsSucursales.DataSource = Cls.Cliente.lst_Cliente_sucursal.Where(Function(s) s.EstadoFila <> "D").ToList
    End Sub

    ' A person already on file with the name typed for a new client may become the client.
    Private Sub txtNombre_LostFocus(sender As Object, e As EventArgs) Handles txtNombre.LostFocus
        If Cls.Cliente.id <> 0 OrElse txtApellido.Text.Trim = "" OrElse txtNombre.Text.Trim = "" Then Exit Sub
        Dim conn = ClsVariablesSesion.Instancia.getConn
        Dim iguales = entidad.FillListByFilter(conn, txtApellido.Text.Trim, txtNombre.Text.Trim, 0, "", "TODOS", False, "").
            Where(Function(x) String.Equals(x.apellido, txtApellido.Text.Trim, StringComparison.OrdinalIgnoreCase) AndAlso
                              String.Equals(x.nombre, txtNombre.Text.Trim, StringComparison.OrdinalIgnoreCase)).ToList
        If iguales.Count = 0 OrElse Not New ClsEntidades().MostrarMensaje(iguales, "") Then Exit Sub
        Dim cli As New cliente
        cli.FillBycliente(iguales(0).id, conn)
        If cli.entidad_id = 0 Then cli.FillByentidad(iguales(0).id, conn)
        Cls.Cliente = cli
        existeEntidad = True
        Cls.CargarCliente(Me)
    End Sub

    Private Sub txtApellido_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtApellido.Validating
        If txtApellido.Text.Trim = "" Then
            ErrorProvider1.SetError(txtApellido, "Indique el apellido")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtApellido, Nothing)
        End If
    End Sub

    Private Sub btnAddTel_Click(sender As Object, e As EventArgs) Handles btnAddTel.Click
        Dim Dlg As New FrmTelefono
        If Dlg.ShowDialog = DialogResult.OK Then
            Dim tel As telefono = Dlg.Tag
            tel.EstadoFila = "N"
            Cls.Cliente.lst_Telefono.Add(tel)
            MostrarListas()
        End If
    End Sub

    Private Sub btnEditTel_Click(sender As Object, e As EventArgs) Handles btnEditTel.Click
        Dim tel As telefono = bgsTelefonos.Current
        If tel Is Nothing Then Exit Sub
        Dim Dlg As New FrmTelefono With {.ObjTelefono = tel}
        If Dlg.ShowDialog = DialogResult.OK Then
            If tel.id > 0 Then tel.EstadoFila = "U"
            MostrarListas()
        End If
    End Sub

    Private Sub btnRemTel_Click(sender As Object, e As EventArgs) Handles btnRemTel.Click
        Dim tel As telefono = bgsTelefonos.Current
        If tel Is Nothing Then Exit Sub
        If tel.id > 0 Then tel.EstadoFila = "D" Else Cls.Cliente.lst_Telefono.Remove(tel)
        MostrarListas()
    End Sub

    Private Sub btnAddMail_Click(sender As Object, e As EventArgs) Handles btnAddMail.Click
        Dim Frm As New FrmMail
        If Frm.ShowDialog = DialogResult.OK Then
            Cls.Cliente.lstMail.Add(Frm.Tag)
            MostrarListas()
        End If
    End Sub

    Private Sub btnRemMail_Click(sender As Object, e As EventArgs) Handles btnRemMail.Click
        Dim m As mail = bgsEmail.Current
        If m Is Nothing Then Exit Sub
        If m.id > 0 Then m.EstadoFila = "D" Else Cls.Cliente.lstMail.Remove(m)
        MostrarListas()
    End Sub

    ' A new branch gets a row in the grid, where its name and address are typed.
    Private Sub btnAddSucursal_Click(sender As Object, e As EventArgs) Handles btnAddSucursal.Click
        Cls.Cliente.lst_Cliente_sucursal.Add(New cliente_sucursal With {.cliente_id = Cls.Cliente.id})
        MostrarListas()
        bgsSucursales.MoveLast()
    End Sub

    Private Sub btnRemSucursal_Click(sender As Object, e As EventArgs) Handles btnRemSucursal.Click
        Dim cs As cliente_sucursal = bgsSucursales.Current
        If cs Is Nothing Then Exit Sub
        If cs.id > 0 Then cs.EstadoFila = "D" Else Cls.Cliente.lst_Cliente_sucursal.Remove(cs)
        MostrarListas()
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If Heredado OrElse Not ValidateChildren() Then Exit Sub
        Cls.SetCliente(Me)
        If Cls.SaveCliente Then
            Tag = Cls.Cliente
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
