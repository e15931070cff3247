Imports modEstilos

''' <summary>Edits a branch of a client (name, address, zone) and saves it; returns it in Tag.</summary>
Public Class FrmClienteSucursal

    Private ReadOnly Cls As New ClsCliente

    Public Sub New(VariableSesion As ClsVariablesSesion, cs As cliente_sucursal)
        InitializeComponent()
        ' This replaces the shared session instance that Load and PersistirClienteSucursal read.
        ClsVariablesSesion.Instancia = VariableSesion
        Cls.ClienteSucursal = cs
    End Sub

    Private Sub FrmClienteSucursal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        With cbxZona
            ' The members are set before DataSource, so the list shows names and SelectedValue
            ' holds the zone id.
            .DisplayMember = "nombre"
            .ValueMember = "id"
            .DataSource = ClsEnumerados.Instancia.lstZona
        End With
        With Cls.ClienteSucursal
            txtNombre.Text = .nombre
            txtDireccion.Text = .direccion
            cbxZona.SelectedValue = .zona_id
            Text = "Sucursal del cliente: " & .nombre
        End With
    End Sub

    Private Sub txtNombre_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtNombre.Validating
        If txtNombre.Text.Trim = "" Then
            ErrorProvider1.SetError(txtNombre, "Indique el nombre de la sucursal")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtNombre, Nothing)
        End If
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If Not ValidateChildren() Then Exit Sub
        With Cls.ClienteSucursal
            .nombre = txtNombre.Text.Trim
            .direccion = txtDireccion.Text.Trim
            ' With no zone selected, SelectedValue is Nothing and the branch gets zone 0.
            .zona_id = If(cbxZona.SelectedValue, 0)
            ' A branch with an id is marked for update; one without is marked as new.
            .EstadoFila = If(.id > 0, "U", "N")
        End With
        ' The form closes only when the branch was saved; otherwise it stays open for another try.
        If Cls.PersistirClienteSucursal() Then
            Tag = Cls.ClienteSucursal
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
