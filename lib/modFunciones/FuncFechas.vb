''' <summary>Dates and times.</summary>
Public Module FuncFechas
    ''' <summary>The date and time now.</summary>
    Public ReadOnly Property FechaHora As Date
        Get
            Return Now
        End Get
    End Property
End Module
