' Fills the client form's employment and credit fields from the record in Cls.Cliente, which every
' handler here reads or updates. It also handles the location drop-downs, where a country
' selection refills the provinces and a province selection refills the localities. Other handlers
' turn controls on and off based on property status and payment state, look for an existing entity
' while a new one is being typed, and set the membership fee from the category or from an
' authorized manual entry. CargarDatoCrediticio expects Cls.Cliente and its Dato_Crediticio to be
' loaded before it runs, because it only copies values into controls and never fetches them.
Imports modGeografia
Imports modCuentas
Imports modEstilos
Imports modEntities
Imports modEntities.ClsEnumUtil
Imports modReportes.ClsDataSource
Imports modImagenes.Graficos
Imports modImagenes
Imports modReportes
Imports modImagenes.ClsBordesImagen
Imports modPermisos.ClsPermisos
Imports modFunciones
Imports Telerik

Partial Public Class FrmAsociado
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Copies the client's work data and credit data into the form's controls. It first limits each
	''' text box with MaxLength taken from the matching database column: the length for text columns
	''' and the precision for numeric ones. It ends by unpacking the commercial references, then
	''' clears the legacy packed field so later code stores only the separate additional values.
	''' </summary>
	Public Sub CargarDatoCrediticio()

		With Cls.Cliente
			txtTrabSector.Text = .vAdicTrabajoSector
			txtTrabOficina.Text = .vAdicTrabajoOficina
            txtTrabAntiguedad.Text = .vAntiguedadLaboral
            ' The seniority box is ticked only when the stored additional value is greater than
            ' zero, so zero or a negative value leaves it unticked.
            chkTrabAntiguedad.Checked = .vAdicTrabajoAntiguedad > 0
            ' An entry date equal to its type's default value means no date was recorded, so the
            ' date picker keeps whatever value it already had and the box is unticked.
            If .Dato_Crediticio.fecha_ingreso <> dbCOLUMNS.getDefaultValue(.Dato_Crediticio.fecha_ingreso.GetType) Then
                dtpFechaIngreso.Value = .Dato_Crediticio.fecha_ingreso
                chkTrabIngreso.Checked = True
            Else : chkTrabIngreso.Checked = False
            End If
            MostrarAntiguedad()
            MostrarLocalidadTrabajo()
            ' Setting Checked to the value it already has does not raise CheckedChanged, so the
            ' handler is called directly to make the dependent controls match the loaded state.
            chkTrabIngreso_CheckedChanged(Nothing, Nothing)
        End With

        'Datos Crediticios
		With Cls.Cliente.Dato_Crediticio

			'Datos Personales
			txtDomicilio.MaxLength = ClsEnumerados.Instancia.getLengthColumn("cliente", "domicilio")
			' Both domicile boxes edit the same client address, so they share one length limit
			' taken from the cliente.domicilio column.
			txtDomicilioDatosCrediticios.MaxLength = txtDomicilio.MaxLength
			txtDomicilioDatosCrediticios.Text = Cls.Cliente.domicilio
            ' The info provider shows a hint, not an error, telling the user that editing this box
            ' also changes the main address.
            InfoProvider.SetError(txtDomicilioDatosCrediticios, "Domicilio actual del " & nombreClienteSistema.ToLower() & ". Si lo modifica, se modifica también el domicilio principal.")

			dtpHabitaDesde.Value = .habita_desde
			txtPropietario.MaxLength = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "propietario")
			txtPropietario.Text = .propietario

            txtOtrosCasos.MaxLength = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "estado_propiedad")
            ' The combo box holds four fixed states plus "Otros". Any other stored text goes in
            ' the free-text box. For example, "Usufructo" shows the combo as "Otros" with
            ' "Usufructo" in txtOtrosCasos, while an empty value clears both controls and hides
            ' the text box.
            If .estado_propiedad <> "" Then
                If .estado_propiedad <> "Propia" And .estado_propiedad <> "Alquilada" And .estado_propiedad <> "Prestada" And .estado_propiedad <> "Compartida" Then
                    cbxEstadoPropiedad.Text = "Otros"
                    txtOtrosCasos.Text = .estado_propiedad
                    txtOtrosCasos.Visible = True
                Else
                    cbxEstadoPropiedad.Text = .estado_propiedad
                    txtOtrosCasos.Text = ""
                    txtOtrosCasos.Visible = False
                End If
            Else
                cbxEstadoPropiedad.Text = ""
                txtOtrosCasos.Text = ""
                txtOtrosCasos.Visible = False
            End If

            'Datos laborales 
            txtLugarTrabajo.MaxLength = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "lugar_trabajo")
            txtLugarTrabajo.Text = .lugar_trabajo
            If .relacion_laboral <> "" Then cbxRelacionLaboral.Text = .relacion_laboral

            txtJubiladoCaja.MaxLength = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "jubilado_caja")
			txtJubiladoCaja.Text = .jubilado_caja

            txtNroBeneficiario.MaxLength = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "nro_beneficiario")
			txtNroBeneficiario.Text = .nro_beneficiario

            ' For numeric amount columns the column precision serves as the maximum number of
            ' characters the user can type.
            txtIngresosMensuales.MaxLength = ClsEnumerados.Instancia.getPrecisionColumn("dato_crediticio", "ingresos")
			txtIngresosMensuales.Text = .ingresos

            txtIngresosDemostrables.MaxLength = ClsEnumerados.Instancia.getPrecisionColumn("dato_crediticio", "ingresos_demostrables")
			txtIngresosDemostrables.Text = .ingresos_demostrables


			txtOtrosIngresos.MaxLength = ClsEnumerados.Instancia.getPrecisionColumn("dato_crediticio", "otros_ingresos")
			txtOtrosIngresos.Text = .otros_ingresos

			If .pago_propiedad <> "" Then cbxPagoPropiedad.Text = .pago_propiedad
			dtpFechaFin.Value = .fecha_fin
			cbxRelacionLaboral.Text = .relacion_laboral
			txtObservacionesDatosLaborales.MaxLength = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "observaciones")
			txtObservacionesDatosLaborales.Text = .observaciones

			If .tipopropiedad <> "" Then cbxTipoPropiedad.Text = .tipopropiedad
			If .tipo_propietario <> "" Then cbxTipoPropietario.Text = .tipo_propietario

			txtUbicacion1.MaxLength = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "domicilio_propiedad")
			txtUbicacion1.Text = .domicilio_propiedad
			txtUbicacion2.MaxLength = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "domicilio_propiedad2")
			txtUbicacion2.Text = .domicilio_propiedad2

			txtValor1.MaxLength = ClsEnumerados.Instancia.getPrecisionColumn("dato_crediticio", "valor_propiedad")
			txtValor1.Text = .valor_propiedad
			txtValor2.MaxLength = ClsEnumerados.Instancia.getPrecisionColumn("dato_crediticio", "valor_propiedad2")
			txtValor2.Text = .valor_propiedad2

			txtRentaMensual1.MaxLength = ClsEnumerados.Instancia.getPrecisionColumn("dato_crediticio", "renta_mensual")
			txtRentaMensual1.Text = .renta_mensual
			txtRentaMensual2.MaxLength = ClsEnumerados.Instancia.getPrecisionColumn("dato_crediticio", "renta_mensual2")
			txtRentaMensual2.Text = .renta_mensual2

			txtGravamen1.MaxLength = ClsEnumerados.Instancia.getPrecisionColumn("dato_crediticio", "gravamen")
			txtGravamen1.Text = .gravamen

			txtGravamen2.MaxLength = ClsEnumerados.Instancia.getPrecisionColumn("dato_crediticio", "gravamen2")
			txtGravamen2.Text = .gravamen2
			txtAyNAcreedorHipotecario.MaxLength = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "ayn_acreedor_hipotecario")
			txtAyNAcreedorHipotecario.Text = .ayn_acreedor_hipotecario
			txtMarca.MaxLength = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "rodado_marca")
			txtMarca.Text = .rodado_marca
			txtModelo.MaxLength = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "rodado_modelo")
			txtModelo.Text = .rodado_modelo
			txtPatente.MaxLength = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "patente")
			txtPatente.Text = .patente
			txtValor.MaxLength = ClsEnumerados.Instancia.getPrecisionColumn("dato_crediticio", "valor")
			txtValor.Text = .valor

			If .tipo_propietario_rodado <> "" Then cbxTipoPropiedadRodado.Text = .tipo_propietario_rodado
			' When the references are kept as additional values, each of the three slots (index 1
			' to 3) is read directly from its own indexed property.
			If .vTieneDatosCrediticiosAdic Then
				txtCasa1.Text = .vCasaCrediticio(1)
				txtDomicilio1.Text = .vDomicilioCrediticio(1)
				txtTEParticular1.Text = .vTelCrediticio(1)
				txtContacto1.Text = .vContactoCrediticio(1)

				txtCasa2.Text = .vCasaCrediticio(2)
				txtDomicilio2.Text = .vDomicilioCrediticio(2)
				txtTEParticular2.Text = .vTelCrediticio(2)
				txtContacto2.Text = .vContactoCrediticio(2)

				txtCasa3.Text = .vCasaCrediticio(3)
				txtDomicilio3.Text = .vDomicilioCrediticio(3)
				txtTEParticular3.Text = .vTelCrediticio(3)
				txtContacto3.Text = .vContactoCrediticio(3)

				'El bloque referenciascomerciales no se utiliza mas ya que se almacenan cada componente en un adicional
				.referenciascomerciales = ""
			Else
				' The legacy field is a fixed-width record. It is first padded with spaces to the
				' column length so every Substring below stays inside the string. It then holds
				' three blocks of 10 (business) + 30 (address) + 20 (phone) + 30 (contact) = 90
				' characters each, so block 2 starts at offset 90 and block 3 at offset 180.
				If .referenciascomerciales.Length > 0 Then
                    Dim _col As String = ClsEnumerados.Instancia.getLengthColumn("dato_crediticio", "referenciascomerciales")
                    .referenciascomerciales = FuncUtiles.CerosAIzq(.referenciascomerciales, _col, " ", False)

                    Dim ind As Integer = 0
					txtCasa1.Text = .referenciascomerciales.Substring(ind, 10).Trim : ind += 10
					txtDomicilio1.Text = .referenciascomerciales.Substring(ind, 30).Trim : ind += 30
					txtTEParticular1.Text = .referenciascomerciales.Substring(ind, 20).Trim : ind += 20
					txtContacto1.Text = .referenciascomerciales.Substring(ind, 30).Trim : ind += 30

					txtCasa2.Text = .referenciascomerciales.Substring(ind, 10).Trim : ind += 10
					txtDomicilio2.Text = .referenciascomerciales.Substring(ind, 30).Trim : ind += 30
					txtTEParticular2.Text = .referenciascomerciales.Substring(ind, 20).Trim : ind += 20
					txtContacto2.Text = .referenciascomerciales.Substring(ind, 30).Trim : ind += 30

					txtCasa3.Text = .referenciascomerciales.Substring(ind, 10).Trim : ind += 10
					txtDomicilio3.Text = .referenciascomerciales.Substring(ind, 30).Trim : ind += 30
					txtTEParticular3.Text = .referenciascomerciales.Substring(ind, 20).Trim : ind += 20
					txtContacto3.Text = .referenciascomerciales.Substring(ind, 30).Trim

					'El bloque referenciascomerciales no se utiliza mas ya que se almacenan cada componente en un adicional
					.referenciascomerciales = ""
				End If

			End If
			' Whether the client allows their references to be checked is loaded in both branches,
			' after the references themselves.
			chkAutoriza.Checked = .autoriza_referencia
		End With

	End Sub

	''' <summary>
	''' Does nothing unless a country with a positive id is selected. It refills the province list,
	''' then shows the tax-ID field that fits the country. For Paraguay the RUC controls are moved
	''' to where the CUIL controls sit, so they appear in the same place. Any other country leaves
	''' the fields as they are and sets the search button's tooltip to empty text.
	''' </summary>
	Private Sub Cbxpais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxPais.SelectedIndexChanged
		If cbxPais.SelectedValue > 0 Then
			ClsGeo.FillcbxbyProvincias(cbxProvincia, cbxPais.SelectedItem)

			Dim pais As String = cbxPais.Text
			Dim texto_ttip As String = ""
			Select Case pais.ToUpper

				Case Is = "ARGENTINA"
					mtbRUC.Visible = False : lblRUC.Visible = False
					lblCUIL.Visible = True : mtbCuil.Visible = True
					texto_ttip = "Buscar Cuil/Cuit en los registros de Afip"

				Case Is = "PARAGUAY"
					lblRUC.Visible = True : mtbRUC.Visible = True
					lblRUC.Location = lblCUIL.Location : mtbRUC.Location = mtbCuil.Location
					lblCUIL.Visible = False : mtbCuil.Visible = False
					texto_ttip = "Buscar datos del cliente a partir del RUC"
			End Select
			ToolTip1.SetToolTip(btnBuscarCuit, texto_ttip)
		End If
	End Sub

	''' <summary>
	''' Refills the localities for the selected province and preselects the locality marked as
	''' capital. If the province has no capital locality, Find returns Nothing and the locality
	''' selection is left unchanged.
	''' </summary>
	Private Sub cbxProvincia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxProvincia.SelectedIndexChanged
		If cbxProvincia.SelectedValue > 0 Then
			ClsGeo.FillcbxbyLocalidades(cbxLocalidad, cbxProvincia.SelectedItem)
			Dim loc As localidad = CType(cbxProvincia.SelectedItem, provincia).Localidades.Find(Function(x) x.capital = True)
			If Not IsNothing(loc) Then cbxLocalidad.SelectedValue = loc.id
		End If

	End Sub

	''' <summary>
	''' The anniversary date can be edited only while its check box is ticked.
	''' </summary>
	Private Sub CheckBoxAniversario_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAniversario.CheckedChanged
		dtpFechaCasamiento.Enabled = CheckBoxAniversario.Checked
	End Sub

	''' <summary>
	''' The birth date can be edited only while its check box is ticked.
	''' </summary>
	Private Sub CheckBoxFechaNacimiento_CheckedChanged(sender As Object, e As EventArgs) Handles chkFechaNacimiento.CheckedChanged
		dtpFechaNacimiento.Enabled = chkFechaNacimiento.Checked
	End Sub

	'	Cancela la creación de un cliente
	Private Sub btnCancelarCliente_Click(sender As Object, e As EventArgs) Handles btnCerrarCliente.Click
		' A visible capture button means the webcam may be running, so the capture is cancelled
		' before the form closes.
		If btnFotoCapturar.Visible Then WebCam.Cancelar()
		Me.Close()
	End Sub

	''' <summary>
	''' Opens the separate credit-data form. That form needs a client that is already saved, so an
	''' entidad_id of 0 only shows a warning. The address typed in the form is copied into the
	''' client first so the other form sees the current value. Clearing MdiParent shows that form as
	''' its own top-level window.
	''' </summary>
	Private Sub btnDatosCrediticios_Click(sender As Object, e As EventArgs)
		If Cls.Cliente.entidad_id = 0 Then
            MessageBox.Show("Primero debe guardar el cliente para poder actualizar sus datos crediticios.", "Advertencia", MessageBoxButtons.OK)
		Else
            Cls.Cliente.domicilio = txtDomicilio.Text
            With CType(loadForm(New FrmDatosCrediticios(Cls.Cliente), True), FrmDatosCrediticios)
                .Cls.Cliente = Cls.Cliente
                .MdiParent = Nothing
                .Show()
            End With


        End If
	End Sub
	''' <summary>
	''' Each key typed in the document box is filtered through FuncUtiles.contDecimal, and the
	''' character it returns replaces the typed one.
	''' </summary>
	Private Sub txtDocumento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDocumento.KeyPress
		e.KeyChar = FuncUtiles.contDecimal(txtDocumento, e.KeyChar, True, 2)
	End Sub

	Private Sub txtLegajo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLegajo.KeyPress
		' Only digits and Backspace reach the file-number box, and any other key is dropped.
		If Not IsNumeric(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) Then e.KeyChar = ""
	End Sub

	''' <summary>
	''' Puts the first name in title case and, while the client is still a new row (EstadoFila "N"),
	''' looks for a matching existing entity. The search runs once any of surname, first name or
	''' document has more than two characters after trimming, so "Ana" (3) triggers it and "Al" does
	''' not. A document that is not numeric is sent as 0. If the search leaves a saved client in
	''' Cls.Cliente, that client is loaded into the form.
	''' </summary>
	Private Sub txtNombre_LostFocus(sender As Object, e As EventArgs) Handles txtNombre.LostFocus
		txtNombre.Text = ti.ToTitleCase(txtNombre.Text.ToLower)

		If CType(Cls.Cliente, entidad).EstadoFila = "N" Then
			If txtApellido.Text.Trim.Count > 2 Or txtNombre.Text.Trim.Count > 2 Or txtDocumento.Text.Trim.Count > 2 Then
				Cls.BuscarEntidades(IIf(txtApellido.Text.Length > 0, txtApellido.Text.Trim, ""), IIf(txtNombre.Text.Length > 0, txtNombre.Text.Trim, ""), If(txtDocumento.Text.Length > 0 AndAlso IsNumeric(txtDocumento.Text), CType(txtDocumento.Text.Trim, UInteger), 0UI))
				If Cls.Cliente.entidad_id > 0 Then CargarCliente()
			End If
		End If
	End Sub

	Private Sub txtApellido_Leave(sender As Object, e As EventArgs) Handles txtApellido.Leave
		' The surname is put in title case after it is lowered first, so "PÉREZ" becomes "Pérez".
		txtApellido.Text = ti.ToTitleCase(txtApellido.Text.ToLower)
	End Sub

	Private Sub txtDocumento_LostFocus(sender As Object, e As EventArgs) Handles txtDocumento.LostFocus
		' Works like the first-name search but runs only when the document text is numeric, so the
		' conversion to UInteger gets digits. It loads the client when the search sets a positive
		' id.
		If CType(Cls.Cliente, entidad).EstadoFila = "N" And IsNumeric(txtDocumento.Text) Then
			If txtApellido.Text.Trim.Count > 2 Or txtNombre.Text.Trim.Count > 2 Or txtDocumento.Text.Trim.Count > 2 Then
				Cls.BuscarEntidades(IIf(txtApellido.Text.Length > 0, txtApellido.Text.Trim, ""), IIf(txtNombre.Text.Length > 0, txtNombre.Text.Trim, ""), IIf(txtDocumento.Text.Length > 0, CType(txtDocumento.Text.Trim, UInteger), 0))
				If Cls.Cliente.id > 0 Then CargarCliente()
			End If
		End If

	End Sub

	Private Sub cbxSucursal_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbxSucursal.SelectedValueChanged

	End Sub

    Private Sub cbxEstadoPropiedad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxEstadoPropiedad.SelectedIndexChanged

        ' Sets which controls are enabled for each property status. An owned home ("Propia")
        ' enables the payment combo and turns on the end date only while the payment is in
        ' progress. Rented, lent and shared homes disable the payment combo, label the date
        ' "Hasta:", and enable the owner and end-date fields. Any other text, including "Otros" or
        ' an empty value, enables every field and shows the free-text box.
        Select Case cbxEstadoPropiedad.Text
            Case "Propia"
                cbxPagoPropiedad.Enabled = True
                txtPropietario.Enabled = False
                dtpFechaFin.Enabled = (cbxPagoPropiedad.Text.ToUpper = "PAGÁNDOSE")
                dtpHabitaDesde.Enabled = True
                txtOtrosCasos.Visible = False
                lblOtroEstado.Enabled = False
            Case "Alquilada"
                cbxPagoPropiedad.Enabled = False
                lblFechaHasta.Text = "Hasta:"
                txtPropietario.Enabled = True
                dtpFechaFin.Enabled = True
                txtOtrosCasos.Visible = False
                dtpHabitaDesde.Enabled = True
                lblOtroEstado.Enabled = False
            Case "Prestada"
                cbxPagoPropiedad.Enabled = False
                lblFechaHasta.Text = "Hasta:"
                txtPropietario.Enabled = True
                dtpFechaFin.Enabled = True
                txtOtrosCasos.Visible = False
                dtpHabitaDesde.Enabled = True
                lblOtroEstado.Enabled = False
            Case "Compartida"
                cbxPagoPropiedad.Enabled = False
                lblFechaHasta.Text = "Hasta:"
                txtPropietario.Enabled = True
                dtpFechaFin.Enabled = True
                txtOtrosCasos.Visible = False
                dtpHabitaDesde.Enabled = True
                lblOtroEstado.Enabled = False
            Case Else
                cbxPagoPropiedad.Enabled = True
                txtOtrosCasos.Visible = True
                txtPropietario.Enabled = True
                dtpFechaFin.Enabled = True
                dtpHabitaDesde.Enabled = True
                lblOtroEstado.Enabled = True
        End Select
    End Sub

    Private Sub cbxPagoPropiedad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxPagoPropiedad.SelectedIndexChanged
        ' The exact text "Pagándose" means the property is still being paid, so the date becomes
        ' an editable end date labelled "Finaliza:". Any other payment value labels it "Pago:" and
        ' locks it.
        If cbxPagoPropiedad.Text = "Pagándose" Then
            lblFechaHasta.Text = "Finaliza:" : dtpFechaFin.Enabled = True
        Else
            lblFechaHasta.Text = "Pago:" : dtpFechaFin.Enabled = False
        End If

    End Sub

    Private Sub CbxLocalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxLocalidad.SelectedIndexChanged
        ' The branch setting, with a default of "0", is read again on every selection change. The
        ' chosen locality is passed to the branch form only when the setting equals 1.
        If CDbl(parametro.GetValor("USA CLIENTE SUCURSAL", "0", "Si el sistema maneja sucursales para clientes")) = 1 Then
            FrmSucursalEntidad.Localidad = CType(cbxLocalidad.SelectedItem, localidad)
        End If
    End Sub

    Private Sub TxtDomicilio_Leave(sender As Object, e As EventArgs) Handles txtDomicilio.Leave
        ' Passes the address to the branch form when leaving the box, and only when client
        ' branches are enabled.
        If CDbl(parametro.GetValor("USA CLIENTE SUCURSAL", "0", "Si el sistema maneja sucursales para clientes")) = 1 Then
            FrmSucursalEntidad.Domicilio = txtDomicilio.Text
        End If
    End Sub

    ''' <summary>
    ''' Runs when leaving either name box and passes the full name to the branch form as surname, a
    ''' comma and first name with no space, for example "Pérez,Juan".
    ''' </summary>
    Private Sub txtApellidoNombre_Leave(sender As Object, e As EventArgs) Handles txtApellido.Leave, txtNombre.Leave
        If CDbl(parametro.GetValor("USA CLIENTE SUCURSAL", "0", "Si el sistema maneja sucursales para clientes")) = 1 Then
            FrmSucursalEntidad.Nombre = txtApellido.Text & "," & txtNombre.Text
        End If
    End Sub

    Private Sub cbxCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxCategoria.SelectedIndexChanged

        ' Reacts only to a real change of category: the combo must be visible and enabled by its
        ' check box, have a positive selection, and differ from the client's first category. A new
        ' client (id 0) takes the new category's fee without a prompt or authorization. A saved
        ' client must answer Yes to a prompt whose default button is No, and then pass the
        ' "MODIFICAR IMPORTE CUOTA" authorization.
        If cbxCategoria.Visible AndAlso chkCategoria.Checked AndAlso cbxCategoria.SelectedValue > 0 _
                AndAlso cbxCategoria.SelectedValue <> Cls.Cliente.vPrimerCliCategoria.cliente_categoria_id Then

            Dim cuotaActual As Decimal = Cls.Cliente.vImporteCuota
            Dim cuotaNueva As Decimal = CType(cbxCategoria.SelectedItem, cliente_categoria).vImporteCuota

            If cuotaActual <> cuotaNueva Then
                If Cls.Cliente.id = 0 OrElse MessageBox.Show("La nueva categoría tiene un importe de cuota de " & String.Format("{0:C}", cuotaNueva) _
                   & " y el cliente tiene una cuota de " & String.Format("{0:C}", cuotaActual) & ". ¿Desea cambiar al nuevo valor? Requiere autorización.", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None,
               MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    If Cls.Cliente.id = 0 OrElse EstaAutorizadoPara(ClsVariablesSesion.Instancia.Usuario, "MODIFICAR IMPORTE CUOTA", True, "", "Autorizar la modificación del importe de cuota.") Then
                        Cls.Cliente.setAdicional(cliente.vNombreAdicCuota, cuotaNueva)
                    End If
                End If
            End If
        End If

        ' The displayed fee is refreshed even when nothing was changed, so the label always
        ' follows the current combo selection.
        MostrarCuota()

    End Sub

    ''' <summary>
    ''' Chooses the fee to show. The client's own fee wins when it is not zero. Otherwise the
    ''' selected category's fee is used, and if there is none the fee is 0. The tooltip is cleared
    ''' first so an old warning does not stay. For example, a client fee of 1500 with a category fee
    ''' of 1200 shows 1500 and adds a tooltip quoting 1200.
    ''' </summary>
    Private Sub MostrarCuota()

        Dim CuotaAMostrar As Decimal = 0
        ToolTip1.SetToolTip(lblImporteCuota, "")
        If Cls.Cliente.vImporteCuota <> 0 Then
            CuotaAMostrar = Cls.Cliente.vImporteCuota
            If Cls.Cliente.vPrimerCliCategoria.cliente_categoria_id > 0 AndAlso Cls.Cliente.vImporteCuota <> Cls.Cliente.vPrimerCliCategoria.Cliente_categoria.vImporteCuota Then
                ToolTip1.SetToolTip(lblImporteCuota, "La cuota asignada difiere del valor de la categoría: " & String.Format("{0:c}",
                                    Cls.Cliente.vPrimerCliCategoria.Cliente_categoria.vImporteCuota))
            End If
        Else
            If cbxCategoria.Visible AndAlso chkCategoria.Checked AndAlso cbxCategoria.SelectedValue > 0 Then
                CuotaAMostrar = CType(cbxCategoria.SelectedItem, cliente_categoria).vImporteCuota
            End If
        End If

        lblImporteCuota.Text = String.Format("Cuota: {0:C}", CuotaAMostrar)
    End Sub

    ''' <summary>
    ''' Authorization is checked before the input dialog opens, so a user without permission never
    ''' sees it. The dialog starts with the current fee, and on OK its Tag is stored as the client's
    ''' fee and the label is refreshed. Cancelling changes nothing, and the Using block disposes the
    ''' dialog either way.
    ''' </summary>
    Private Sub btnModificarCuota_Click(sender As Object, e As EventArgs) Handles btnModificarCuota.Click
        If EstaAutorizadoPara(ClsVariablesSesion.Instancia.Usuario, "MODIFICAR IMPORTE CUOTA", True, "", "Autorizar la modificación del importe de cuota.") Then
            Dim cuota As Decimal = Cls.Cliente.vImporteCuota
            Using frm As modFunciones.FrmIngresar = New modFunciones.FrmIngresar("Indique el importe de cuota para el socio actual.", "Cuota", cuota, "D"c, 0, True, True)
            ClsEstilo.AplicarEstilo(frm, ClsVariablesSesion.Instancia)
            With frm

                If .ShowDialog() = DialogResult.OK Then
                    Cls.Cliente.setAdicional(cliente.vNombreAdicCuota, CType(.Tag, Decimal))
                    MostrarCuota()
                End If
            End With
            End Using
        End If

    End Sub

    ''' <summary>
    ''' The category can be chosen only while its check box is ticked, which is also one of the
    ''' conditions cbxCategoria_SelectedIndexChanged and MostrarCuota check.
    ''' </summary>
    Private Sub chkCategoria_CheckedChanged(sender As Object, e As EventArgs) Handles chkCategoria.CheckedChanged
        cbxCategoria.Enabled = chkCategoria.Checked
    End Sub
End Class
