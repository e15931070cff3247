''' <summary>The list a grid binds to, sortable by clicking its column headers.</summary>
Public Class SortList(Of T)
    Inherits SortableBindingList(Of T)

    Public Sub New(lista As IList(Of T))
        MyBase.New(lista)
    End Sub
End Class
