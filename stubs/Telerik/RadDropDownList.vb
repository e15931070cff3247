' Stand-in for Telerik's RadDropDownList (Telerik UI for WinForms is a commercial library, not served here):
' a WinForms ComboBox with the members the module calls.

''' <summary>A drop-down list whose element carries the auto-complete helper.</summary>
Public Class RadDropDownList
    Inherits ComboBox
    Implements System.ComponentModel.ISupportInitialize

    Public ReadOnly Property DropDownListElement As RadDropDownListElement

    Public Sub New()
        DropDownListElement = New RadDropDownListElement(Me)
        AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

''' <summary>The part of the list that holds its auto-complete helper.</summary>
Public Class RadDropDownListElement
    Friend ReadOnly Lista As RadDropDownList

    Public Sub New(lista As RadDropDownList)
        Me.Lista = lista
    End Sub

    Public Property AutoCompleteSuggest As AutoCompleteSuggestHelper
End Class

Public Enum SuggestMode
    Suggest
End Enum

''' <summary>Suggests the list's items while the user types.</summary>
Public Class AutoCompleteSuggestHelper
    Private ReadOnly elemento As RadDropDownListElement
    Private _SuggestMode As SuggestMode

    Public Sub New(elemento As RadDropDownListElement)
        Me.elemento = elemento
    End Sub

    Public Property SuggestMode As SuggestMode
        Get
            Return _SuggestMode
        End Get
        Set(value As SuggestMode)
            _SuggestMode = value
            elemento.Lista.AutoCompleteSource = AutoCompleteSource.ListItems
            elemento.Lista.AutoCompleteMode = AutoCompleteMode.Suggest
        End Set
    End Property
End Class
