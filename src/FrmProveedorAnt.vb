' Edits a supplier record together with the entity it belongs to, working on the proveedor and
' entidad objects held in Cls. The constructors flag those objects "N" or "U" for new or update,
' Load binds the lists and calls CargarProveedor to copy the fields into the controls. The
' category and bank-account handlers change in-memory lists and rebind filtered copies, with
' deletions flagged "D". BtnGuardar copies the controls back, adds or flags the two characteristic
' records, then runs every update call inside one transaction that is committed or rolled back as
' a whole.
Imports System.ComponentModel
Imports System.Globalization
Imports modEntities
Imports modEntities.ClsEnumerados
Imports modPermisos

Partial Public Class FrmProveedorAnt
    Inherits FrmEntidad

    Friend WithEvents DataGridViewTextBoxColumn304 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn305 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkConciliado As Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn306 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn307 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn308 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn309 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn310 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn311 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn312 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn313 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn314 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn315 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtDireccionEmp As Windows.Forms.TextBox
    Friend WithEvents Label21 As Windows.Forms.Label

#Region "..::Eventos::.."

    ''' <summary>
    ''' Holds a filtered copy of the supplier's category links, so rows flagged "D" stay hidden from
    ''' ltbCategorias.
    ''' </summary>
    Private BSProveedorCategoria As New BindingSource
    ''' <summary>
    ''' Starts bound to the entity's live account list, and each account action later swaps in a
    ''' copy without the "D" rows.
    ''' </summary>
    Private BsProvCuenta As New BindingSource
    ''' <summary>
    ''' Used when saving to title-case the company and trade names according to the current culture.
    ''' </summary>
    Private ti As TextInfo = CultureInfo.CurrentCulture.TextInfo
    ''' <summary>
    ''' Blank form: both the supplier and its entity are flagged "N" so the save inserts them.
    ''' </summary>
    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Cls.Proveedor.EstadoFila = "N"
        ' The entity is flagged as well because its phones, mails and accounts are saved alongside
        ' the supplier.
        Cls.Entidad.EstadoFila = "N"
    End Sub

    ''' <summary>
    ''' Editing an existing supplier. When provpar is Nothing, the objects already in Cls are left
    ''' as they are and their flags are not changed.
    ''' </summary>
    Sub New(ByRef provpar As proveedor)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        If provpar IsNot Nothing Then
            With Cls
                .Proveedor = provpar
                .Proveedor.EstadoFila = "U"

                ' Taking the entity from the supplier makes both references point at the same
                ' object, so edits through either one reach the save.
                .Entidad = .Proveedor.Entidad
                .Entidad.EstadoFila = "U"
            End With
        End If
    End Sub
    ''' <summary>
    ''' New supplier for an entity that already exists: the entity keeps its own state and only the
    ''' supplier is flagged "N", linked to it through entidad_id.
    ''' </summary>
    Sub New(ByRef ent As entidad)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        If ent IsNot Nothing Then
            With Cls
                .Entidad = ent
                .Proveedor.Entidad = ent
                .Proveedor.entidad_id = ent.id
                .Proveedor.EstadoFila = "N"
            End With
        End If
    End Sub
    ''' <summary>
    ''' The bindings are configured first, and CargarProveedor runs last so the supplier's stored
    ''' values overwrite the defaults set here.
    ''' </summary>
    Private Sub FrmProveedorAnt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With ltbCategorias
            .ValueMember = "id"
            .DisplayMember = "CategoriaArbol"
        End With

        'Cargar las opciones de la condicion ante el iva enumerados en el combobox
        cbxCondicionIVA.DataSource = Instancia.lst_CondicionIVA

        'Por default decirle que afecta Impuestos y Ganancias
        cbxCondImpGan.Text = "SI"

        'CONFIGURAR CUENTAS
        With lstCuentaProveedor
            .DisplayMember = "v_descripcion_banco_cuenta"
            .ValueMember = "id"
        End With
        ' lstEntidadCuenta must already exist on the entity, whichever constructor was used.
        BsProvCuenta.DataSource = Cls.Proveedor.Entidad.lstEntidadCuenta
        lstCuentaProveedor.DataSource = BsProvCuenta

        'cargar el proveedor en el formulario
        CargarProveedor()

        txtApellido.Select()
    End Sub
