Imports System.Reflection

''' <summary>The differences between two copies of a row: the stored one and the edited one.</summary>
Public Class ClsDiffObject
    Private ReadOnly anterior As Object
    Private ReadOnly actual As Object

    Public Sub New(anterior As Object, actual As Object)
        Me.anterior = anterior
        Me.actual = actual
    End Sub

    ''' <summary>The fields whose value changed, in one line: "campo: antes -> después; ..."; "" when none did.</summary>
    Public ReadOnly Property vDiferenciasEnLinea As String
        Get
            Dim cambios As New List(Of String)
            For Each p In anterior.GetType.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If Not p.CanRead OrElse Not p.CanWrite OrElse p.GetIndexParameters.Length > 0 OrElse p.Name = "EstadoFila" Then Continue For
                Dim t = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                If Not (t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(Date)) Then Continue For
                Dim antes = p.GetValue(anterior)
                Dim despues = p.GetValue(actual)
                If Not Equals(antes, despues) Then cambios.Add(p.Name & ": " & CStr(antes) & " -> " & CStr(despues))
            Next
            Return String.Join("; ", cambios)
        End Get
    End Property
End Class
