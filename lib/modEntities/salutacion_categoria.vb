''' <summary>A kind of message (table salutacion_categoria), e.g. AUTOGESTION.</summary>
Public Class salutacion_categoria
    Public Property id As Integer
    Public Property descripcion As String = ""
End Class
