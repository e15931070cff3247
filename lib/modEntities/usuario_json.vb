''' <summary>The settings a user keeps for itself (usuario.json_usuario).</summary>
Public Class usuario_json
    ''' <summary>The fields the client search looks in, as the user left them.</summary>
    Public Property lstFiltrosBusqueda As List(Of cliente.filtro_busqueda_json)
End Class
