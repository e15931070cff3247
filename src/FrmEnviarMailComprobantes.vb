' A dialog for choosing the mail addresses for sending vouchers. It returns the chosen mail
' objects in Tag with DialogResult OK. The constructor settles which entity owns the addresses and
' binds the recipient and sender lists. btnNuevoMail adds an address, created through FrmMail and
' flagged "N", to listCorreo. On confirm, that address can first be saved in its own transaction.
' Then the checked recipients and the enabled sender are appended to the same list.
Imports modEntities

Public Class FrmEnviarMailComprobantes

    Private listCorreo As New List(Of mail)
    Private entidadMail As entidad
    Public Sub New(ByVal listaDestinatario As List(Of mail), ByVal listaRemitente As List(Of mail), ByVal mailRemitentePorDefecto As mail)
        ' Passes IDCliente 0, so with no recipients the entity lookup is skipped and entidadMail
        ' stays a new, empty entidad.
        MyClass.New(listaDestinatario, listaRemitente, mailRemitentePorDefecto, 0)
    End Sub

    Public Sub New(ByVal listaDestinatario As List(Of mail), ByVal listaRemitente As List(Of mail), ByVal mailRemitentePorDefecto As mail, ByVal IDCliente As Integer)
        InitializeComponent()
        entidadMail = New entidad
        ' The entity comes from the first recipient if there is one. Otherwise it comes from a
        ' lookup by client id, where First requires the lookup to return at least one row.
        If listaDestinatario.Count > 0 Then
            entidadMail = listaDestinatario.First().Entidad
        ElseIf IDCliente > 0 Then
            'buscar el entidad al cual pertenece el mail
            Dim idsEntidades As New List(Of Integer)
            idsEntidades.Add(IDCliente)
            entidadMail = entidad.FillListByEntidadIds(idsEntidades, ClsVariablesSesion.Instancia.getConn).First
        End If

        'Cargar cliente
        With clbDestinatario
            .DataSource = listaDestinatario
            .ValueMember = "v_email"
            .DisplayMember = "v_email"
        End With

        With cbxRemitente
            .DataSource = listaRemitente
            .ValueMember = "id"
            .DisplayMember = "v_email"

            If mailRemitentePorDefecto IsNot Nothing Then
                ' This matches on id, because ValueMember is "id".
                .SelectedValue = mailRemitentePorDefecto.id
            Else
                .SelectedIndex = -1
            End If
        End With

    End Sub

    Private Sub FrmEnviarMailComprobantes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        btnNuevoMail.Image = My.Resources.Resources.add
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnConfirmar_Click(sender As Object, e As EventArgs) Handles btnConfirmar.Click
        ' ValidateChildren runs the child controls' validation, and a False result leaves the
        ' dialog open with nothing added.
        Dim resultadoValidacion As Boolean = Me.ValidateChildren
        If resultadoValidacion = True Then
            If chkGuardarMail.Checked Then
                If (Not Me.guardarNuevoMail()) Then
                    Exit Sub
                End If
            End If

            ' These are appended after any new address already in listCorreo, so the returned
            ' order is new addresses, then recipients, then sender.
            For Each item In clbDestinatario.CheckedItems
                Me.listCorreo.Add(item)
            Next

            ' The sender is only returned when ckCambiarRemitente has enabled the combo.
            If cbxRemitente.Enabled Then
                If cbxRemitente.SelectedIndex <> -1 Then
                    Me.listCorreo.Add(cbxRemitente.SelectedItem)
                End If
            End If

            Me.Tag = listCorreo
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Function guardarNuevoMail()
        Dim connAux = New ClsMain()
        Dim resultado As Boolean = False
        connAux.IniciarTrn()

        Try
            ' The last entry flagged "N" is the one shown; with none there is nothing to insert.
            Dim mailNuevo As mail = listCorreo.LastOrDefault(Function(x) x.EstadoFila = "N")
            If mailNuevo IsNot Nothing Then
                mailNuevo.InsertUpdate(connAux.getConn, connAux.gettrn)
            End If
            ' Commits and returns True even when no "N" entry exists, so confirm goes on.
            connAux.gettrn.Commit()
            resultado = True
        Catch ex As Exception
            connAux.gettrn.Rollback()
            MessageBox.Show("Ha ocurrido un Error al Guardar el nuevo mail." + vbNewLine + ex.Message,
                                "Error Guardar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        Return resultado
    End Function

    ''' <summary>
    ''' Both checkboxes land here, but only ckCambiarRemitente's state decides whether the sender
    ''' combo is enabled.
    ''' </summary>
    Private Sub ckCambiarRemitente_CheckedChanged(sender As Object, e As EventArgs) Handles ckCambiarRemitente.CheckedChanged, chkGuardarMail.CheckedChanged
        cbxRemitente.Enabled = ckCambiarRemitente.Checked
    End Sub

    Private Sub btnNuevoMail_Click(sender As Object, e As EventArgs) Handles btnNuevoMail.Click
        Dim FrmNuevoMail = New FrmMail(entidadMail, True)
        Dim nuevoMail = New mail
        If FrmNuevoMail.ShowDialog() = Windows.Forms.DialogResult.OK Then
            nuevoMail = FrmNuevoMail.Tag
            ' "N" is the flag guardarNuevoMail searches for, and the owner id comes from the
            ' entity resolved in the constructor.
            nuevoMail.EstadoFila = "N"
            nuevoMail.entidad_id = entidadMail.id
            Me.listCorreo.Add(nuevoMail)
            lblNuevoMail.Text = nuevoMail.v_email
            chkGuardarMail.Checked = True
        Else
            ' Unchecking stops the save on confirm, but addresses added by earlier clicks stay in
            ' listCorreo and are still returned.
            chkGuardarMail.Checked = False
            lblNuevoMail.Text = "Nuevo mail:"
        End If

    End Sub
End Class
