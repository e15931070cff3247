Imports System.Reflection

''' <summary>Acts on modal windows (dialogs, message boxes) that the code under test opens, from a timer that runs inside their modal loop.</summary>
Public Module Dialogos
    ''' <summary>Runs accion on the next visible form of type T.</summary>
    Public Sub AlAbrir(Of T As Form)(accion As Action(Of T))
        Esperar(Function() Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible), accion)
    End Sub

    ''' <summary>Answers the next message box with that result (e.g. DialogResult.Yes).</summary>
    Public Sub Responder(respuesta As DialogResult)
        Esperar(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None),
                Sub(f As Form) f.DialogResult = respuesta)
    End Sub

    ''' <summary>Answers the next file dialog (Mono's own form) with that path, through its file-name box and its button boton ("Open", "Save").</summary>
    Public Sub ElegirArchivo(ruta As String, Optional boton As String = "Open")
        ' Mono's file dialogs open at the Desktop folder and stop on a message when it is missing.
        IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Desktop"))
        Esperar(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.GetType.Name = "DialogForm"),
                Sub(f As Form)
                    Dim todos = Controles(f).ToList
                    todos.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = ruta
                    todos.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = boton).PerformClick()
                End Sub)
    End Sub

    Private Iterator Function Controles(padre As Control) As IEnumerable(Of Control)
        For Each c As Control In padre.Controls
            Yield c
            For Each h In Controles(c)
                Yield h
            Next
        Next
    End Function

    Private Sub Esperar(Of T As Form)(buscar As Func(Of T), accion As Action(Of T))
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   Dim f = buscar()
                                   If f Is Nothing Then Return
                                   reloj.Stop()
                                   reloj.Dispose()
                                   accion(f)
                               End Sub
        reloj.Start()
    End Sub
End Module

''' <summary>Answers the message boxes that a click opens, recording their captions and texts.</summary>
Friend Class RespondeMensajes
    Implements IDisposable
    Private WithEvents reloj As New Timer With {.Interval = 50}
    Private ReadOnly respuesta As DialogResult
    Public ReadOnly Property Mensajes As New List(Of String)

    Public Sub New(respuesta As DialogResult)
        Me.respuesta = respuesta
        reloj.Start()
    End Sub

    Private Sub reloj_Tick(sender As Object, e As EventArgs) Handles reloj.Tick
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim texto = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)
                Mensajes.Add(f.Text & ": " & CStr(texto))
                f.DialogResult = respuesta
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        reloj.Dispose()
    End Sub
End Class
