''' <summary>A branch of a company (table sucursal).</summary>
Public Class sucursal
    Public Property id As Integer
    Public Property nro As Integer
    Public Property nombre As String = ""
    Public Property empresa_id As Integer
    Public Property entidad_id As Integer
    Public Property localidad_id As Integer
    Public Property direccion As String = ""
    Public Property telefono As String = ""
    Public Property celular As String = ""
    Public Property marca As String = ""
    Public Property activa As Boolean = True

    Public Sub FillBysucursal(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT * FROM sucursal WHERE id=@p0", id)
    End Sub

    ''' <summary>The branch's window icon (.ico bytes); Nothing when it has none.</summary>
    Public Property pic_icon As Byte()
    ''' <summary>
    ''' The list leaves out id, pic_icon, latitud and longitud, so none of those properties is among
    ''' the columns that Insert and Update pass to Insertar and Actualizar.
    ''' </summary>
    Private Const Columnas As String = "nro,nombre,empresa_id,entidad_id,localidad_id,direccion,telefono,celular,marca,activa"

    ''' <summary>"N" new, "U" changed, "D" to delete, "" as read.</summary>
    Public Property EstadoFila As String = "N"

    ''' <summary>The extra attributes of the branch (table sucursal_adicional), each key with its values in order; keys ignore case.</summary>
    Private _adicionales As Dictionary(Of String, List(Of String))
    ''' <summary>
    ''' The table is read only on first use; after that the dictionary is what setAdicional changes
    ''' and what GuardarAdicionales writes. Rows are grouped by key in id order, and because keys
    ''' ignore case, rows ("prefijo","A") and ("PREFIJO","B") become one key holding ["A","B"].
    ''' </summary>
    Private ReadOnly Property Adicionales As Dictionary(Of String, List(Of String))
        Get
            If _adicionales Is Nothing Then
                _adicionales = New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
                ' A branch with no id yet has no rows to read, so it starts with an empty
                ' dictionary and no query is made.
                If id > 0 Then
                    For Each r As DataRow In Tabla(ClsVariablesSesion.Instancia.getConn, "SELECT clave, valor FROM sucursal_adicional WHERE sucursal_id=@p0 ORDER BY id", id).Rows
                        ' The first row of a key creates its list, and later rows of the same key
                        ' append to it.
                        If Not _adicionales.ContainsKey(CStr(r(0))) Then _adicionales(CStr(r(0))) = New List(Of String)
                        _adicionales(CStr(r(0))).Add(CStr(r(1)))
                    Next
                End If
            End If
            Return _adicionales
        End Get
    End Property

    Public Sub setAdicional(clave As String, valor As String)
        ' This replaces every value the key had with this one value. The change stays in memory
        ' until Insert or Update saves it.
        Adicionales(clave) = New List(Of String) From {valor}
    End Sub

    Public Sub setAdicional(clave As String, valores As String())
        ' ToList copies the array, so later changes to the caller's array do not reach the stored
        ' values.
        Adicionales(clave) = valores.ToList
    End Sub

    ''' <summary>The values of the attribute joined by commas; "" when the branch lacks it.</summary>
    Public Function getAdicional(clave As String) As String
        ' With values ["A","B"] under the key, the result is "A,B", and an absent key gives "".
        If Not Adicionales.ContainsKey(clave) Then Return ""
        Return String.Join(",", Adicionales(clave))
    End Function

    Public Function hasAdicional(clave As String, valor As String) As Boolean
        ' The key ignores case, but the value must match exactly, because List.Contains compares
        ' strings case-sensitively.
        Return Adicionales.ContainsKey(clave) AndAlso Adicionales(clave).Contains(valor)
    End Function

    Public ReadOnly Property vPrefijo As String
        Get
            Return getAdicional("prefijo")
        End Get
    End Property

    Private _Empresa As empresa
    Public ReadOnly Property v_EmpresaNombre As String
        Get
            ' The company is read again only when empresa_id differs from that of the company
            ' already held, so changing empresa_id is enough to refresh the name.
            If _Empresa Is Nothing OrElse _Empresa.id <> empresa_id Then
                _Empresa = New empresa
                _Empresa.FillByempresa(empresa_id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Empresa.razonsocial
        End Get
    End Property

    Public ReadOnly Property v_NombreLocalidad As String
        Get
            Return Localidad.nombre
        End Get
    End Property

    Private _Localidad As localidad
    Public Property Localidad As localidad
        Get
            ' Setting Nothing clears the cache and leaves localidad_id as it was, so the next read
            ' loads the locality of that id again.
            If _Localidad Is Nothing OrElse _Localidad.id <> localidad_id Then
                _Localidad = New localidad
                _Localidad.FillBylocalidad(localidad_id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Localidad
        End Get
        Set(value As localidad)
            _Localidad = value
            ' The setter keeps localidad_id in step with the object, so a later Update writes the
            ' locality that was assigned.
            If value IsNot Nothing Then localidad_id = value.id
        End Set
    End Property

    Private _Entidad As entidad
    Public Property Entidad As entidad
        Get
            If _Entidad Is Nothing OrElse _Entidad.id <> entidad_id Then
                _Entidad = New entidad
                _Entidad.FillByentidad(entidad_id, ClsVariablesSesion.Instancia.getConn)
            End If
            Return _Entidad
        End Get
        Set(value As entidad)
            _Entidad = value
            If value IsNot Nothing Then entidad_id = value.id
        End Set
    End Property

    Public Function Insert(conn As MySqlConnection, trn As MySqlTransaction) As Integer
        ' Insertar runs first so that id holds the new key before GuardarAdicionales writes rows
        ' that point to it.
        id = Insertar(conn, trn, "sucursal", Me, Columnas)
        GuardarAdicionales(conn, trn)
        Return id
    End Function

    Public Sub Update(conn As MySqlConnection, trn As MySqlTransaction)
        Actualizar(conn, trn, "sucursal", Me, Columnas)
        GuardarAdicionales(conn, trn)
    End Sub

    Public Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        ' The extra attributes are deleted before the branch row, so no sucursal_adicional row is
        ' left for a branch that no longer exists.
        Ejecutar(conn, trn, "DELETE FROM sucursal_adicional WHERE sucursal_id=@p0", id)
        Ejecutar(conn, trn, "DELETE FROM sucursal WHERE id=@p0", id)
    End Sub

    Private Sub GuardarAdicionales(conn As MySqlConnection, trn As MySqlTransaction)
        ' The dictionary is loaded before the DELETE runs, so attributes never touched in memory
        ' are read from the table and written back, not dropped.
        Dim lista = Adicionales
        ' Saving replaces everything: all the branch's rows are deleted, then one row is inserted
        ' for each value of each key.
        Ejecutar(conn, trn, "DELETE FROM sucursal_adicional WHERE sucursal_id=@p0", id)
        For Each par In lista
            For Each v In par.Value
                Ejecutar(conn, trn, "INSERT INTO sucursal_adicional (sucursal_id, clave, valor) VALUES (@p0,@p1,@p2)", id, par.Key, v)
            Next
        Next
    End Sub

    Public Property latitud As Decimal
    Public Property longitud As Decimal

    Public ReadOnly Property v_EmpresaSucursal As String
        Get
            ' A company razonsocial "X" with branch nombre "Centro" gives "X - Centro". Reading
            ' this property may load the company.
            Return v_EmpresaNombre & " - " & nombre
        End Get
    End Property
End Class
