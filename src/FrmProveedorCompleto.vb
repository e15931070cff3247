' Edits a supplier and the entity record behind it, using the Proveedor and Entidad objects held
' in Cls. The constructors set up those objects and flag each row 'N' (new) or 'U' (update). Load
' binds the lists and calls CargarProveedor, which fills the entity controls through CargarEntidad
' and then the supplier fields. Saving first runs the Validating handlers and copies the controls
' back onto the objects. It then adds or flags the two characteristic rows behind the checkboxes
' and runs every update inside one transaction, committing it or rolling it back as a whole.
Imports System.Globalization
Imports modEntities

Partial Public Class FrmProveedorCompleto
    Inherits FrmEntidad

    Friend WithEvents ErrorProvider1 As ErrorProvider
    Friend WithEvents ltbCategorias As ListBox
    Friend WithEvents txtCuit As MaskedTextBox
    Friend WithEvents txtCodigoBarra As TextBox
    Friend WithEvents cbxCondicionIVA As ComboBox
    Friend WithEvents lstCuentaProveedor As ListBox
    Friend WithEvents cbxCondImpGan As ComboBox
    Friend WithEvents chkPagoPendiente As CheckBox
    Friend WithEvents DataGridViewTextBoxColumn304 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn305 As DataGridViewTextBoxColumn
    Friend WithEvents chkConciliado As CheckBox

    ''' <summary>
    ''' Bound to a filtered ToList copy that leaves out 'D' rows, so it has to be rebuilt after the
    ''' category dialog changes the list.
    ''' </summary>
    Private BSProveedorCategoria As New BindingSource
    ''' <summary>
    ''' Bound at first straight to the entity's account list; the menu handlers later swap in
    ''' filtered copies.
    ''' </summary>
    Private BsProvCuenta As New BindingSource
    ''' <summary>
    ''' Takes the culture current when the form is built and is used to title-case the names on
    ''' save.
    ''' </summary>
    Private ti As TextInfo = CultureInfo.CurrentCulture.TextInfo
    ''' <summary>
    ''' A blank form: marks both the supplier and its entity as new rows.
    ''' </summary>
    Public Sub New()
        ' Llamada necesaria para la invocación del Diseñador.
        InitializeComponent()
        ' Agregue los valores de inicialización después de la llamada a InitializeComponent().
        Cls.Proveedor.EstadoFila = "N"c
        Cls.Entidad.EstadoFila = "N"c
    End Sub

    ''' <summary>
    ''' Edits an existing supplier by adopting it and its Entidad, both flagged 'U'; with Nothing,
    ''' Cls keeps its own objects and flags.
    ''' </summary>
    Public Sub New(ByRef provpar As proveedor)

        ' Llamada necesaria para la invocación del Diseñador.
        InitializeComponent()
        ' Agregue los valores de inicialización después de la llamada a InitializeComponent().
        If provpar IsNot Nothing Then
            Cls.Proveedor = provpar
            Cls.Proveedor.EstadoFila = "U"c
            Cls.Entidad = Cls.Proveedor.Entidad
            Cls.Entidad.EstadoFila = "U"c
        End If

    End Sub
    ''' <summary>
    ''' Turns an existing entity into a new supplier: the supplier is flagged 'N' and linked by
    ''' entidad_id, while the entity's own EstadoFila is left as it was.
    ''' </summary>
    Public Sub New(ByRef ent As entidad)

        ' Llamada necesaria para la invocación del Diseñador.
        InitializeComponent()
        ' Agregue los valores de inicialización después de la llamada a InitializeComponent().
        If ent IsNot Nothing Then
            Cls.Entidad = ent
            Cls.Proveedor.Entidad = ent
            Cls.Proveedor.entidad_id = ent.id
            Cls.Proveedor.EstadoFila = "N"c
        End If
    End Sub

    Private Sub FrmProveedor_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The member names are set before any DataSource so the first binding already shows
        ' CategoriaArbol.
        With ltbCategorias
            .ValueMember = "id"
            .DisplayMember = "CategoriaArbol"
        End With
        cbxCondicionIVA.DataSource = ClsEnumerados.Instancia.lst_CondicionIVA

        ' A default only; CargarProveedor overwrites it with the stored condimpgan.
        cbxCondImpGan.Text = "SI"

        With lstCuentaProveedor
            .DisplayMember = "v_descripcion_banco_cuenta"
            .ValueMember = "id"
        End With

        ' Unlike the menu handlers, this first binding does not filter out 'D' rows.
        BsProvCuenta.DataSource = Cls.Proveedor.Entidad.lstEntidadCuenta
        lstCuentaProveedor.DataSource = BsProvCuenta

        CargarProveedor()
        txtApellido.Select()

    End Sub
    Private Sub CargarProveedor()


        ' Entity fields are filled first, then the supplier fields below.
        CargarEntidad(Cls.Proveedor.Entidad)
        Dim proveedor = Cls.Proveedor
        txtRazonSocial.Text = proveedor.razon_social
        txtFNombre.Text = proveedor.fnombre
        cbxCondicionIVA.Text = proveedor.condicioniva
        txtCupo.Text = proveedor.cupo
        txtLegajo.Text = proveedor.legajo
        cbxCondImpGan.Text = proveedor.condimpgan
        ' The CUIT box and txtCuil both load from the same entity cuil field.
        txtCuit.Text = Cls.Entidad.cuil
        txtCodigoBarra.Text = proveedor.codigo
        ' Rows flagged 'D' are pending deletions and are hidden from the list.
        BSProveedorCategoria.DataSource = proveedor.lst_ProveedorProveedorCategoria _
                                                                  .Where(Function(c) c.EstadoFila <> "D") _
                                                                  .ToList()
        ltbCategorias.DataSource = BSProveedorCategoria

        ' Checked when any characteristic has tipo "PAGO PROVEEDOR" and a lower-cased description
        ' containing "pendiente"; e.g. "Pago Pendiente" becomes "pago pendiente" and matches.
        chkPagoPendiente.Checked = Cls.Proveedor.Entidad.lstEntidadCaracteristica.Exists(Function(x) x.Caracteristica.tipo = "PAGO PROVEEDOR" And x.Caracteristica.descripcion.ToLower.Contains("pendiente"))
        ' Same test for tipo "PROVEEDOR CONCILIADO" with "si"; e.g. "SI" lower-cases to "si" and
        ' matches.
        chkConciliado.Checked = Cls.Proveedor.Entidad.lstEntidadCaracteristica.Exists(Function(x) x.Caracteristica.tipo = "PROVEEDOR CONCILIADO" And x.Caracteristica.descripcion.ToLower.Contains("si"))

    End Sub
    Friend Sub CargarEntidad(entidad As entidad)
        With entidad
            txtNombre.Text = .nombre
            txtApellido.Text = .apellido
            txtDni.Text = .nro_documento
            txtDomicilio.Text = .domicilio
            CbxTipoDoc.Text = .tipo_documento
            CbxSexo.Text = .sexo
            CbxEstadoCivil.Text = .estado_civil
            txtCuil.Text = .cuil
            txtObservaciones.Text = .observacion
            ' 1900-01-01 stands for "no birth date": the checkbox is cleared and the picker
            ' disabled, but the picker is still given that value on the next line.
            If .fecha_nacimiento = Date.Parse("1900-01-01 00:00:00") Then
                CheckBoxFechaNacimiento.Checked = False
                dtpFechaNac.Enabled = False
            End If
            dtpFechaNac.Value = .fecha_nacimiento
            ' A localidad_id of 0 means no location. Otherwise country, province and locality are
            ' set from broadest to narrowest, and any error is only shown to the user.
            If .localidad_id <> 0 Then
                Try

                    Cbxpais.SelectedValue = .Localidad.Provincia.pais_id
                    CbxProvincia.SelectedValue = .Localidad.provincia_id
                    CbxLocalidad.SelectedValue = .localidad_id
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If


            ' Any error while loading phones is swallowed, and the form keeps loading.
            Try
                TelefonoBindingSource.DataSource = Cls.FillTelefonos
                TelefonoBindingSource.ResetBindings(False)

            Catch ex As Exception

            End Try
            ' With no photo bytes the picture box keeps whatever image it already had.
            If .foto IsNot Nothing Then PbFoto.Image = modFunciones.FuncUtiles.Bytes2Image(.foto)

        End With


    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        ' ValidateChildren fires the Validating handlers below; if any of them cancels, nothing is
        ' saved.
        If Not ValidateChildren() Then Exit Sub
        If MessageBox.Show("¿Está seguro de que desea guardar los datos?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Dim proveedor = Cls.Proveedor
            ' Lower-casing first makes the title case uniform: "ACME SRL" becomes "Acme Srl".
            proveedor.razon_social = ti.ToTitleCase(txtRazonSocial.Text.ToLower.Trim)
            proveedor.fnombre = ti.ToTitleCase(txtFNombre.Text.ToLower.Trim)
            ' Non-numeric text leaves the stored cupo unchanged.
            If IsNumeric(txtCupo.Text) Then proveedor.cupo = CDec(txtCupo.Text)
            proveedor.condicioniva = cbxCondicionIVA.Text
            proveedor.condimpgan = cbxCondImpGan.Text
            proveedor.legajo = txtLegajo.Text
            proveedor.codigo = txtCodigoBarra.Text
            Cls.Entidad.cuil = txtCuit.Text
            ' A match with a positive caracteristica_id is an existing row and is flagged 'D' when
            ' unchecked. Otherwise a checked box fills in that object as a new 'N' row and appends
            ' it, so UpdateEntidadCaracteristica sees it.
            Cls.EntidadCaracteristica = proveedor.Entidad.lstEntidadCaracteristica.Find(Function(x) x.Caracteristica.tipo = "PAGO PROVEEDOR" And x.Caracteristica.descripcion.ToLower.Contains("pendiente"))
            If Cls.EntidadCaracteristica.caracteristica_id > 0 Then
                If Not chkPagoPendiente.Checked Then
                    Cls.EntidadCaracteristica.EstadoFila = "D"c
                End If
            Else
                If chkPagoPendiente.Checked Then
                    Cls.EntidadCaracteristica.caracteristica_id = modEntities.caracteristica.getCaracteristicaId("Pago Pendiente", "PAGO PROVEEDOR")
                    Cls.EntidadCaracteristica.Entidad = proveedor.Entidad
                    Cls.EntidadCaracteristica.EstadoFila = "N"c
                    proveedor.Entidad.lstEntidadCaracteristica.Add(Cls.EntidadCaracteristica)
                End If
            End If
            ' Same add-or-delete pattern for the conciliated flag, this time looking up the "SI"
            ' characteristic.
            Cls.EntidadCaracteristica = proveedor.Entidad.lstEntidadCaracteristica.Find(Function(x) x.Caracteristica.tipo = "PROVEEDOR CONCILIADO" And x.Caracteristica.descripcion.ToLower.Contains("si"))
            If Cls.EntidadCaracteristica.caracteristica_id > 0 Then
                If Not chkConciliado.Checked Then
                    Cls.EntidadCaracteristica.EstadoFila = "D"c
                End If
            Else
                If chkConciliado.Checked Then
                    Cls.EntidadCaracteristica.caracteristica_id = modEntities.caracteristica.getCaracteristicaId("SI", "PROVEEDOR CONCILIADO")
                    Cls.EntidadCaracteristica.Entidad = proveedor.Entidad
                    Cls.EntidadCaracteristica.EstadoFila = "N"c
                    proveedor.Entidad.lstEntidadCaracteristica.Add(Cls.EntidadCaracteristica)
                End If
            End If
            ' Every update below runs in the transaction opened here and reached through gettrn.
            ' The supplier row goes first, then phones, mails, accounts, categories and
            ' characteristics; a failure at any step rolls back all of them.
            Cls.IniciarTrn()
            Try
                Cls.UpdateProveedor()
                Cls.Updatelst_Telefono()
                Cls.UpdateMails()
                Cls.UpdateCuentas()
                Cls.GuardarCategoriasProveedor()
                Cls.UpdateEntidadCaracteristica()
                Cls.gettrn.Commit()
                MessageBox.Show("El proveedor se ha guardado con éxito", "Confirmación", MessageBoxButtons.OK)
                Me.DialogResult = DialogResult.OK
                ' Drops the shared supplier list that the legajo check reads.
                ClsEnumerados.Instancia.lst_Proveedor = Nothing
                Me.Close()
            Catch ex As Exception
                ' After a rollback the form stays open, and the in-memory objects keep the edited
                ' values and flags.
                Cls.gettrn.Rollback()
                MessageBox.Show("Error, no se dio de alta" & vbNewLine & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub txtLegajo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLegajo.KeyPress
        ' Only digits and Backspace get through; any other key is discarded.
        If Not IsNumeric(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then e.KeyChar = ""
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        ' Clears only the supplier's category list; account changes already applied to
        ' lstEntidadCuenta are not reverted here.
        Cls.Proveedor.lst_ProveedorProveedorCategoria = Nothing
    End Sub

    Private Sub txtRazonSocial_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtRazonSocial.Validating
        ' Only an empty string fails; text made only of spaces passes.
        If txtRazonSocial.Text = "" Then
            ErrorProvider1.SetError(txtRazonSocial, "Indique la razón social")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtRazonSocial, Nothing)
        End If
    End Sub

    Private Sub txtFNombre_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtFNombre.Validating
        If txtFNombre.Text = "" Then
            ErrorProvider1.SetError(txtFNombre, "Indique el nombre de fantasía")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtFNombre, Nothing)
        End If
    End Sub

    Private Sub txtLegajo_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtLegajo.Validating
        ' Empty text or any value equal to zero, such as "0" or "000", is rejected. A legajo that
        ' belongs to another supplier is also rejected, while one on the same id passes, so a
        ' supplier can keep its own legajo.
        If txtLegajo.Text.Length = 0 OrElse txtLegajo.Text = 0 Then
            ErrorProvider1.SetError(txtLegajo, "Indique el nro de legajo")
            e.Cancel = True
        Else
            Dim pro = ClsEnumerados.Instancia.lst_Proveedor.Find(Function(x) x.legajo = txtLegajo.Text)
            If pro IsNot Nothing AndAlso pro.id <> Cls.Proveedor.id Then
                ErrorProvider1.SetError(txtLegajo, "Legajo repetido")
                e.Cancel = True
            Else
                ErrorProvider1.SetError(txtLegajo, Nothing)
            End If
        End If
    End Sub

    Private Sub btnCategorias_Click(sender As Object, e As EventArgs) Handles btnCategorias.Click
        ' The dialog gets Cls, so it edits the same category list. MdiParent is cleared because an
        ' MDI child cannot be shown modally.
        Dim frm = modPermisos.ClsPermisos.loadForm(New FrmProveedorAddCategoria(Cls), False)
        frm.MdiParent = Nothing
        frm.ShowDialog()
        ' Rebuilt after the dialog so that added rows appear and rows it flagged 'D' drop out.
        BSProveedorCategoria.DataSource = Cls.Proveedor.lst_ProveedorProveedorCategoria _
                                                       .Where(Function(c) c.EstadoFila <> "D") _
                                                       .ToList()
        BSProveedorCategoria.ResetBindings(False)
    End Sub

    Private Sub NuevoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NuevoToolStripMenuItem.Click
        Dim frmEntCta = New FrmCuentaEnt()
        If frmEntCta.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The dialog returns the new account in its Tag, which is appended as it stands.
            Cls.Proveedor.Entidad.lstEntidadCuenta.Add(frmEntCta.Tag)
            BsProvCuenta.DataSource = Cls.Proveedor.Entidad.lstEntidadCuenta.Where(Function(ec) ec.EstadoFila <> "D").ToList
            BsProvCuenta.ResetBindings(False)
        End If
    End Sub

    Private Sub ModificarToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ModificarToolStripMenuItem1.Click
        ' The dialog gets the selected account object itself, so rebinding afterwards shows its
        ' edits.
        Dim frmEntCta = New FrmCuentaEnt(CType(BsProvCuenta.Item(BsProvCuenta.Position), entidad_cuenta))
        If frmEntCta.ShowDialog = Windows.Forms.DialogResult.OK Then
            BsProvCuenta.DataSource = Cls.Proveedor.Entidad.lstEntidadCuenta.Where(Function(ec) ec.EstadoFila <> "D").ToList

            BsProvCuenta.ResetBindings(False)
        End If
    End Sub

    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
        Dim cta = CType(BsProvCuenta.Item(BsProvCuenta.Position), entidad_cuenta)
        If MessageBox.Show("¿Está seguro que desea eliminar la cuenta " & cta.descripcion & "?", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ' An account never saved (id 0) is simply removed; a saved one is flagged 'D' and
            ' stays in the list, hidden by the filtered rebind.
            If cta.id = 0 Then
                Cls.Proveedor.Entidad.lstEntidadCuenta.Remove(cta)
            Else
                cta.EstadoFila = "D"c
            End If
            BsProvCuenta.DataSource = Cls.Proveedor.Entidad.lstEntidadCuenta.Where(Function(ec) ec.EstadoFila <> "D").ToList
            BsProvCuenta.ResetBindings(False)
        End If
    End Sub
End Class
