''' <summary>
''' The images (foto) of a person, classified by the characteristics of one type (e.g. the kinds of document): add
''' from a file, view, remove. All of its controls sit on pnlImagenes, so a screen may take that panel as its own.
''' </summary>
Public Class FrmImagenesEntidad
    Private ent As entidad
    Private ReadOnly guardar As Boolean
    Private ReadOnly tipo As String
    Private ReadOnly verTodas As Boolean
    Private ReadOnly soloUna As Boolean
    Private ReadOnly Cls As New ClsImagenFoto

    ''' <param name="guardar">Each change is written to the database at once (else the owner's save writes lstFoto).</param>
    ''' <param name="editable">Agregar and Quitar are shown.</param>
    ''' <param name="tipo">The characteristic type that classifies the images; "" for none.</param>
    ''' <param name="verTodas">Also shows the images of no characteristic of that type.</param>
    ''' <param name="soloUna">One image per characteristic: a new one replaces the one there was.</param>
    Public Sub New(ent As entidad, guardar As Boolean, editable As Boolean, tipo As String, verTodas As Boolean, soloUna As Boolean)
        InitializeComponent()
        Me.ent = ent
        Me.guardar = guardar
        Me.tipo = tipo
        Me.verTodas = verTodas
        Me.soloUna = soloUna
        btnAgregar.Visible = editable
        btnQuitar.Visible = editable
    End Sub

    Private Sub FrmImagenesEntidad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FrmImagenesLoad()
    End Sub

    ''' <summary>Fills the characteristic combo and shows the images.</summary>
    Public Sub FrmImagenesLoad()
        cbxTipo.DisplayMember = "descripcion"
        cbxTipo.ValueMember = "id"
        cbxTipo.DataSource = If(tipo = "", New List(Of caracteristica), caracteristica.FillListByTipo(tipo, ClsVariablesSesion.Instancia.getConn))
        cbxTipo.Visible = cbxTipo.Items.Count > 0
        CargarImagenes(ent)
    End Sub

    ''' <summary>Whether the photo is classified by a characteristic of the type.</summary>
    Private Function DelTipo(f As foto) As Boolean
        Return f.lstFotoCaracteristica.Exists(Function(x) x.Caracteristica.tipo.Trim.ToUpper = tipo.Trim.ToUpper)
    End Function

    ''' <summary>Shows the images of the person that this screen is for.</summary>
    Public Sub CargarImagenes(entidad As entidad)
        ent = entidad
        lvwImagenes.Items.Clear()
        imlImagenes.Images.Clear()
        For Each f In ent.lstFoto.Where(Function(x) x.EstadoFila <> "D" AndAlso (tipo = "" OrElse verTodas OrElse DelTipo(x)))
            Dim img = modFunciones.FuncUtiles.Bytes2Image(f.foto)
            If img IsNot Nothing Then imlImagenes.Images.Add(img)
            Dim c = f.lstFotoCaracteristica.FirstOrDefault(Function(x) tipo <> "" AndAlso x.Caracteristica.tipo.Trim.ToUpper = tipo.Trim.ToUpper)
            lvwImagenes.Items.Add(New ListViewItem(If(c Is Nothing, f.nombre, c.Caracteristica.descripcion), If(img Is Nothing, -1, imlImagenes.Images.Count - 1)) With {.Tag = f})
        Next
    End Sub

    ''' <summary>Gives the list the colours of the screen that holds the panel.</summary>
    Public Sub AdecuarEstilos()
        lvwImagenes.BackColor = pnlImagenes.Parent.BackColor
        lvwImagenes.ForeColor = pnlImagenes.Parent.ForeColor
    End Sub

    Private ReadOnly Property FotoSeleccionada As foto
        Get
            Return If(lvwImagenes.SelectedItems.Count = 0, Nothing, CType(lvwImagenes.SelectedItems(0).Tag, foto))
        End Get
    End Property

    ''' <summary>Writes the changed images when this screen saves them itself.</summary>
    Private Sub Persistir()
        If Not guardar Then Return
        Dim trn As New ClsMain
        trn.IniciarTrn()
        Try
            Cls.PersistirFotos(ent.lstFoto)
            trn.gettrn.Commit()
        Catch ex As Exception
            trn.gettrn.Rollback()
            MessageBox.Show("No se pudieron guardar las imágenes." & vbNewLine & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        Using dlg As New OpenFileDialog With {.Filter = "Imágenes|*.png;*.jpg;*.jpeg;*.bmp;*.gif|Todos|*.*"}
            If dlg.ShowDialog <> DialogResult.OK Then Return
            Dim f = Cls.CargarRegistroFoto(IO.Path.GetFileName(dlg.FileName), modFunciones.FuncUtiles.Bytes2Image(IO.File.ReadAllBytes(dlg.FileName)))
            f.entidad_id = ent.id
            f.lstFotoCaracteristica = New List(Of foto_caracteristica)
            If cbxTipo.Visible AndAlso TypeOf cbxTipo.SelectedItem Is caracteristica Then
                Dim carId = CType(cbxTipo.SelectedItem, caracteristica).id
                f.lstFotoCaracteristica.Add(New foto_caracteristica With {.caracteristica_id = carId})
                If soloUna Then
                    For Each anterior In ent.lstFoto.Where(Function(x) x.EstadoFila <> "D" AndAlso x.lstFotoCaracteristica.Exists(Function(c) c.caracteristica_id = carId))
                        anterior.EstadoFila = "D"
                    Next
                End If
            End If
            ent.lstFoto.Add(f)
        End Using
        Persistir()
        CargarImagenes(ent)
    End Sub

    Private Sub btnVer_Click(sender As Object, e As EventArgs) Handles btnVer.Click, lvwImagenes.DoubleClick
        If FotoSeleccionada Is Nothing Then Return
        Using frm As New FrmVerFoto(FotoSeleccionada)
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub btnQuitar_Click(sender As Object, e As EventArgs) Handles btnQuitar.Click
        Dim f = FotoSeleccionada
        If f Is Nothing Then Return
        If f.id = 0 Then ent.lstFoto.Remove(f) Else f.EstadoFila = "D"
        Persistir()
        CargarImagenes(ent)
    End Sub
End Class
