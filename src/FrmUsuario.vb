Imports System.ComponentModel
Imports modEntities
Imports modEstilos
Imports modFunciones

Public Class FrmUsuario : Inherits Form
    ''' <summary>
    ''' Constructor for a new user: it stores the passed session as the shared
    ''' ClsVariablesSesion.Instancia, which Load reads for style, icon and default province, and
    ''' marks the user held by Cls with EstadoFila "N".
    ''' </summary>
    Public Sub New(ByVal VariableSesion As ClsVariablesSesion)

        ' This call is required by the designer.
        InitializeComponent()

        'Inyeccion de Dependencia de Constructor
        modEntities.ClsVariablesSesion.Instancia = VariableSesion

        'Doy de alta al objeto
        Cls.Usuario.EstadoFila = "N"

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Constructor for an existing user: Cls works on the passed object itself, so edits made
    ''' through the form change that object, and it is marked with EstadoFila_usuario "U".
    ''' </summary>
    Public Sub New(ByVal Usuario As modEntities.usuario, ByVal VariableSesion As ClsVariablesSesion)

        ' This call is required by the designer.
        InitializeComponent()
        Cls.Usuario = Usuario
        Cls.Usuario.entidad_id = Usuario.entidad_id
        Cls.Usuario.EstadoFila_usuario = "U"

        'Inyeccion de Dependencia de Constructor
        modEntities.ClsVariablesSesion.Instancia = VariableSesion

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    '======================================================================
    Dim cumpleRecordar As Boolean = True
    ''' <summary>
    ''' Cls holds the user being edited and the transaction used by the save handler; every handler
    ''' in the form reads or changes this one instance.
    ''' </summary>
    Dim Cls As New ClsUsuario()
    Dim clsGeo As New modGeografia.ClsGeografia
    ''' <summary>
    ''' These binding sources stay bound to their controls for the form's life; handlers swap their
    ''' DataSource and call ResetBindings to redraw after the lists change.
    ''' </summary>
    Public bgsSucursales As New BindingSource, bgsTelefonos As New BindingSource, bgsEmail As New BindingSource
    Private Sub FrmUsuario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The icon is built from the picture bytes of the session's branch (Sucursal.pic_icon).
        Call ClsEstilo.AplicarEstilo(Me, modEntities.ClsVariablesSesion.Instancia)
        Me.Icon = FuncUtiles.Bytes2Icon(modEntities.ClsVariablesSesion.Instancia.Sucursal.pic_icon)

        With Cbxpais
            .DisplayMember = "nombre"
            .ValueMember = "id"
            ' DisplayMember and ValueMember are set before DataSource because assigning DataSource
            ' raises SelectedIndexChanged, and the country handler needs SelectedValue to already
            ' return the id when it fills the provinces.
            .DataSource = modEntities.ClsEnumerados.Instancia.Paises
        End With

        'Seteo los combos
        Me.CbxSexo.DataSource = modEntities.ClsEnumerados.Instancia.lst_Sexo
        Me.CbxTipoDoc.DataSource = modEntities.ClsEnumerados.Instancia.lst_Tipo_Doc
        Me.CbxEstadoCivil.DataSource = modEntities.ClsEnumerados.Instancia.lst_Estado_Civil
        ' Preselects the session branch's province; this works only if the country handler has
        ' already filled CbxProvincia, and the selection then fires the province handler, which
        ' fills the localities.
        Me.CbxProvincia.SelectedValue = modEntities.ClsVariablesSesion.Instancia.Sucursal.Localidad.provincia_id

        'Seteo la lista de e-mails
        With Me.lbxMail
            .DisplayMember = "v_email"
            .ValueMember = "id"
        End With

        'Seteo la lista de telefonos
        bgsTelefonos.DataSource = GetType(modEntities.telefono)
        Me.dgvTelefonos.DataSource = bgsTelefonos

        'Seteo la lista de Email
        Me.lbxMail.DataSource = bgsEmail

        ' The user is loaded into the controls before the title is chosen, so entidad_id reflects
        ' either the constructor's object or an empty new one.
        Cls.CargarUsuarioEnForm(Me)
        If Cls.Usuario.entidad_id > 0 Then
            Me.Text = "Modificar datos del Usuario " & Cls.Usuario.AyN
            ' Resetting the key is offered only for users that already exist (entidad_id > 0).
            btnSetearClave.Enabled = True
        Else
            Me.Text = "Nuevo Usuario"
        End If

        ' The branch tree is built after loading so the check marks reflect the user's
        ' lst_UsuarioSucursal.
        ArmarArbolUsuarioSucursal()
        Me.txtApellido.Focus()
    End Sub

    Sub ArmarArbolUsuarioSucursal()
        Me.trvSucursal.Nodes.Clear()
        ' One node per branch returned by get_lst_SucursalConLogin; a node is checked when the
        ' user already has a UsuarioSucursal with that branch id, and its Tag keeps the branch
        ' object for when the tree is passed to CargarSucursales on save.
        For Each s As modEntities.sucursal In modEntities.ClsEnumerados.Instancia.get_lst_SucursalConLogin(False, False, False)
            Dim tn As New TreeNode
            Me.trvSucursal.Nodes.Add(tn)

            Dim ayu = New modEntities.sucursal

            ayu = s
            tn.Checked = IIf(Cls.Usuario.lst_UsuarioSucursal.Find(Function(c) c.sucursal_id = ayu.id) IsNot Nothing, True, False)
            tn.Tag = s
            tn.Text = s.v_EmpresaNombre & " " & s.nombre
        Next

    End Sub
    ''' <summary>
    ''' Provinces are refilled only for a positive country id; the label swap depends on the
    ''' displayed country name, and any country other than the two named leaves the CUIL and RUC
    ''' controls as they were.
    ''' </summary>
    Private Sub Cbxpais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbxpais.SelectedIndexChanged
        'Filtros el combo el Provincia
        If Cbxpais.SelectedValue > 0 Then
            Call clsGeo.FillcbxbyProvincias(CbxProvincia, Cbxpais.SelectedItem)
            Select Case Cbxpais.Text
                Case "ARGENTINA"
                    Me.mtbRUC.Visible = False
                    lblRUC.Visible = False
                    Me.lblCUIL.Visible = True
                    Me.mtbCuil.Visible = True
                Case "PARAGUAY"
                    lblRUC.Visible = True
                    mtbRUC.Visible = True
                    lblRUC.Location = Me.lblCUIL.Location
                    ' For Paraguay the RUC label and box take the CUIL controls' positions, so
                    ' they appear where the hidden CUIL fields were.
                    Me.mtbRUC.Location = Me.mtbCuil.Location
                    Me.lblCUIL.Visible = False
                    Me.mtbCuil.Visible = False
            End Select
        End If
    End Sub

    Private Sub CbxProvincia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbxProvincia.SelectedIndexChanged
        'Filtros el combo el Provincia
        If CbxProvincia.SelectedValue > 0 Then
            ' Localities are refilled from the selected province object whenever its id is
            ' positive.
            Call clsGeo.FillcbxbyLocalidades(CbxLocalidad, CbxProvincia.SelectedItem)
        End If
    End Sub

    Private Sub txtDni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDni.KeyPress
        ' The typed character is replaced by whatever FuncUtiles.contDecimal returns for it, which
        ' lets that function change or suppress keys.
        e.KeyChar = FuncUtiles.contDecimal(sender, e.KeyChar, True, 2)
    End Sub

    Private Sub CheckBoxFechaNacimiento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxFechaNacimiento.CheckedChanged
        dtpFechaNac.Enabled = Me.CheckBoxFechaNacimiento.Checked
    End Sub

    Private Sub txtCuil_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mtbCuil.Validating
        ' The CUIT check runs only when the box has text and the IVA condition is "RESPONSABLE
        ' INSCRIPTO"; setting e.Cancel keeps focus in the box until it passes.
        If mtbCuil.TextLength > 0 Then
            If cbxIva.Text = "RESPONSABLE INSCRIPTO" Then
                If FuncUtiles.CuitValido(mtbCuil.Text) Then
                    Me.ErrorProvider1.SetError(mtbCuil, Nothing)
                Else
                    Me.ErrorProvider1.SetError(mtbCuil, "Debe ingresar un CUIL/CUIT válido")
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    Private Sub mtbRUC_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mtbRUC.Validating

        ' The error is cleared first so a value that was corrected or emptied no longer shows the
        ' old message.
        ErrorProvider1.SetError(mtbRUC, Nothing)
        ' Hyphens are stripped only to test for emptiness, e.g. a box holding just "-" gives
        ' length 0 and skips the check; the full text, hyphens included, is what RUCValido
        ' receives.
        Dim ValorParcial = mtbRUC.Text.Replace("-", "").Trim
        If ValorParcial.Length > 0 Then
            If Not FuncUtiles.RUCValido(mtbRUC.Text) Then
                ErrorProvider1.SetError(mtbRUC, "Debe ingresar un RUC válido")
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub CbxLocalidad_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CbxLocalidad.Validating
        ' A SelectedValue of 0 means no locality was chosen.
        If CbxLocalidad.SelectedValue = 0 Then
            Me.ErrorProvider1.SetError(CbxLocalidad, "Seleccione la localidad")
            e.Cancel = True
        Else
            ' Rejects typed text that differs from the selected item, e.g. the text "Rosari" while
            ' the selected locality's nombre is "Rosario".
            If CType(CbxLocalidad.SelectedItem, modEntities.localidad).nombre <> CbxLocalidad.Text Then
                Me.ErrorProvider1.SetError(CbxLocalidad, "Seleccione la localidad")
                e.Cancel = True
            Else
                Me.ErrorProvider1.SetError(CbxLocalidad, Nothing)
            End If
        End If
    End Sub

    Private Sub txtApellido_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtApellido.Validating
        ' Only an empty string fails here, so an apellido made of spaces passes.
        If Me.txtApellido.Text.Length = 0 Then
            Me.ErrorProvider1.SetError(Me.txtApellido, "Debe ingresar el Apellido")
            e.Cancel = True
        Else
            Me.ErrorProvider1.SetError(Me.txtApellido, Nothing)
        End If
    End Sub
    Private Sub cbxIva_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbxIva.Validating
        ' An empty cbxIva text means no IVA type was chosen.
        If cbxIva.Text = "" Then
            Me.ErrorProvider1.SetError(Me.cbxIva, "Seleccione el tipo de I.V.A.")
            e.Cancel = True
        Else
            Me.ErrorProvider1.SetError(Me.cbxIva, Nothing)
        End If
    End Sub

    Private Sub btnSetearClave_Click(sender As Object, e As EventArgs) Handles btnSetearClave.Click
        If MessageBox.Show("Esta seguro que desea resetear la clave??", "Atencion", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = DialogResult.OK Then
            'Actualizo la Clave
            Cls.Usuario.password = modFunciones.FuncUtiles.generarMD5("cambiame")
            MessageBox.Show("La clave para " & Cls.Usuario.usuario & " sera ""cambiame """, "Atencion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnAddTel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddTel.Click
        Dim Frm As Form = New FrmTelefono
        Dim Dlg As FrmTelefono = CType(Frm, FrmTelefono)
        Dlg.ObjTelefono.EstadoFila = "N"
        Dim Res As DialogResult = Dlg.ShowDialog
        If Res = DialogResult.OK Then
            Dlg.ObjTelefono.EstadoFila = "N"
            ' The phone dialog returns its phone through Tag, which is appended to the user's list
            ' before the grid is rebound to Cls.FillTelefonosUsuario.
            Cls.Usuario.lst_Telefono.Add(Dlg.Tag)
            'Actualizo el BindingSource
            bgsTelefonos.DataSource = Cls.FillTelefonosUsuario
            bgsTelefonos.ResetBindings(False)
        End If
        Dlg.Dispose()
        Dlg = Nothing
    End Sub
    Private Sub btnEditTel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditTel.Click
        If Me.dgvTelefonos.CurrentRow Is Nothing Then Exit Sub
        Dim Frm As Form = New FrmTelefono
        Dim Dlg As FrmTelefono = CType(Frm, FrmTelefono)
        ' The dialog edits the same telefono instance held in the binding source, so accepted
        ' changes are already in the user's list and only a redraw is needed.
        Dlg.ObjTelefono = CType(bgsTelefonos(bgsTelefonos.Position), modEntities.telefono)
        Dlg.ObjTelefono.EstadoFila = "U"
        Dim Res As DialogResult = Dlg.ShowDialog
        If Res = DialogResult.OK Then
            'Actualizo el BindingSource
            bgsTelefonos.ResetBindings(False)

        End If
        Dlg.Dispose()
        Dlg = Nothing
    End Sub
    Private Sub btnRemTel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemTel.Click
        If Me.dgvTelefonos.CurrentRow Is Nothing Then Exit Sub
        If MessageBox.Show("¿Esta seguro que desea eliminar el telefono?", "Eliminar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim Tel As modEntities.telefono = bgsTelefonos(bgsTelefonos.Position)
            ' The phone is marked "D" instead of removed, and the grid is reloaded from
            ' Cls.FillTelefonosUsuario.
            Tel.EstadoFila = "D"
            bgsTelefonos.DataSource = Cls.FillTelefonosUsuario
            bgsTelefonos.ResetBindings(False)
        End If
    End Sub
    Private Sub btnAddMail_Click(sender As Object, e As EventArgs) Handles btnAddMail.Click
        Dim Frm As New FrmMail
        Dim Res As DialogResult = Frm.ShowDialog()
        If Res = Windows.Forms.DialogResult.OK Then
            Cls.Usuario.lstMail.Add(Frm.Tag)
            'Actualizo el BindingSource
            bgsEmail.DataSource = Cls.FillEmailsUsuario
            bgsEmail.ResetBindings(False)
        End If
        Frm.Dispose()
    End Sub

    Private Sub btnRemMail_Click(sender As Object, e As EventArgs) Handles btnRemMail.Click
        If lbxMail.SelectedItem Is Nothing Then Exit Sub
        Dim Dele As modEntities.mail = Me.lbxMail.SelectedItem
        ' A mail with an id above 0 already exists in storage, so it is marked "D" to be deleted
        ' on save; a new mail (id 0) is simply dropped from the list.
        If Dele.id > 0 Then
            Dele.EstadoFila = "D"
        Else
            Me.Cls.Usuario.lstMail.Remove(CType(Me.lbxMail.SelectedItem, modEntities.mail))
        End If
        bgsEmail.DataSource = Cls.FillEmailsUsuario
        bgsEmail.ResetBindings(False)
    End Sub

    Private Sub txtNombre_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.LostFocus
        ' The lookup runs only for a new user (entity id 0) and once any of apellido, nombre or
        ' DNI has more than two trimmed characters, e.g. apellido "Li" and nombre "Ana" qualify
        ' because "Ana" has three.
        If CType(Me.Cls.Usuario, modEntities.entidad).id = 0 Then  'si es nuevo el usuario
            If Me.txtApellido.Text.Trim.Count > 2 Or Me.txtNombre.Text.Trim.Count > 2 Or Me.txtDni.Text.Trim.Count() > 2 Then
                ' A DNI of "0" is passed to the search as 0.
                If Me.txtDni.Text = "0" Then 'no valida el dni
                    Me.Cls.BuscarEntidadesRelacionadas(Me.txtApellido.Text.Trim, Me.txtNombre.Text.Trim, 0)
                Else
                    Me.Cls.BuscarEntidadesRelacionadas(Me.txtApellido.Text.Trim, Me.txtNombre.Text.Trim, Me.txtDni.Text.Trim)
                End If
                ' A nonzero entidad_id after the search means an existing entity was found, and
                ' the form is reloaded with its data.
                If Me.Cls.Usuario.entidad_id <> 0 Then 'Cargo si encontro con Nombre, Apellido o DNI
                    Me.Cls.CargarUsuarioEnForm(Me)
                End If
            End If
        End If
    End Sub

    Private Sub txtDni_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDni.LostFocus
        ' Unlike the name handler, this lookup needs more than four DNI characters and does not
        ' reload the form with the result.
        If Me.Cls.Usuario.EstadoFila = "N" Then
            If Me.txtDni.Text.Trim.Count() > 4 Then
                Me.Cls.BuscarEntidadesRelacionadas(Me.txtApellido.Text.Trim, Me.txtNombre.Text.Trim, Me.txtDni.Text.Trim)
            End If
        End If
    End Sub

    Private Sub PbFoto_Click(sender As Object, e As EventArgs) Handles PbFoto.Click
        Me.PbFoto.Image = modFunciones.FuncUtiles.NewImage()
        ' When FuncUtiles.NewImage returns Nothing, the default user picture from the resources is
        ' shown instead.
        If Me.PbFoto.Image Is Nothing Then
            LblFotoEntidad_Click(sender, e)
        End If
    End Sub

    Private Sub LblFotoEntidad_Click(sender As Object, e As EventArgs) Handles LblFotoEntidad.Click
        Me.PbFoto.Image = My.Resources.kuser1
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGuardar.Click
        '========================================================================
        If Me.ValidateChildren Then
            ' The transaction is started before SetUsuario copies the controls into the user, and
            ' must exist before Cls.gettrn is used below.
            Cls.IniciarTrn()
            Call Cls.SetUsuario(Me)

            Try

                ' The branch tree's nodes are handed to Cls before saving so the user's branch
                ' assignments are saved with it.
                Cls.CargarSucursales(trvSucursal)

                ' Commit happens only when SaveUsuario returns True; a False result or any
                ' exception rolls the transaction back and leaves the form open.
                If Cls.SaveUsuario() Then
                    MessageBox.Show("El Usuario se ha dado de alta.", "Alta Usuario", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.DialogResult = DialogResult.OK
                    Cls.gettrn.Commit()
                    ' Closing with DialogResult OK tells the caller that the user was stored.
                    Me.Close()
                Else
                    Cls.gettrn.Rollback()
                End If
            Catch ex As Exception
                Cls.gettrn.Rollback()
                MessageBox.Show("Ha ocurrido un error." & vbCrLf & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If


    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        ' Closes without starting a transaction, so nothing is written to the database; changes
        ' already made to the in-memory user stay on that object.
        Me.Close()
    End Sub

End Class
