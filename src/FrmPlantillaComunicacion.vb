Imports modEntities

Public Class FrmPlantillaComunicacion
    Sub New()
        MyBase.New(True, True, False, False)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        AdecuarPlantilla()
    End Sub
    Sub New(Salutacion As salutacion, soloLectora As Boolean)
        MyBase.New(Salutacion, True, True, False, soloLectora)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        AdecuarPlantilla()
    End Sub
    ''' <summary>
    ''' Runs after InitializeComponent because it changes controls of the base form.
    ''' </summary>
    Private Sub AdecuarPlantilla()
        mostrarPlantillas = True
        spcCabecera.Panel2Collapsed = True
        spcEncabezado.Panel2Collapsed = True

        ' The splitter moves 30 right, taken from Panel2's width: Mono reads SplitterDistance wrong until the form is shown.
        spcMensaje.SplitterDistance = spcMensaje.Width - spcMensaje.SplitterWidth - spcMensaje.Panel2.ClientSize.Width + 30
        spcTodo.SplitterDistance = 150
        gbxDatos.Text = "Plantilla"

    End Sub

    Private Sub FrmCampaniaComunicacion_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Cls.Salutacion.id = 0 Then
            Me.Text = "Nueva Plantilla"
        Else
            Me.Text = "Modificar Plantilla"
        End If

        If Cls.PlantillaUnicaPorCategoria Then
            Dim arq = Cls.Salutacion.salutacion_categoria_id
            ' Hides categories that already have an active template, except this template's own
            ' category, so it can still be edited.
            cbxCategoria.DataSource = (From i In cbxCategoria.Items   'para no repetir categorias de plantillas, ya que es una relacion 1 a 1
                                Where Not ClsEnumerados.Instancia.lstSalutacionPlantillaActiva.Exists(Function(x) x.salutacion_categoria_id <> arq AndAlso x.salutacion_categoria_id = CType(i, salutacion_categoria).id)
                                Select i).ToList
            ' Replacing the DataSource can change the selection, so the current category is
            ' selected again afterwards.
            cbxCategoria.SelectedValue = arq
        End If
    End Sub
End Class
