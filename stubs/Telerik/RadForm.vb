' Stand-in for Telerik's RadForm (Telerik UI for WinForms is a commercial library, not served here):
' a WinForms Form with the members the module calls.

''' <summary>A form whose root element carries the shape setting.</summary>
Public Class RadForm
    Inherits Form
    Implements System.ComponentModel.ISupportInitialize

    Public ReadOnly Property RootElement As New RootRadElement

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

''' <summary>The root element of a RadForm.</summary>
Public Class RootRadElement
    ''' <summary>Whether the form takes the element's shape; a plain form keeps its own.</summary>
    Public Property ApplyShapeToControl As Boolean
End Class
