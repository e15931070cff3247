' Makes a BindingList sortable by any property descriptor. ApplySortCore copies the items, sorts
' the copy with a comparer built from ValorDe and Comparar, writes the copy back in place, records
' the sort in the three fields, and raises one Reset. RemoveSortCore only clears the recorded
' sort.
Imports System.ComponentModel
Public Class SortableBindingList(Of T)
    Inherits BindingList(Of T)

#Region " Campos "

    Private _ordenada As Boolean = False
    Private _propiedad As PropertyDescriptor = Nothing
    Private _direccion As ListSortDirection = ListSortDirection.Ascending

#End Region

#Region " Constructores "

    Sub New()
        MyBase.New()
    End Sub

    Sub New(lista As IList(Of T))
        MyBase.New(lista)
    End Sub

#End Region

#Region " Propiedades "

    Protected Overrides ReadOnly Property SupportsSortingCore() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides ReadOnly Property IsSortedCore() As Boolean
        Get
            Return Me._ordenada
        End Get
    End Property

    Protected Overrides ReadOnly Property SortPropertyCore() As PropertyDescriptor
        Get
            Return Me._propiedad
        End Get
    End Property

    Protected Overrides ReadOnly Property SortDirectionCore() As ListSortDirection
        Get
            Return Me._direccion
        End Get
    End Property

#End Region

#Region " Métodos Publicos "

    Protected Overrides Sub ApplySortCore(prop As PropertyDescriptor, direccion As ListSortDirection)
        ' Multiplying by sign flips the order: a comparer result of 1 becomes -1 when descending.
        Dim sign As Integer = If(direccion = ListSortDirection.Descending, -1, 1)
        ' List.Sort is not stable, so items with equal keys may change places.
        Dim lst = New List(Of T)(Me.Items)

        lst.Sort(Function(x, y)
                     Return Comparar(ValorDe(prop, x), ValorDe(prop, y)) * sign
                 End Function)

        For index As Integer = 0 To lst.Count - 1
            ' Writing through Items raises no per-item ListChanged events, so the single Reset
            ' below is the only notification.
            Me.Items(index) = lst(index)
        Next index

        Me._propiedad = prop
        Me._direccion = direccion
        Me._ordenada = True
        Me.OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
    End Sub

    Protected Overrides Sub RemoveSortCore()
        ' The items keep their sorted order, and _direccion keeps its last value.
        Me._ordenada = False
        Me._propiedad = Nothing
        Me.OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
    End Sub

    Private Shared Function ValorDe(prop As PropertyDescriptor, item As T) As Object
        ' A missing item and a getter that throws both give Nothing, which Comparar orders first.
        If item Is Nothing Then Return Nothing
        Try
            Return prop.GetValue(item)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Shared Function Comparar(a As Object, b As Object) As Integer

        ' DBNull counts as Nothing, so in an ascending sort empty values come first.
        If a Is DBNull.Value Then a = Nothing
        If b Is DBNull.Value Then b = Nothing

        If a Is Nothing AndAlso b Is Nothing Then Return 0
        If a Is Nothing Then Return -1
        If b Is Nothing Then Return 1

        If TypeOf a Is String AndAlso TypeOf b Is String Then
            Return String.Compare(CType(a, String), CType(b, String), StringComparison.CurrentCultureIgnoreCase)
        End If

        Dim c As IComparable = TryCast(a, IComparable)
        ' Integer 5 against Long 3 fails the type check and falls through to comparing the text
        ' "5" and "3".
        If c IsNot Nothing AndAlso a.GetType() Is b.GetType() Then
            Return c.CompareTo(b)
        End If

        Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase)
    End Function

#End Region

End Class
