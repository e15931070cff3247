''' <summary>A setting of the program, kept by name in table parametro.</summary>
Public Class parametro
    Public Property id As Integer
    Public Property nombre As String = ""
    Public Property valor As String = ""
    Public Property descripcion As String = ""
    Public Property modulo As String = ""

    ''' <summary>The value of the setting; a missing one is added with its default and returned.</summary>
    Public Shared Function GetValor(nombre As String, valorPorDefecto As String, descripcion As String,
                                    Optional acceso As ClsEnumerados.Acceso = ClsEnumerados.Acceso.Todos,
                                    Optional modulo As String = "") As String
        Dim conn = ClsVariablesSesion.Instancia.getConn
        Dim p As New parametro
        If Llenar(p, conn, "SELECT * FROM parametro WHERE nombre=@p0", nombre) Then Return p.valor
        Ejecutar(conn, Nothing, "INSERT INTO parametro (nombre, valor, descripcion, acceso, modulo) VALUES (@p0,@p1,@p2,@p3,@p4)",
                 nombre, valorPorDefecto, descripcion, CInt(acceso), modulo)
        Return valorPorDefecto
    End Function

    ''' <summary>
    ''' The start of a screen's first search: from the number of days back kept in the parametro row
    ''' BUSQUEDA_INICIAL_ + clave (dias when it is missing) up to today.
    ''' </summary>
    Public Shared Sub GetBusquedaInicialDesdeHasta(ByRef desde As Date, ByRef hasta As Date, clave As String, dias As Integer)
        Dim n = CInt(Val(GetValor("BUSQUEDA_INICIAL_" & clave.ToUpper, CStr(dias), "Días hacia atrás de la primera búsqueda de " & clave)))
        hasta = ClsVariablesSesion.Instancia.FechaHoy
        desde = hasta.AddDays(-n)
    End Sub
End Class
