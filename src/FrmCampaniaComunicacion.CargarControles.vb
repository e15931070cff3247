' Sets up the campaign form's controls and fills them from the record held in Cls.Salutacion.
' CargarControles binds the category, branch, send-option, recipient-source, sender-mail and
' format combos from session data and form configuration strings, and shows grid columns to match.
' CargarSalutacion runs after that binding, because it selects values in those combos. It either
' puts defaults on a blank record or copies the record's fields into the controls and loads the
' recipient and attachment grids. The helpers rebuild the variable menus, switch between preview
' and edit, flag date changes that need the recipients refreshed, and show or mark the category's
' conditions.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports modEntities
Imports modEntities.dbCOLUMNS
Imports System.Text.RegularExpressions
Imports modFunciones.FuncUtiles
Imports modEntities.ClsVariablesSesion

Partial Public Class FrmCampaniaComunicacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds every combo before any record value is selected, and picks grid column visibility from
    ''' configuration and permission mode.
    ''' </summary>
    Private Sub CargarControles()
        tsFormato.Items.Add(btnPreview)
        tsFormato.Items.Add(btnHtml)
        btnHtml.Visible = Instancia.Usuario.superusuario
        tsFormato.Iniciar(txtMensaje, "SelectionFont", "SelectionColor", True)
        ' Each caret or selection change in txtMensaje is passed to the format strip, so its
        ' buttons follow the selected text.
        AddHandler txtMensaje.SelectionChanged, AddressOf tsFormato.Control_SelectionChanged
        ' Both template panels (order and related fields) are collapsed unless the form is showing
        ' templates.
        spcCategOrden.Panel2Collapsed = Not mostrarPlantillas
        spcNombreSuc.Panel2Collapsed = Not mostrarPlantillas

        With cbxCategoria
            .ValueMember = "id"
            .DisplayMember = "vNombreCompleto"
            ' The id is read before DataSource is assigned, because binding can raise selection
            ' events, and CargarGrillaClientes writes the selected category back into the record;
            ' it is restored once binding is done.
            Dim idCat As Integer = Cls.Salutacion.salutacion_categoria_id
            .DataSource = salutacion_categoria.getArbolCategorias(True, "(Seleccionar una categoría)", mostrarPlantillas)
            cbxAjustaAncho(cbxCategoria)
            .SelectedValue = idCat
        End With

        With cbxSucursal
            .ValueMember = "id"
            .DisplayMember = "nombre"
            Dim idSuc As Integer = Cls.Salutacion.sucursal_id
            Dim orig As List(Of sucursal) = New List(Of sucursal)
            ' The "(Todas)" entry is a branch with no id set and always comes first.
            orig.Add(New sucursal With {.nombre = "(Todas)"})
            orig.AddRange(Instancia.Empresa.lstSucursal)
            .DataSource = orig
            cbxAjustaAncho(cbxSucursal)
            .SelectedValue = idSuc
        End With

        With cbxEnvio
            Dim dataSource As List(Of datoCadena) = New List(Of datoCadena)
            dataSource.Add(New datoCadena("FIJA", "Definida"))
            ' Pipe-separated and case-insensitive, and unknown entries are skipped. For example
            ' "cumpleanios | Profesion" gives Definida, Cumpleaños, Profesión and shows the
            ' birthday and profession columns. "Definida" (FIJA) is always present.
            Dim configSecc As String = Cls.ConfiguracionForm.getAdicional("opciones_fecha_envio")
            Dim items As String() = configSecc.Split("|")
            For Each item In items
                Dim elem As String = item.Trim.ToUpper
                Select Case elem
                    Case "CUMPLEANIOS"
                        dataSource.Add(New datoCadena("CUMPLEANIOS", "Cumpleaños"))
                        colCumpleaños.Visible = True
                    Case "ANIVERSARIO"
                        dataSource.Add(New datoCadena("ANIVERSARIO", "Aniversario"))
                        colAniversario.Visible = True
                    Case "PROFESION"
                        dataSource.Add(New datoCadena("PROFESION", "Profesión"))
                        colProfesion.Visible = True
                    Case "OCUPACION"
                        dataSource.Add(New datoCadena("OCUPACION", "Ocupación"))
                        colOcupacion.Visible = True
                    Case Else
                        'no hace nada y pasa al siguiente
                End Select
            Next

            .ValueMember = "id"
            .DisplayMember = "valor"
            .DataSource = dataSource
            cbxAjustaAncho(cbxEnvio)
        End With

        ' This combo has no placeholder, so an empty configuration leaves it with no items.
        With cbxAgregarDest
            .ValueMember = "id"
            .DisplayMember = "valor"
            Dim dataSource As List(Of datoCadena) = New List(Of datoCadena)
            Dim configSecc As String = Cls.ConfiguracionForm.getAdicional("opciones_destinatarios")
            Dim items As String() = configSecc.Split("|")
            For Each item In items
                Dim elem As String = item.Trim.ToUpper
                Select Case elem
                    Case "FILTRAR"
                        dataSource.Add(New datoCadena("FILTRAR", "Filtrar"))
                    Case "EXCEL"
                        dataSource.Add(New datoCadena("EXCEL", "Importar archivo Excel"))
                    Case "BUSCAR"
                        dataSource.Add(New datoCadena("BUSCAR", "Buscar un cliente"))
                    Case "DEUDORES"
                        dataSource.Add(New datoCadena("DEUDORES", "Clientes con deuda"))
                    Case Else
                        'no hace nada y pasa al siguiente
                End Select
            Next
            .DataSource = dataSource
        End With

        With cbxMail
            .ValueMember = "id"
            .DisplayMember = "vContactoMail"
            Dim dataSource As List(Of mail) = New List(Of mail)
            ' A placeholder with no id, kept first so nothing real is selected by default.
            dataSource.Add(New mail With {.contacto = "(Seleccione un e-mail)"})
            For Each suc As sucursal In Instancia.Empresa.lstSucursal
                For Each mailSuc As mail In suc.Entidad.lstMail.FindAll(Function(x) x.isConfiguradaEnvio)
                    dataSource.Add(mailSuc)
                Next
            Next
            ' Grouping by id removes a mail that is configured for sending in more than one
            ' branch. The first occurrence is kept, so list order and the placeholder's first
            ' place are preserved.
            .DataSource() = (From c In dataSource Group By c.id Into Group Select First = Group.First).ToList
            cbxAjustaAncho(cbxMail)
        End With

        ' Starts with the date-change warning hidden.
        AvisarCambioFecha(False)

        ' True only when some active (not baja) category has that additional type.
        Me.hayEstadoCuenta = ClsEnumerados.Instancia.lst_Salutacion_categoria.Exists(Function(x) Not x.baja AndAlso x.vTipoAdic = "ESTADO DE CUENTA CLIENTE")

        ' In permission mode one contact column is replaced by two, for contacts with and without
        ' permission.
        controlarPermisos = modEntities.salutacion.vControlarPermisos
        If controlarPermisos Then
            colContacto.Visible = False
            colContactoConPermiso.Visible = True
            colContactoSinPermiso.Visible = True
        Else
            colContacto.Visible = True
            colContactoConPermiso.Visible = False
            colContactoSinPermiso.Visible = False
        End If
        With cbxFormato
            .Items.Add("RTF")
            ' HTML is offered only to a superuser or an authorised user, and autorizado records
            ' that; RTF is always the default selection.
            If Instancia.Usuario.superusuario OrElse modPermisos.ClsPermisos.EstaAutorizadoPara(Instancia.Usuario, "SALUTACION EN HTML", False, "", "Creado dinamicamente, agregar descripcion") Then
                .Items.Add("HTML")
                Me.autorizado = True
            End If
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Must run after CargarControles, because it assigns SelectedValue on combos that are already
    ''' bound.
    ''' </summary>
    Protected Sub CargarSalutacion()
        With Cls.Salutacion
            ' A record counts as blank only with id 0, an empty name and no lines. Then defaults
            ' apply: send date limited to today up to one year ahead, hour 8, current company.
            If .id = 0 And String.IsNullOrWhiteSpace(.nombre) And .lst_SalutacionLinea.Count = 0 Then
                dtpEnvio.MinDate = ClsMain.FechaHoy
                dtpEnvio.MaxDate = ClsMain.FechaHoy.AddYears(1)
                dtpDesdeFecha.Value = Cls.FirstDay(Nothing)
                dtpHastaFecha.Value = Cls.LastDay(Nothing)
                nudHora.Value = 8
                .empresa_id = Instancia.Empresa.id

                If mostrarPlantillas Then
                    Dim ordenDefault As Integer = 1
                    If ClsEnumerados.Instancia.lstSalutacionPlantillaActiva.Count > 0 Then
                        ' The next template order is one past the highest active one. For orders
                        ' 1, 4 and 2 this gives 5; with no active templates it stays 1.
                        ordenDefault = ClsEnumerados.Instancia.lstSalutacionPlantillaActiva.Max(Function(x) x.vOrdenAdic) + 1
                    End If
                    nudOrden.Value = ordenDefault
                End If
            Else
                If .id > 0 Then
                    Me.Text = "Modificar Campaña de Comunicación"
                    nudOrden.Value = .vOrdenAdic
                    If .getAdicional("formato") <> "" Then
                        If .getAdicional("formato") = "html" Then
                            ' HTML is added even for a user without the permission, so a saved
                            ' HTML record still shows its format.
                            If Not cbxFormato.Items.Contains("HTML") Then
                                cbxFormato.Items.Add("HTML")
                            End If
                            cbxFormato.SelectedItem = .getAdicional("formato").ToUpper
                        End If
                    End If
                Else
                    ' An unsaved record that already has a name or lines gets a default order but
                    ' keeps its own field values below.
                    If mostrarPlantillas Then
                        Dim ordenDefault As Integer = 1
                        If ClsEnumerados.Instancia.lstSalutacionPlantillaActiva.Count > 0 Then
                            ordenDefault = ClsEnumerados.Instancia.lstSalutacionPlantillaActiva.Max(Function(x) x.vOrdenAdic) + 1
                        End If
                        nudOrden.Value = ordenDefault
                    End If
                End If
                cbxCategoria.SelectedValue = .salutacion_categoria_id
                txtNombre.Text = .nombre
                txtDetalle.Text = .observaciones
                dtpDesdeFecha.Value = .fecha_desde
                dtpHastaFecha.Value = .fecha_hasta
                Dim tmp As String = .vEnvioAdic
                cbxEnvio.SelectedValue = .vEnvioAdic
                If cbxEnvio.SelectedValue = "FIJA" Then
                    ' The fixed date is copied only when it differs from its type's default value;
                    ' an unset date leaves the picker as it is.
                    If .vFechaFijaEnvioAdic <> getDefaultValue(.vFechaFijaEnvioAdic.GetType) Then
                        dtpEnvio.Value = .vFechaFijaEnvioAdic
                    End If
                End If
                nudHora.Value = .vHoraEnvioAdic

                If .mail_id > 0 Then
                    cbxMail.SelectedValue = .mail_id
                End If
                txtAsunto.Text = .asunto
                ' Setting Rtf throws when the stored text is not valid RTF, so the message is then
                ' shown as plain text.
                Try
                    txtMensaje.Rtf = .mensaje
                Catch ex As Exception
                    txtMensaje.Text = .mensaje
                End Try

                ' Loaded after the category is selected, since CargarGrillaClientes reads
                ' cbxCategoria and writes its id into the record.
                CargarGrillaClientes()
                CargarGrillaAdjuntos()

                ' The warning is cleared only if every control kept the record's value. If one did
                ' not (for example, a send option missing from the configured list leaves a
                ' different SelectedValue), any warning raised meanwhile stays.
                If Not (dtpDesdeFecha.Value <> .fecha_desde Or dtpHastaFecha.Value <> .fecha_hasta Or cbxEnvio.SelectedValue <> .vEnvioAdic) Then
                    AvisarCambioFecha(False)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each variable gets two separate menu items, because one ToolStripItem can belong to only one
    ''' strip. Image attachments go only into the message menu, with spaces turned into underscores:
    ''' "logo empresa.png" becomes "logo_empresa.png", used as both id and text. Rows marked "D" are
    ''' skipped.
    ''' </summary>
    Private Sub ActualizarVariables()
        cmsAsunto.Items.Clear()
        cmsMensaje.Items.Clear()
        Dim dobleSep As Boolean
        For Each item As datoCadena In salutacion_linea.lstVariables(cbxCategoria.SelectedItem)
            Dim tsmiAsunto As New ToolStripMenuItem
            tsmiAsunto.Text = item.valor
            tsmiAsunto.Tag = item
            AddHandler tsmiAsunto.Click, AddressOf btnVariable_Click
            cmsAsunto.Items.Add(tsmiAsunto)

            Dim tsmiMensaje As New ToolStripMenuItem
            tsmiMensaje.Text = item.valor
            tsmiMensaje.Tag = item
            AddHandler tsmiMensaje.Click, AddressOf btnVariable_Click
            cmsMensaje.Items.Add(tsmiMensaje)
        Next
        ' Only one separator goes between variables and images, and only when both exist.
        dobleSep = (cmsMensaje.Items.Count > 0)
        For Each item In Cls.Salutacion.lstFoto.FindAll(Function(x) x.EstadoFila <> "D")
            If item.vEsImagen Then
                If dobleSep Then
                    cmsMensaje.Items.Add(New ToolStripSeparator)
                    dobleSep = False
                End If
                Dim tsmiMensaje As New ToolStripMenuItem
                Dim datoCad As New datoCadena(item.vAdicNombreArchivo.Replace(" ", "_"), item.vAdicNombreArchivo.Replace(" ", "_"))
                tsmiMensaje.Text = item.vAdicNombreArchivo.Replace(" ", "_")
                tsmiMensaje.Tag = datoCad
                AddHandler tsmiMensaje.Click, AddressOf btnVariable_Click
                cmsMensaje.Items.Add(tsmiMensaje)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Passing True shows the warning only when the form is editable, the header is visible and at
    ''' least one line is not marked "D". Otherwise the current state is left unchanged, and only
    ''' passing False clears it.
    ''' </summary>
    Private Sub AvisarCambioFecha(ByVal mostrar As Boolean)
        If mostrar AndAlso Not soloLectura Then
            Dim hayCambioFecha As Boolean = (If(veCabecera, Cls.Salutacion.lst_SalutacionLinea.Exists(Function(x) x.EstadoFila <> "D"), False))

            If hayCambioFecha Then
                cambioFecha = True
                lklActualizarFecha.Visible = True
                erpWarning.SetError(lklActualizarFecha, "Actualice los datos de los destinatarios")
            End If
        Else
            cambioFecha = False
            lklActualizarFecha.Visible = False
            erpWarning.SetError(lklActualizarFecha, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The parameter here hides the form's soloLectura used by AvisarCambioFecha. Entering preview
    ''' stores the RTF and subject, and leaving writes them back, so whatever the preview put in the
    ''' boxes is discarded. Save stays off while previewing, and on return it stays off when
    ''' mostrarPreview is set.
    ''' </summary>
    Private Sub AdecuarPrevisualizar(ByVal soloLectura As Boolean)
        If soloLectura Then
            previsualizando = True
            btnPreview.Text = "Editar"
            btnPreview.ToolTipText = "Editar"
            btnPreview.Image = My.Resources.Resources.page_edit
            txtAsunto.ReadOnly = True
            txtMensaje.ReadOnly = True
            mjeEdit = txtMensaje.Rtf
            asuntoEdit = txtAsunto.Text
            btnGuardar.Enabled = False
        Else
            previsualizando = False
            btnPreview.Text = "Previsualizar"
            btnPreview.ToolTipText = "Previsualizar"
            btnPreview.Image = My.Resources.Resources.eye
            txtAsunto.ReadOnly = False
            txtMensaje.ReadOnly = False
            txtMensaje.Rtf = mjeEdit
            txtAsunto.Text = asuntoEdit
            If mostrarPreview Then
                btnGuardar.Enabled = False
            Else
                btnGuardar.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works only when the header is visible, and it writes the selected category's id into the
    ''' record as a side effect. It needs a selected category, because SelectedItem is cast
    ''' directly. The grid is bound to a sortable list of lines not marked "D".
    ''' </summary>
    Private Sub CargarGrillaClientes()
        If veCabecera Then
            Cls.ClsLay.AbrirBarraProgreso(100, "Procesando...", System.Windows.Forms.ProgressBarStyle.Marquee)
            Dim catActual As salutacion_categoria = cbxCategoria.SelectedItem
            Cls.Salutacion.salutacion_categoria_id = catActual.id
            dgvClientes.DataSource = New SortList(Of salutacion_linea)(Cls.Salutacion.lst_SalutacionLinea.FindAll(Function(x) x.EstadoFila <> "D"))
            Cls.ClsLay.CerrarBarraProgreso()
        End If
    End Sub

    Private Sub CargarGrillaAdjuntos()
        If veMensaje Then
            ' FindAll builds a new list, so photos added to lstFoto later show only after this
            ' runs again.
            dgvAdjuntos.DataSource = Cls.Salutacion.lstFoto.FindAll(Function(x) x.EstadoFila <> "D")
            chkSinAdjuntosAutomaticos.Checked = (Cls.Salutacion.vEnviarSinAdjuntoAutomatico <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Lists every condition value for the current category and collapses the detail panel when
    ''' there are none.
    ''' </summary>
    Private Sub MostrarCondiciones()
        Dim catActual As salutacion_categoria = cbxCategoria.SelectedItem
        Dim lst As List(Of datoCadena) = Cls.Salutacion.vLstCondicionesValorTodas(catActual)
        dgvCondiciones.DataSource = lst
        spcDetalleCondic.Panel2Collapsed = (lst.Count = 0)
        ' The check cells are set row by row after binding, marking a value when its id is among
        ' the record's chosen conditions.
        For Each row As DataGridViewRow In dgvCondiciones.Rows
            Dim chkMarcado As Boolean = Cls.Salutacion.vLstCondiciones.Contains(CType(row.DataBoundItem, modFunciones.FuncUtiles.datoCadena).id)
            row.Cells(colCondCheck.Index).Value = chkMarcado
        Next
    End Sub

    Private Sub dgvCondiciones_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCondiciones.CellClick
        ' Clicks on the header row (index -1) or on other columns are ignored.
        If e.ColumnIndex = colCondCheck.Index AndAlso e.RowIndex >= 0 Then
            Dim chk As DataGridViewCell = dgvCondiciones.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim marca As Boolean = Not chk.Value
            ' The record is updated through MarcarCondicion before the cell shows the new state,
            ' so the two stay in step.
            MarcarCondicion(CType(dgvCondiciones.Rows(e.RowIndex).DataBoundItem, datoCadena), marca)
            chk.Value = marca
        End If
    End Sub
End Class
