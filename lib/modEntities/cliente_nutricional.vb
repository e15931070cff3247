''' <summary>The nutrition data of a client (table cliente_nutricional), one row per client.</summary>
Public Class cliente_nutricional
    Private Const Columnas As String = "cliente_id,peso,estatura,diagnostico_nutricional,diagnostico_medico,medico_tratante,observaciones," &
        "experiencia_dietas,ingesta_alimentos_actual,tipo_dieta,alimentos_restringidos,intolerancias_alimentarias"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property cliente_id As Integer
    Public Property peso As Decimal
    ''' <summary>In metres.</summary>
    Public Property estatura As Decimal
    Public Property diagnostico_nutricional As String = ""
    Public Property diagnostico_medico As String = ""
    Public Property medico_tratante As String = ""
    Public Property observaciones As String = ""
    Public Property experiencia_dietas As String = ""
    Public Property ingesta_alimentos_actual As String = ""
    Public Property tipo_dieta As String = ""
    Public Property alimentos_restringidos As String = ""
    Public Property intolerancias_alimentarias As String = ""
    Public Property Cliente As cliente

    Public Shared Function FillByCliente(cli As cliente, conn As MySqlConnection) As cliente_nutricional
        Dim n As New cliente_nutricional With {.cliente_id = cli.id, .Cliente = cli}
        Llenar(n, conn, "SELECT * FROM cliente_nutricional WHERE cliente_id=@p0", cli.id)
        ' No height, read as 0.00, is handed as 0: the card shows it as "0", which it reads as none.
        If n.estatura = 0 Then n.estatura = 0
        Return n
    End Function

    ''' <summary>Inserts the row when it has none yet, else updates it.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        If id = 0 Then id = Insertar(conn, trn, "cliente_nutricional", Me, Columnas) Else Actualizar(conn, trn, "cliente_nutricional", Me, Columnas)
        EstadoFila = ""
    End Sub

    ''' <summary>The body mass index: weight (kg) over the square of the height (m), to two decimals.</summary>
    Public Shared Function getIMC(peso As Decimal, estatura As Decimal) As Decimal
        Return Math.Round(peso / (estatura * estatura), 2)
    End Function

    ''' <summary>The diagnosis of the body mass index, by the WHO's ranges.</summary>
    Public Shared Function getDiagnosticoNutricional(imc As Decimal) As String
        If imc < 18.5D Then Return "Bajo peso"
        If imc < 25 Then Return "Peso normal"
        If imc < 30 Then Return "Sobrepeso"
        If imc < 35 Then Return "Obesidad grado I"
        If imc < 40 Then Return "Obesidad grado II"
        Return "Obesidad grado III"
    End Function
End Class
