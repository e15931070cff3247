''' <summary>The values the tables' columns take when none is given.</summary>
Public Class dbCOLUMNS
    ''' <summary>The default of a column of that type: 1900-01-01 for dates, "" for text, zero for numbers.</summary>
    Public Shared Function getDefaultValue(tipo As Type) As Object
        If tipo Is GetType(Date) Then Return New Date(1900, 1, 1)
        If tipo Is GetType(String) Then Return ""
        If tipo.IsValueType Then Return Activator.CreateInstance(tipo)
        Return Nothing
    End Function
End Class
