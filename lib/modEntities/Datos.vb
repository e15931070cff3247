Imports System.Reflection

''' <summary>
''' Shared helper of the data classes: runs their SQL with the values as parameters (@p0, @p1, ...)
''' and maps each row to the properties named like its columns.
''' </summary>
Friend Module Datos

    Public Function Tabla(conn As MySqlConnection, sql As String, ParamArray valores() As Object) As DataTable
        Dim dt As New DataTable
        Using cmd = Comando(conn, Nothing, sql, valores), da As New MySqlDataAdapter(cmd)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>Loads the first row into obj; False when there is none.</summary>
    Public Function Llenar(obj As Object, conn As MySqlConnection, sql As String, ParamArray valores() As Object) As Boolean
        Dim dt = Tabla(conn, sql, valores)
        If dt.Rows.Count = 0 Then Return False
        Cargar(obj, dt.Rows(0))
        Return True
    End Function

    Public Function Lista(Of T As New)(conn As MySqlConnection, sql As String, ParamArray valores() As Object) As List(Of T)
        Dim l As New List(Of T)
        For Each r As DataRow In Tabla(conn, sql, valores).Rows
            Dim o As New T
            Cargar(o, r)
            l.Add(o)
        Next
        Return l
    End Function

    Public Function Escalar(conn As MySqlConnection, sql As String, ParamArray valores() As Object) As Object
        Using cmd = Comando(conn, Nothing, sql, valores)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Runs a statement; returns the id it inserted, if any.</summary>
    Public Function Ejecutar(conn As MySqlConnection, trn As MySqlTransaction, sql As String, ParamArray valores() As Object) As Long
        Using cmd = Comando(conn, trn, sql, valores)
            cmd.ExecuteNonQuery()
            Return cmd.LastInsertedId
        End Using
    End Function

    ''' <summary>Inserts the properties of obj named in columnas (comma separated); returns the new id.</summary>
    Public Function Insertar(conn As MySqlConnection, trn As MySqlTransaction, tabla As String, obj As Object, columnas As String) As Long
        Dim cols = columnas.Split(","c)
        Dim sql = "INSERT INTO " & tabla & " (" & String.Join(",", cols) & ") VALUES (" &
                  String.Join(",", cols.Select(Function(c, i) "@p" & i)) & ")"
        Return Ejecutar(conn, trn, sql, cols.Select(Function(c) Valor(obj, c)).ToArray)
    End Function

    ''' <summary>Updates the columns named in columnas of the row whose column clave holds obj's value of it.</summary>
    Public Sub Actualizar(conn As MySqlConnection, trn As MySqlTransaction, tabla As String, obj As Object, columnas As String, Optional clave As String = "id")
        Dim cols = columnas.Split(","c).ToList
        Dim sql = "UPDATE " & tabla & " SET " & String.Join(",", cols.Select(Function(c, i) c & "=@p" & i)) &
                  " WHERE " & clave & "=@p" & cols.Count
        cols.Add(clave)
        Ejecutar(conn, trn, sql, cols.Select(Function(c) Valor(obj, c)).ToArray)
    End Sub

    ''' <summary>The mark a row is written by: its EstadoFila, or with none, "U" for a row with an id and "N" for one without.</summary>
    Public Function Marca(estado As String, id As Integer) As String
        Return If(estado <> "", estado, If(id = 0, "N", "U"))
    End Function

    ''' <summary>Writes obj to tabla as Marca(estado, id) says: "N" inserts it, "U" updates it, "D" deletes the row id; returns its id.</summary>
    Public Function Persistir(conn As MySqlConnection, trn As MySqlTransaction, tabla As String, obj As Object, columnas As String,
                              estado As String, id As Integer) As Integer
        Select Case Marca(estado, id)
            Case "N" : Return CInt(Insertar(conn, trn, tabla, obj, columnas))
            Case "U" : Actualizar(conn, trn, tabla, obj, columnas)
            Case "D" : Ejecutar(conn, trn, "DELETE FROM " & tabla & " WHERE id=@p0", id)
        End Select
        Return id
    End Function

    Public Sub Cargar(obj As Object, r As DataRow)
        For Each c As DataColumn In r.Table.Columns
            Dim p = Propiedad(obj, c.ColumnName)
            If p Is Nothing OrElse Not p.CanWrite Then Continue For
            Dim v = r(c)
            If IsDBNull(v) Then
                v = Nothing
            Else
                Dim tipo = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                If tipo IsNot GetType(Object) AndAlso Not tipo.IsInstanceOfType(v) Then v = Convert.ChangeType(v, tipo)
            End If
            p.SetValue(obj, v)
        Next
        ' A row read from the table is neither new nor changed.
        Propiedad(obj, "EstadoFila")?.SetValue(obj, "")
    End Sub

    Private Function Valor(obj As Object, nombre As String) As Object
        Return Propiedad(obj, nombre).GetValue(obj)
    End Function

    ''' <summary>The public property of that name, ignoring case; the most derived one when a class shadows its base's.</summary>
    Private Function Propiedad(obj As Object, nombre As String) As PropertyInfo
        Dim tipo = obj.GetType
        Do While tipo IsNot Nothing
            Dim p = tipo.GetProperties(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).
                FirstOrDefault(Function(x) String.Equals(x.Name, nombre, StringComparison.OrdinalIgnoreCase) AndAlso x.GetIndexParameters.Length = 0)
            If p IsNot Nothing Then Return p
            tipo = tipo.BaseType
        Loop
        Return Nothing
    End Function

    Private Function Comando(conn As MySqlConnection, trn As MySqlTransaction, sql As String, valores() As Object) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, conn, If(trn, ClsVariablesSesion.TrnActiva(conn)))
        For i = 0 To valores.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(valores(i), DBNull.Value))
        Next
        Return cmd
    End Function
End Module
