''' <summary>The options of a screen (table formulario_configuracion), by the screen's name, kept as JSON in adicionales.</summary>
Public Class formulario_configuracion
    Public Property id As Integer
    Public Property nombre_form As String = ""
    Public Property adicionales As String = "{}"

    ''' <summary>The option clave; "" when the screen lacks it.</summary>
    Public Function getAdicional(clave As String) As String
        Return AdicionalTexto(adicionales, clave)
    End Function

    Public Shared Function FillList(conn As MySqlConnection) As List(Of formulario_configuracion)
        Return Lista(Of formulario_configuracion)(conn, "SELECT * FROM formulario_configuracion ORDER BY nombre_form")
    End Function
End Class
