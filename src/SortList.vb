''' <summary>A list that a DataGridView bound to it can sort by clicking a column header.</summary>
Public Class SortList(Of T)
    Inherits SortableBindingList(Of T)

    Public Sub New(lista As IList(Of T))
        MyBase.New(lista)
    End Sub
End Class
