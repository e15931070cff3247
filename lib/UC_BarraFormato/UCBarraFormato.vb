''' <summary>
''' A format bar for a text control: bold, italic, underline, font size and colour of the selection. The control's
''' font and colour are read and written through the properties named in Iniciar (e.g. SelectionFont, SelectionColor).
''' </summary>
Public Class UCBarraFormato
    Inherits ToolStrip

    Private control As Control
    Private actualizando As Boolean

    Private WithEvents btnNegrita As New ToolStripButton("N") With {.Name = "btnNegrita", .ToolTipText = "Negrita", .Font = New Font("Segoe UI", 9, FontStyle.Bold)}
    Private WithEvents btnCursiva As New ToolStripButton("K") With {.Name = "btnCursiva", .ToolTipText = "Cursiva", .Font = New Font("Segoe UI", 9, FontStyle.Italic)}
    Private WithEvents btnSubrayado As New ToolStripButton("S") With {.Name = "btnSubrayado", .ToolTipText = "Subrayado", .Font = New Font("Segoe UI", 9, FontStyle.Underline)}
    Private WithEvents cbxTamanioFuente As New ToolStripComboBox With {.Name = "cbxTamanioFuente", .ToolTipText = "Tamaño", .AutoSize = False, .Width = 45}
    Private WithEvents btnColor As New ToolStripButton("Color") With {.Name = "btnColor", .ToolTipText = "Color del texto"}

    ''' <summary>The name of the control's font property, e.g. SelectionFont.</summary>
    Public Property NombrePropiedadFuente As String
    ''' <summary>The name of the control's colour property, e.g. SelectionColor.</summary>
    Public Property NombrePropiedadColor As String
    ''' <summary>The font of the selection, as the bar last read it.</summary>
    Public Property PropiedadFuente As Font
    ''' <summary>The colour of the selection, as the bar last read it.</summary>
    Public Property PropiedadColor As Color

    Public Sub New()
        MyBase.New()
        Dock = DockStyle.None
        GripStyle = ToolStripGripStyle.Hidden
        cbxTamanioFuente.Items.AddRange({"8", "9", "10", "11", "12", "14", "16", "18", "20", "24", "28", "36"})
        Items.AddRange({btnNegrita, btnCursiva, btnSubrayado, cbxTamanioFuente, btnColor})
    End Sub

    ''' <summary>Ties the bar to ctrl, through its font and colour properties; conColor shows the colour button.</summary>
    Public Sub Iniciar(ctrl As Control, propiedadFuente As String, propiedadColor As String, conColor As Boolean)
        control = ctrl
        NombrePropiedadFuente = propiedadFuente
        NombrePropiedadColor = propiedadColor
        btnColor.Visible = conColor
        Control_SelectionChanged(ctrl, EventArgs.Empty)
    End Sub

    ''' <summary>Shows the format of the control's selection on the bar.</summary>
    Public Sub Control_SelectionChanged(sender As Object, e As EventArgs)
        If control Is Nothing Then Return
        PropiedadFuente = CallByName(control, NombrePropiedadFuente, CallType.Get)
        PropiedadColor = CallByName(control, NombrePropiedadColor, CallType.Get)
        actualizando = True
        ' A selection of mixed fonts has none: the buttons are left unchecked.
        btnNegrita.Checked = PropiedadFuente IsNot Nothing AndAlso PropiedadFuente.Bold
        btnCursiva.Checked = PropiedadFuente IsNot Nothing AndAlso PropiedadFuente.Italic
        btnSubrayado.Checked = PropiedadFuente IsNot Nothing AndAlso PropiedadFuente.Underline
        cbxTamanioFuente.Text = If(PropiedadFuente Is Nothing, "", CStr(Math.Round(PropiedadFuente.SizeInPoints)))
        actualizando = False
    End Sub

    Private Sub Aplicar(fuente As Font)
        CallByName(control, NombrePropiedadFuente, CallType.Set, fuente)
        Control_SelectionChanged(control, EventArgs.Empty)
    End Sub

    Private Sub CambiarEstilo(estilo As FontStyle)
        If control Is Nothing OrElse PropiedadFuente Is Nothing Then Return
        Aplicar(New Font(PropiedadFuente, PropiedadFuente.Style Xor estilo))
    End Sub

    Private Sub btnNegrita_Click(sender As Object, e As EventArgs) Handles btnNegrita.Click
        CambiarEstilo(FontStyle.Bold)
    End Sub

    Private Sub btnCursiva_Click(sender As Object, e As EventArgs) Handles btnCursiva.Click
        CambiarEstilo(FontStyle.Italic)
    End Sub

    Private Sub btnSubrayado_Click(sender As Object, e As EventArgs) Handles btnSubrayado.Click
        CambiarEstilo(FontStyle.Underline)
    End Sub

    Private Sub cbxTamanioFuente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxTamanioFuente.SelectedIndexChanged
        If actualizando OrElse control Is Nothing OrElse PropiedadFuente Is Nothing Then Return
        Aplicar(New Font(PropiedadFuente.FontFamily, CSng(cbxTamanioFuente.Text), PropiedadFuente.Style))
    End Sub

    Private Sub btnColor_Click(sender As Object, e As EventArgs) Handles btnColor.Click
        If control Is Nothing Then Return
        Using dlg As New ColorDialog With {.Color = PropiedadColor}
            If dlg.ShowDialog = DialogResult.OK Then
                CallByName(control, NombrePropiedadColor, CallType.Set, dlg.Color)
                Control_SelectionChanged(control, EventArgs.Empty)
            End If
        End Using
    End Sub
End Class
