' Builds the optional tabs of the client form and handles its nutrition, intolerance, loyalty,
' legajo and read-only behaviour. AgregarPestanias creates secondary forms, moves their tab pages
' or controls into tbcAsociado or flpDietas, and calls their Load handlers directly; catalog data,
' system parameters or permissions decide which of them appear. All these parts read and write the
' shared Cls object, whose Cliente and intolerance list are the data the tabs edit. The
' tab-selecting handler relies on AgregarPestaniaImagenes having already created tbpImg and
' frmImg, and it makes the user save the client before the documentation tab opens.
Imports modEntities

Partial Public Class FrmAsociado
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each tab is added only when its catalog entry, parameter or permission is present. The
    ''' source forms are not shown here; only their tab pages are moved. For that reason each form's
    ''' Load handler is called by hand, with Nothing as the event args.
    ''' </summary>
    Private Sub AgregarPestanias()
        'Características
        If modEntities.ClsEnumerados.Instancia.lstCaracteristica.Exists(Function(x) x.vPrefijoTipo = "CLIENTE.") Then
            Dim lstDim As List(Of modEntities.entidad_caracteristica) = Cls.Cliente.lstEntidadCaracteristica.FindAll(Function(x) x.Caracteristica.tipo.StartsWith("CLIENTE."))
            frmCaracDim = New FrmCaracteristicasDinam("CLIENTE.", lstDim.Select(Function(x) x.Caracteristica).ToList, modEntities.ClsVariablesSesion.Instancia)
            tbcAsociado.TabPages.Add(frmCaracDim.tbpCaracteristicas)
            frmCaracDim.FrmCaracteristicasDinam_Load(frmCaracDim, Nothing)

            ' After their Caracteristica objects are passed to the dynamic form, the CLIENTE. rows
            ' are marked "D". The DIETA. rows below are not marked this way.
            For Each objDestino As modEntities.entidad_caracteristica In lstDim
                objDestino.EstadoFila = "D"
            Next
        End If


        If modEntities.ClsEnumerados.Instancia.lstCaracteristica.Exists(Function(x) x.vPrefijoTipo = "DIETA.") Then
            Dim lstDimDieta As List(Of modEntities.entidad_caracteristica) = Cls.Cliente.lstEntidadCaracteristica.FindAll(Function(x) x.Caracteristica.tipo.StartsWith("DIETA."))

            Dim lstCar3 As List(Of modEntities.caracteristica) = lstDimDieta.Select(Function(x) x.Caracteristica).ToList
            frmCaracDimDieta = New FrmCaracteristicasDinam("DIETA.", lstCar3, modEntities.ClsVariablesSesion.Instancia)
            ' The width must be set before the load handler builds the panel. For example, if
            ' flpDietas is 400 wide, the panel is set to 450.
            frmCaracDimDieta.setAnchoPanel(flpDietas.Width + 50)
            frmCaracDimDieta.FrmCaracteristicasDinam_Load(frmCaracDimDieta, Nothing)

            ' Only the first FlowLayoutPanel in pnlTodo is used. The controls in Panel2 of each of
            ' its SplitContainers are moved into flpDietas, so the diet options appear inside this
            ' form instead of in a separate tab.
            Dim lstFLP = From c As Object In frmCaracDimDieta.pnlTodo.Controls
                         Where c.GetType() Is GetType(FlowLayoutPanel)
            If lstFLP.Count > 0 Then
                Dim flp As FlowLayoutPanel = lstFLP.First
                For Each c In (From d As Object In flp.Controls Where d.GetType Is GetType(SplitContainer)).ToList
                    ' ToList takes a snapshot first, because adding a control to flpDietas removes
                    ' it from its old parent's collection, and that would change the collection
                    ' while the loop is enumerating it.
                    For Each e In CType(c.Panel2.Controls, Control.ControlCollection).Cast(Of Control)().ToList()
                        flpDietas.Controls.Add(e)
                    Next
                Next
            End If

        End If

        ' The users tab appears only when strPermisosRoles holds some non-blank text.
        If Not String.IsNullOrWhiteSpace(strPermisosRoles) Then
            frmUsuCli = New FrmUsuariosCliente(Cls.Cliente)
            tbcAsociado.TabPages.Add(frmUsuCli.tbpUsuarios)
            frmUsuCli.FrmUsuariosCliente_Load(frmUsuCli, Nothing)
        End If


        'Documentación del cliente

        If modEntities.ClsEnumerados.Instancia.lstCaracteristica.Exists(Function(x) x.tipo.Trim.ToUpper = Me.tipoCarDocumentoCli) Then
            frmImgAdm = New modImagenes.FrmImagenesEntidadAdm(Cls.Cliente, True)
            tbcAsociado.TabPages.Add(frmImgAdm.tbpImagenes)
            frmImgAdm.FrmImagenesEntidadAdm_Load(frmImgAdm, Nothing)
        End If

        'Indicar cuál es la lista de precios por defecto
        Dim DefaultLista As String = modEntities.parametro.GetValor("LISTA ID POR DEFECTO", "0", "ID de la lista de precio por defecto para el caso de clientes que utilicen listas de precios", modEntities.ClsEnumerados.Acceso.Usuario)
        ' AndAlso binds tighter than OrElse, so the value becomes 0 in two cases: when it is not
        ' numeric, or when it is non-zero but no price list has that id. For example, "abc"
        ' becomes 0, and "7" with no list 7 becomes 0. The string "0" stays as it is and adds no
        ' tab.
        If Not IsNumeric(DefaultLista) OrElse DefaultLista <> 0 AndAlso Not modEntities.ClsEnumerados.Instancia.lstListaPrecio.Exists(Function(x) x.id = DefaultLista) Then
            DefaultLista = 0
        End If

        'genera la Pestaña de Listas de Precio automáticamente
        If DefaultLista > 0 Then
            FrmListasPrecios = New modEntidad.FrmUsuariosPrecio(Cls.Cliente)
            tbcAsociado.TabPages.Add(FrmListasPrecios.tbpListasPrecios)
            FrmListasPrecios.FrmUsuariosPrecio_Load(FrmListasPrecios, Nothing)
        End If

        'Para clientes con sucursales, muestra los clientes_sucursal bajo el propietario
        If modEntities.parametro.GetValor("USA CLIENTE SUCURSAL", "0", "Si el sistema maneja sucursales para clientes") = 1 Then
            FrmSucursalEntidad = New FrmEntidadSucursal(Cls.Cliente)
            ' The branch form starts from the address and name currently typed on this form, with
            ' the name stored as "Apellido,Nombre".
            FrmSucursalEntidad.Localidad = cbxLocalidad.SelectedItem
            FrmSucursalEntidad.Domicilio = txtDomicilio.Text
            FrmSucursalEntidad.Nombre = txtApellido.Text & "," & txtNombre.Text
            tbcAsociado.TabPages.Add(FrmSucursalEntidad.tbpListaSucursales)
            FrmSucursalEntidad.FrmEntidadSucursal_Load(FrmSucursalEntidad, Nothing)
        End If


        'USUARIO AUTOGESTION
        If modEntities.parametro.GetValor("USA AUTOGESTION WEB", 0, "") = 1 Then
            FrmUsuarioOnline = New FrmUsuarioAutogestionNuevo(Cls.Cliente)
            tbcAsociado.TabPages.Add(FrmUsuarioOnline.tbWeb)
            FrmUsuarioOnline.FrmUsuarioOnline_Load(FrmUsuarioOnline, Nothing)
        End If


        'Ver Retenciones
        FrmRetPercClienteProv = New FrmRetenPercepClienteProveedor(Cls.Cliente)
        ' The form is created first because the permission check takes the form instance itself.
        ' If permission is denied, the tab is not added and the form's load handler is not called.
        If modPermisos.ClsPermisos.getPermisoForm(FrmRetPercClienteProv) Then
            FrmRetPercClienteProv.Text = "Configurar Percepciones"
            FrmRetPercClienteProv.tbpRetenciones.Text = "Percepciones"
            tbcAsociado.TabPages.Add(FrmRetPercClienteProv.tbpRetenciones)
            FrmRetPercClienteProv.FrmRetencionesClienteProveedor_Load(FrmRetPercClienteProv, Nothing)
        End If

    End Sub


    ''' <summary>
    ''' Creates the documentation tab by hand and moves every control of the image form into it. The
    ''' snapshot taken by ToList is needed for the same reparenting reason as in the diet panel.
    ''' </summary>
    Private Sub AgregarPestaniaImagenes()
        tbpImg = New TabPage
        With tbpImg
            .Name = "tbpImagenes"
            .Text = "Documentación"
            .BackColor = tabAsociado.BackColor
        End With

        tbcAsociado.TabPages.Add(tbpImg)
        frmImg = New modImagenes.FrmImagenesEntidad(Cls.Cliente, True, True, "DOCUMENTO CLIENTE", False, False)
        frmImg.FrmImagenesLoad()
        For Each c As Object In frmImg.Controls.Cast(Of Control)().ToList()
            tbpImg.Controls.Add(c)
        Next

    End Sub

    ''' <summary>
    ''' Everything on the form is made read-only first, and then the close button is enabled again
    ''' so the user can still leave the form.
    ''' </summary>
    Private Sub AdecuarSoloLectura()
        If soloLectura Then
            modEstilos.ClsEstilo.HacerSoloLectura(Me)
            btnCerrarCliente.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when web self-service is turned on, its form exists and its save button is
    ''' enabled. In every other case the function ends without a Return, which yields False.
    ''' </summary>
    Public Function TieneCambiosPendientesUsuarioAutogestion() As Boolean
        If modEntities.parametro.GetValor("USA AUTOGESTION WEB", 0, "") = 1 Then
            If FrmUsuarioOnline IsNot Nothing Then
                If FrmUsuarioOnline.btnGuardarUsuarioAutogestion.Enabled = True Then
                    Return True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Both tooltips are cleared first so that an old message does not stay on a field that is now
    ''' valid. The function returns True when the system does not use client legajos. The prefix is
    ''' required only when usaPrefijo is set.
    ''' </summary>
    Private Function TieneNroLegajoValido() As Boolean
        ToolTip1.SetToolTip(Me.txtLegajo, "")
        ToolTip1.SetToolTip(Me.txtPrefijoLegajo, "")
        If modEntities.cfg_Configuracion.Param_USA_LEGAJO_CLIENTE Then
            If usaPrefijo Then
                If txtPrefijoLegajo.Text.Trim.Length = 0 Then
                    ToolTip1.SetToolTip(Me.txtPrefijoLegajo, "El campo es prefijo es obligatorio")
                    Return False
                End If
            End If
            If txtLegajo.Text.Trim.Length = 0 Then
                ToolTip1.SetToolTip(Me.txtLegajo, "El campo legajo es obligatorio")
                Return False
            Else

                Return True
            End If
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Compares each character of palabra, as a string, with letra. For example, ("banana", "a")
    ''' gives 3. If letra is longer than one character, nothing can match and the result is 0.
    ''' </summary>
    Public Function CantLetra(ByVal palabra As String, ByVal letra As String) As Integer
        Dim contador As Integer = 0
        For Each c As Char In palabra
            If CType(c, String) = letra Then
                contador += 1
            End If
        Next
        Return contador
    End Function

    ''' <summary>
    ''' For a client that is not yet saved (id 0), choosing Documentación asks the user to save. Yes
    ''' runs the normal save handler and then loads the images for the client. No sets Cancel so the
    ''' tab does not change.
    ''' </summary>
    Private Sub tbcAsociado_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles tbcAsociado.Selecting
        Select Case e.TabPage.Name
            Case Me.tbpImg.Name
                If Cls.Cliente.id = 0 Then
                    If MessageBox.Show("Debe guardar los datos del cliente para poder cargar sus imágenes. ¿Desea guardarlo ahora?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        BtnGuardarCliente_Click(Me.tbpImg, Nothing)
                        frmImg.CargarImagenes(Cls.Cliente)
                    Else
                        e.Cancel = True
                    End If
                End If
        End Select
    End Sub


    ''' <summary>
    ''' The product dialog returns the chosen products through its Tag. Each product is added to the
    ''' shared list as a new intolerance with state "N". The grid is then bound again to the rows
    ''' that are not deleted and that have a product id.
    ''' </summary>
    Private Sub btnBuscarProducto_Click(sender As Object, e As EventArgs) Handles btnBuscarProducto.Click
        Dim f As Form = New modEntidad.DlgProducto(False)
        f.MdiParent = Nothing
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each p As modEntities.producto In f.Tag
                Cls.ClienteIntolerancias = Nothing
                Cls.ClienteIntolerancias.EstadoFila = "N"
                Cls.ClienteIntolerancias.cliente_intolerancia_producto_id = p.id
                Cls.ClienteIntolerancias.Producto = p
                Cls.lstClienteIntolerancias.Add(Cls.ClienteIntolerancias)
            Next
            bgsIntoleranciaProductos.DataSource = Cls.lstClienteIntolerancias.FindAll(Function(x) x.EstadoFila <> "D" And x.cliente_intolerancia_producto_id > 0)
            bgsIntoleranciaProductos.ResetBindings(False)
        End If
    End Sub

    <Obsolete("Ya no se usa el botón agregar")> _
    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        If Cls.ClienteIntolerancias.Producto.id = 0 Then
            MsgBox("Cargue el producto")
            Exit Sub
        End If

        Cls.lstClienteIntolerancias.Add(Cls.ClienteIntolerancias)
        bgsIntoleranciaProductos.DataSource = Cls.lstClienteIntolerancias.FindAll(Function(x) x.EstadoFila <> "D" And x.Producto.id <> 0)
        bgsIntoleranciaProductos.ResetBindings(False)
        txtDescProd.Text = ""
    End Sub

    ''' <summary>
    ''' Each call appends the client's intolerances to Cls.lstClienteIntolerancias again. The
    ''' product grid shows only the entries linked to a product, while the entries linked to a rubro
    ''' tick the matching items in clbIntolerancia.
    ''' </summary>
    Public Sub CargarDatosNutricionales()
        dgvProductos.AutoGenerateColumns = False
        dgvEntidadCaracteristicas.AutoGenerateColumns = False
        dgvEntidadCaracteristicas.DataSource = Cls.Cliente.Entidad.lstEntidadCaracteristica.FindAll(Function(x) (x.Caracteristica.tipo.Trim.ToUpper = "DIAGNOSTICO") And x.EstadoFila <> "D").ToList

        Cls.lstClienteIntolerancias.AddRange(Cls.Cliente.lst_Intolerancias)

        bgsIntoleranciaProductos.DataSource = Cls.Cliente.lst_Intolerancias.FindAll(Function(x) x.cliente_intolerancia_producto_id > 0)
        dgvProductos.DataSource = bgsIntoleranciaProductos

        With Cls.Cliente.ClienteNutricional
            ' The nutritional record is marked "U", so it is treated as an update and not as an
            ' insert.
            .EstadoFila = "U"
            txtPeso.Text = .peso
            txtEstatura.Text = .estatura

            If .diagnostico_nutricional.Trim.Length > 0 Then
                lblDiagNutric.Text = .diagnostico_nutricional
            Else
                lblDiagNutric.Text = "(Indicar peso y estatura)"
            End If

            txtDiagMed.Text = .diagnostico_medico
            txtMedTrat.Text = .medico_tratante
            txtObsAlimenticio.Text = .observaciones
            txtExpDietas.Text = .experiencia_dietas
            cbxAlimentacionActual.Text = .ingesta_alimentos_actual

            ' calcularImc runs after the weight and height boxes are filled in, because it depends
            ' on those values.
            Call calcularImc()

            txtOtraDieta.Text = .tipo_dieta

            For Each itm In From x As modEntities.cliente_intolerancias In Cls.lstClienteIntolerancias Where x.cliente_intolerancia_rubro_id > 0
                ' A checklist item is matched by comparing its text with the rubro's description
                ' in the catalog, not by comparing ids.
                Dim lst = From c In clbIntolerancia.Items Where CStr(c) = modEntities.ClsEnumerados.Instancia.lst_Rubro.Find(Function(r) r.id = itm.cliente_intolerancia_rubro_id).descripcion
                If lst.Count > 0 Then
                    clbIntolerancia.SetItemChecked(clbIntolerancia.Items.IndexOf(lst.First), True)
                End If
            Next

            Dim alimentos As Array = .alimentos_restringidos.Split(",")

        End With
    End Sub

    Private Sub CargarFidelizacion()
        Dim oCliente As cliente = Cls.Cliente
        ' The tree is set up before ArmarArbolClienteHobbie fills HobbieTreeView with the client's
        ' hobbies.
        InicializarArbol()

        dgvMotivaciones.DataSource = oCliente.lst_Motivacion
        txtValora.Text = oCliente.valora
        Cls.ArmarArbolClienteHobbie(HobbieTreeView)

        oCliente = Nothing
    End Sub

End Class
