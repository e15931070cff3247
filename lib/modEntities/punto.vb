''' <summary>A point on the map.</summary>
Public Class punto
    Public Property latitud As Decimal
    Public Property longitud As Decimal

    ''' <summary>
    ''' Declaring this constructor removes the parameterless one, so both coordinates must be given.
    ''' </summary>
    Public Sub New(latitud As Decimal, longitud As Decimal)
        Me.latitud = latitud
        Me.longitud = longitud
    End Sub
End Class
