''' <summary>A client (asociado) of the company.</summary>
Public Class cliente
End Class
