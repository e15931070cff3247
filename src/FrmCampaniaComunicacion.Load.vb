' Sets up a campaign communication form whose header and message panes can each be hidden. The
' constructors record which parts are visible and choose the form's name; the second constructor
' also installs the greeting to edit. Load applies styles, looks up the form configuration by the
' name saved before any renaming, then loads controls, the greeting and variables. Shown collapses
' the filters when needed and, in read-only mode, either leaves only preview usable or locks the
' whole form while the subject and message stay reachable.
Imports modEntities
Imports modEstilos

Partial Public Class FrmCampaniaComunicacion
    Inherits System.Windows.Forms.Form

    Public Sub New(mostrarEncabezado As Boolean, mostrarCuerpo As Boolean, destinatariosAbierto As Boolean, Optional soloLectura As Boolean = False)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' The name is saved before it may be replaced below, so the configuration lookup in Load
        ' uses the designer name and not the variant name.
        nombreBase = Me.Name

        veCabecera = mostrarEncabezado
        veMensaje = mostrarCuerpo
        Me.soloLectura = soloLectura
        Me.destinatariosAbierto = destinatariosAbierto

        If mostrarEncabezado = False Then
            spcTodo.Panel1Collapsed = True

            ' Shrinks the form by 150 pixels to take back the space of the collapsed header pane.
            Me.Height = Me.Height - 150
        Else

        End If
        If mostrarCuerpo = False Then
            spcTodo.Panel2Collapsed = True
        End If

        ' Header only gives "Encabezado" and message only gives "Mensaje". Any other mix that is
        ' read-only gives "Ver". Otherwise, for example both panes shown and editable, the
        ' designer name stays.
        If mostrarEncabezado = True And mostrarCuerpo = False Then
            Me.Name = "FrmCampaniaEncabezado"
        ElseIf mostrarEncabezado = False And mostrarCuerpo = True Then
            Me.Name = "FrmCampaniaMensaje"
        ElseIf soloLectura = True Then
            Me.Name = "FrmCampaniaVer"
        End If

    End Sub

    Public Sub New(pSalutacion As salutacion, mostrarEncabezado As Boolean, mostrarCuerpo As Boolean, destinatariosAbierto As Boolean, Optional soloLectura As Boolean = False, Optional mostrarPrevisualizar As Boolean = False)
        Me.New(mostrarEncabezado, mostrarCuerpo, destinatariosAbierto, soloLectura)

        mostrarPreview = mostrarPrevisualizar

        ' Only a greeting with a positive id is cloned and optimized. One with id 0 or less is
        ' used exactly as passed.
        If pSalutacion.id > 0 Then
            Cls.Salutacion = pSalutacion.Clone
            Cls.OptimizarSalutacion()
        Else
            Cls.Salutacion = pSalutacion
        End If

        ' Points each line's back-reference at the greeting now held by Cls, so lines and greeting
        ' stay consistent after cloning.
        For Each SalutacionLinea In Cls.Salutacion.lst_SalutacionLinea
            SalutacionLinea.Salutacion = Cls.Salutacion
        Next


    End Sub

    Private Sub FrmCampaniaComunicacion_Load(sender As Object, e As EventArgs) Handles Me.Load

        AdecuarEstilos()

        Me.Text = "Campaña de Comunicación"

        ' Matching trims and ignores case. If no entry matches, Find leaves the configuration as
        ' Nothing.
        Cls.ConfiguracionForm = ClsEnumerados.Instancia.lstFormularioConfiguracion.Find(Function(x) x.nombre_form.Trim.ToUpper = nombreBase.Trim.ToUpper)


        CargarControles()
        CargarSalutacion()

        ActualizarVariables()


    End Sub

    Private Sub FrmCampaniaComunicacion_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The filter handler is called with Nothing for sender and args, so it must not depend on
        ' them.
        If veCabecera = True And destinatariosAbierto = False Then
            btnOcultarFiltros_Click(Nothing, Nothing)
        End If

        If soloLectura = True Then

            If mostrarPreview Then
                spcEncabezado.Panel1.Enabled = False
                spcDestinatarios.Panel1.Enabled = False
                lklTodos.Enabled = False
                cmsCliente.Enabled = False
                cbxMail.Enabled = False

                btnAdjuntar.Enabled = False
                btnGuardar.Enabled = False
                btnCancelar.Enabled = False

                ' Disables every toolstrip item except btnPreview, which keeps the preview
                ' available.
                For i = tsFormato.Items.Count - 1 To 0 Step -1
                    If tsFormato.Items(i).Name <> "btnPreview" Then
                        tsFormato.Items(i).Enabled = False
                    End If
                Next
                tsFormato.Items("cbxTamanioFuente").Visible = False

                cmsFoto.Items("btnAdjEditar").Enabled = False
                cmsFoto.Items("btnAdjQuitar").Enabled = False
            Else
                'Recorrer todos los controles de la ventana y deshabilitarlos
                ClsEstilo.HacerSoloLectura(Me)
                cmsFoto.Enabled = True
                txtAsunto.Enabled = True
                txtMensaje.Enabled = True
            End If

            txtMensaje.ReadOnly = True
            txtAsunto.ReadOnly = True
        End If

    End Sub

    ''' <summary>
    ''' Starts True, so the automatic emails count as pending from the start.
    ''' </summary>
    Private cambioFecha As Boolean = True 'Para saber que hay que actualizar los emails automaticos

    Protected Cls As New ClsCampaniaComunicacion

    Dim mostrarPreview As Boolean

    ''' <summary>
    ''' True when either permission control or an account statement is active.
    ''' </summary>
    Protected ReadOnly Property RefrescarCambioCategoria As Boolean
        Get
            Return controlarPermisos Or hayEstadoCuenta
        End Get
    End Property

    Dim autorizado As Boolean = False

    Dim bgsCondiciones As New BindingSource

    Private Sub AdecuarEstilos()
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)

        ' Grid colours are read after AplicarEstilo, so they hold the styled values rather than
        ' the designer defaults.
        colFore = dgvClientes.DefaultCellStyle.ForeColor
        colSelFore = dgvClientes.DefaultCellStyle.SelectionForeColor
        colBack = dgvClientes.DefaultCellStyle.BackColor
        colSelBack = dgvClientes.DefaultCellStyle.SelectionBackColor
        ' A throwaway label resolves the themed red colour. Red remains if the style property does
        ' not set it.
        Dim lblRojo As New Label
        lblRojo.ForeColor = Color.Red
        ClsEstilo.AplicarPropiedad(lblRojo, "ForeColor", "SEMAFORO_ROJO")
        colRojo = lblRojo.ForeColor

        btnAdjuntar.Image = My.Resources.Resources.image_add
        btnBuscarClientes.Image = My.Resources.Resources.buscar
        btnGuardar.Image = My.Resources.Resources.disk
        btnCancelar.Image = My.Resources.Resources.cross
        btnCliVer.Image = My.Resources.Resources.eye
        btnCliModificar.Image = My.Resources.Resources.modif
        btnCliQuitar.Image = My.Resources.Resources.borrar
        btnPreview.Image = My.Resources.Resources.eye

        ClsEstilo.AplicarPropiedad(lblTitDestinatarios, "ForeColor", "colorResaltado2")
        lblTitMensaje.ForeColor = lblTitDestinatarios.ForeColor
        ClsEstilo.AplicarPropiedad(lblDestinatarios, "ForeColor", "colorResaltado")

        btnAdjEditar.Image = My.Resources.Resources.modif
        btnAdjPreview.Image = My.Resources.Resources.eye
        btnAdjQuitar.Image = My.Resources.Resources.borrar

        btnOcultarFiltros.Image = My.Resources.Resources.up

        erpInfo.Icon = My.Resources.Resources.info
    End Sub

End Class
