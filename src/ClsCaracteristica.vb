''' <summary>
''' The characteristics chosen in lists of them: one ComboBox per characteristic type, its Tag the type
''' and its items the type's characteristics (as FrmCaracteristicasDinam builds them).
''' </summary>
Public Class ClsCaracteristica
    Inherits ClsMain

    ''' <summary>The characteristics to show chosen (setCaracteristicasSeleccionadas).</summary>
    Public Property lstCaracteristicasSelec As New List(Of caracteristica)

    Private Shared Function Listas(controles As Control.ControlCollection) As IEnumerable(Of ComboBox)
        Return controles.OfType(Of ComboBox).Where(Function(c) TypeOf c.Tag Is String)
    End Function

    ''' <summary>The characteristic chosen in each list, leaving out the blank ones.</summary>
    Public Function getSeleccionadas(controles As Control.ControlCollection) As List(Of caracteristica)
        Return Listas(controles).Select(Function(c) TryCast(c.SelectedItem, caracteristica)).Where(Function(c) c IsNot Nothing AndAlso c.id > 0).ToList
    End Function

    ''' <summary>Sets each list to the characteristic of its type in lstCaracteristicasSelec, or to blank.</summary>
    Public Sub setCaracteristicasSeleccionadas(controles As Control.ControlCollection)
        For Each cbx In Listas(controles)
            Dim tiene = lstCaracteristicasSelec.Find(Function(c) c.tipo = CStr(cbx.Tag))
            cbx.SelectedIndex = If(tiene Is Nothing, 0, cbx.Items.Cast(Of caracteristica).ToList.FindIndex(Function(c) c.id = tiene.id))
        Next
    End Sub
End Class
