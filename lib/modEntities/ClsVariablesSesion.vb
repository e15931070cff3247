''' <summary>
''' The session of the running program: where the database is, its one open connection, the
''' transaction that ClsMain.IniciarTrn began, and the loaded branch, user and company.
''' </summary>
Public Class ClsVariablesSesion
    ''' <summary>
    ''' These four are read each time getConn builds a connection, so they must be set before the
    ''' first database access. Changing them later affects only the next connection built.
    ''' </summary>
    Public Shared Property DbDomain As String
    Public Shared Property Db As String
    Public Shared Property DbUser As String
    Public Shared Property DbPass As String

    Private Shared _Instancia As ClsVariablesSesion
    Public Shared Property Instancia As ClsVariablesSesion
        Get
            If _Instancia Is Nothing Then _Instancia = New ClsVariablesSesion
            Return _Instancia
        End Get
        Set(value As ClsVariablesSesion)
            _Instancia = value
        End Set
    End Property

    Private _conn As MySqlConnection
    Private _trn As MySqlTransaction

    Public Function getConn() As MySqlConnection
        ' A connection that is not Open, whether closed, broken or never made, is replaced by a
        ' new one rather than reopened. utf8mb4 lets four-byte characters round-trip.
        If _conn Is Nothing OrElse _conn.State <> ConnectionState.Open Then
            _conn = New MySqlConnection(String.Format("server={0};database={1};user id={2};password={3};charset=utf8mb4",
                                                      DbDomain, Db, DbUser, DbPass))
            _conn.Open()
        End If
        Return _conn
    End Function

    Public Function getTrn() As MySqlTransaction
        Return _trn
    End Function

    Friend Sub IniciarTrn()
        ' Overwrites any previous transaction reference. The new transaction belongs to whatever
        ' connection getConn returns at this moment.
        _trn = getConn.BeginTransaction()
    End Sub

    ''' <summary>The session's transaction while it is open on conn, for commands given none.</summary>
    Friend Shared Function TrnActiva(conn As MySqlConnection) As MySqlTransaction
        ' Reads the field rather than Instancia, so no session is created just to ask. A
        ' transaction begun on an earlier, replaced connection is not handed to commands on the
        ' new one.
        Dim t = _Instancia?._trn
        If t IsNot Nothing AndAlso t.Connection Is conn Then Return t
        Return Nothing
    End Function

    Private _Usuario As usuario
    Public Property Usuario As usuario
        Get
            ' Never returns Nothing: callers get an empty usuario until one is assigned, and
            ' Sucursal and Empresa below behave the same way.
            If _Usuario Is Nothing Then _Usuario = New usuario
            Return _Usuario
        End Get
        Set(value As usuario)
            _Usuario = value
        End Set
    End Property

    Private _Sucursal As sucursal
    Public Property Sucursal As sucursal
        Get
            If _Sucursal Is Nothing Then _Sucursal = New sucursal
            Return _Sucursal
        End Get
        Set(value As sucursal)
            _Sucursal = value
        End Set
    End Property

    Private _Empresa As empresa
    Public Property Empresa As empresa
        Get
            If _Empresa Is Nothing Then _Empresa = New empresa
            Return _Empresa
        End Get
        Set(value As empresa)
            _Empresa = value
        End Set
    End Property

    Public ReadOnly Property FechaHoy As Date
        Get
            ' The time part is midnight.
            Return Date.Today
        End Get
    End Property

    Private _cfg As cfg_Configuracion
    ''' <summary>The configuration of the installation.</summary>
    Public ReadOnly Property cfg As cfg_Configuracion
        Get
            If _cfg Is Nothing Then _cfg = New cfg_Configuracion
            Return _cfg
        End Get
    End Property
End Class
