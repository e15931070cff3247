Imports MySql.Data.MySqlClient

''' <summary>What the client tests share: their own rows, a superuser of their own as the session's user, and reaching the dialogs' inner controls.</summary>
Public MustInherit Class ClientesPrueba
    Implements IDisposable

    Private ReadOnly anterior As usuario

    Protected Sub New()
        BaseDatos.Conectar()
        ' The client card (FrmAsociado) needs the session's branch and company, as Form1's Connect loads them.
        With ClsVariablesSesion.Instancia
            If .Sucursal.id = 0 Then
                .Sucursal.FillBysucursal(1, .getConn)
                .Empresa.FillByempresa(.Sucursal.empresa_id, .getConn)
            End If
        End With
        anterior = ClsVariablesSesion.Instancia.Usuario
        Dim u = Unico("Usu")
        Dim id = CInt(Ejecutar("INSERT INTO entidad (apellido) VALUES (@p0)", u))
        Ejecutar("INSERT INTO usuario (entidad_id, usuario, superusuario) VALUES (@p0, @p1, 1)", id, u)
        Dim usu As New usuario
        usu.FillByUsuario(id, Conn)
        ClsVariablesSesion.Instancia.Usuario = usu
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ClsVariablesSesion.Instancia.Usuario = anterior
    End Sub

    Protected Shared ReadOnly Property Conn As MySqlConnection
        Get
            Return ClsVariablesSesion.Instancia.getConn
        End Get
    End Property

    Protected Shared Function Unico(prefijo As String) As String
        Return prefijo & Guid.NewGuid.ToString("N").Substring(0, 10)
    End Function

    Protected Shared Function Ejecutar(sql As String, ParamArray valores() As Object) As Long
        Using cmd As New MySqlCommand(sql, Conn)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            cmd.ExecuteNonQuery()
            Return cmd.LastInsertedId
        End Using
    End Function

    Protected Shared Function Escalar(sql As String, ParamArray valores() As Object) As Object
        Using cmd As New MySqlCommand(sql, Conn)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Return cmd.ExecuteScalar
        End Using
    End Function

    Protected Shared Function NuevoCliente(apellido As String, Optional dni As Long = 0, Optional baja As Boolean = False) As cliente
        Dim c As New cliente With {.apellido = apellido, .nombre = "Ana", .nro_documento = dni, .baja = baja}
        c.Insert(Conn, Nothing)
        Return c
    End Function

    Protected Shared Function Grilla(frm As Form) As DataGridView
        Return frm.Controls.Find("dgvClientes", True)(0)
    End Function

    ''' <summary>Types texto in the search box and presses Buscar.</summary>
    Protected Shared Sub Buscar(frm As Form, texto As String)
        Dim ts As ToolStrip = frm.Controls.Find("tsClientes", True)(0)
        ts.Items("txtStrBusqueda").Text = texto
        ts.Items("btnBuscar").PerformClick()
    End Sub

    ''' <summary>The item of the client grid's context menu.</summary>
    Protected Shared Function Menu(frm As Form, item As String) As ToolStripItem
        Return Grilla(frm).ContextMenuStrip.Items(item)
    End Function

    ''' <summary>Sets the parametro row; returns its value before (Nothing when there was none), for PonerParametro to put back.</summary>
    Protected Shared Function FijarParametro(nombre As String, valor As String) As String
        Dim antes = Escalar("SELECT valor FROM parametro WHERE nombre=@p0", nombre)
        Ejecutar("INSERT INTO parametro (nombre, valor) VALUES (@p0, @p1) ON DUPLICATE KEY UPDATE valor=@p1", nombre, valor)
        Return If(antes Is Nothing OrElse IsDBNull(antes), Nothing, CStr(antes))
    End Function

    Protected Shared Sub PonerParametro(nombre As String, valor As String)
        If valor Is Nothing Then Ejecutar("DELETE FROM parametro WHERE nombre=@p0", nombre) Else FijarParametro(nombre, valor)
    End Sub

    Protected Shared Function Apellidos(frm As Form) As List(Of String)
        Return Grilla(frm).Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, cliente).apellido).ToList
    End Function

    ''' <summary>Saves the client card as its Guardar button does, answering Yes to its question and OK to its notice.</summary>
    Protected Shared Sub Guardar(f As FrmAsociado)
        ResponderEnOrden(DialogResult.Yes, DialogResult.OK)
        f.btnGuardarCliente.PerformClick()
    End Sub
End Class
