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
