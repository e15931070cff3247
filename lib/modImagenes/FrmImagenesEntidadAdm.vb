''' <summary>The tab of a client's document images: FrmImagenesEntidad on the documents' type, on tab page tbpImagenes.</summary>
Public Class FrmImagenesEntidadAdm
    Private Const TipoDocumento As String = "DOCUMENTO CLIENTE"
    Private ReadOnly ent As entidad
    Private ReadOnly imagenes As FrmImagenesEntidad

    ''' <param name="guardar">Each change is written to the database at once.</param>
    Public Sub New(ent As entidad, guardar As Boolean)
        InitializeComponent()
        Me.ent = ent
        imagenes = New FrmImagenesEntidad(ent, guardar, True, TipoDocumento, False, False)
        tbpImagenes.Controls.Add(imagenes.pnlImagenes)
        AddHandler Disposed, Sub() imagenes.Dispose()
    End Sub

    Public Sub FrmImagenesEntidadAdm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        imagenes.FrmImagenesLoad()
    End Sub

    ''' <summary>Shows the client's documents again.</summary>
    Public Sub MostrarFotos()
        imagenes.CargarImagenes(ent)
    End Sub
End Class
