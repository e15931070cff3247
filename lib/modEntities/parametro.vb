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
End Class
