Imports modEntities

''' <summary>
''' One row per characteristic type under a prefix: the type's name and a list of its characteristics, set to the one
''' the person has. Shown alone, or embedded by taking tbpCaracteristicas (or the controls of pnlTodo) into another form.
''' </summary>
Public Class FrmCaracteristicasDinam
    Private ReadOnly prefijo As String
    ''' <summary>The characteristics the person has.</summary>
    Private ReadOnly lstCaracteristicasEntidad As List(Of caracteristica)
    Private anchoPanel As Integer
    Private ReadOnly lstCombos As New List(Of ComboBox)

    Public Sub New(prefijo As String, lstCaracteristicas As List(Of caracteristica), VariableSesion As ClsVariablesSesion)
        InitializeComponent()
        ClsVariablesSesion.Instancia = VariableSesion
        Me.prefijo = prefijo
        lstCaracteristicasEntidad = If(lstCaracteristicas, New List(Of caracteristica))
    End Sub

    ''' <summary>The width of each type's row; by default that of pnlTodo.</summary>
    Public Sub setAnchoPanel(ancho As Integer)
        anchoPanel = ancho
    End Sub

    ''' <summary>Builds the rows, in a FlowLayoutPanel inside pnlTodo: a SplitContainer per type, its name in Panel1 and its list in Panel2.</summary>
    Public Sub FrmCaracteristicasDinam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modEstilos.ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        If lstCombos.Count > 0 Then Exit Sub
        Dim ancho = If(anchoPanel > 0, anchoPanel, pnlTodo.ClientSize.Width) - 25
        Dim flp As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
        For Each grupo In caracteristica.FillListByPrefijo(prefijo, ClsVariablesSesion.Instancia.getConn).GroupBy(Function(c) c.tipo)
            Dim sc As New SplitContainer With {.Width = ancho, .Height = 27, .IsSplitterFixed = True}
            sc.SplitterDistance = ancho \ 3
            sc.Panel1.Controls.Add(New Label With {.Text = grupo.Key.Substring(prefijo.Length), .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft})
            Dim cbx As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Dock = DockStyle.Fill, .Tag = grupo.Key, .Name = "cbx" & grupo.Key}
            cbx.Items.Add(New caracteristica With {.tipo = grupo.Key})
            cbx.Items.AddRange(grupo.ToArray)
            sc.Panel2.Controls.Add(cbx)
            flp.Controls.Add(sc)
            lstCombos.Add(cbx)
        Next
        pnlTodo.Controls.Add(flp)
        FrmCaracteristicasDinam_Shown(sender, e)
    End Sub

    ''' <summary>Sets each type's list to the characteristic the person has, or to blank.</summary>
    Public Sub FrmCaracteristicasDinam_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        For Each cbx In lstCombos
            Dim tiene = lstCaracteristicasEntidad.Find(Function(c) c.tipo = CStr(cbx.Tag))
            cbx.SelectedIndex = If(tiene Is Nothing, 0, cbx.Items.Cast(Of caracteristica).ToList.FindIndex(Function(c) c.id = tiene.id))
        Next
    End Sub

    ''' <summary>The characteristic chosen in each type's list, leaving out the blank ones.</summary>
    Public Function getCaracteristicasSeleccionadas() As List(Of caracteristica)
        Return lstCombos.Select(Function(c) TryCast(c.SelectedItem, caracteristica)).Where(Function(c) c IsNot Nothing AndAlso c.id > 0).ToList
    End Function
End Class
