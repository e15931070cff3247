' Adapts an inherited campaign screen into one for managing communication templates. The
' constructor hides date filters, send-related columns and menu items, and adds an "Activas" combo
' whose choice sets plantillasActivas and reruns the search. The New, Modify and View handlers
' open FrmPlantillaComunicacion through ClsPermisos.loadMForm, then refresh the grid. The confirm
' handler toggles activation of Cls.Salutacion, and when Cls.PlantillaUnicaPorCategoria is set it
' allows only one active template per category. The context-menu and action handlers all work on
' Cls.Salutacion.
Imports modEntities
Imports modFunciones
Imports modPermisos

Partial Public Class FrmAdmPlantillasComunicacion

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AdecuarPlantilla()

    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, because it hides and moves designer controls. It puts a
    ''' three-way active filter where the date-range filter was.
    ''' </summary>
    Private Sub AdecuarPlantilla()
        lblTitDesde.Visible = False
        dtpDesde.Visible = False
        lblTitHasta.Visible = False
        dtpHasta.Visible = False

        ' The new label goes where the hidden "Desde" label was.
        Dim lbl As New Label With {.Text = "Activas:"}
        Me.gbxBuscar.Controls.Add(lbl)
        lbl.Location = lblTitDesde.Location
        lbl.AutoSize = True

        Dim cbx As New ComboBox
        With cbx
            ' The combo sits right of the label, aligned with cbxCategoria and given cbxEnvio's
            ' width, before cbxAjustaAncho resizes it.
            .Left = lbl.Right + .Margin.Left
            .Top = Me.cbxCategoria.Top
            .Width = Me.cbxEnvio.Width
            .DropDownStyle = ComboBoxStyle.DropDownList

            'Cargar Si-No-Todas
            Dim lista As New List(Of FuncUtiles.datoBooleano)
            ' The Nothing id gives "Todas". In cbx_SelectedIndexChanged it becomes a null Boolean?
            ' in plantillasActivas.
            lista.Add(New FuncUtiles.datoBooleano(Nothing, "Todas"))
            lista.Add(New FuncUtiles.datoBooleano(True, "Sí"))
            lista.Add(New FuncUtiles.datoBooleano(False, "No"))
            ' ValueMember and DisplayMember are set before DataSource, so binding uses id and
            ' valor from the start.
            .ValueMember = "id"
            .DisplayMember = "valor"
            .DataSource = lista
            FuncUtiles.cbxAjustaAncho(cbx)
            Me.gbxBuscar.Controls.Add(cbx)
            ' The handler is attached after DataSource is assigned, so the first selection made by
            ' binding does not start a search during construction.
            AddHandler cbx.SelectedIndexChanged, AddressOf cbx_SelectedIndexChanged


            ' The following controls shift right in a chain. Each left edge is the previous
            ' control's Right plus its own margin, so the order matters: each line reads the Right
            ' value just changed.
            Me.lblTitCategoria.Left = .Right + Me.lblTitCategoria.Margin.Left 'Uno a lblTitCategoria a la derecha
            Me.cbxCategoria.Left = Me.lblTitCategoria.Right + Me.cbxCategoria.Margin.Left 'Uno a cbxCategoria a la derecha
            Me.lblTitSucursal.Left = Me.cbxCategoria.Right + Me.lblTitSucursal.Margin.Left 'Uno a lblTitSucursal a la derecha
            Me.cbxSucursal.Left = Me.lblTitSucursal.Right + Me.cbxSucursal.Margin.Left 'Uno a cbxSucursal a la derecha

            Me.btnBuscar.Left = Me.cbxSucursal.Right + Me.btnBuscar.Margin.Left 'Uno a btnBuscar a la derecha

        End With

        Me.soloPlantillas = True

        Me.btnNueva.Text = "Nueva Plantilla"
        ' The info text follows the same rule that the confirm handler enforces.
        If Cls.PlantillaUnicaPorCategoria Then
            Me.lblInfo.Text = "Sólo puede haber una única plantilla activa por categoría"
        Else
            Me.lblInfo.Text = "Sólo las plantillas confirmadas serán utilizadas para el envío de mails."
        End If

        Me.cbxEnvio.Visible = False
        Me.lblTitEnvio.Visible = False
        Me.colImgEnviado.Visible = False
        Me.colCantCli.Visible = False
        Me.colEnvioFecha.Visible = False
        Me.colDesde.Visible = False
        Me.colHasta.Visible = False
        ' These items are removed rather than hidden, so they never show in the context menu.
        Me.cmsCampania.Items.Remove(Me.btnNuevaCampDest)
        Me.cmsCampania.Items.Remove(Me.btnAnularCampania)
        Me.btnDuplicarCampania.Text = "Duplicar Plantilla"
        Me.lblTitCantLineas.Visible = False
        Me.lblCantLineas.Visible = False
        Me.tlpTotales.GetColumn(Me.lblTitCantLineas)

        Me.lblTitCantSalut.Text = "# Plantillas:"
    End Sub

    Private Sub FrmCampaniasComunicaciones_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Administrar Plantillas de Comunicación"
    End Sub

    Private Sub cbx_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' The selected value is cast to Boolean?, and "Todas" gives Nothing. cambioFiltro is set
        ' before the search is called directly through btnBuscar_Validating.
        Me.plantillasActivas = CType(CType(sender, ComboBox).SelectedValue, Boolean?)
        Me.cambioFiltro = True
        btnBuscar_Validating(Me.btnBuscar, Nothing)
    End Sub

    Private Sub cmsCampania_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsCampania.Opening
        ' With no current row the menu does not open. Otherwise the confirm caption shows the
        ' current state: a confirmed template offers "Desactivar Plantilla".
        If Me.dgvCampanias.CurrentRow Is Nothing Then
            e.Cancel = True
            Return
        End If
        With Cls.Salutacion
            If .vConfirmado Then
                Me.btnConfirmarCampania.Text = "Desactivar Plantilla"
            Else

                Me.btnConfirmarCampania.Text = "Confirmar Plantilla"
            End If
            Me.btnConfirmarCampania.Enabled = True
            Me.btnModificar.Enabled = True
        End With
    End Sub

    Protected Overrides Sub btnNueva_Click(sender As Object, e As EventArgs)
        ' MdiParent is cleared before ShowDialog, since a modal dialog cannot be an MDI child. The
        ' grid reloads only on OK.
        Dim frm As Form = ClsPermisos.loadMForm(New FrmPlantillaComunicacion)
        frm.MdiParent = Nothing
        If frm.ShowDialog() = DialogResult.OK Then
            btnBuscar_Click(Nothing, Nothing)
        End If
    End Sub

    Protected Overrides Sub btnModificar_Click(sender As Object, e As EventArgs)
        Dim frm As Form = ClsPermisos.loadMForm(New FrmPlantillaComunicacion(Me.Cls.Salutacion, False))
        frm.MdiParent = Nothing
        If frm.ShowDialog() = DialogResult.OK Then
            ' Coming from btnModificar, only the current template is refreshed and the grid
            ' redrawn. Any other sender, including Nothing, runs a full search.
            If sender Is Me.btnModificar Then
                Me.Cls.Salutacion.Refresh()
                dgvCampanias_DataBindingComplete(Nothing, Nothing)
            Else
                btnBuscar_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Protected Overrides Sub btnVer_Click(sender As Object, e As EventArgs)
        ' Opens in read-only mode (True) and non-modal, so the list stays usable.
        Dim frm As Form = ClsPermisos.loadMForm(New FrmPlantillaComunicacion(Me.Cls.Salutacion, True))
        frm.MdiParent = Nothing
        frm.Show()
    End Sub

    Protected Overrides Sub ConfirmarEnvíoToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' A confirmed template is deactivated after Yes. Button2 makes No the default.
        If Me.Cls.Salutacion.vConfirmado Then
            If MessageBox.Show("¿Está seguro de que desea desactivar la plantilla? No estará disponible para ser utilizada. Puede volver a activarla o crear una nueva para la misma categoría.",
               "Atención",
               MessageBoxButtons.YesNo,
               MessageBoxIcon.None,
               MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                'Anular 
                Me.Cls.ActivarPlantilla(False)
                ' Refreshes the entity, then reapplies the grid display without a new search.
                Me.Cls.Salutacion.Refresh()
                dgvCampanias_DataBindingComplete(Nothing, Nothing)
            End If
        Else
            If Cls.PlantillaUnicaPorCategoria Then
                ' Finds another confirmed, non-annulled template in the same category, skipping
                ' the current one by id. Example: activating id 7 in category 3 is blocked while
                ' id 4 in category 3 is active.
                Dim salut As salutacion = Cls.lstSalutacion.Find(Function(x) x.vConfirmado AndAlso Not x.vAnulado AndAlso x.salutacion_categoria_id = Cls.Salutacion.salutacion_categoria_id And Not x.id = Cls.Salutacion.id)
                If Not salut Is Nothing Then
                    MessageBox.Show("No se puede activar la plantilla porque existe otra plantilla activa para la categoría " & Cls.Salutacion.Salutacion_categoria.vNombreCompleto & ": " & salut.nombre & vbCrLf &
                                    "Para poder hacerlo, debe desactivar la otra plantilla.",
                                    "Atención",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                    Return
                End If
            End If
            ' If vSePuedeConfirmar is false, only a message is shown and nothing changes.
            If Me.Cls.Salutacion.vSePuedeConfirmar Then
                If MessageBox.Show("¿Está seguro de que desea activar la plantilla? Estará disponible para ser utilizada.",
               "Atención",
               MessageBoxButtons.YesNo,
               MessageBoxIcon.None,
               MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    'Confirmación
                    Me.Cls.ActivarPlantilla(True)
                    Me.Cls.Salutacion.Refresh()
                    dgvCampanias_DataBindingComplete(Nothing, Nothing)
                End If
            Else
                MessageBox.Show("No se puede confirmar: La plantilla no tiene todos los datos completos.",
               "Atención",
               MessageBoxButtons.OK,
               MessageBoxIcon.None)
            End If
        End If
    End Sub

End Class
