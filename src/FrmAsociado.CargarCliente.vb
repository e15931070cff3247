' Fills the client edit form from the Cls.Cliente object or from a tax-registry web-service reply,
' and handles the form's mail, phone, authorization and birth-date display controls.
' ObtenerFormatoLegajo turns the configured file-number format into form-level fields (usaPrefijo,
' longitudPrefijo, longitudNumericoLegajo, nroPrefijo). CargarLegajo and CargarCliente read those
' fields, so ObtenerFormatoLegajo must run before them. CargarCliente decides between edit ("U")
' and new ("N") by whether entidad_id is set, copies each field into its control and calls the
' loaders for the tabs that are present. Mails and phones are edited in place in the client's
' lists: saved mails and all removed phones are marked with EstadoFila "D" instead of being
' dropped, and the views hide those rows.
Imports modEntities
Imports modPermisos
Imports modEntities.ClsEnumerados
Imports modFunciones.FuncWindows
Imports modFunciones.FuncAtributos
Imports modFunciones.FuncUtiles
Imports modEntidad.ClsEntidades
Imports modFunciones
Imports modEstilos
Imports System.Math
Imports modWebServices
Imports modFiscal
Imports Telerik.WinControls.UI
Imports modReportes
Imports modImagenes

Partial Public Class FrmAsociado
    Inherits Form

