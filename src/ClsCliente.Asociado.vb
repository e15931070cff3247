Imports modFiscal.wsPersonaServiceA5

''' <summary>What the associate card (FrmAsociado) asks of the client's controller.</summary>
Partial Public Class ClsCliente

    Private _ClienteIntolerancias As cliente_intolerancias
    ''' <summary>The intolerance at hand; a new one when set to Nothing.</summary>
    Public Property ClienteIntolerancias As cliente_intolerancias
        Get
            If _ClienteIntolerancias Is Nothing Then _ClienteIntolerancias = New cliente_intolerancias With {.cliente_id = Cliente.id}
            Return _ClienteIntolerancias
        End Get
        Set(value As cliente_intolerancias)
            _ClienteIntolerancias = value
        End Set
    End Property

    ''' <summary>The client's intolerances as the card edits them (saved with the client).</summary>
    Public Property lstClienteIntolerancias As New List(Of cliente_intolerancias)

    Private _Motivacion As motivacion
    ''' <summary>The source at hand; a new one when set to Nothing.</summary>
    Public Property Motivacion As motivacion
        Get
            If _Motivacion Is Nothing Then _Motivacion = New motivacion
            Return _Motivacion
        End Get
        Set(value As motivacion)
            _Motivacion = value
        End Set
    End Property

    Public Property EntidadCaracteristica As entidad_caracteristica

    ''' <summary>Whether the photos come from the web service (modWebServices.ClsFoto).</summary>
    Public ReadOnly Property UsaFotosWebService As Boolean
        Get
            Return modWebServices.ClsFoto.UrlServicio() <> ""
        End Get
    End Property

    ''' <summary>Copies the person's data (and its lists) into cli.</summary>
    Public Sub cargarEntidadEnCliente(ent As entidad, cli As cliente)
        For Each p In GetType(entidad).GetProperties.Where(Function(x) x.CanRead AndAlso x.CanWrite AndAlso x.GetIndexParameters.Length = 0)
            p.SetValue(cli, p.GetValue(ent))
        Next
    End Sub

    ''' <summary>
    ''' Looks for the one client with that surname, name and document (0: any); when there is one and the
    ''' user wants its data, it becomes Cliente.
    ''' </summary>
    Public Sub BuscarEntidades(apellido As String, nombre As String, dni As UInteger)
        Dim lista = entidad.FillListByFilter(getConn, apellido, nombre, dni, "", "CLIENTES", False, "")
        If lista.Count <> 1 OrElse Not New ClsEntidades().MostrarMensaje(lista, "") Then Return
        Dim c As New cliente
        c.FillBycliente(lista(0).id, getConn)
        Cliente = c
    End Sub

    ''' <summary>Whether another person than Cliente has that document number (when not 0) or that CUIT/CUIL (when not "").</summary>
    Public Function IsExistNroDoc(nroDocumento As Long, cuil As String) As Boolean
        Return entidad.ExisteDocumento(nroDocumento, cuil, Cliente.id, getConn)
    End Function

    ''' <summary>Leaves in the client's list only its own links (those from it to another person).</summary>
    Public Sub VerificarRelaciones()
        Cliente.lst_Relacion.RemoveAll(Function(r) r.entidad_id_Origen <> Cliente.id)
    End Sub

    Private armandoArbol As Boolean

    ''' <summary>Fills tv with the category tree, ticking the client's categories.</summary>
    Public Sub ArmarArbolClienteCategorias(tv As TreeView)
        armandoArbol = True
        Try
            ArmarArbolCategorias(tv)
            Dim ids = Cliente.lst_ClienteClienteCat.Where(Function(c) c.EstadoFila <> "D").Select(Function(c) c.cliente_categoria_id).ToList
            For Each n In Nodos(tv.Nodes)
                If ids.Contains(CType(n.Tag, cliente_categoria).id) Then n.Checked = True
            Next
        Finally
            armandoArbol = False
        End Try
    End Sub

    ''' <summary>Fills tv with the hobbies, ticking the client's.</summary>
    Public Sub ArmarArbolClienteHobbie(tv As TreeView)
        armandoArbol = True
        Try
            tv.Nodes.Clear()
            Dim ids = Cliente.lst_ClienteHobbie.Where(Function(h) h.EstadoFila <> "D").Select(Function(h) h.hobbie_id).ToList
            For Each h In ClsEnumerados.Instancia.Hobbies
                tv.Nodes.Add(New TreeNode(h.nombre) With {.Tag = h, .Checked = ids.Contains(h.id)})
            Next
        Finally
            armandoArbol = False
        End Try
    End Sub

    Private Shared Iterator Function Nodos(lista As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each n As TreeNode In lista
            Yield n
            For Each h In Nodos(n.Nodes)
                Yield h
            Next
        Next
    End Function

    ''' <summary>Gives the client the node's category when it is ticked; takes it away when not.</summary>
    Public Sub ControlarCheckCategoria(nodo As TreeNode)
        Dim cat = TryCast(nodo.Tag, cliente_categoria)
        If armandoArbol OrElse cat Is Nothing Then Return
        Dim lista = Cliente.lst_ClienteClienteCat
        Dim link = lista.Find(Function(c) c.cliente_categoria_id = cat.id)
        If nodo.Checked Then
            If link Is Nothing Then
                lista.Add(New cliente_cliente_cat With {.cliente_id = Cliente.id, .cliente_categoria_id = cat.id})
            ElseIf link.EstadoFila = "D" Then
                link.EstadoFila = If(link.id = 0, "N", "")
            End If
        ElseIf link IsNot Nothing Then
            If link.id = 0 Then lista.Remove(link) Else link.EstadoFila = "D"
        End If
    End Sub

    ''' <summary>Gives the client the node's hobby when it is ticked; takes it away when not.</summary>
    Public Sub ControlarCheckHobbie(nodo As TreeNode)
        Dim hob = TryCast(nodo.Tag, hobbie)
        If armandoArbol OrElse hob Is Nothing Then Return
        Dim lista = Cliente.lst_ClienteHobbie
        Dim link = lista.Find(Function(h) h.hobbie_id = hob.id)
        If nodo.Checked Then
            If link Is Nothing Then
                lista.Add(New cliente_hobbie With {.cliente_id = Cliente.id, .hobbie_id = hob.id})
            ElseIf link.EstadoFila = "D" Then
                link.EstadoFila = If(link.id = 0, "N", "")
            End If
        ElseIf link IsNot Nothing Then
            If link.id = 0 Then lista.Remove(link) Else link.EstadoFila = "D"
        End If
    End Sub

    ''' <summary>What AFIP's padrón A5 holds of the CUIT/CUIL; Nothing when it can't be asked (saying so when mostrarError).</summary>
    Public Function ObtenerDatosPersonaA5Afip(cuit As Long, mostrarError As Boolean) As personaReturn
        Try
            Return New PersonaServiceA5().getPersona(cuit)
        Catch ex As Exception
            If mostrarError Then
                MessageBox.Show("No se pudo consultar el padrón de AFIP." & vbNewLine & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            Return Nothing
        End Try
    End Function

    ''' <summary>Shows the data AFIP gave and asks whether to load them.</summary>
    Public Function ArmarMsjDatosEncontradosPersonaA5Afip(datos As personaReturn) As DialogResult
        With datos.datosGenerales
            Dim nombre = If(.razonSocial <> "", .razonSocial, Trim(.apellido & " " & .nombre))
            Dim texto = "Se encontraron en AFIP los siguientes datos:" & vbNewLine & vbNewLine &
                "CUIT/CUIL: " & .idPersona & vbNewLine & "Nombre: " & nombre & vbNewLine &
                "Domicilio: " & .domicilioFiscal.direccion & vbNewLine &
                "Localidad: " & .domicilioFiscal.localidad & " (" & .domicilioFiscal.descripcionProvincia & ")" & vbNewLine & vbNewLine &
                "¿Desea cargarlos?"
            Return MessageBox.Show(texto, "Datos de AFIP", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End With
    End Function

    ''' <summary>Writes, within the transaction, what the card changes besides the person and its cliente row.</summary>
    Private Sub PersistirDatosAsociado()
        Dim conn = getConn(), trn = gettrn()
        With Cliente
            For Each r In .lst_Relacion.ToList
                If r.EstadoFila = "N" Then r.entidad_id_Origen = .id
                r.InsertUpdate(conn, trn)
                If r.EstadoFila = "D" Then .lst_Relacion.Remove(r) Else r.EstadoFila = ""
            Next
            For Each c In .lstEntidadCuenta.ToList
                c.entidad_id = .id
                c.InsertUpdate(conn, trn)
                If c.EstadoFila = "D" Then .lstEntidadCuenta.Remove(c) Else c.EstadoFila = ""
            Next
            For Each ec In .lstEntidadCaracteristica.ToList
                ec.entidad_id = .id
                If ec.EstadoFila = "N" Then ec.Insert(conn, trn)
                If ec.EstadoFila = "D" Then
                    If ec.id > 0 Then ec.Delete(conn, trn)
                    .lstEntidadCaracteristica.Remove(ec)
                End If
                ec.EstadoFila = ""
            Next
            For Each m In .lst_Motivacion.ToList
                m.entidad_id = .id
                m.InsertUpdate(conn, trn)
                If m.EstadoFila = "D" Then .lst_Motivacion.Remove(m) Else m.EstadoFila = ""
            Next
            For Each h In .lst_ClienteHobbie.ToList
                h.cliente_id = .id
                h.InsertUpdate(conn, trn)
                If h.EstadoFila = "D" Then .lst_ClienteHobbie.Remove(h) Else h.EstadoFila = ""
            Next
            For Each cu In .lst_ClienteUsuarioSucursal.ToList
                cu.cliente_id = .id
                cu.InsertUpdate(conn, trn)
                If cu.EstadoFila = "D" Then .lst_ClienteUsuarioSucursal.Remove(cu) Else cu.EstadoFila = ""
            Next
            For Each f In .lstFoto.Where(Function(x) x.EstadoFila <> "")
                f.entidad_id = .id
            Next
            Call New modImagenes.ClsImagenFoto().PersistirFotos(.lstFoto)
            .PersistirDatosLeidos(conn, trn)
        End With
        For Each i In lstClienteIntolerancias.ToList
            i.cliente_id = Cliente.id
            i.InsertUpdate(conn, trn)
            If i.EstadoFila = "D" Then lstClienteIntolerancias.Remove(i) Else i.EstadoFila = ""
        Next
    End Sub
End Class
