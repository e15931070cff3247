' Shows and edits a client's credit data (housing, employment, income, properties, vehicle and
' commercial references) held in Cls.Cliente.Dato_Crediticio. The constructor stores the client.
' Load binds the combo boxes to Instancia lists, flags existing clients and then calls
' CargarDatoCrediticio to copy the record into the controls. The property-state and payment combos
' switch dependent controls on and off, and those enabled states decide which values the save
' handler writes back into the same object. The three commercial references share one fixed-width
' string that the load slices and the save pads.
Imports modEntities
Imports modEntities.ClsEnumerados
Imports modFunciones.FuncUtiles

Public Class FrmDatosCrediticios
    ''' <summary>
    ''' Holds the client being edited; load and save both go through Cls.Cliente and its
    ''' Dato_Crediticio, and Protected Friend lets code in the same assembly reach it.
    ''' </summary>
    Protected Friend Cls As New ClsCliente
    ''' <summary>
    ''' The client must be set here because Load reads Cls.Cliente.Id and CargarDatoCrediticio reads
    ''' its fields.
    ''' </summary>
    Public Sub New(cliente As cliente)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Cls.Cliente = cliente
    End Sub

    Private Sub FrmDatosCrediticios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Selecting index 0 after binding raises the combos' selection events, so the enable rules
        ' below run before the stored values are loaded; each of these lists needs at least one
        ' item or SelectedIndex = 0 throws.
        cbxEstadoPropiedad.DataSource = Instancia.lst_Estado_Propiedad
        cbxEstadoPropiedad.SelectedIndex = 0
        cbxPagoPropiedad.DataSource = Instancia.lst_Pago_Propiedad
        cbxPagoPropiedad.SelectedIndex = 0
        cbxRelacionLaboral.DataSource = Instancia.lst_Relacion_Laborales
        cbxRelacionLaboral.SelectedIndex = 0
        cbxTipoPropiedad.DataSource = Instancia.lst_Tipo_Propiedad
        ' These three combos get no explicit index and keep whatever item binding selects, until
        ' the load sets their Text from non-empty stored values.
        cbxTipoPropietario.DataSource = Instancia.Tipos_Propietario
        cbxTipoPropiedadRodado.DataSource = Instancia.lst_Tipo_Propietario_Rodado
        ' A client with an Id is marked for update; the credit data is loaded in either case.
        If Cls.Cliente.Id > 0 Then
            Cls.Cliente.Dato_Crediticio.EstadoFila = "U"c
            Cls.Cliente.EstadoFila = "U"c
        End If
        ' Runs after binding so that setting each combo's Text can match a bound item.
        CargarDatoCrediticio()
        ' Focus starts on the first reference's address box.
        txtDomicilio1.Select()
    End Sub

    Private Sub cbxEstadoPropiedad_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cbxEstadoPropiedad.SelectedIndexChanged
        ' Matches the displayed text exactly, so list items must read these literals; any other
        ' text leaves every control as it was.
        Select Case cbxEstadoPropiedad.Text
            Case "Propia"
                cbxPagoPropiedad.Enabled = False
                txtPropietario.Enabled = True
                dtpFechaFin.Enabled = False
                dtpHabitaDesde.Enabled = True
                txtOtrosCasos.Enabled = False
                Label63.Enabled = False
                txtOtrosCasos.Enabled = False
            ' Alquilada, Prestada and Compartida all relabel the end date as "hasta:" and enable
            ' it, but only Alquilada disables txtPropietario; the other two leave it in whatever
            ' state it had.
            Case "Alquilada"
                cbxPagoPropiedad.Enabled = False
                Label27.Text = "hasta:"
                txtPropietario.Enabled = False
                dtpFechaFin.Enabled = True
                txtOtrosCasos.Enabled = False
                dtpHabitaDesde.Enabled = True
                Label63.Enabled = False
                txtOtrosCasos.Enabled = False
            Case "Prestada"
                cbxPagoPropiedad.Enabled = False
                Label27.Text = "hasta:"
                dtpFechaFin.Enabled = True
                txtOtrosCasos.Enabled = False
                dtpHabitaDesde.Enabled = True
                Label63.Enabled = False
                txtOtrosCasos.Enabled = False
            Case "Compartida"
                cbxPagoPropiedad.Enabled = False
                Label27.Text = "hasta:"
                dtpFechaFin.Enabled = True
                txtOtrosCasos.Enabled = False
                dtpHabitaDesde.Enabled = True
                Label63.Enabled = False
                txtOtrosCasos.Enabled = False
            ' Otros turns off the end date here; it comes back on only when the payment combo's
            ' own handler sees "Pagándose".
            Case "Otros"
                cbxPagoPropiedad.Enabled = True
                txtOtrosCasos.Enabled = True
                txtOtrosCasos.Enabled = True
                txtPropietario.Enabled = True
                dtpFechaFin.Enabled = False
                dtpHabitaDesde.Enabled = True
                Label63.Enabled = True
        End Select
    End Sub

    Private Sub cbxPagoPropiedad_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cbxPagoPropiedad.SelectedIndexChanged
        ' Also runs on programmatic changes, such as the index set in Load or the Text set in
        ' CargarDatoCrediticio, whether or not the combo is enabled.
        If cbxPagoPropiedad.Text = "Pagándose" Then
            Label27.Text = "finaliza:"
            dtpFechaFin.Enabled = True
        Else
            dtpFechaFin.Enabled = False
        End If
    End Sub

    Private Sub txt_KeyPress(sender As Object, e As KeyPressEventArgs) _
        Handles txtOtrosIngresos.KeyPress, txtIngresosMensuales.KeyPress,
        txtIngresosDemostrables.KeyPress, txtNroBeneficiario.KeyPress, txtValor1.KeyPress, txtValor2.KeyPress _
        , txtValor.KeyPress, txtRentaMensual2.KeyPress,
        txtRentaMensual1.KeyPress, txtGravamen1.KeyPress, txtGravamen2.KeyPress
        ' Digits, dots and commas are handed to contDecimal; Backspace falls through the empty
        ' branch so deletion still works; any other key is overwritten so it is not typed.
        If IsNumeric(e.KeyChar) Or e.KeyChar = "." _
            Or e.KeyChar = "," Then
            contDecimal(sender, e.KeyChar, False, 2)
        ElseIf e.KeyChar = Chr(Keys.Back) Then

        Else
            e.KeyChar = ""
        End If

    End Sub

    ''' <summary>
    ''' Child controls' keystrokes reach this handler only if the form's KeyPreview is set.
    ''' </summary>
    Private Sub FrmDatosCrediticios_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Public, so it can be called again; each call appends the client name to the title once more.
    ''' </summary>
    Public Sub CargarDatoCrediticio()
        With Cls.Cliente.Dato_Crediticio
            Me.Text = Me.Text & " " & Cls.Cliente.AyN.ToString
            txtDomicilioDatosCrediticios.Text = Cls.Cliente.domicilio
            dtpHabitaDesde.Value = .habita_desde
            txtPropietario.Text = .propietario

            ' Any state that is not one of the four fixed values is free text entered under
            ' "Otros"; the save adds a trailing period and this strips it, e.g. stored "Cedida."
            ' shows "Otros" with "Cedida" in the box.
            If .estado_propiedad <> "" Then
                If .estado_propiedad <> "Propia" And .estado_propiedad <> "Alquilada" _
                    And .estado_propiedad <> "Prestada" And .estado_propiedad <> "Compartida" Then
                    cbxEstadoPropiedad.Text = "Otros"
                    txtOtrosCasos.Text = If(.estado_propiedad.EndsWith("."), .estado_propiedad.Substring(0, .estado_propiedad.Length - 1), .estado_propiedad)
                    txtOtrosCasos.Visible = True
                Else
                    cbxEstadoPropiedad.Text = .estado_propiedad
                    txtOtrosCasos.Text = ""
                    txtOtrosCasos.Visible = False
                End If
            Else
                ' An empty stored state blanks the combo and hides the free-text box.
                cbxEstadoPropiedad.Text = ""
                txtOtrosCasos.Text = ""
                txtOtrosCasos.Visible = False
            End If
            txtLugarTrabajo.Text = .lugar_trabajo
            If .relacion_laboral <> "" Then
                cbxRelacionLaboral.Text = .relacion_laboral
            End If
            dtpFechaIngreso.Text = .fecha_ingreso
            txtJubiladoCaja.Text = .jubilado_caja
            txtNroBeneficiario.Text = .nro_beneficiario
            txtIngresosMensuales.Text = .ingresos
            txtIngresosDemostrables.Text = .ingresos_demostrables
            txtOtrosIngresos.Text = .otros_ingresos
            If .pago_propiedad <> "" Then
                cbxPagoPropiedad.Text = .pago_propiedad
            End If
            ' Loaded whether or not the end date is enabled; setting the combos above may already
            ' have toggled it.
            dtpFechaFin.Value = .fecha_fin
            ' Sets the relationship again without the empty check used above, so an empty stored
            ' value clears the combo text here.
            cbxRelacionLaboral.Text = .relacion_laboral
            txtObservacionesDatosLaborales.Text = .observaciones
            If .tipopropiedad <> "" Then cbxTipoPropiedad.Text = .tipopropiedad
            If .tipo_propietario <> "" Then cbxTipoPropietario.Text = .tipo_propietario
            txtUbicacion1.Text = .domicilio_propiedad
            txtUbicacion2.Text = .domicilio_propiedad2
            txtValor1.Text = .valor_propiedad
            txtValor2.Text = .valor_propiedad2
            txtRentaMensual1.Text = .renta_mensual
            txtRentaMensual2.Text = .renta_mensual2
            txtGravamen1.Text = .gravamen
            txtGravamen2.Text = .gravamen2
            txtAyNAcreedorHipotecario.Text = .ayn_acreedor_hipotecario
            txtMarca.Text = .rodado_marca
            txtModelo.Text = .rodado_modelo
            txtPatente.Text = .patente
            txtValor.Text = .valor
            If .tipo_propietario_rodado <> "" Then cbxTipoPropiedadRodado.Text = .tipo_propietario_rodado
            ' Each reference is read by fixed offsets in the order house, address, phone, contact,
            ' with widths 10, 30, 20 and 30 to match the text boxes' MaxLength. A stored string
            ' shorter than the last slice end (270) is padded with spaces before slicing.
            If .referenciascomerciales.Length > 0 Then
                Dim refs As String = .referenciascomerciales.PadRight(270)
                ' Reference n starts at (n-1)*90; e.g. reference 3's phone starts at 180 + 10 + 30
                ' = 220.
                txtCasa1.Text = refs.Substring(0, 10).TrimEnd()
                txtDomicilio1.Text = refs.Substring(10, 30).TrimEnd()
                txtTEParticular1.Text = refs.Substring(40, 20).TrimEnd()
                txtContacto1.Text = refs.Substring(60, 30).TrimEnd()
                txtCasa2.Text = refs.Substring(90, 10).TrimEnd()
                txtDomicilio2.Text = refs.Substring(100, 30).TrimEnd()
                txtTEParticular2.Text = refs.Substring(130, 20).TrimEnd()
                txtContacto2.Text = refs.Substring(150, 30).TrimEnd()
                txtCasa3.Text = refs.Substring(180, 10).TrimEnd()
                txtDomicilio3.Text = refs.Substring(190, 30).TrimEnd()
                txtTEParticular3.Text = refs.Substring(220, 20).TrimEnd()
                txtContacto3.Text = refs.Substring(240, 30).TrimEnd()
            End If

            chkAutoriza.Checked = .autoriza_referencia
        End With
    End Sub


    ''' <summary>
    ''' Only assigns to the in-memory client and its credit record; the form stays open afterwards.
    ''' </summary>
    Private Sub btnGuardarDatoCrediticio_Click(sender As Object, e As EventArgs) Handles btnGuardarDatoCrediticio.Click
        With Cls.Cliente.Dato_Crediticio
            'en el cliente
            Cls.Cliente.Domicilio = txtDomicilioDatosCrediticios.Text
            'en datos crediticios
            .ESTADO_PROPIEDAD = cbxEstadoPropiedad.Text

            ' A later step writes the payment again whenever the combo text is non-empty, whatever
            ' its enabled state.
            If cbxPagoPropiedad.Enabled Then
                .pago_propiedad = cbxPagoPropiedad.Text
            End If
            .habita_desde = dtpHabitaDesde.Value
            ' When the date is disabled the previous end date is kept, not cleared.
            If dtpFechaFin.Enabled Then .fecha_fin = dtpFechaFin.Value
            .propietario = txtPropietario.Text

            ' This final assignment replaces the one above; free text gets a period so the load
            ' routes it back to "Otros". Typing "Propia" here saves "Propia.", which still reloads
            ' as "Otros", and an empty box saves ".", which reloads as "Otros" with an empty box.
            If cbxEstadoPropiedad.Text = "Otros" Then
                .ESTADO_PROPIEDAD = txtOtrosCasos.Text & "."
            Else
                .ESTADO_PROPIEDAD = cbxEstadoPropiedad.Text
            End If
            .lugar_trabajo = txtLugarTrabajo.Text
            ' Overwritten further down by the combo's Text, which is the value that is kept.
            .relacion_laboral = cbxRelacionLaboral.SelectedValue

            .fecha_ingreso = dtpFechaIngreso.Value
            .jubilado_caja = txtJubiladoCaja.Text
            ' Empty boxes leave the earlier values in place, so these four fields cannot be
            ' cleared from the form.
            If txtNroBeneficiario.Text <> "" Then .nro_beneficiario = txtNroBeneficiario.Text
            If txtIngresosMensuales.Text <> "" Then .ingresos = txtIngresosMensuales.Text
            If txtIngresosDemostrables.Text <> "" Then .ingresos_demostrables = txtIngresosDemostrables.Text
            If txtOtrosIngresos.Text <> "" Then .otros_ingresos = txtOtrosIngresos.Text
            If cbxPagoPropiedad.Text <> "" Then .pago_propiedad = cbxPagoPropiedad.Text
            .relacion_laboral = cbxRelacionLaboral.Text
            .observaciones = txtObservacionesDatosLaborales.Text
            ' Property and owner types are cleared when empty, unlike the vehicle owner type
            ' below, which keeps its old value.
            If cbxTipoPropiedad.Text <> "" Then
                .tipopropiedad = cbxTipoPropiedad.Text
            Else
                .tipopropiedad = ""
            End If
            If cbxTipoPropietario.Text <> "" Then
                .tipo_propietario = cbxTipoPropietario.Text
            Else
                .tipo_propietario = ""
            End If
            .domicilio_propiedad = txtUbicacion1.Text
            .domicilio_propiedad2 = txtUbicacion2.Text
            ' Property values need only be non-empty, while rents, liens and the vehicle value
            ' must pass IsNumeric; failing input leaves the old value.
            If txtValor1.Text <> "" Then .valor_propiedad = txtValor1.Text
            If txtValor2.Text <> "" Then .valor_propiedad2 = txtValor2.Text
            If IsNumeric(txtRentaMensual1.Text) Then .renta_mensual = txtRentaMensual1.Text
            If IsNumeric(txtRentaMensual2.Text) Then .renta_mensual2 = txtRentaMensual2.Text
            If IsNumeric(txtGravamen1.Text) Then .gravamen = txtGravamen1.Text
            If IsNumeric(txtGravamen2.Text) Then .gravamen2 = txtGravamen2.Text
            .ayn_acreedor_hipotecario = txtAyNAcreedorHipotecario.Text
            .rodado_marca = txtMarca.Text
            .rodado_modelo = txtModelo.Text
            .patente = txtPatente.Text
            If IsNumeric(txtValor.Text) Then .valor = txtValor.Text
            If cbxTipoPropiedadRodado.Text <> "" Then .Tipo_Propietario_Rodado = cbxTipoPropiedadRodado.Text
            ' The parts are joined in the same order the load slices them, each padded to its width
            ' so the fixed offsets the load reads line up.
            .REFERENCIASCOMERCIALES = txtCasa1.Text.PadRight(10) & txtDomicilio1.Text.PadRight(30) & txtTEParticular1.Text.PadRight(20) & txtContacto1.Text.PadRight(30) _
                                  & txtCasa2.Text.PadRight(10) & txtDomicilio2.Text.PadRight(30) & txtTEParticular2.Text.PadRight(20) & txtContacto2.Text.PadRight(30) _
                                  & txtCasa3.Text.PadRight(10) & txtDomicilio3.Text.PadRight(30) & txtTEParticular3.Text.PadRight(20) & txtContacto3.Text.PadRight(30)
            ' Copies the client's entity id onto the credit record on every save.
            .AUTORIZA_REFERENCIA = chkAutoriza.Checked
            .entidad_id = Cls.Cliente.entidad_Id
        End With
        ' The button now closes the form; further edits can still be saved again before closing.
        btnCancelarDatoCrediticio.Text = "Cerrar"
    End Sub

    Private Sub btnCancelarDatoCrediticio_Click(sender As Object, e As EventArgs) Handles btnCancelarDatoCrediticio.Click
        ' Closing reverts nothing; anything already saved stays in Cls.Cliente.
        Me.Close()
    End Sub
End Class