#Region "Funciones Miembro"

    ''' <summary>
    ''' Works out from the format string how a legajo splits into prefix and number, counting
    ''' letters with CantLetra. "P" means a numeric prefix typed by the user, "S" a prefix built
    ''' from the session branch number, and "N" letters give the width of the numeric part. For
    ''' example, if CantLetra yields 2 for "S", nroPrefijo becomes the branch number passed through
    ''' CerosAIzq with width 2.
    ''' </summary>
    Private Sub ObtenerFormatoLegajo()
        Dim formatoLegajo As String = cfg_Configuracion.Param_FORMATO_LEGAJO_CLIENTE
        ' usaPrefijo is only set to True here, and nothing in this method resets it, so a value
        ' left by an earlier call stays.
        If formatoLegajo.Contains("P") OrElse formatoLegajo.Contains("S") Then
            usaPrefijo = True
        End If

        If usaPrefijo Then
            longitudNumericoLegajo = CantLetra(formatoLegajo, "N")
            If formatoLegajo.Contains("P") Then
                usaPrefijoNumerico = True
                longitudPrefijo = CantLetra(formatoLegajo, "P")
            End If
            ' When the format holds both letters, this branch runs last, so longitudPrefijo ends
            ' up with the "S" count.
            If formatoLegajo.Contains("S") Then
                usaPrefijoSucursal = True
                longitudPrefijo = CantLetra(formatoLegajo, "S")
                nroPrefijo = CerosAIzq(ClsVariablesSesion.Instancia.Sucursal.nro, longitudPrefijo)
            End If
        Else
            longitudNumericoLegajo = CantLetra(formatoLegajo, "N")
            nroPrefijo = ""
        End If
    End Sub

    ''' <summary>
    ''' Splits a stored legajo into the prefix box and the padded number box, using the widths from
    ''' ObtenerFormatoLegajo; formatoLegajo is received but not read. Without a prefix the text goes
    ''' unsplit into txtLegajo, and a null or blank legajo leaves both boxes as they were.
    ''' </summary>
    Private Sub CargarLegajo(ByVal formatoLegajo As String, ByVal legajo As String)

        If usaPrefijo Then
            Dim prefijo As String = ""
            If Not String.IsNullOrWhiteSpace(legajo) Then
                ' A value shorter than the prefix is padded to the prefix width first, so the
                ' Substring calls below still find a full prefix. For example, "7" with width 2
                ' becomes "07": prefix "07" and an empty remainder for the number box.
                If legajo.Length < longitudPrefijo Then
                    prefijo = CerosAIzq(legajo, longitudPrefijo)
                    legajo = prefijo
                Else
                    If usaPrefijoNumerico Then
                        prefijo = legajo.Substring(0, longitudPrefijo)
                        txtPrefijoLegajo.Text = CerosAIzq(prefijo, longitudPrefijo)
                        txtLegajo.Text = CerosAIzq(legajo.Substring(longitudPrefijo), longitudNumericoLegajo)
                    End If
                End If
                ' This split runs for every non-blank legajo, so in the numeric-prefix case it
                ' rewrites the same two boxes that were just set above.
                prefijo = legajo.Substring(0, longitudPrefijo)
                txtPrefijoLegajo.Text = CerosAIzq(prefijo, longitudPrefijo)
                txtLegajo.Text = CerosAIzq(legajo.Substring(longitudPrefijo), longitudNumericoLegajo)
            End If
        Else
            txtLegajo.Text = legajo
        End If
    End Sub


    ''' <summary>
    ''' Copies every client field into its control. Dates equal to 1900-01-01 count as "no date".
    ''' Lookup ids that are zero clear the combo text instead of selecting a value. It relies on
    ''' ObtenerFormatoLegajo having filled the legajo fields beforehand.
    ''' </summary>
    Private Sub CargarCliente()

        With Cls.Cliente

            If .entidad_id <> Nothing Then
                'Confirmo que es una edicion
                'Hago que cargue los datos entero de la entidad, debido a que la carga printipal solo carga el FKID y el Nombre
                .EstadoFila_cliente = "U"
                .id = .entidad_id

                If .localidad_id <> Nothing Then

                    'Recupero Los elementos de datos que soon de la entidad direccion
                    Try
                        ' Country, province and locality are taken from the locality's own
                        ' province and country. Any exception is shown as a message and loading
                        ' goes on with the other fields.
                        cbxPais.SelectedValue = .Localidad.Provincia.pais_id
                        cbxProvincia.SelectedValue = .Localidad.provincia_id
                        cbxLocalidad.SelectedValue = .localidad_id
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try

                End If
                ' The tax id goes to a different masked box depending on the selected country's
                ' displayed name, which is why the combos are set above first. For Paraguay, a
                ' value whose length is not 10 goes through CerosAIzq with width 10 and a space
                ' fill. Any other country leaves both boxes as they were.
                Select Case cbxPais.Text.ToUpper
                    Case "ARGENTINA"
                        mtbCuil.Text = .cuil
                        mtbRUC.Text = ""
                    Case "PARAGUAY"
                        mtbCuil.Text = ""
                        If .cuil.Length = 10 Then
                            mtbRUC.Text = .cuil
                        Else
                            mtbRUC.Text = CerosAIzq(.cuil, 10, " ")
                        End If

                End Select

            Else
                'Confirmo que es un Alta
                .EstadoFila_cliente = "N"
                chkBloquearCliente.Checked = False
                pnlFechaBloqueo.Visible = False
            End If

            'Carga Datos Generales'
            txtApellido.Text = .apellido
            txtNombre.Text = .nombre

            cbxEstadoCivil.Text = .estado_civil

            cbxSexo.Text = .sexo

            'Direccion
            txtDomicilio.Text = .domicilio

            'Fecha Nacimiento
            If (.fecha_nacimiento = DateTime.Parse("1900-01-01 00:00:00")) = True Or
                Date.TryParse(.fecha_nacimiento, New Date) = False Then
                ' A birth date equal to the 1900-01-01 sentinel, or one that does not parse,
                ' leaves the checkbox off and the picker value unchanged.
                chkFechaNacimiento.Checked = False
            Else
                chkFechaNacimiento.Checked = True
                dtpFechaNacimiento.Value = CDate(.fecha_nacimiento)
            End If

            dtpFechaNacimiento.Enabled = chkFechaNacimiento.Checked
            ' The checkbox handler is called directly, so its side effects run even when setting
            ' Checked did not change the value and no event fired.
            CheckBoxFechaNacimiento_CheckedChanged(chkFechaNacimiento, Nothing)

            ' tieneanio picks the full-date display (Short format) or the birthday display (Custom
            ' format) through the link handler. A new client without a year gets neither.
            If .tieneanio Then
                lklNacimCumpl_LinkClicked(lklNacimiento, Nothing)
            Else
                If .entidad_id > 0 Then
                    lklNacimCumpl_LinkClicked(lklCumpleaños, Nothing)
                End If
            End If

            'Fecha Bloqueo
            If .vTieneFechaBloqueo Then
                ' The block date is shown and the block box checked only when the client reports
                ' one. New clients already had the panel hidden above.
                pnlFechaBloqueo.Visible = True
                dtpFechaBloqueo.Value = .fecha_bloqueo
                chkBloquearCliente.Checked = True
            Else
                chkBloquearCliente.Checked = False
            End If


            'Documento
            cbxTipoDocumento.Text = .tipo_documento
            txtDocumento.Text = .nro_documento

            'Mail
            If .lstMail.Count > 0 Then
                ' tienemail is only raised here, never lowered, so a client whose mails were all
                ' removed keeps the flag it had.
                .tienemail = True
            End If
            MostrarMails()

            'Observaciones
            txtObservaciones.Text = .observacion


            'Condicion frente al Iva
            If .condicion_iva_id > 0 Then
                cbxIva.SelectedValue = .condicion_iva_id
            End If


            'Inscripcion en Ingresos brutos
            cbxiibb.Text = .iibb


            'Carga objeto foto

            If .foto IsNot Nothing Then
                'Hay foto


                Dim objFoto As New foto
                ' The single photo field is moved into lstFoto as a new row ("N") and then
                ' cleared, so running this load again does not add the same photo twice.
                objFoto.foto = .foto
                objFoto.EstadoFila = "N"
                .lstFoto.Add(objFoto)
                .foto = Nothing

            End If

            ' nroFoto is set from the count of profile photos, including the one just moved in,
            ' before MostrarFoto displays them.
            nroFoto = Me.getLstFotoPerfil.Count
            MostrarFoto()

            If .localidad_id <> Nothing Then

                'Recupero Los elementos de datos que son de la entidad direccion
                Try
                    ' The location is selected again after the rest of the fields. The first
                    ' selection was needed earlier so that the country-based tax id choice could
                    ' read cbxPais.
                    cbxPais.SelectedValue = .Localidad.Provincia.pais_id
                    cbxProvincia.SelectedValue = .Localidad.provincia_id
                    cbxLocalidad.SelectedValue = .localidad_id
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            End If

            Dim formatoLegajo As String = cfg_Configuracion.Param_FORMATO_LEGAJO_CLIENTE
            ' The prefix panel is collapsed when the format has no "P" or "S".
            spcLegajo.Panel1Collapsed = Not usaPrefijo

            If .entidad_id <> Nothing Then
                ' For an existing client with RETORNA_ULTIMO_LEGAJO_CLIENTE on, the stored number
                ' is shown locked. The prefix box is locked only for branch prefixes.
                CargarLegajo(formatoLegajo, .legajo)
                If cfg_Configuracion.Param_RETORNA_ULTIMO_LEGAJO_CLIENTE Then

                    txtLegajo.Enabled = False
                    If usaPrefijoSucursal Then txtPrefijoLegajo.Enabled = False
                End If

            Else
                ' For a new client, the branch prefix is rebuilt from the session branch. The
                ' number comes from ReturnLastNroLegajo and is padded to longitudNumericoLegajo;
                ' with a width of 5, a 42 becomes a five-character value through CerosAIzq.
                If formatoLegajo.Contains("S") Then
                    longitudPrefijo = CantLetra(formatoLegajo, "S")
                    txtPrefijoLegajo.Text = CerosAIzq(ClsVariablesSesion.Instancia.Sucursal.nro, longitudPrefijo)
                End If
                If cfg_Configuracion.Param_RETORNA_ULTIMO_LEGAJO_CLIENTE Then
                    Dim nroLegajo As Integer = .ReturnLastNroLegajo(longitudPrefijo, nroPrefijo)
                    txtLegajo.Text = CerosAIzq(nroLegajo, longitudNumericoLegajo)
                    txtLegajo.Enabled = False

                    If usaPrefijoSucursal Then txtPrefijoLegajo.Enabled = False
                End If

            End If

            ' The registration date is shown only when it differs from the sentinel; otherwise the
            ' picker keeps its current value.
            If .fecha_alta <> CDate("1900-01-01 00:00:00") Then
                dtpFechaAlta.Text = .fecha_alta
            End If
            txtCupo.Text = .cupo

            txtExdomicilio.Text = .exdomicilio
            txtDomicilioLaboral1.Text = .domicilio_laboral

            If .fecha_casamiento = DateTime.Parse("1900-01-01 00:00:00") Then
                CheckBoxAniversario.Checked = False
            Else
                CheckBoxAniversario.Checked = True
            End If
            dtpFechaCasamiento.Enabled = CheckBoxAniversario.Checked
            ' The picker receives the stored value even when it is the sentinel; only its Enabled
            ' state depends on the checkbox.
            dtpFechaCasamiento.Value = .fecha_casamiento


            ' With Integer ids, "<> Nothing" means "not zero", so a zero id blanks the combo text
            ' instead of selecting an item.
            If .sucursal_id <> Nothing Then
                cbxSucursal.SelectedValue = .sucursal_id
            Else
                cbxSucursal.Text = ""
            End If

            If .profesion_id <> Nothing Then
                cbxProfesion.SelectedValue = .profesion_id
            Else
                cbxProfesion.Text = ""
            End If


            If .ocupacion_id <> Nothing Then
                cbxOcupacion.SelectedValue = .ocupacion_id
            Else
                cbxOcupacion.Text = ""
            End If

            If .estado_id <> Nothing Then
                cbxEstado.SelectedValue = .estado_id
            Else
                cbxEstado.Text = ""
            End If
            ' The seller combo is filled only when strPermisosRoles is blank. It uses the first
            ' relationship flagged esVendedor, and without one the combo keeps its value.
            If String.IsNullOrWhiteSpace(strPermisosRoles) Then
                Dim clienteUsuarioSucursal As cliente_usuario_sucursal = .lst_ClienteUsuarioSucursal.Find(Function(x) x.esVendedor)
                If clienteUsuarioSucursal IsNot Nothing Then cbxVendedor.SelectedValue = clienteUsuarioSucursal.usuario_id
            End If

            ' The phone grid is bound straight to the client's own list through a cast to entidad,
            ' so grid rows and list items are the same objects. Later edits rely on this.
            bgsTelefono.DataSource = DirectCast(Cls.Cliente, entidad).lst_Telefono
            bgsTelefono.ResetBindings(False)

            If .lst_Telefono.Count > 0 Then
                .tienetelefono = True
            End If

            ' The grid is reset before the tab loaders run, and each loader runs only if its tab
            ' key is in Tabs.
            ReiniciarGrid()
            If Tabs.Contains("DATOSCOMPLE") Then
                CargarDatoCrediticio()
            End If

            If Tabs.Contains("NUTRICIONALES") Then
                CargarDatosNutricionales()
            End If

            If Tabs.Contains("FIDELIZACION") Then
                CargarFidelizacion()
            End If

            ' Only the first category is shown. And, not AndAlso, evaluates the list count even
            ' when the combo is hidden.
            If cbxCategoria.Visible And .lst_ClienteClienteCat.Count > 0 Then
                cbxCategoria.SelectedValue = .lst_ClienteClienteCat.First.cliente_categoria_id
                chkCategoria.Checked = True
            End If
        End With

    End Sub
    ''' <summary>
    ''' Fills the form from the tax-registry reply: the id goes to mtbCuil, then names, address and
    ''' the IVA condition derived from the tax codes. Province and locality are matched by name, or
    ''' typed as text when no match exists. The row state is set as in CargarCliente.
    ''' </summary>
    Private Sub CargarPersonaServiceA5(ByVal wsRespuesta As wsPersonaServiceA5.personaReturn)


        With wsRespuesta

            Dim objcliente As cliente = Cls.Cliente
            If objcliente.entidad_id <> Nothing Then
                'Confirmo que es una edicion
                'Hago que cargue los datos entero de la entidad, debido a que la carga printipal solo carga el FKID y el Nombre
                objcliente.EstadoFila_cliente = "U"
                objcliente.id = objcliente.entidad_id

            Else
                'Confirmo que es un Alta
                objcliente.EstadoFila_cliente = "N"

            End If
            'Carga Datos Generales''
            mtbCuil.Text = .datosGenerales.idPersona

            If .datosGenerales.apellido <> "" Then txtApellido.Text = .datosGenerales.apellido
            If .datosGenerales.nombre <> "" Then txtNombre.Text = .datosGenerales.nombre

            ' A business name overrides the names set above. Text up to the first space becomes
            ' the surname and the rest the name. For example, "PEREZ JUAN": InicioApellido 5,
            ' surname "PEREZ", Substring(5, 5) is " JUAN", trimmed to "JUAN". A single word "ACME"
            ' gives InicioNombre 0 and Substring(0, 0) is "", so the name box is left alone.
            If .datosGenerales.razonSocial <> "" Then
                Dim nombre As String = .datosGenerales.razonSocial


                Dim InicioApellido As Integer = nombre.IndexOf(" ")
                If InicioApellido = -1 Then InicioApellido = nombre.Length
                Dim _apellido As String = nombre.Substring(0, InicioApellido)

                Dim InicioNombre As Integer = nombre.IndexOf(" ")
                If InicioNombre = -1 Then InicioNombre = 0
                Dim _nombre As String = nombre.Substring(InicioNombre, nombre.Length - _apellido.Length)
                If _apellido <> "" Then txtApellido.Text = _apellido.Trim
                If _nombre <> "" Then txtNombre.Text = _nombre.Trim
            End If


            'Direccion
            If .datosGenerales.domicilioFiscal.direccion <> "" Then
                txtDomicilio.Text = .datosGenerales.domicilioFiscal.direccion
            End If

            ' The IVA condition comes from the first matching tax code. With monotributo data,
            ' code 20 selects Monotributo. Otherwise, in the general-regime data, 30 selects
            ' Responsable Inscripto and 32 selects Exento. With neither block present, Consumidor
            ' Final is chosen. When no code matches, cbxIva keeps its value.
            If .datosMonotributo IsNot Nothing Then
                'Condicion frente al Iva
                For Each imp In .datosMonotributo.impuesto
                    If imp.idImpuesto = 20 Then
                        ' lstCondicionIva needs an entry with this afip_id for the .id access to
                        ' succeed; the same holds for the other three lookups.
                        Dim condicionIva As condicion_iva = ClsEnumerados.Instancia.lstCondicionIva.Find(Function(x) x.afip_id = wsPersonaServiceA5.CondicionFrenteIva.Monotributo)
                        cbxIva.SelectedValue = condicionIva.id
                        Exit For
                    End If
                Next
            Else
                If .datosRegimenGeneral IsNot Nothing Then
                    For Each imp In .datosRegimenGeneral.impuesto
                        If imp.idImpuesto = 30 Then
                            Dim condicionIva As condicion_iva = ClsEnumerados.Instancia.lstCondicionIva.Find(Function(x) x.afip_id = wsPersonaServiceA5.CondicionFrenteIva.ResponsableInscripto)
                            cbxIva.SelectedValue = condicionIva.id
                            Exit For

                        ElseIf imp.idImpuesto = 32 Then
                            Dim condicionIva As condicion_iva = ClsEnumerados.Instancia.lstCondicionIva.Find(Function(x) x.afip_id = wsPersonaServiceA5.CondicionFrenteIva.Exento)
                            cbxIva.SelectedValue = condicionIva.id
                            Exit For
                        End If
                    Next
                Else
                    Dim condicionIva As condicion_iva = ClsEnumerados.Instancia.lstCondicionIva.Find(Function(x) x.afip_id = wsPersonaServiceA5.CondicionFrenteIva.Consumidor_Final)
                    cbxIva.SelectedValue = condicionIva.id
                End If
            End If


            'Recupero Los elementos de datos que soon de la entidad direccion
            If ClsEnumerados.Instancia.Provincias.Exists(Function(x)
                                                             Return x.nombre.ToUpper = .datosGenerales.domicilioFiscal.descripcionProvincia.ToUpper
                                                         End Function) Then
                ' The province is matched by upper-cased name, with Exists and then Find each
                ' scanning the list. Without a match, the registry's description is typed into the
                ' combo as plain text.
                cbxProvincia.SelectedValue = ClsEnumerados.Instancia.Provincias.Find(Function(x)
                                                                                         Return x.nombre.ToUpper = .datosGenerales.domicilioFiscal.descripcionProvincia.ToUpper
                                                                                     End Function).id


            Else
                cbxProvincia.Text = .datosGenerales.domicilioFiscal.descripcionProvincia
            End If

            If ClsEnumerados.Instancia.Localidades.Exists(Function(x)
                                                              Return x.nombre.ToUpper = .datosGenerales.domicilioFiscal.localidad.ToUpper
                                                          End Function) Then
                ' The locality is matched the same way, by upper-cased name across all localities,
                ' not only those of the selected province.
                cbxLocalidad.SelectedValue = ClsEnumerados.Instancia.Localidades.Find(Function(x)
                                                                                          Return x.nombre.ToUpper = .datosGenerales.domicilioFiscal.localidad.ToUpper
                                                                                      End Function).id

            Else
                cbxLocalidad.Text = .datosGenerales.domicilioFiscal.localidad
            End If

        End With
    End Sub

