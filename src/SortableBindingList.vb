' Sorts the list in place by any property descriptor when a bound control asks through
' BindingList's sort hooks. ApplySortCore copies the items, sorts the copy with Comparar on values
' read by ValorDe, writes them back and records the property, direction and sorted flag that the
' Core properties report.
Imports System.ComponentModel

Public Class SortableBindingList(Of T)
    Inherits BindingList(Of T)

    ''' <summary>
    ''' Sort state read by IsSortedCore, SortPropertyCore and SortDirectionCore, and set only by
    ''' ApplySortCore and RemoveSortCore.
    ''' </summary>
    Private _ordenada As Boolean = False
    Private _propiedad As PropertyDescriptor = Nothing
    Private _direccion As ListSortDirection = ListSortDirection.Ascending

    ''' <summary>
    ''' Crea una lista de objetos "ordenables" sin elementos
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Crea una lista de objetos "ordenables" con un IList de elementos
    ''' </summary>
    Public Sub New(lista As IList(Of T))
        MyBase.New(lista)
    End Sub

    Protected Overrides ReadOnly Property SupportsSortingCore As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides ReadOnly Property IsSortedCore As Boolean
        Get
            Return _ordenada
        End Get
    End Property

    Protected Overrides ReadOnly Property SortPropertyCore As PropertyDescriptor
        Get
            Return _propiedad
        End Get
    End Property

    Protected Overrides ReadOnly Property SortDirectionCore As ListSortDirection
        Get
            Return _direccion
        End Get
    End Property

    Protected Overrides Sub ApplySortCore(prop As PropertyDescriptor, direccion As ListSortDirection)
        ' Multiplying each comparison by -1 reverses the order: "a" against "b" gives -1 ascending
        ' and 1 descending.
        Dim factor = If(direccion = ListSortDirection.Descending, -1, 1)
        Dim lista As New List(Of T)(Me.Items)

        lista.Sort(Function(x, y) Comparar(ValorDe(prop, x), ValorDe(prop, y)) * factor)

        ' Writing through Items raises no per-item change events, so bound controls are told once
        ' by the Reset below.
        For i As Integer = 0 To lista.Count - 1
            Me.Items(i) = lista(i)
        Next

        _propiedad = prop
        _direccion = direccion
        _ordenada = True

        OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
    End Sub

    Protected Overrides Sub RemoveSortCore()
        ' Items keep their current order; only the sort state is cleared.
        _ordenada = False
        _propiedad = Nothing

        OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
    End Sub

    Private Shared Function ValorDe(prop As PropertyDescriptor, item As T) As Object
        ' A null item and a property whose getter throws both yield Nothing, so they sort among
        ' null values.
        If item Is Nothing Then Return Nothing
        Try
            Return prop.GetValue(item)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Shared Function Comparar(a As Object, b As Object) As Integer
        If a Is DBNull.Value Then a = Nothing
        If b Is DBNull.Value Then b = Nothing

        If a Is Nothing AndAlso b Is Nothing Then Return 0
        ' Nothing and DBNull sort first ascending and last descending.
        If a Is Nothing Then Return -1
        If b Is Nothing Then Return 1

        If TypeOf a Is String AndAlso TypeOf b Is String Then
            Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCultureIgnoreCase)
        End If

        Dim comparable = TryCast(a, IComparable)
        If comparable IsNot Nothing AndAlso a.GetType() Is b.GetType() Then
            Return comparable.CompareTo(b)
        End If

        ' Values of different types compare as text, so Integer 10 against String "9" compares
        ' "10" with "9" and comes first.
        Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase)
    End Function

End Class
