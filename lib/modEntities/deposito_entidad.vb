''' <summary>A warehouse that belongs to a person (table deposito_entidad).</summary>
Public Class deposito_entidad
    Public Property id As Integer
    Public Property entidad_id As Integer
    Public Property nombre As String = ""
    Public Property activo As Boolean = True

    ''' <summary>
    ''' Returns every warehouse, active or not, sorted by name. entidad.vLstDepositoEntidadProv
    ''' filters this list by activo.
    ''' </summary>
    Public Shared Function FillListByEntidad(entidadId As Integer, conn As MySqlConnection) As List(Of deposito_entidad)
        Return Lista(Of deposito_entidad)(conn, "SELECT * FROM deposito_entidad WHERE entidad_id=@p0 ORDER BY nombre", entidadId)
    End Function
End Class
