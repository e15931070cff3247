''' <summary>The grid search box of the treasury module: the same control as modFunciones' GridFinder.</summary>
Public Class GridFinder
    Inherits modFunciones.GridFinder
End Class
