''' <summary>Controller of the client screens: the client being edited.</summary>
Public Class ClsCliente
    Inherits ClsMain

    Private _Cliente As cliente
    Public Property Cliente As cliente
        Get
            If _Cliente Is Nothing Then _Cliente = New cliente
            Return _Cliente
        End Get
        Set(value As cliente)
            _Cliente = value
        End Set
    End Property
End Class
