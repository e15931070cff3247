''' <summary>
''' Manages characteristic type names, optionally grouped under a prefix joined to the name with a
''' dot. Additions, updates and deletions are persisted through the caracteristica entity's shared
''' methods using the inherited connection. PersistirCaracteristicaTipo chooses the operation from
''' Tipo_EstadoFila and then reloads lstCaracteristicaTipo, which ExisteTipo searches.
''' CaracteristicaTipoAux is a second name passed alongside the current one on update and delete.
''' </summary>
Public Class ClsCaracteristicaTipo
    Inherits ClsMain

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property Tipo_EstadoFila As String

    Public Property PrefijoTipo As String

    Private _CaracteristicaTipo As String
    Public Property CaracteristicaTipo() As String
        Get
            If _CaracteristicaTipo Is Nothing Then
                _CaracteristicaTipo = ""
            End If
            Return _CaracteristicaTipo
        End Get
        Set(ByVal Value As String)
            _CaracteristicaTipo = Value
        End Set
    End Property

    Public Property CaracteristicaTipoAux As String

    Private _lstCaracteristicaTipo As List(Of String)
    Public Property lstCaracteristicaTipo() As List(Of String)
        Get
            If _lstCaracteristicaTipo Is Nothing Then
                _lstCaracteristicaTipo = New List(Of String)
            End If
            Return _lstCaracteristicaTipo
        End Get
        Set(ByVal Value As List(Of String))
            _lstCaracteristicaTipo = Value
        End Set
    End Property

    ''' <summary>
    ''' With prefix "A" and type "X" this returns "A.X"; a blank or whitespace-only prefix returns
    ''' the type unchanged. The prefix is trimmed but the type is not.
    ''' </summary>
    Public ReadOnly Property CaracteristicaTipoConPrefijo As String
        Get
            If Not String.IsNullOrWhiteSpace(PrefijoTipo) Then
                Return String.Format("{0}.{1}", PrefijoTipo.Trim, CaracteristicaTipo)
            End If
            Return CaracteristicaTipo
        End Get
    End Property

    Public ReadOnly Property CaracteristicaTipoAuxConPrefijo As String
        Get
            If Not String.IsNullOrWhiteSpace(PrefijoTipo) Then
                Return String.Format("{0}.{1}", PrefijoTipo.Trim, CaracteristicaTipoAux)
            End If
            Return CaracteristicaTipoAux
        End Get
    End Property

    Public Sub CargarLstCaracteristicaTipo()
        ClsEnumerados.Instancia.ClearLstTiposCaracteristicas()
        If Not String.IsNullOrWhiteSpace(PrefijoTipo) Then
            ' Keeps only entries whose prefix, as returned by getPrefijo, equals the prefix plus a
            ' dot. Without a prefix, the whole list returned by lstTiposCaracteristicas is used.
            lstCaracteristicaTipo = ClsEnumerados.Instancia.lstTiposCaracteristicas.FindAll(Function(x) caracteristica.getPrefijo(x) = PrefijoTipo + ".").ToList
        Else
            lstCaracteristicaTipo = ClsEnumerados.Instancia.lstTiposCaracteristicas
        End If
    End Sub

    Public Function getCantCaracteristicasTipo(ByVal tipo As String) As Integer
        Return caracteristica.GetCountByTipo(tipo, Me.getConn)
    End Function

    Public Sub PersistirCaracteristicaTipo()
        With CaracteristicaTipo
            ' Only "N", "U" and "D" cause a database call; any other state just reloads the list.
            Select Case Me.Tipo_EstadoFila
                Case "N"
                    caracteristica.AgregarTipo(CaracteristicaTipoConPrefijo, Me.getConn())
                Case "U"
                    caracteristica.ActualizarTipo(CaracteristicaTipoAuxConPrefijo, CaracteristicaTipoConPrefijo, Me.getConn)
                Case "D"
                    caracteristica.EliminarTipo(CaracteristicaTipoConPrefijo, CaracteristicaTipoAuxConPrefijo, Me.getConn)
            End Select
        End With
        ' The reload runs after every persist, so ExisteTipo sees the change.
        CargarLstCaracteristicaTipo()
    End Sub

    Friend Function ExisteTipo(ByVal tipo As String) As Boolean
        If String.IsNullOrWhiteSpace(PrefijoTipo) Then
            ' Like treats characters such as * and ? in tipo as wildcards. With a prefix, both
            ' sides are upper-cased and tipo is matched as "PREFIX.TIPO".
            Return lstCaracteristicaTipo.Exists(Function(x) x.Trim Like tipo.Trim)
        End If

        Return lstCaracteristicaTipo.Exists(Function(x) x.Trim.ToUpper Like String.Format("{0}.{1}", PrefijoTipo.Trim.ToUpper, tipo.Trim.ToUpper))
    End Function
End Class
