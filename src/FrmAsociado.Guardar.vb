' Handles the save button for the client form: it runs a chain of checks, copies the form controls
' into the client entity held by Cls, and then persists it through Cls.SaveCliente. Control moves
' from validation and duplicate checks, through permission prompts via
' ClsPermisos.EstaAutorizadoPara, to field mapping and child-list updates. Each check that fails
' or is declined leaves with Exit Sub, before anything is written to Cls.Cliente past that point.
' Child records such as branches, characteristics, categories, intolerances and vendor links carry
' an EstadoFila flag ('N', 'U', 'D' or Nothing), which SaveCliente receives along with the entity.
Imports modCuentas
Imports modEntities
Imports modEntities.ClsEnumerados
Imports modFunciones
Imports modImagenes
Imports modPermisos
Imports modRecursos
Imports modReportes
Imports modWebServices

Partial Public Class FrmAsociado

    ''' <summary>
    ''' Evento Click sobre el boton de Guardar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BtnGuardarCliente_Click(sender As Object, e As EventArgs) Handles btnGuardarCliente.Click


        ' When ValidateChildren fails, nothing is copied or saved, and the final Else moves the
        ' user to the tab holding the error.
        If ValidateChildren() Then
            If Not TieneNroLegajoValido() Then Return
            ' Pending edits on the self-service user must be saved first, because this routine
            ' does not persist them and closes the form on success.
            If TieneCambiosPendientesUsuarioAutogestion() Then
                MessageBox.Show("Por favor, primero guarde los cambios realizados en el usuario de autogestión.", "Usuario Autogestión", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            ' Only when the branch-per-client parameter equals 1 must a client have at least one
            ' branch, counted from the grid on FrmSucursalEntidad; answering No at the prompt
            ' aborts the whole save.
            If parametro.GetValor("USA CLIENTE SUCURSAL", "0", "Si el sistema maneja sucursales para clientes") = 1 Then
                If FrmSucursalEntidad.dgvSucursales.Rows.Count = 0 Then
                    If MessageBox.Show("Es necesario agregar al menos una sucursal, ¿desea agregar automaticamente?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        With Me.Cls.ClienteSucursal
                            .nombre = "Casa Central"
                            ' The default branch takes its coordinates from the current session's
                            ' branch, not from the client's address.
                            .direccion = txtDomicilio.Text  'Cambio, tomo la dirección de la pestaña entidad (sobrescribible)
                            'Obtengo las coordenadas de la sucursal que está abriendo el cliente
                            .punto = New punto(ClsVariablesSesion.Instancia.Sucursal.latitud, ClsVariablesSesion.Instancia.Sucursal.longitud)
                            ' The first zone in the cached list becomes the default; with an empty
                            ' list there is no zone to assign, so the save stops here.
                            If ClsEnumerados.Instancia.lstZona.Count > 0 Then
                                .zona_id = ClsEnumerados.Instancia.lstZona.FirstOrDefault.id
                            Else
                                MessageBox.Show("No existen Zonas registradas en el sistema", "Atención", MessageBoxButtons.OK)
                                Exit Sub
                            End If
                            ' For a new client Cliente.id may still be 0 at this point; the branch
                            ' only keeps the id it has now.
                            .cliente_id = Me.Cls.Cliente.id
                            .localidad_id = cbxLocalidad.SelectedValue
                            .orden_reparto = 0
                            .orden_preventa = 0
                        End With
                        ' The same Cls.ClienteSucursal object is appended to the client's branch
                        ' list, so the later save includes the new branch.
                        Cls.Cliente.lst_Cliente_sucursal.Add(Cls.ClienteSucursal)
                    Else
                        Exit Sub
                    End If
                End If
            End If

            ' A client with no categories needs two things: a Yes at the prompt and the "GUARDAR
            ' CLIENTE SIN CATEGORIA" permission. Declining either one aborts.
            If Not CategoriaValida() Then
                If MessageBox.Show("El cliente no tiene categorías asignadas. ¿Desea guardarlo de todos modos? Requiere autorización.",
                                   "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None,
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    If Not ClsPermisos.EstaAutorizadoPara(ClsVariablesSesion.Instancia.Usuario, "GUARDAR CLIENTE SIN CATEGORIA", True, "", "Autorizar guardar cliente sin categoría.") Then
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If

            ' The duplicate-document check runs only for numeric documents longer than two
            ' characters, so short or non-numeric entries skip it.
            If IsNumeric(txtDocumento.Text) Then
                If txtDocumento.Text.Trim.Length > 2 Then
                    ' The empty second argument means only the document number is compared; the
                    ' CUIL check below does the reverse and passes 0 as the number.
                    If Cls.IsExistNroDoc(txtDocumento.Text.Trim, "") Then
                        If MessageBox.Show("Existe otra entidad con el mismo Número de Documento. ¿Está seguro de que desea continuar? Requiere autorización.", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            If Not ClsPermisos.EstaAutorizadoPara(ClsVariablesSesion.Instancia.Usuario, "ALTA CLIENTE DNI REPETIDO", True, "", "Autorizar dar de alta/modificar cliente con DNI/CUIL duplicado en el sistema.") Then
                                Exit Sub
                            End If
                        Else
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' Dashes from the mask are removed only for the numeric and length test; the lookup
            ' itself is given the masked text with its dashes.
            If IsNumeric(mtbCuil.Text.Replace("-", "").Trim()) Then
                If mtbCuil.Text.Replace("-", "").Trim().Length > 2 Then
                    If Cls.IsExistNroDoc(0, mtbCuil.Text.Trim()) Then
                        If MessageBox.Show("Existe otra entidad con el mismo Número de CUIL/CUIT. ¿Está seguro de que desea continuar? Requiere autorización.", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            ' Both duplicate checks ask for the same permission name, so one
                            ' authorization rule covers a repeated DNI and a repeated CUIL.
                            If Not ClsPermisos.EstaAutorizadoPara(ClsVariablesSesion.Instancia.Usuario, "ALTA CLIENTE DNI REPETIDO", True, "", "Autorizar dar de alta/modificar cliente con DNI/CUIL duplicado en el sistema.") Then
                                Exit Sub
                            End If
                        Else
                            Exit Sub
                        End If
                    End If
                End If
            End If

            If parametro.GetValor("USA AUTOGESTION WEB", 0, "") = 1 Then
            End If

            Dim messageMail As String = ""

            ' When any mail lacks its permissions, a warning sentence is appended to the
            ' confirmation text, and the non-empty string later triggers the authorization check.
            If Not ClsEntidades.ControlarPermisosMails(Cls.Cliente.lstMail) Then messageMail = " No ha cargado los permisos para todos los correso electrónicos. Si desea continuar, requerirá autorización."
            ' The confirmation prompt appears only when the save button itself is the sender; when
            ' this handler is invoked from tbpImg it is skipped, but the mail authorization below
            ' still applies.
            If sender Is btnGuardarCliente AndAlso MessageBox.Show("¿Está seguro de que desea guardar los datos?" + messageMail, "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            'Chequeamos que el usuario tenga permiso para guardar un mail sin autorizar. 
            If Not String.IsNullOrWhiteSpace(messageMail) Then
                If Not ClsPermisos.EstaAutorizadoPara(ClsVariablesSesion.Instancia.Usuario, "CARGAR MAIL SIN PERMISO", True, "", "Autorizar cargar mail sin permiso.") Then
                    Exit Sub
                End If
            End If

            With Cls.Cliente

                ' A mask that holds only dashes or spaces counts as empty, so cuil is cleared
                ' instead of storing the bare mask.
                If mtbCuil.Text.Replace("-", "").Trim().Length > 0 Then
                    .cuil = mtbCuil.Text
                Else
                    .cuil = ""
                End If
                ' When RUC has content it overwrites the cuil value set just above, with spaces
                ' removed, so RUC wins whenever both are filled.
                If mtbRUC.Text.Replace("-", "").Trim().Length > 0 Then
                    .cuil = mtbRUC.Text.Replace(" ", String.Empty)
                End If

                If cbxEstadoCivil.Text <> "" Then
                    .estado_civil = cbxEstadoCivil.Text
                End If

                If txtDocumento.Text <> "" Then
                    .nro_documento = txtDocumento.Text
                End If


                If txtCupo.Text <> "" Then
                    .cupo = CDec(txtCupo.Text)
                End If

                ' 1900-01-01 is the value stored when no anniversary date is set; the birth date
                ' uses the same value below.
                If CheckBoxAniversario.Checked = True Then
                    .fecha_casamiento = dtpFechaCasamiento.Value
                Else
                    .fecha_casamiento = CDate("1900-01-01 00:00:00")
                End If

                .apellido = ti.ToTitleCase(Me.txtApellido.Text.Trim.ToLower)
                .nombre = ti.ToTitleCase(Me.txtNombre.Text.Trim.ToLower)
                .sexo = Me.cbxSexo.Text
                .domicilio = ti.ToTitleCase(Me.txtDomicilio.Text.Trim.ToLower)
                ' The default price-list id is read as text. Any value that is non-numeric, or
                ' non-zero but missing from the cached price lists, falls back to 0. For example,
                ' a value of "7" with no list whose id is 7 becomes 0.
                Dim nro As String = modEntities.parametro.GetValor("LISTA ID POR DEFECTO", "0", "ID de la lista de precio por defecto para el caso de clientes que utilicen listas de precios", modEntities.ClsEnumerados.Acceso.BaseDeDatos)
                If IsNumeric(nro) = False OrElse (nro <> 0 AndAlso ClsEnumerados.Instancia.lstListaPrecio.Exists(Function(f) f.id = nro) = False) Then
                    nro = 0
                End If
                ' A positive default id does not get stored directly; lista_precio_id is taken
                ' from FrmListasPrecios.BuscarLista().
                If nro > 0 Then
                    'Verificamos si existe alguna lista perfil para esta categoría
                    .lista_precio_id = FrmListasPrecios.BuscarLista()
                End If
                If chkFechaNacimiento.Checked Then
                    .fecha_nacimiento = dtpFechaNacimiento.Value
                    ' A visited year link marks the date as a full date; otherwise tieneanio is
                    ' False, meaning the year shown was inferred.
                    If lklNacimiento.LinkVisited Then
                        ' Si el valor del control sin año, 
                        .tieneanio = True 'indica que el valor de la fecha es correcto y el actual control indica que tiene año.
                    Else
                        'Si no , quiere decir que el año se infirio y se guardara en un parámetro de la entidad.
                        .tieneanio = False
                    End If
                Else
                    .fecha_nacimiento = CDate("1900-01-01 00:00:00")
                    'El valor default de tieneanio es True.
                    .tieneanio = True
                End If

                If Me.chkBloquearCliente.Checked = True Then
                    .fecha_bloqueo = dtpFechaBloqueo.Value
                Else
                    ' The block date is reset to whatever dbCOLUMNS reports as the default for the
                    ' property's type, not to the 1900 value used for the other dates.
                    .fecha_bloqueo = dbCOLUMNS.getDefaultValue(.fecha_bloqueo.GetType)
                End If

                .tipo_documento = Me.cbxTipoDocumento.Text
                .observacion = txtObservaciones.Text
                .iva = Me.cbxIva.Text
                .condicion_iva_id = Me.cbxIva.SelectedValue
                ' A localidad is only written when one is selected with a value greater than 0, so
                ' the client keeps its previous localidad otherwise.
                If Me.cbxLocalidad.SelectedValue() > 0 Then
                    .localidad_id = Me.cbxLocalidad.SelectedValue
                End If
                If Me.txtLegajo.Text <> "" Then
                    ' When the legajo parameter is on, the stored legajo is the prefix text
                    ' followed by the number text if usaPrefijo is set; otherwise the number field
                    ' is used as typed.
                    If cfg_Configuracion.Param_USA_LEGAJO_CLIENTE Then
                        If usaPrefijo Then
                            .legajo = String.Format("{0}{1}", txtPrefijoLegajo.Text.Trim(), txtLegajo.Text.Trim())
                        Else
                            .legajo = txtLegajo.Text
                        End If

                        ' Only new clients (id 0) are checked for a repeated legajo; an existing
                        ' client keeps whatever legajo is entered.
                        If Cls.Cliente.id = 0 Then 'Al guardar cliente nuevo verificamos si el codigo existe
                            If cliente.NroLegajoRepetido(.legajo, Cls.Cliente.id) Then
                                Dim nuevoLegajo As String = ""
                                'Tomamos el ultimo legajo validando que el prefijo coincida
                                nuevoLegajo = Cls.Cliente.ReturnLastNroLegajo(longitudPrefijo, nroPrefijo)

                                If usaPrefijo Then
                                    nuevoLegajo = String.Format("{0}{1}", FuncUtiles.CerosAIzq(nroPrefijo, longitudPrefijo, "0", True), FuncUtiles.CerosAIzq(nuevoLegajo, longitudNumericoLegajo, "0", True))
                                Else
                                    nuevoLegajo = String.Format("{0}", FuncUtiles.CerosAIzq(nuevoLegajo, longitudNumericoLegajo, "0", True))
                                End If

                                ' Rejecting the suggested legajo aborts the save, so a new client
                                ' never gets past here with a legajo already known to be repeated.
                                If MessageBox.Show(String.Format("Ya existe un  cliente con el legajo {0}. ¿Desea asignarle en su lugar el nro de legajo {1}?", .legajo, nuevoLegajo), "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                                    .legajo = nuevoLegajo ' actualizamos el codigo del cliente    
                                Else
                                    Exit Sub
                                End If
                            End If
                        End If

                    Else
                        .legajo = txtLegajo.Text ' en caso de desabilitar usar legajos solo toma el txtlegajo
                    End If

                End If
                ' fecha_alta is given the picker's display text rather than its Value, so the
                ' property receives a string-to-date conversion.
                .fecha_alta = dtpFechaAlta.Text
                .exdomicilio = ti.ToTitleCase(Me.txtExdomicilio.Text.ToLower)
                .domicilio_laboral = Me.txtDomicilioLaboral1.Text
                .sucursal_id = Me.cbxSucursal.SelectedValue
                ' A branch combo value of 0 falls back to the session's branch, so every saved
                ' client has a branch id.
                If .sucursal_id = 0 Then
                    .sucursal_id = ClsVariablesSesion.Instancia.Sucursal.id
                End If
                .profesion_id = Me.cbxProfesion.SelectedValue
                .ocupacion_id = Me.cbxOcupacion.SelectedValue
                .estado_id = Me.cbxEstado.SelectedValue

                ' The vendor link is handled here only when strPermisosRoles is blank; otherwise
                ' this block leaves the per-branch vendor records untouched.
                If String.IsNullOrWhiteSpace(strPermisosRoles) Then
                    'Esta validación por ahora se agrega acá a pedido de cliente;
                    'si se terminara implementándo la opción de permisos, debería sacarse de acá'
                    ' que el vendedor se le cargaba solo a la casa central
                    Dim oCliUsuarioSucur As cliente_usuario_sucursal = .lst_ClienteUsuarioSucursal.Find(Function(x) x.sucursal_id = ClsVariablesSesion.Instancia.Sucursal.id)

                    ' A selected vendor creates the record if needed and flags it 'U' with the
                    ' vendor id. Choosing no vendor flags an existing record 'D', and leaves
                    ' nothing to do when there is none.
                    If cbxVendedor.SelectedValue > 0 Then
                        If oCliUsuarioSucur Is Nothing Then
                            oCliUsuarioSucur = New cliente_usuario_sucursal

                            oCliUsuarioSucur.Cliente = .Cliente
                            oCliUsuarioSucur.sucursal_id = ClsVariablesSesion.Instancia.Sucursal.id

                            .lst_ClienteUsuarioSucursal.Add(oCliUsuarioSucur)
                        End If

                        oCliUsuarioSucur.EstadoFila = "U"
                        oCliUsuarioSucur.usuario_id = cbxVendedor.SelectedValue
                    Else
                        If oCliUsuarioSucur IsNot Nothing Then
                            oCliUsuarioSucur.EstadoFila = "D"
                        End If
                    End If
                End If


                .tienetelefono = chkTelefono.Checked
                .tienemail = chkMail.Checked

                ' The nutrition fields are only mapped when that tab is part of the form. CDec
                ' requires both height and weight to hold numbers here.
                If Tabs.Contains("NUTRICIONAL") Then
                    With .ClienteNutricional
                        .estatura = CDec(txtEstatura.Text)
                        .peso = CDec(txtPeso.Text)
                        ' The label shows its placeholder text until weight and height produce a
                        ' diagnosis, and that placeholder is stored as an empty diagnosis.
                        If lblDiagNutric.Text <> "(Indicar peso y estatura)" Then
                            .diagnostico_nutricional = lblDiagNutric.Text
                        Else
                            .diagnostico_nutricional = ""
                        End If
                        .diagnostico_medico = txtDiagMed.Text
                        .medico_tratante = txtMedTrat.Text
                        .experiencia_dietas = txtExpDietas.Text
                        .ingesta_alimentos_actual = cbxAlimentacionActual.Text
                        .observaciones = txtObsAlimenticio.Text
                        .tipo_dieta = txtOtraDieta.Text
                        ' Diet characteristics merge into the same client characteristic list as
                        ' the general ones. A selected item that was flagged 'D' is restored, a
                        ' missing one is added as 'N', and unselected items are not changed here.
                        If Not frmCaracDimDieta Is Nothing Then
                            Dim clsIt As New ClsCaracteristica
                            Dim lstSeleccionadas As List(Of caracteristica) = clsIt.getSeleccionadas(flpDietas.Controls)


                            For Each item As caracteristica In lstSeleccionadas
                                Dim ent As entidad_caracteristica = Cls.Cliente.lstEntidadCaracteristica.Find(Function(x) x.caracteristica_id = item.id)
                                If ent IsNot Nothing Then
                                    If ent.EstadoFila = "D" Then ent.EstadoFila = Nothing
                                Else
                                    ent = New entidad_caracteristica
                                    ent.caracteristica_id = item.id
                                    ent.EstadoFila = "N"
                                    Cls.Cliente.lstEntidadCaracteristica.Add(ent)
                                End If
                            Next
                        End If

                        Dim messageHL As String = ""
                        ' alimentos_restringidos is written as empty text, and the same holds for
                        ' intolerancias_alimentarias below.
                        .alimentos_restringidos = messageHL 'Alimentos restringidos
                        Dim msgHighligth As String = ""
                        Dim listaRubro As New List(Of rubro)

                        ' The rubro whose id matches RUBRO_PLATOS (default "1") is excluded from
                        ' the candidates, and the rest are ordered by orden; checked list items
                        ' are matched to rubros by description.
                        Dim parametroPlatos As String = modEntities.parametro.GetValor("RUBRO_PLATOS", "1", "Especifica que id tiene el rubro platos que identifica al ciclo")

                        listaRubro = (From r In ClsEnumerados.Instancia.lst_Rubro
                                      Where r.id <> CInt(parametroPlatos)
                                      Order By r.orden).ToList

                        ' All intolerance rows tied to a rubro are flagged 'D' first. The loop
                        ' below then re-flags the checked ones as 'N', so only unchecked rubros
                        ' remain deleted.
                        For Each cliInto As cliente_intolerancias In Cls.lstClienteIntolerancias.FindAll(Function(x) x.cliente_intolerancia_rubro_id > 0)
                            cliInto.EstadoFila = "D"
                        Next


                        ' Each checked description is looked up in listaRubro, then the client's
                        ' intolerance for that rubro id is fetched from
                        ' Cls.lstClienteIntolerancias and stamped with 'N' and the rubro id.
                        For Each item As Object In clbIntolerancia.CheckedItems
                            Dim rubro As rubro = listaRubro.Find(Function(r) r.descripcion = CType(item, String))

                            Cls.ClienteIntolerancias = Cls.lstClienteIntolerancias.Find(Function(cir) cir.cliente_id = .Cliente.id AndAlso cir.cliente_id > 0 AndAlso cir.cliente_intolerancia_rubro_id = rubro.id)
                            If Cls.ClienteIntolerancias.cliente_intolerancia_rubro_id = 0 Then Cls.lstClienteIntolerancias.Add(Cls.ClienteIntolerancias)
                            Cls.ClienteIntolerancias.EstadoFila = "N"
                            Cls.ClienteIntolerancias.cliente_intolerancia_rubro_id = rubro.id
                        Next

                        .intolerancias_alimentarias = msgHighligth

                    End With
                End If

                ' The loyalty value is only taken when the FIDELIZACION tab is present, so
                ' otherwise the client keeps its previous value.
                If Tabs.Contains("FIDELIZACION") Then
                    .valora = txtValora.Text 'Fidelización.
                End If

                ' IIBB is copied only for perception agents; for other configurations the client's
                ' existing iibb stays.
                If (cfg_Configuracion.Param_ES_AGENTE_DE_PERCEPCION) Then
                    .iibb = cbxiibb.SelectedItem
                End If
            End With

            ' Employment and credit data are mapped only when the DATOSCOMPLE tab is present. The
            ' extra values are stored as named adicional entries on the client.
            If Tabs.Contains("DATOSCOMPLE") Then
                With Cls.Cliente

                    If Me.chkTrabAntiguedad.Checked = True Then
                        ' An unchecked seniority box stores an empty string under the same key, so
                        ' the earlier value is cleared rather than kept.
                        .setAdicional(cliente.vNombreAdicAntiguedad, Me.txtTrabAntiguedad.Text)
                    Else
                        .setAdicional(cliente.vNombreAdicAntiguedad, "")
                    End If

                    .setAdicional(cliente.vNombreAdicTrabajoSector, Me.txtTrabSector.Text)
                    .setAdicional(cliente.vNombreAdicTrabajoOficina, Me.txtTrabOficina.Text)

                    If Me.chkTrabIngreso.Checked = True Then
                        ' fecha_ingreso follows the same rule as fecha_bloqueo: when unchecked it
                        ' gets the type default from dbCOLUMNS.
                        .Dato_Crediticio.fecha_ingreso = Me.dtpFechaIngreso.Value
                    Else
                        .Dato_Crediticio.fecha_ingreso = dbCOLUMNS.getDefaultValue(.Dato_Crediticio.fecha_ingreso.GetType)
                    End If
                End With


                'Datos de domicilios
                With Cls.Cliente.Dato_Crediticio

                    ' estado_propiedad is set again a few lines below; the "Otros" branch there
                    ' decides the value that is kept.
                    .estado_propiedad = Me.cbxEstadoPropiedad.Text
                    If cbxPagoPropiedad.Enabled Then .pago_propiedad = Me.cbxPagoPropiedad.Text
                    .habita_desde = Me.dtpHabitaDesde.Value

                    ' Disabled controls leave fecha_fin unchanged but clear propietario, so the
                    ' two fields react differently when their controls are off.
                    If dtpFechaFin.Enabled Then .fecha_fin = Me.dtpFechaFin.Value
                    If txtPropietario.Enabled Then .propietario = Me.txtPropietario.Text Else .propietario = ""
                    If Me.cbxEstadoPropiedad.Text = "Otros" Then
                        ' With "Otros", the free text is stored with a period added, e.g. "Casa
                        ' familiar" becomes "Casa familiar.".
                        .estado_propiedad = Me.txtOtrosCasos.Text + "."
                    Else
                        .estado_propiedad = Me.cbxEstadoPropiedad.Text
                    End If

                    .lugar_trabajo = Me.txtLugarTrabajo.Text
                    ' relacion_laboral is assigned again further down from the combo's Text, and
                    ' that later assignment is the value kept.
                    .relacion_laboral = Me.cbxRelacionLaboral.SelectedValue
                    .jubilado_caja = Me.txtJubiladoCaja.Text

                    If Me.txtNroBeneficiario.Text <> "" Then
                        .nro_beneficiario = txtNroBeneficiario.Text
                    End If
                    ' The income fields are only overwritten when their text is non-empty, and
                    ' CDec needs them to hold a number. Blank fields keep their previous amounts.
                    If Me.txtIngresosMensuales.Text <> "" Then
                        .ingresos = CDec(txtIngresosMensuales.Text)
                    End If
                    If Me.txtIngresosDemostrables.Text <> "" Then
                        .ingresos_demostrables = CDec(txtIngresosDemostrables.Text)
                    End If
                    If Me.txtOtrosIngresos.Text <> "" Then
                        .otros_ingresos = CDec(txtOtrosIngresos.Text)
                    End If
                    If Me.cbxPagoPropiedad.Text <> "" Then
                        .pago_propiedad = cbxPagoPropiedad.Text
                    End If
                    .relacion_laboral = Me.cbxRelacionLaboral.Text
                    .observaciones = Me.txtObservacionesDatosLaborales.Text

                    If Me.cbxTipoPropiedad.Text <> "" Then
                        .tipopropiedad = Me.cbxTipoPropiedad.Text
                    Else
                        .tipopropiedad = ""
                    End If

                    If Me.cbxTipoPropietario.Text <> "" Then
                        .tipo_propietario = Me.cbxTipoPropietario.Text
                    Else
                        .tipo_propietario = ""
                    End If

                    .domicilio_propiedad = Me.txtUbicacion1.Text
                    .domicilio_propiedad2 = Me.txtUbicacion2.Text

                    ' Only emptiness is checked for property values, while rents, liens and the
                    ' vehicle value must pass IsNumeric. Text that fails the test keeps the
                    ' earlier value.
                    If Me.txtValor1.Text <> "" Then
                        .valor_propiedad = txtValor1.Text
                    End If
                    If Me.txtValor2.Text <> "" Then
                        .valor_propiedad2 = Me.txtValor2.Text
                    End If
                    If IsNumeric(Me.txtRentaMensual1.Text) Then
                        .renta_mensual = txtRentaMensual1.Text
                    End If
                    If IsNumeric(Me.txtRentaMensual2.Text) Then
                        .renta_mensual2 = txtRentaMensual2.Text
                    End If
                    If IsNumeric(Me.txtGravamen1.Text) Then
                        .gravamen = txtGravamen1.Text
                    End If

                    If IsNumeric(Me.txtGravamen2.Text) Then
                        .gravamen2 = txtGravamen2.Text
                    End If

                    .ayn_acreedor_hipotecario = Me.txtAyNAcreedorHipotecario.Text
                    .rodado_marca = txtMarca.Text
                    .rodado_modelo = txtModelo.Text
                    .patente = txtPatente.Text
                    If IsNumeric(Me.txtValor.Text) Then
                        .valor = txtValor.Text
                    End If
                    If Me.cbxTipoPropiedadRodado.Text <> "" Then
                        .tipo_propietario_rodado = cbxTipoPropiedadRodado.Text
                    End If

                    ' The three reference slots share base key names, with the suffix "1", "2" or
                    ' "3" marking the slot, so each key matches its row of text boxes.
                    .setAdicional(dato_crediticio.vNombreAdicCasaCrediticio & "1", CStr(Me.txtCasa1.Text))
                    .setAdicional(dato_crediticio.vNombreAdicDomicilioCrediticio & "1", CStr(Me.txtDomicilio1.Text))
                    .setAdicional(dato_crediticio.vNombreAdicTelCrediticio & "1", Me.txtTEParticular1.Text)
                    .setAdicional(dato_crediticio.vNombreAdicContactoCrediticio & "1", CStr(Me.txtContacto1.Text))

                    .setAdicional(dato_crediticio.vNombreAdicCasaCrediticio & "2", CStr(Me.txtCasa2.Text))
                    .setAdicional(dato_crediticio.vNombreAdicDomicilioCrediticio & "2", CStr(Me.txtDomicilio2.Text))
                    .setAdicional(dato_crediticio.vNombreAdicTelCrediticio & "2", Me.txtTEParticular2.Text)
                    .setAdicional(dato_crediticio.vNombreAdicContactoCrediticio & "2", CStr(Me.txtContacto2.Text))

                    .setAdicional(dato_crediticio.vNombreAdicCasaCrediticio & "3", CStr(Me.txtCasa3.Text))
                    .setAdicional(dato_crediticio.vNombreAdicDomicilioCrediticio & "3", CStr(Me.txtDomicilio3.Text))
                    .setAdicional(dato_crediticio.vNombreAdicTelCrediticio & "3", Me.txtTEParticular3.Text)
                    .setAdicional(dato_crediticio.vNombreAdicContactoCrediticio & "3", CStr(Me.txtContacto3.Text))

                    .autoriza_referencia = Me.chkAutoriza.Checked

                    ' The credit record is tied to the client's entidad_id, so it belongs to the
                    ' same entity as the client.
                    .entidad_id = Cls.Cliente.entidad_id
                End With
            End If

            ' The general characteristic dialog is merged with the same revive-or-add rule as the
            ' diet characteristics. It runs only when that dialog has been created.
            If Not frmCaracDim Is Nothing Then


                Dim lstSeleccionadas As List(Of caracteristica) = frmCaracDim.getCaracteristicasSeleccionadas()


                For Each item As caracteristica In lstSeleccionadas
                    Dim ent As entidad_caracteristica = Cls.Cliente.lstEntidadCaracteristica.Find(Function(x) x.caracteristica_id = item.id)
                    If ent IsNot Nothing Then
                        If ent.EstadoFila = "D" Then ent.EstadoFila = Nothing
                    Else
                        ent = New entidad_caracteristica
                        ent.caracteristica_id = item.id
                        ent.EstadoFila = "N"
                        Cls.Cliente.lstEntidadCaracteristica.Add(ent)
                    End If
                Next
            End If

            ' Existing category links are all flagged 'D' before the new one is appended as 'N'.
            ' Because the append comes after the loop, the new link is not marked 'D'. With the
            ' Fidelizacion tab absent and no category chosen, every link is marked 'D'.
            If cbxCategoria.Visible And chkCategoria.Checked Then
                Cls.ClienteClienteCat.cliente_categoria_id = cbxCategoria.SelectedValue
                Cls.ClienteClienteCat.EstadoFila = "N"
                For Each item As cliente_cliente_cat In Cls.Cliente.lst_ClienteClienteCat
                    item.EstadoFila = "D"
                Next
                Cls.Cliente.lst_ClienteClienteCat.Add(Cls.ClienteClienteCat)
            ElseIf Not tbcAsociado.TabPages.Contains(TabFidelizacion) Then
                For Each item As cliente_cliente_cat In Cls.Cliente.lst_ClienteClienteCat
                    item.EstadoFila = "D"
                Next
            End If


            ' Called after every field and child list has been filled and just before saving.
            Cls.ReactivarClienteBaja()

            ' A failed save shows nothing here and leaves the form open with its data, so the user
            ' can retry.
            If Cls.SaveCliente Then
                ' The form's Tag receives the saved client, so code that opened the form can read
                ' it after the OK result.
                Me.Tag = Cls.Cliente

                MessageBox.Show("El Cliente se ha Guardado Correctamente.", "Cliente Guardado", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' A save triggered from the image tab keeps the form open on that tab; any other
                ' sender closes the form with DialogResult.OK.
                If sender Is tbpImg Then
                    tbcAsociado.SelectedTab = tbpImg
                Else
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If

        Else
            SeleccionarPestanaConError()
        End If

    End Sub

End Class
