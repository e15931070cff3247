Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Controller of the client screens: the client being edited or chosen, the search results, its branch,
''' its categories and its web login.
''' </summary>
Public Class ClsCliente
    Inherits ClsMain

    Private Shared ReadOnly SinFecha As New Date(1900, 1, 1)

    Public Property lstCliente As New List(Of cliente)

    Private _Cliente As cliente
    Public Property Cliente As cliente
        Get
            If _Cliente Is Nothing Then _Cliente = New cliente
            Return _Cliente
        End Get
        Set(value As cliente)
            _Cliente = value
        End Set
    End Property

    Private _ClienteSucursal As cliente_sucursal
    Public Property ClienteSucursal As cliente_sucursal
        Get
            If _ClienteSucursal Is Nothing Then _ClienteSucursal = New cliente_sucursal
            Return _ClienteSucursal
        End Get
        Set(value As cliente_sucursal)
            _ClienteSucursal = value
        End Set
    End Property

    Private _ClienteCategoria As cliente_categoria
    Public Property ClienteCategoria As cliente_categoria
        Get
            If _ClienteCategoria Is Nothing Then _ClienteCategoria = New cliente_categoria
            Return _ClienteCategoria
        End Get
        Set(value As cliente_categoria)
            _ClienteCategoria = value
        End Set
    End Property

    Private _ClienteClienteCat As cliente_cliente_cat
    ''' <summary>A new link of Cliente to a category, starting at the category it has now.</summary>
    Public Property ClienteClienteCat As cliente_cliente_cat
        Get
            If _ClienteClienteCat Is Nothing OrElse _ClienteClienteCat.cliente_id <> Cliente.id Then
                Dim actual = Cliente.lst_ClienteClienteCat.FirstOrDefault(Function(c) c.EstadoFila <> "D")
                _ClienteClienteCat = New cliente_cliente_cat With {.cliente_id = Cliente.id,
                    .cliente_categoria_id = If(actual Is Nothing, 0, actual.cliente_categoria_id)}
            End If
            Return _ClienteClienteCat
        End Get
        Set(value As cliente_cliente_cat)
            _ClienteClienteCat = value
        End Set
    End Property

    Private _sfgUser As sf_guard_user
    ''' <summary>The web login of Cliente, as CargarUsuarioCliente read it.</summary>
    Public Property sfgUser As sf_guard_user
        Get
            If _sfgUser Is Nothing Then _sfgUser = New sf_guard_user
            Return _sfgUser
        End Get
        Set(value As sf_guard_user)
            _sfgUser = value
        End Set
    End Property

    ''' <summary>Fills lstCliente with the clients found (see cliente.FillListByBusqueda).</summary>
    Public Sub FindClientes(texto As String, verBajas As Boolean, categoriaId As Integer, filtros As List(Of cliente.filtro_busqueda_json))
        lstCliente = cliente.FillListByBusqueda(getConn, texto, verBajas, categoriaId, filtros)
    End Sub

    ''' <summary>Shows cliente on frm.</summary>
    Public Sub CargarCliente(frm As FrmCliente)
        With Cliente
            frm.txtApellido.Text = .apellido
            frm.txtNombre.Text = .nombre
            frm.CbxTipoDoc.SelectedIndex = frm.CbxTipoDoc.FindStringExact(.tipo_documento)
            frm.txtDni.Text = If(.nro_documento = 0, "", .nro_documento.ToString)
            frm.txtCuil.Text = .cuil
            frm.txtDomicilio.Text = .domicilio
        End With
        frm.MostrarListas()
    End Sub

    ''' <summary>Copies what frm shows into Cliente; its branches shown count as changed.</summary>
    Public Sub SetCliente(frm As FrmCliente)
        With Cliente
            .apellido = frm.txtApellido.Text.Trim
            .nombre = frm.txtNombre.Text.Trim
            .tipo_documento = frm.CbxTipoDoc.Text
            .nro_documento = If(IsNumeric(frm.txtDni.Text), CLng(frm.txtDni.Text), 0)
            .cuil = frm.txtCuil.Text.Trim
            .domicilio = frm.txtDomicilio.Text.Trim
            For Each cs In .lst_Cliente_sucursal.Where(Function(x) x.EstadoFila = "")
                cs.EstadoFila = "U"
            Next
        End With
    End Sub

    ''' <summary>Saves Cliente (the person and its cliente row) with its phones, mails, branches, categories and what the associate card changes, in one transaction.</summary>
    Public Function SaveCliente() As Boolean
        IniciarTrn()
        Try
            Cliente.fecha_actualizacion = Now
            If Cliente.EstadoFila_cliente = "N" Then Cliente.Insert(getConn, gettrn) Else Cliente.Update(getConn, gettrn)
            Dim persona As New ClsEntidades With {.Entidad = Cliente}
            persona.Updatelst_Telefono()
            persona.UpdatelstMail()
            For Each cs In Cliente.lst_Cliente_sucursal.ToList
                cs.cliente_id = Cliente.id
                cs.InsertUpdate(getConn, gettrn)
                If cs.EstadoFila = "D" Then Cliente.lst_Cliente_sucursal.Remove(cs) Else cs.EstadoFila = ""
            Next
            For Each cc In Cliente.lst_ClienteClienteCat.ToList
                cc.cliente_id = Cliente.id
                cc.InsertUpdate(getConn, gettrn)
                If cc.EstadoFila = "D" Then Cliente.lst_ClienteClienteCat.Remove(cc) Else cc.EstadoFila = ""
            Next
            PersistirDatosAsociado()
            gettrn.Commit()
            Return True
        Catch ex As Exception
            gettrn.Rollback()
            MessageBox.Show(My.Resources.Resources.ERROR_GUARDAR & vbNewLine & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>Writes cli as it is now (baja or not) in one transaction; False when it fails.</summary>
    Private Function GuardarBaja(cli As cliente) As Boolean
        IniciarTrn()
        Try
            cli.fecha_actualizacion = Now
            cli.Update(getConn, gettrn)
            gettrn.Commit()
            Return True
        Catch ex As Exception
            gettrn.Rollback()
            MessageBox.Show(My.Resources.Resources.ERROR_GUARDAR & vbNewLine & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>Gives cli de baja once the user confirms it; True when it was saved.</summary>
    Public Function BajaCliente(cli As cliente) As Boolean
        If MessageBox.Show("¿Está seguro de que desea dar de baja al cliente " & cli.AyN & "?", "Baja de cliente",
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return False
        cli.baja = True
        cli.fecha_baja = Now
        cli.baja_cliente = cli.fecha_baja
        Return GuardarBaja(cli)
    End Function

    ''' <summary>Makes Cliente active again, in memory.</summary>
    Public Sub ReactivarClienteBaja()
        Cliente.baja = False
        Cliente.fecha_baja = SinFecha
        Cliente.baja_cliente = SinFecha
    End Sub

    ''' <summary>Saves cli made active again by ReactivarClienteBaja; True when it was saved.</summary>
    Public Function ReactivacionCliente(cli As cliente) As Boolean
        Return GuardarBaja(cli)
    End Function

    ''' <summary>Fills tv with the category tree; each node's Tag is its cliente_categoria.</summary>
    Public Sub ArmarArbolCategorias(tv As TreeView)
        AgregarNodos(tv.Nodes, 0)
        tv.ExpandAll()
    End Sub

    Private Sub AgregarNodos(nodos As TreeNodeCollection, padreId As Integer)
        For Each c In ClsEnumerados.Instancia.lstClienteCategoria.Where(Function(x) x.padre_id = padreId)
            Dim n = nodos.Add(c.categoria)
            n.Tag = c
            AgregarNodos(n.Nodes, c.id)
        Next
    End Sub

    ''' <summary>
    ''' The categories under padreId as a flat list in tree order, each with DescripcionModif its name after
    ''' prefijo and one more indent per level; from the top (0, "") it starts with "(Ninguna)", id 0.
    ''' </summary>
    Public Function getArbolClienteCat(padreId As Integer, prefijo As String) As List(Of cliente_categoria)
        Dim lista As New List(Of cliente_categoria)
        If padreId = 0 AndAlso prefijo = "" Then lista.Add(New cliente_categoria With {.id = 0, .DescripcionModif = "(Ninguna)"})
        For Each c In ClsEnumerados.Instancia.lstClienteCategoria.Where(Function(x) x.padre_id = padreId)
            lista.Add(New cliente_categoria With {.id = c.id, .categoria = c.categoria, .padre_id = c.padre_id, .DescripcionModif = prefijo & c.categoria})
            lista.AddRange(getArbolClienteCat(c.id, prefijo & "    "))
        Next
        Return lista
    End Function

    ''' <summary>True when cat has no subcategories.</summary>
    Public Function VerificarCategorias(cat As cliente_categoria) As Boolean
        Return Not ClsEnumerados.Instancia.lstClienteCategoria.Exists(Function(x) x.padre_id = cat.id)
    End Function

    ''' <summary>How many clients are in cat.</summary>
    Public Function ClientesDeCategoria(cat As cliente_categoria) As Integer
        Return cliente_cliente_cat.ContarPorCategoria(cat.id, getConn)
    End Function

    ''' <summary>Writes ClienteCategoria as its EstadoFila says, within gettrn; the cached categories are read again.</summary>
    Public Sub PersistirCategoria()
        ClienteCategoria.InsertUpdate(getConn, gettrn)
        ClienteCategoria.EstadoFila = ""
        ClsEnumerados.Instancia.lstClienteCategoria = Nothing
    End Sub

    ''' <summary>Reads the web login of Cliente into sfgUser; a new empty one when it has none.</summary>
    Public Sub CargarUsuarioCliente()
        sfgUser = New sf_guard_user
        sfgUser.FillByCliente(CStr(Cliente.id), getConn)
    End Sub

    ''' <summary>
    ''' Saves sfgUser with a new salt and clave the salted SHA1 of the password given; when what is given is the
    ''' stored hash (the card shows it in the password box), the salt and hash read stay.
    ''' </summary>
    Public Sub PersistirSfGuard(clave As String)
        Try
            With sfgUser
                Dim guardado As New sf_guard_user
                If Not (guardado.FillByCliente(.cliente_id, getConn) AndAlso guardado.clave.ToLower = clave) Then
                    .salt = Hash(MD5.Create, New Random().Next(10000, 99999).ToString & .username)
                    .clave = Hash(SHA1.Create, .salt & clave)
                End If
                If .id = 0 Then .Insert(getConn, Nothing) Else .Update(getConn, Nothing)
            End With
        Catch ex As Exception
            MessageBox.Show(My.Resources.Resources.ERROR_GUARDAR & vbNewLine & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Shared Function Hash(algoritmo As HashAlgorithm, texto As String) As String
        Using algoritmo
            Return Convert.ToBase64String(algoritmo.ComputeHash(Encoding.UTF8.GetBytes(texto)))
        End Using
    End Function

    ''' <summary>Writes ClienteSucursal as its EstadoFila says; True when it was saved.</summary>
    Public Function PersistirClienteSucursal() As Boolean
        Try
            ClienteSucursal.InsertUpdate(getConn, Nothing)
            ClienteSucursal.EstadoFila = ""
            Return True
        Catch ex As Exception
            MessageBox.Show(My.Resources.Resources.ERROR_GUARDAR & vbNewLine & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>Runs escribir within a transaction; True when it was saved.</summary>
    Private Function EnTransaccion(escribir As Action) As Boolean
        IniciarTrn()
        Try
            escribir()
            gettrn.Commit()
            Return True
        Catch ex As Exception
            gettrn.Rollback()
            MessageBox.Show(My.Resources.Resources.ERROR_GUARDAR & vbNewLine & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>Writes the branches of Cliente as their EstadoFila says; True when they were saved.</summary>
    Public Function PersistirSucursalesCliente() As Boolean
        Return EnTransaccion(Sub()
                                 For Each cs In Cliente.lst_Cliente_sucursal.ToList
                                     cs.cliente_id = Cliente.id
                                     cs.InsertUpdate(getConn, gettrn)
                                     If cs.EstadoFila = "D" Then Cliente.lst_Cliente_sucursal.Remove(cs) Else cs.EstadoFila = ""
                                 Next
                             End Sub)
    End Function

    ''' <summary>Writes the users of Cliente by branch and role as their EstadoFila says; True when they were saved.</summary>
    Public Function PersistirUsuariosCliente() As Boolean
        Return EnTransaccion(Sub()
                                 For Each cu In Cliente.lst_ClienteUsuarioSucursal.ToList
                                     cu.cliente_id = Cliente.id
                                     cu.InsertUpdate(getConn, gettrn)
                                     If cu.EstadoFila = "D" Then Cliente.lst_ClienteUsuarioSucursal.Remove(cu) Else cu.EstadoFila = ""
                                 Next
                             End Sub)
    End Function

    ''' <summary>Writes the withholdings and perceptions of Cliente as their EstadoFila says; True when they were saved.</summary>
    Public Function PersistirRetencionesCliente() As Boolean
        Return EnTransaccion(Sub()
                                 For Each r In Cliente.lstEntidadRetencionPercepcion.ToList
                                     r.entidad_id = Cliente.id
                                     Select Case r.EstadoFila
                                         Case "N" : r.Insert(getConn, gettrn)
                                         Case "U" : r.Update(getConn, gettrn)
                                         Case "D" : r.Delete(getConn, gettrn) : Cliente.lstEntidadRetencionPercepcion.Remove(r)
                                     End Select
                                     r.EstadoFila = ""
                                 Next
                             End Sub)
    End Function
End Class
