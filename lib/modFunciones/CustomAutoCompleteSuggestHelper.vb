Imports Telerik.WinControls.UI

''' <summary>The program's auto-complete helper for drop-down lists.</summary>
Public Class CustomAutoCompleteSuggestHelper
    Inherits AutoCompleteSuggestHelper

    Public Sub New(elemento As RadDropDownListElement)
        MyBase.New(elemento)
    End Sub
End Class