#End Region

    Private Sub txtDocumento_Enter(sender As Object, e As System.EventArgs) Handles txtDocumento.Enter
        ' Selecting all text on entry lets a new document number replace the old one by typing.
        txtDocumento.SelectAll()
    End Sub


    Private Sub btoAddMail_Click(sender As Object, e As EventArgs) Handles btoAddMail.Click
        'Muestra popup de agregado de mail
        Dim frm As FrmMail
        ' The mail dialog hands back the new mail object in its Tag. It is added to the list only
        ' when the user confirms with OK.
        frm = New FrmMail(Cls.Cliente, mostrarPermisosMails)
        If frm.ShowDialog = DialogResult.OK Then
            Cls.Cliente.lstMail.Add(frm.Tag)
            MostrarMails()
        End If
    End Sub

    Private Sub btoDelMail_Click(sender As Object, e As EventArgs) Handles btoDelMail.Click


        If lstMail.SelectedItem IsNot Nothing Then
            Dim email As mail = lstMail.SelectedItem
            ' Saved mails (id > 0) stay in the list marked "D" so the save can delete them.
            ' Unsaved ones are removed outright.
            If email.id > 0 Then ' si ya esta guardado cambio el estado a eliminado
                email.EstadoFila = "D"
            Else ' si no esta en la base lo elimino de la lista
                Cls.Cliente.lstMail.Remove(lstMail.SelectedItem)

            End If
            MostrarMails()
        End If


    End Sub

    Private Sub MostrarMails()
        ' Rebuilds the shown list from the mails not marked "D", ordered by vOrdenAdic. Like "D"
        ' with no wildcards is an exact match. Because the list is rebuilt each time, callers must
        ' restore the selection themselves.
        bgsEmail.DataSource = (From em In Cls.Cliente.lstMail Where Not em.EstadoFila Like "D" Order By em.vOrdenAdic).ToList
        bgsEmail.ResetBindings(False)
        lstMail.DataSource = bgsEmail
    End Sub

    Private Sub btnMailSubirBajar_Click(sender As Object, e As EventArgs) Handles btnMailSubir.Click, btnMailBajar.Click
        If lstMail.SelectedItem IsNot Nothing Then
            Dim subir As Boolean = sender Is btnMailSubir
            ' Moving up from the first row or down from the last row does nothing. After MoverMail
            ' reorders, the same object is selected again in the rebuilt list.
            If subir And lstMail.SelectedIndex = 0 Then Exit Sub
            If Not subir AndAlso lstMail.SelectedIndex = lstMail.Items.Count - 1 Then Exit Sub
            Dim email As mail = lstMail.SelectedItem
            MoverMail(Cls.Cliente.lstMail, email, subir)
            MostrarMails()
            lstMail.SelectedIndex = lstMail.Items.IndexOf(email)
        End If
    End Sub

    Private Sub btnMailModificar_Click(sender As Object, e As EventArgs) Handles btnMailModificar.Click
        If lstMail.SelectedItem IsNot Nothing Then
            ' The dialog edits the selected mail object in place, so after OK only a refresh is
            ' needed.
            If lstMail.SelectedItem.GetType() Is GetType(mail) Then
                Dim frm = New FrmMail(DirectCast(lstMail.SelectedItem, mail), mostrarPermisosMails)
                If frm.ShowDialog = DialogResult.OK Then
                    MostrarMails()
                End If
            End If
        End If
    End Sub

    Private Sub lstMail_DoubleClick(sender As Object, e As EventArgs) Handles lstMail.DoubleClick
        ' Reuses the modify handler, which does not read its arguments.
        btnMailModificar_Click(Nothing, Nothing)
    End Sub

    Private Sub btnBloqueoSucursal_Click(sender As Object, e As EventArgs) Handles btnBloqueoSucursal.Click
        Dim frm As New FrmAutorizar(ClsVariablesSesion.Instancia, "UNLOCK_SUC", "Autorizar la habilitación del cuadro combinado Sucursal para que el usuario pueda cambiar la sucursal asignada al cliente.")
        ' OrElse shows the authorization dialog only when the user does not already hold
        ' UNLOCK_SUC. The dialog form is created either way.
        If usuario_autorizado.EstaAutorizado("UNLOCK_SUC", 0) OrElse frm.ShowDialog = DialogResult.OK Then
            cbxSucursal.Enabled = True
        End If
    End Sub

    Private Sub btnAutorizaCredito_Click(sender As Object, e As EventArgs) Handles btnAutorizaCredito.Click
        ' The button's Tag holds the lock state, "BLOQUEADO" or "AUTORIZADO", and must not be null
        ' because ToString is called on it. Locking again asks for no authorization.
        If btnAutorizaCredito.Tag.ToString.ToUpper = "BLOQUEADO" Then
            Dim frm As New FrmAutorizar(ClsVariablesSesion.Instancia, "CARGAR LIMITE DE CREDITO", "Autorizar la carga/edición del límite de crédito del cliente.")
            If usuario_autorizado.EstaAutorizado("CARGAR LIMITE DE CREDITO", 0) OrElse frm.ShowDialog = DialogResult.OK Then
                txtCupo.Enabled = True
                btnAutorizaCredito.Tag = "AUTORIZADO"
                btnAutorizaCredito.Image = My.Resources.Resources.lock_open
            End If
        Else
            txtCupo.Enabled = False
            btnAutorizaCredito.Tag = "BLOQUEADO"
            btnAutorizaCredito.Image = My.Resources.Resources.lock
        End If
    End Sub

    ''' <summary>
    ''' Reads a named extra setting from the FrmAsociado form configuration. A non-empty value goes
    ''' through CInt and then to Boolean, so "0" gives False and any other integer gives True. A
    ''' missing configuration or an empty value gives False.
    ''' </summary>
    Private Function ControlarFormularioConfiguracion(ByVal adicional As String) As Boolean
        Dim resultado As Boolean = False
        Dim formConf As formulario_configuracion = Nothing
        If ClsEnumerados.Instancia.lstFormularioConfiguracion.Exists(Function(x) x.nombre_form.ToUpper = "FrmAsociado".ToUpper) Then

            formConf = ClsEnumerados.Instancia.lstFormularioConfiguracion.Find(Function(x) x.nombre_form.ToUpper = "FrmAsociado".ToUpper)
            If Not String.IsNullOrEmpty(formConf.getAdicional(adicional)) Then
                resultado = CInt(formConf.getAdicional(adicional))
            End If
        End If
        Return resultado
    End Function
    Private Sub btnBloqueoVendedor_Click(sender As Object, e As EventArgs) Handles btnBloqueoVendedor.Click

        Dim frm As New FrmAutorizar(ClsVariablesSesion.Instancia, "UNLOCK_VENDEDOR", "Autorizar la habilitación del combo Vendedor para poder cambiar el vendedor asignado al cliente.")
        If usuario_autorizado.EstaAutorizado("UNLOCK_VENDEDOR", 0) OrElse frm.ShowDialog = DialogResult.OK Then
            ' Each authorized click toggles the seller combo between enabled and disabled.
            cbxVendedor.Enabled = Not cbxVendedor.Enabled
        End If
    End Sub

    Private Sub chkTieneTelefono_CheckedChanged(sender As Object, e As EventArgs) Handles chkTelefono.CheckedChanged
        DGVlst_Telefono.Enabled = chkTelefono.Checked
    End Sub


    Private Sub chkMail_CheckedChanged(sender As Object, e As EventArgs) Handles chkMail.CheckedChanged
        ' Only the list and the add and delete buttons follow the checkbox.
        lstMail.Enabled = chkMail.Checked
        btoAddMail.Enabled = chkMail.Checked
        btoDelMail.Enabled = chkMail.Checked
    End Sub

    Private Sub lklNacimCumpl_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lklCumpleaños.LinkClicked, lklNacimiento.LinkClicked


        ' Static keeps the two fonts for reuse across calls instead of creating new ones on every
        ' click.
        Static FuenteNormal As New Font("Verdana", 7, FontStyle.Regular)
        Static FuenteNegrita As New Font("Verdana", 8, FontStyle.Bold)

        dtpFechaNacimiento.Visible = True
        ' The clicked link turns bold and marked visited while the others go back to normal.
        ' lnkEdad is not among the handled events, so through these links lblEdad is hidden.
        lklNacimiento.Font = IIf(sender Is lklNacimiento, FuenteNegrita, FuenteNormal)
        lklCumpleaños.Font = IIf(sender Is lklCumpleaños, FuenteNegrita, FuenteNormal)
        lnkEdad.Font = IIf(sender Is lnkEdad, FuenteNegrita, FuenteNormal)
        lklNacimiento.LinkVisited = (sender Is lklNacimiento)
        lklCumpleaños.LinkVisited = (sender Is lklCumpleaños)
        lnkEdad.LinkVisited = (sender Is lnkEdad)


        ' Custom format uses the picker's CustomFormat setting for the birthday display, and Short
        ' shows the full date.
        If sender Is lklCumpleaños Then dtpFechaNacimiento.Format = DateTimePickerFormat.Custom
        If sender Is lklNacimiento Then dtpFechaNacimiento.Format = DateTimePickerFormat.Short
        lblEdad.Visible = (sender Is lnkEdad)
    End Sub

    Private Sub lstMail_DataSourceChanged(sender As Object, e As EventArgs) Handles lstMail.DataSourceChanged
        ' The mail checkbox can be changed only while no visible mails exist, so it cannot be
        ' turned off with mails present.
        chkMail.Enabled = bgsEmail.Count = 0
    End Sub

    Private Sub DGVlst_Telefono_DataSourceChanged(sender As Object, e As EventArgs) Handles DGVlst_Telefono.DataSourceChanged
        ' The count is taken over the whole bound phone list, including rows marked "D".
        chkTelefono.Enabled = bgsTelefono.Count = 0
    End Sub

    Private Sub AgregarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AgregarToolStripMenuItem.Click
        Dim frmTelefono As New FrmTelefono
        With frmTelefono
            ' The new phone is linked to the client's id and marked as a new row. It is added to
            ' the list only on OK, and ResetBindings then refreshes the grid.
            .ObjTelefono.entidad_id = Cls.Cliente.id
            .ObjTelefono.EstadoFila = "N"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                .ObjTelefono.EstadoFila = "N"
                Cls.Cliente.lst_Telefono.Add(.ObjTelefono)

                bgsTelefono.ResetBindings(False)
            End If

        End With

    End Sub

    Private Sub ModificarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModificarToolStripMenuItem.Click
        'Modificar Telefono
        If Me.DGVlst_Telefono.CurrentRow IsNot Nothing Then

            Dim frmTelefono As New FrmTelefono
            With frmTelefono
                ' The current binding item is edited in place. It is marked "U" before the dialog
                ' opens, so the mark stays even if the dialog is cancelled.
                .ObjTelefono = bgsTelefono.Item(bgsTelefono.Position)
                .ObjTelefono.EstadoFila = "U"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    bgsTelefono.ResetBindings(False)
                End If


            End With
        End If
    End Sub

    Private Sub QuitarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitarToolStripMenuItem.Click
        'Quitar Telefono
        If MessageBox.Show("¿Esta seguro que desea eliminar el telefono?", "Eliminar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            With DirectCast(bgsTelefono.Item(bgsTelefono.Position), telefono)
                .EstadoFila = "D"
                ' Because the binding source holds the client's own list, both lines mark the same
                ' phone at the same position.
                Cls.Cliente.lst_Telefono(bgsTelefono.Position).EstadoFila = "D"
                Dim position = bgsTelefono.Position
                ' The row is hidden, not removed, so the phone stays in the list for the save.
                ' Binding is suspended around this because a DataGridView will not hide the row at
                ' the currency manager's current position.
                DGVlst_Telefono.DataSource.suspendbinding()
                DGVlst_Telefono.Rows(position).Visible = False
                DGVlst_Telefono.DataSource.resumebinding()
            End With
        End If

    End Sub


End Class
