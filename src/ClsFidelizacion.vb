' Holds a fuente, a cliente and a list of fuente, each created empty on first read. It saves the
' current fuente through the inherited connection and transaction.
Imports modEntities

Public Class ClsFidelizacion
    Inherits ClsMain

    Private _Fuente As fuente
    Private _Cliente As cliente
    Private _lstFuente As List(Of fuente)

    Public Property Fuente() As fuente
        Get
            If _Fuente Is Nothing Then
                _Fuente = New fuente
            End If
            Return _Fuente
        End Get
        Set(ByVal value As fuente)
            _Fuente = value
        End Set
    End Property
    Public Property Cliente() As cliente
        Get
            If _Cliente Is Nothing Then
                _Cliente = New cliente
            End If
            Return _Cliente
        End Get
        Set(ByVal value As cliente)
            _Cliente = value
        End Set
    End Property


    Public Property lstFuente() As List(Of fuente)
        Get
            If _lstFuente Is Nothing Then
                _lstFuente = New List(Of fuente)
            End If
            Return _lstFuente
        End Get
        Set(ByVal value As List(Of fuente))
            _lstFuente = value
        End Set
    End Property

#Region "Persistencia: Save and Delete"

    ''' <summary>
    ''' Runs Insert, Update or Delete for EstadoFila N, U or D and does nothing for any other state;
    ''' the cached ClsEnumerados.Instancia.lstFuente is cleared in every case.
    ''' </summary>
    Public Sub PersistirFuente()
        If Fuente.EstadoFila = "N" Then
            Fuente.Insert(getConn, gettrn)
        ElseIf Fuente.EstadoFila = "U" Then
            Fuente.Update(getConn, gettrn)
        ElseIf Fuente.EstadoFila = "D" Then
            Fuente.Delete(getConn, gettrn)
        End If
        modEntities.ClsEnumerados.Instancia.lstFuente = Nothing
    End Sub

#End Region

End Class