#End Region

#Region "..::Métodos::.."

    ''' <summary>
    ''' Copies the supplier into the controls, leaving the shared entity fields to
    ''' Cls.CargarEntidad.
    ''' </summary>
    Private Sub CargarProveedor()

        Cls.CargarEntidad(Me, Cls.Proveedor.Entidad)

        With Cls.Proveedor
            txtDireccionEmp.Text = .direccion_empresa
            txtRazonSocial.Text = .razon_social
            txtFNombre.Text = .fnombre
            cbxCondicionIVA.Text = .condicioniva
            txtCupo.Text = .cupo
            txtLegajo.Text = .legajo
            cbxCondImpGan.Text = .condimpgan
            txtCuit.Text = Cls.Entidad.cuil
            txtCodigoBarra.Text = .codigo

            ' ToList builds a new list, so the list box does not follow later changes until this
            ' binding is rebuilt, as btnCategorias_Click does.
            BSProveedorCategoria.DataSource = .lst_ProveedorProveedorCategoria.Where(Function(c) c.EstadoFila <> "D").ToList

            ltbCategorias.DataSource = BSProveedorCategoria

            ' Checked when any characteristic has type "PAGO PROVEEDOR" and a description
            ' containing "pendiente" in any casing, for example "Pago Pendiente".
            chkPagoPendiente.Checked = .Entidad.lstEntidadCaracteristica.Exists(Function(x) x.Caracteristica.tipo = "PAGO PROVEEDOR" And x.Caracteristica.descripcion.ToLower.Contains("pendiente"))

            ' Same test for type "PROVEEDOR CONCILIADO" with "si" in the description, so "SI"
            ' counts as a match.
            chkConciliado.Checked = .Entidad.lstEntidadCaracteristica.Exists(Function(x) x.Caracteristica.tipo = "PROVEEDOR CONCILIADO" And x.Caracteristica.descripcion.ToLower.Contains("si"))

        End With
    End Sub


    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        ' ValidateChildren runs every Validating handler below; if any of them cancels, nothing is
        ' written.
        If Me.ValidateChildren = True Then
            If MessageBox.Show("¿Está seguro de que desea guardar los datos?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                With Cls.Proveedor
                    ' Lowercasing first matters because ToTitleCase leaves all-caps words
                    ' untouched: "  ACME SRL " becomes "acme srl", then "Acme Srl".
                    .razon_social = ti.ToTitleCase(txtRazonSocial.Text.ToLower.Trim)
                    .fnombre = ti.ToTitleCase(txtFNombre.Text.ToLower.Trim)
                    ' Non-numeric input leaves the stored cupo as it was.
                    If IsNumeric(txtCupo.Text) Then .cupo = txtCupo.Text
                    .condicioniva = cbxCondicionIVA.Text
                    .condimpgan = cbxCondImpGan.Text
                    .legajo = txtLegajo.Text
                    .codigo = txtCodigoBarra.Text
                    Cls.Entidad.cuil = txtCuit.Text
                    .direccion_empresa = txtDireccionEmp.Text

                    'Pago pendiente - Preguntar si el proveedor ya cuenta con la caracteristica
                    Cls.EntidadCaracteristica = .Entidad.lstEntidadCaracteristica.Find(Function(x) x.Caracteristica.tipo = "PAGO PROVEEDOR" And x.Caracteristica.descripcion.ToLower.Contains("pendiente"))
                    ' A caracteristica_id above zero is taken as an existing link. Otherwise the
                    ' object returned by Find is filled in below and added as a new link.
                    If Cls.EntidadCaracteristica.caracteristica_id > 0 Then 'Actualizo Característica
                        If Not chkPagoPendiente.Checked Then 'Elimino en caso de desmarcar el check
                            ' The link is flagged "D" rather than removed so that
                            ' UpdateEntidadCaracteristica still sees it.
                            Cls.EntidadCaracteristica.EstadoFila = "D"
                        End If
                    Else 'Creo la caracteristica para la entidad
                        If chkPagoPendiente.Checked Then
                            ' The characteristic id is looked up by description and type, the same
                            ' pair the load check matches on.
                            Cls.EntidadCaracteristica.caracteristica_id = caracteristica.getCaracteristicaId("Pago Pendiente", "PAGO PROVEEDOR")
                            Cls.EntidadCaracteristica.Entidad = .Entidad
                            Cls.EntidadCaracteristica.EstadoFila = "N"
                            .Entidad.lstEntidadCaracteristica.Add(Cls.EntidadCaracteristica)
                        End If
                    End If

                    'Conciliado - Preguntar si el proveedor ya cuenta con la caracteristica
                    Cls.EntidadCaracteristica = .Entidad.lstEntidadCaracteristica.Find(Function(x) x.Caracteristica.tipo = "PROVEEDOR CONCILIADO" And x.Caracteristica.descripcion.ToLower.Contains("si"))
                    If Cls.EntidadCaracteristica.caracteristica_id > 0 Then 'Actualizo Característica
                        If Not chkConciliado.Checked Then 'Elimino en caso de desmarcar el check
                            Cls.EntidadCaracteristica.EstadoFila = "D"
                        End If
                    Else 'Creo la caracteristica para la entidad
                        If chkConciliado.Checked Then
                            Cls.EntidadCaracteristica.caracteristica_id = caracteristica.getCaracteristicaId("SI", "PROVEEDOR CONCILIADO")
                            Cls.EntidadCaracteristica.Entidad = .Entidad
                            Cls.EntidadCaracteristica.EstadoFila = "N"
                            .Entidad.lstEntidadCaracteristica.Add(Cls.EntidadCaracteristica)
                        End If
                    End If

                End With

                ' The transaction opens only after all in-memory edits, and every update below
                ' runs on it through gettrn.
                Cls.IniciarTrn()

                Try
                    ' The supplier is written before its dependent lists: phones, mails, accounts,
                    ' categories and characteristics.
                    Cls.UpdateProveedor()
                    Cls.Updatelst_Telefono()
                    Cls.UpdateMails()
                    Cls.UpdateCuentas()
                    Cls.GuardarCategoriasProveedor()
                    Cls.UpdateEntidadCaracteristica()
                    Cls.gettrn.Commit()
                    MessageBox.Show("El proveedor se ha guardado con éxito", "Confirmación", MessageBoxButtons.OK)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    ' The shared supplier list is cleared only after a successful commit.
                    Instancia.lst_Proveedor = Nothing
                    Me.Close()
                Catch ex As Exception
                    ' After a rollback the form stays open and the in-memory flags stay as set. A
                    ' characteristic added above is now in the list with an id, so a retry flags
                    ' or keeps it instead of adding it again.
                    Cls.gettrn.Rollback()
                    MessageBox.Show("Error, no se dio de alta" & vbCrLf & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End Try
            End If
        End If
    End Sub


    Private Sub txtLegajo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLegajo.KeyPress
        ' Only digits and backspace (Chr(8)) get through. Any other key is replaced by Chr(0), so
        ' no character is entered.
        If Not IsNumeric(e.KeyChar) And (Not e.KeyChar = Chr(8)) Then
            e.KeyChar = Chr(0)
        End If
    End Sub


    ''' <summary>
    ''' Clears the supplier's category list; the form's DialogResult is not set here.
    ''' </summary>
    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        Cls.Proveedor.lst_ProveedorProveedorCategoria = Nothing
    End Sub

    ''' <summary>
    ''' An empty razón social blocks the save through ValidateChildren.
    ''' </summary>
    Private Sub txtRazonSocial_Validating(sender As Object, e As CancelEventArgs) Handles txtRazonSocial.Validating
        If txtRazonSocial.Text = "" Then
            ErrorProvider1.SetError(txtRazonSocial, "Indique la razón social")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtRazonSocial, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the trade name.
    ''' </summary>
    Private Sub txtFNombre_Validating(sender As Object, e As CancelEventArgs) Handles txtFNombre.Validating
        If txtFNombre.Text = "" Then
            ErrorProvider1.SetError(txtFNombre, "Indique el nombre de fantasía")
            e.Cancel = True
        Else
            ErrorProvider1.SetError(txtFNombre, Nothing)
        End If
    End Sub

    Private Sub txtLegajo_Validating(sender As Object, e As CancelEventArgs) Handles txtLegajo.Validating
        Dim x As List(Of proveedor)
        ' OrElse stops at an empty string before the text is compared with 0, so "0" and "00" are
        ' also rejected as a legajo.
        If txtLegajo.Text.Length = 0 OrElse txtLegajo.Text = 0 Then
            ErrorProvider1.SetError(txtLegajo, "Indique el nro de legajo")
            e.Cancel = True
        Else
            ' Looks up suppliers by legajo only, with the other filters left empty.
            x = proveedor.FillListByFilter(Cls.getConn, "", "", "", txtLegajo.Text, "", False, Nothing)
            If x.Count > 0 Then
                ' When the first match is the supplier being edited, its own legajo is accepted.
                ' Any other supplier holding that legajo counts as a duplicate.
                If x.First.id = Cls.Proveedor.id Then
                    ErrorProvider1.SetError(txtLegajo, Nothing)
                Else
                    ErrorProvider1.SetError(txtLegajo, "Legajo repetido")
                    e.Cancel = True
                End If
            Else
                ErrorProvider1.SetError(txtLegajo, Nothing)
            End If

        End If


    End Sub


    ''' <summary>
    ''' The category dialog gets the same Cls, so its changes land directly on the supplier's
    ''' category list.
    ''' </summary>
    Private Sub btnCategorias_Click(sender As Object, e As EventArgs) Handles btnCategorias.Click
        'Mostrar frm de categorias
        Dim f As Form = ClsPermisos.loadForm(New FrmProveedorAddCategoria(Cls), False)
        f.MdiParent = Nothing
        f.ShowDialog()

        'Volver a cargar los datos
        BSProveedorCategoria.DataSource = Cls.Proveedor.lst_ProveedorProveedorCategoria.Where(Function(c) c.EstadoFila <> "D").ToList
        ' ResetBindings(False) refreshes the values without signalling a change of schema.
        BSProveedorCategoria.ResetBindings(False)
    End Sub

    Private Sub NuevoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripMenuItem.Click
        Dim FrmEC As New FrmCuentaEnt()
        If FrmEC.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The new account comes back through the dialog's Tag and goes into the live list,
            ' while the grid shows a filtered copy.
            Cls.Proveedor.Entidad.lstEntidadCuenta.Add(FrmEC.Tag)

            BsProvCuenta.DataSource = Cls.Proveedor.Entidad.lstEntidadCuenta.Where(Function(ec) ec.EstadoFila <> "D").ToList
            BsProvCuenta.ResetBindings(False)

        End If
    End Sub

    Private Sub ModificarToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarToolStripMenuItem1.Click

        ' Position is -1 when the list is empty, and then there is nothing to edit.
        If BsProvCuenta.Position < 0 Then Exit Sub
        ' The dialog edits the selected account object in place, so after OK only the view needs
        ' rebuilding.
        Dim frm As New FrmCuentaEnt(BsProvCuenta.Item(BsProvCuenta.Position))
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            BsProvCuenta.DataSource = Cls.Proveedor.Entidad.lstEntidadCuenta.Where(Function(ec) ec.EstadoFila <> "D").ToList
            BsProvCuenta.ResetBindings(False)
        End If

    End Sub

    Private Sub EliminarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminarToolStripMenuItem.Click

        If BsProvCuenta.Position < 0 Then Exit Sub
        Dim v As entidad_cuenta = BsProvCuenta.Item(BsProvCuenta.Position)

        If MessageBox.Show("¿Está seguro que desea eliminar la cuenta " & v.descripcion & "?", "Confirmación", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

            ' An id of 0 means the account was never saved, so it is removed outright. Saved
            ' accounts stay in the list flagged "D" for UpdateCuentas.
            If v.id = 0 Then
                Cls.Proveedor.Entidad.lstEntidadCuenta.Remove(v)
            Else
                v.EstadoFila = "D"
            End If

            BsProvCuenta.DataSource = Cls.Proveedor.Entidad.lstEntidadCuenta.Where(Function(ec) ec.EstadoFila <> "D").ToList
            BsProvCuenta.ResetBindings(False)

        End If

    End Sub
#End Region

End Class
