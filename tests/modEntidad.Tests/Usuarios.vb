Imports MySql.Data.MySqlClient

''' <summary>Helpers of the user tests: a session as Form1's Connect leaves it, rows of their own, and message boxes answered in turn.</summary>
Public Module Usuarios
    ''' <summary>A new session on branch 1, user 330 and their company, with the lookup lists to be read anew.</summary>
    Public Function Sesion() As ClsVariablesSesion
        BaseDatos.Conectar()
        ClsVariablesSesion.Instancia = New ClsVariablesSesion
        ClsEnumerados.Instancia = New ClsEnumerados
        With ClsVariablesSesion.Instancia
            .Sucursal.FillBysucursal(1, .getConn)
            .Usuario.FillByUsuario(330, .getConn)
            .Empresa.FillByempresa(.Sucursal.empresa_id, .getConn)
        End With
        Return ClsVariablesSesion.Instancia
    End Function

    Public Function Sufijo() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 8)
    End Function

    Public Function Sql(texto As String, ParamArray valores() As Object) As Object
        Using cmd As New MySqlCommand(texto, ClsVariablesSesion.Instancia.getConn)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Dim r = cmd.ExecuteScalar()
            Return If(r, cmd.LastInsertedId)
        End Using
    End Function

    Public Function NuevoUsuario(apellido As String) As usuario
        Dim u As New usuario With {.apellido = apellido, .nombre = "Luis", .usuario = LCase(apellido),
                                   .password = modFunciones.FuncUtiles.generarMD5("vieja"), .localidad_id = 1}
        u.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
        Return u
    End Function

    ''' <summary>A client with those mails, read back as the screens get it.</summary>
    Public Function NuevoCliente(apellido As String, ParamArray mails() As String) As cliente
        Dim e As New entidad With {.apellido = apellido, .nombre = "Ana", .localidad_id = 1}
        e.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
        Sql("INSERT INTO cliente (entidad_id) VALUES (@p0)", e.id)
        For Each m In mails
            Dim partes = m.Split("@"c)
            Call New mail With {.entidad_id = e.id, .direccion = partes(0), .dominio = partes(1)}.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
        Next
        Dim c As New cliente
        c.FillBycliente(e.id, ClsVariablesSesion.Instancia.getConn)
        Return c
    End Function

    ''' <summary>Answers the coming message boxes, one after another, with those results.</summary>
    Public Sub ResponderEnOrden(ParamArray respuestas() As DialogResult)
        Dim pendientes As New Queue(Of DialogResult)(respuestas)
        Dim vistas As New HashSet(Of Form)
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(
                                       Function(x) x.Visible AndAlso x.GetType.Name = "MessageBoxForm" AndAlso Not vistas.Contains(x))
                                   If f Is Nothing Then Return
                                   vistas.Add(f)
                                   f.DialogResult = pendientes.Dequeue()
                                   If pendientes.Count = 0 Then reloj.Stop() : reloj.Dispose()
                               End Sub
        reloj.Start()
    End Sub
End Module
