Imports System.Runtime.CompilerServices

Public Module EntidadExtensiones
    ''' <summary>The person as a client: itself when it is one, else its cliente row (a new client when it has none).</summary>
    <Extension>
    Public Function Cliente(ent As entidad) As cliente
        If TypeOf ent Is cliente Then Return CType(ent, cliente)
        Dim c As New cliente
        c.FillBycliente(ent.id, ClsVariablesSesion.Instancia.getConn)
        Return c
    End Function
End Module
