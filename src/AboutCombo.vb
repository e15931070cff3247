''' <summary>
''' Shows a read-only summary of a combo passed in by the caller. The name, description, brand and
''' total product count go into labels and the group box title, and each combo line is written into
''' a rich text box. The constructor also replaces the shared session instance with the one it is
''' given, and the Load handler then uses that session to apply the form's style.
''' </summary>
Public NotInheritable Class AboutCombo
    Private ComboRecibido As modEntities.combo

    Public Sub New(varSession As modEntities.ClsVariablesSesion, combo As modEntities.combo)
        ' This call is required by the designer.
        InitializeComponent()
        ' Overwrites the process-wide session singleton, so any other code reading
        ' ClsVariablesSesion.Instancia afterwards sees this session.
        ClsVariablesSesion.Instancia = varSession
        ComboRecibido = combo
    End Sub

    Private Sub AboutCombo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)

        ' The placeholder text stays only when the field is an empty string; any non-empty value
        ' replaces it.
        lblNombreCombo.Text = " * Sin nombre * "
        If ComboRecibido.nombre.Length > 0 Then
            lblNombreCombo.Text = ComboRecibido.nombre
        End If

        lblDescripcionCombo.Text = " * Sin descripción * "
        If ComboRecibido.v_Descripcion.Length > 0 Then
            lblDescripcionCombo.Text = ComboRecibido.v_Descripcion
        End If

        lblMarcaCombo.Text = " * Sin marca * "
        If ComboRecibido.Producto.v_Marca.Length > 0 Then
            lblMarcaCombo.Text = ComboRecibido.Producto.v_Marca
        End If


        gbxTexto.Text = "#Total de productos: " & CStr(ComboRecibido.v_CantidadTotalProductos) & "  "

        CargarLineasCombo()

    End Sub

    Private Sub CargarLineasCombo()
        Dim strLineaRichTextBox As String = ""
        Dim Contador As Integer = 0

        For Each objComboProducto As combo_producto In ComboRecibido.lstComboProducto

            ' Each product yields a header line, an indented detail line and a blank separator
            ' line. For example, quantity 2 gives "#2  - Precio de venta: ..." under its header.
            strLineaRichTextBox = strLineaRichTextBox + "- " + objComboProducto.Producto.DescMarc + vbNewLine

            ' {0:c} formats the price as currency using the current culture.
            strLineaRichTextBox = strLineaRichTextBox + "          #" +
                CStr(objComboProducto.cantidad) + "  - Precio de venta: " + String.Format("{0:c}", objComboProducto.Producto.ObtenerPrecioVta(objComboProducto.Producto.lstProductoCalculo, True, 0, 0)) + "  - Código: " + objComboProducto.Producto.cod_bar + vbNewLine + vbNewLine

        Next

        rtbComboLinea.Text = strLineaRichTextBox

    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Me.Close()
    End Sub
End Class
