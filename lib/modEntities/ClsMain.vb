''' <summary>Base of the Cls* controllers: the session's connection and transaction.</summary>
Public Class ClsMain
    Public Function getConn() As MySqlConnection
        Return ClsVariablesSesion.Instancia.getConn
    End Function

    Public Function gettrn() As MySqlTransaction
        Return ClsVariablesSesion.Instancia.getTrn
    End Function

    Public Sub IniciarTrn()
        ClsVariablesSesion.Instancia.IniciarTrn()
    End Sub

    Public Shared ReadOnly Property FechaHoy As Date
        Get
            Return ClsVariablesSesion.Instancia.FechaHoy
        End Get
    End Property

    ''' <summary>The date and time now.</summary>
    Public Shared ReadOnly Property FechaHora As Date
        Get
            Return Now
        End Get
    End Property

    ''' <summary>The last day of the current month.</summary>
    Public Function UltimoDiaDelMes() As Date
        Dim hoy = FechaHoy
        Return New Date(hoy.Year, hoy.Month, Date.DaysInMonth(hoy.Year, hoy.Month))
    End Function
End Class
