''' <summary>Acts on modal windows (dialogs, message boxes) that the code under test opens, from a timer that runs inside their modal loop.</summary>
Public Module Dialogos
    ''' <summary>Runs accion on the next visible form of type T.</summary>
    Public Sub AlAbrir(Of T As Form)(accion As Action(Of T))
        Esperar(Function() Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible), accion)
    End Sub

    ''' <summary>Answers the next message box by clicking its button with that text (e.g. "Yes", "OK").</summary>
    Public Sub Responder(boton As String)
        Esperar(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "MessageBoxForm"),
                Sub(f As Form) Botones(f).First(Function(b) b.Text.Replace("&", "") = boton).PerformClick())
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

    Private Iterator Function Botones(c As Control) As IEnumerable(Of Button)
        For Each h As Control In c.Controls
            If TypeOf h Is Button Then Yield DirectCast(h, Button)
            For Each b In Botones(h)
                Yield b
            Next
        Next
    End Function
End Module
