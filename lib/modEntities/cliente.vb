''' <summary>A client: a person (entidad) with a row in table cliente keyed by its entidad_id, so id and entidad_id are the same.</summary>
Public Class cliente
    Inherits entidad

    Public Property entidad_id As Integer

    Public Sub FillBycliente(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT e.*, c.* FROM cliente c JOIN entidad e ON e.id=c.entidad_id WHERE c.entidad_id=@p0", id)
    End Sub

    Public Property lista_precio_id As Integer

    ''' <summary>The client's person: the client itself.</summary>
    Public ReadOnly Property Entidad As entidad
        Get
            Return Me
        End Get
    End Property

    Private _UsuarioWeb As usuario
    ''' <summary>The client's self-service user, keyed like the client; a new one (entidad_id 0) when it has none.</summary>
    Public Property UsuarioWeb As usuario
        Get
            If _UsuarioWeb Is Nothing Then
                _UsuarioWeb = New usuario With {.apellido = apellido, .nombre = nombre}
                _UsuarioWeb.FillByUsuario(id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _UsuarioWeb
        End Get
        Set(value As usuario)
            _UsuarioWeb = value
        End Set
    End Property

    Private _lstUsuarioAutogestion As List(Of usuario)
    ''' <summary>The client's self-service users.</summary>
    Public Property lstUsuarioAutogestion As List(Of usuario)
        Get
            If _lstUsuarioAutogestion Is Nothing Then
                _lstUsuarioAutogestion = Lista(Of usuario)(ClsVariablesSesion.Instancia.getConn,
                    "SELECT e.*, u.* FROM usuario u JOIN entidad e ON e.id=u.entidad_id WHERE u.entidad_id=@p0 AND u.sistema LIKE '%AUTOGESTION%'", id)
            End If
            Return _lstUsuarioAutogestion
        End Get
        Set(value As List(Of usuario))
            _lstUsuarioAutogestion = value
        End Set
    End Property
End Class
