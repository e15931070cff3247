''' <summary>The look of the program's screens.</summary>
Public Class ClsEstilo
    ''' <summary>Gives the form the program's look; each grid keeps the colours its designer gives it.</summary>
    Public Shared Sub AplicarEstilo(frm As Form, sesion As ClsVariablesSesion)
        frm.KeyPreview = True
        AjustarColumnas(frm)
    End Sub

    ''' <summary>Mono fits a grid's columns to their cells only when it lays the grid out, not when bound rows come
    ''' (a new data source, a search, ResetBindings, an added item), so they keep the width they had: under Mono, lays
    ''' each grid of the form out again after each binding and each change of its bound list.</summary>
    Public Shared Sub AjustarColumnas(frm As Form)
        If Type.GetType("Mono.Runtime") Is Nothing Then Return
        For Each grilla In Controles(frm).OfType(Of DataGridView)()
            AjustarAlCambiarLista(grilla)
        Next
    End Sub

    Private Shared Sub AjustarAlCambiarLista(grilla As DataGridView)
        Dim gestor As CurrencyManager = Nothing
        Dim ajustar As ComponentModel.ListChangedEventHandler = Sub() grilla.PerformLayout()
        Dim enganchar = Sub()
                            If gestor IsNot Nothing Then RemoveHandler gestor.ListChanged, ajustar
                            gestor = If(grilla.DataSource Is Nothing, Nothing, CType(grilla.BindingContext(grilla.DataSource, grilla.DataMember), CurrencyManager))
                            ' Added after the grid's own handler, so it runs once the grid holds the new rows.
                            If gestor IsNot Nothing Then AddHandler gestor.ListChanged, ajustar
                            grilla.PerformLayout()
                        End Sub
        enganchar()
        AddHandler grilla.DataBindingComplete, Sub() enganchar()
    End Sub

    Private Shared Iterator Function Controles(padre As Control) As IEnumerable(Of Control)
        For Each c As Control In padre.Controls
            Yield c
            For Each h In Controles(c)
                Yield h
            Next
        Next
    End Function

    ''' <summary>The program's named style values; names ignore case.</summary>
    Private Shared ReadOnly Valores As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
        {"ColorResaltado2", Color.DarkRed}}

    ''' <summary>Sets the property of the control to the style value named clave; an unknown name leaves it as it is.</summary>
    Public Shared Sub AplicarPropiedad(ctrl As Control, propiedad As String, clave As String)
        If Valores.ContainsKey(clave) Then ctrl.GetType.GetProperty(propiedad).SetValue(ctrl, Valores(clave))
    End Sub

    ''' <summary>Whether the keys are the test-mode shortcut, Ctrl+Shift+P.</summary>
    Public Shared Function PresionoPrueba(e As KeyEventArgs) As Boolean
        Return e.KeyCode = Keys.P AndAlso e.Control AndAlso e.Shift
    End Function

    ''' <summary>Leaves the form for reading only: its text boxes, lists, buttons and pickers are disabled and its grids read-only.</summary>
    Public Shared Sub HacerSoloLectura(frm As Form)
        For Each c In Controles(frm).ToList
            If TypeOf c Is DataGridView Then
                CType(c, DataGridView).ReadOnly = True
            ElseIf TypeOf c Is TextBoxBase OrElse TypeOf c Is ComboBox OrElse TypeOf c Is ButtonBase OrElse TypeOf c Is DateTimePicker OrElse
                   TypeOf c Is NumericUpDown OrElse TypeOf c Is ToolStrip OrElse TypeOf c Is LinkLabel Then
                c.Enabled = False
            End If
        Next
        For Each c In Controles(frm).Where(Function(x) x.ContextMenuStrip IsNot Nothing).ToList
            c.ContextMenuStrip.Enabled = False
        Next
    End Sub
End Class
