' Keeps the supplier being edited, with its entity, categories, currencies and branches, and moves
' it between the supplier form, the category tree and the database. Properties create empty
' objects or load cached lists on first read. Form code fills the supplier with SetProveedor or
' BuscarEntidadesRelacionadas, then SaveProveedor writes it and its child rows on the shared
' getConn/gettrn transaction and leaves the commit to the caller. The category editors are the
' exception: they commit the transaction themselves and then update the shared category list in
' ClsEnumerados.
Imports modEntidad.ClsEntidades
Imports modFunciones.FuncUtiles
Imports modEntities

Public Class ClsProveedor
    Inherits ClsMain
    Dim _Proveedor As proveedor
    ''' <summary>
    ''' A read never returns Nothing. The first read, or the first read after Nothing was assigned,
    ''' creates an empty supplier. Methods below can therefore dereference Proveedor without checks.
    ''' </summary>
    Public Property Proveedor As proveedor
        Get
            If _Proveedor Is Nothing Then
                _Proveedor = New proveedor
            End If
            Return _Proveedor
        End Get
        Set(ByVal value As proveedor)

            _Proveedor = value
        End Set
    End Property



    Dim _Entidad As entidad
    Public Property Entidad As entidad
        Get
            If _Entidad Is Nothing Then
                _Entidad = New entidad
            End If
            Return _Entidad
        End Get
        Set(ByVal value As entidad)
            _Entidad = value
        End Set
    End Property

    Dim _Proveedor_cat As proveedor_categoria

    ''' <summary>
    ''' Holds the category that ModificarCategoria and ModificarCategoriaProveedor save. Its
    ''' EstadoFila decides whether it is inserted, updated or deleted.
    ''' </summary>
    Public Property Proveedor_cat() As proveedor_categoria


        Get
            If _Proveedor_cat Is Nothing Then
                _Proveedor_cat = New proveedor_categoria
            End If
            Return _Proveedor_cat
        End Get
        Set(ByVal value As proveedor_categoria)
            _Proveedor_cat = value
        End Set
    End Property

    Dim _ProveedorProveedorCategoria As proveedor_proveedor_categoria
    ''' <summary>
    ''' CargarCategoriasProveedor reassigns this for each checked node, so afterwards it only refers
    ''' to the last link built.
    ''' </summary>
    Public Property ProveedorProveedorCategoria() As proveedor_proveedor_categoria
        Get
            If _ProveedorProveedorCategoria Is Nothing Then
                _ProveedorProveedorCategoria = New proveedor_proveedor_categoria
            End If
            Return _ProveedorProveedorCategoria
        End Get
        Set(ByVal value As proveedor_proveedor_categoria)
            _ProveedorProveedorCategoria = value
        End Set
    End Property


    Dim _ProveedorMoneda As proveedor_moneda
    Public Property ProveedorMoneda() As proveedor_moneda
        Get
            If _ProveedorMoneda Is Nothing Then
                _ProveedorMoneda = New proveedor_moneda
            End If
            Return _ProveedorMoneda
        End Get
        Set(ByVal value As proveedor_moneda)
            _ProveedorMoneda = value
        End Set
    End Property


    Dim _ClienteSucursal As cliente_sucursal
    Public Property ClienteSucursal As cliente_sucursal
        Get
            If _ClienteSucursal Is Nothing Then
                _ClienteSucursal = New cliente_sucursal
            End If
            Return _ClienteSucursal
        End Get
        Set(ByVal value As cliente_sucursal)
            _ClienteSucursal = value
        End Set
    End Property

    Dim _lstProveedorProveedorCategoria As List(Of proveedor_proveedor_categoria)

    Public Property lstProveedorProveedorCategoria() As List(Of proveedor_proveedor_categoria)
        Get
            If _lstProveedorProveedorCategoria Is Nothing Then
                _lstProveedorProveedorCategoria = New List(Of proveedor_proveedor_categoria)
            End If
            Return _lstProveedorProveedorCategoria
        End Get
        Set(ByVal value As List(Of proveedor_proveedor_categoria))
            _lstProveedorProveedorCategoria = value
        End Set
    End Property

    Dim _lstProveedorCategoria As List(Of proveedor_categoria)

    ''' <summary>
    ''' Reads always return the shared ClsEnumerados category list, not a copy. Add and Remove
    ''' through this property change that list for every other user of it.
    ''' </summary>
    Public Property lstProveedorCategoria() As List(Of proveedor_categoria)
        Get
            Return ClsEnumerados.Instancia.Proveedor_Categorias
        End Get
        Set(ByVal value As List(Of proveedor_categoria))
            _lstProveedorCategoria = value
        End Set
    End Property

    Dim _lstProveedor As List(Of proveedor)
    ''' <summary>
    ''' Loaded from the database once, on first read, and cached afterwards. SaveProveedor appends
    ''' newly created suppliers so the cache stays current without a reload.
    ''' </summary>
    Public Property lstProveedor() As List(Of proveedor)
        Get
            If _lstProveedor Is Nothing Then
                _lstProveedor = New List(Of proveedor)
                _lstProveedor = proveedor.FillList(getConn)
            End If
            Return _lstProveedor
        End Get
        Set(ByVal value As List(Of proveedor))
            _lstProveedor = value
        End Set
    End Property


    ''' <summary>
    ''' Wraps the entity's current single foto in a foto row and queues it in lstFoto. Nothing is
    ''' written until PersistirFotos runs during SaveProveedor.
    ''' </summary>
    Sub CargarFotoEnLista()
        Dim objFoto As New foto
        With objFoto
            .entidad_id = Proveedor.entidad_id
            .foto = Proveedor.Entidad.foto
        End With

        Proveedor.Entidad.lstFoto.Add(objFoto)

    End Sub

    ''' <summary>
    ''' Three paths exist. With no entity (entidad_id 0), the supplier is inserted, its child rows
    ''' are written, and an ALTA log is added. With an existing entity and supplier (both ids &gt;
    ''' 0), the stored row is loaded and diffed so that only real changes are logged before
    ''' InsertUpdate. With an existing entity but supplier id 0, the supplier is upserted and the
    ''' ALTA log is written afterwards. Any exception is rethrown as a new Exception that carries
    ''' only the message.
    ''' </summary>
    Function SaveProveedor() As Boolean
        Dim BlnInsertoProveedor As Boolean
        Try

            With Proveedor
                If .entidad_id = 0 Then
                    ' The id returned by Insert must be stored before the child rows are written,
                    ' because PersistirCategoriasProveedor and PersistirSucursalProveedor stamp
                    ' Proveedor.id onto them.
                    Proveedor.id = Proveedor.Insert(getConn, gettrn)
                    Call PersistirTelefonosProveedor()
                    Call PersistirCategoriasProveedor()
                    Call PersistirMailsProveedor()
                    Call PersistirFotos()
                    lstProveedor.Add(Proveedor)
                    Dim objLog As New log("ALTA PROVEEDOR", "proveedor", Proveedor.id, Proveedor.razon_social & " " & Proveedor.Entidad.cuitOdni & " " & Proveedor.Entidad.domicilio)
                    objLog.Insert(getConn, gettrn)

                ElseIf .entidad_id > 0 Then

                    If .id > 0 Then
                        Dim proveedor_db As New proveedor
                        ' The database copy must be read before InsertUpdate runs. After that, the
                        ' diff would compare the row with itself and log nothing.
                        proveedor_db.FillByproveedor(Proveedor.id, getConn)
                        Dim objDif As New modFunciones.ClsDiffObject(proveedor_db, Proveedor)
                        If objDif.vDiferenciasEnLinea.Length > 0 Then
                            Dim objLog As New log("ACTUALIZACION PROVEEDOR", "proveedor", Proveedor.id, Proveedor.razon_social & " " & Proveedor.Entidad.cuitOdni & ": " & objDif.vDiferenciasEnLinea)
                            objLog.Insert(getConn, gettrn)
                        End If

                    Else
                        ' Only marks the case. The ALTA log is written after InsertUpdate, so the
                        ' log can use the id that the upsert produces.
                        BlnInsertoProveedor = True
                    End If
                    .InsertUpdate(getConn, gettrn)
                    Call PersistirTelefonosProveedor()
                    Call PersistirCategoriasProveedor()
                    Call PersistirMailsProveedor()
                    Call PersistirFotos()
                    If BlnInsertoProveedor Then
                        Dim objLog As New log("ALTA PROVEEDOR", "proveedor", Proveedor.id, Proveedor.razon_social & " " & Proveedor.Entidad.cuitOdni & " " & Proveedor.Entidad.domicilio)
                        objLog.Insert(getConn, gettrn)
                    End If

                End If

                ' Runs on every path, including a negative entidad_id, where neither branch above
                ' runs.
                Call PersistirRetencionesPercepciones()

                If cfg_Configuracion.Param_USA_CLIENTE_SUCURSAL Then Call PersistirSucursalProveedor()
            End With
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Each row is written according to its EstadoFila (N insert, U update, D delete), and any
    ''' other state is skipped. The state is then cleared, so saving the same object a second time
    ''' does not repeat the write.
    ''' </summary>
    Sub PersistirRetencionesPercepciones()
        For Each ent As entidad_retencion_percepcion In Proveedor.Entidad.lstEntidadRetencionPercepcion
            ent.entidad_id = Proveedor.entidad_id
            Select Case ent.EstadoFila
                Case "N" : ent.Insert(getConn, gettrn)
                Case "U" : ent.Update(getConn, gettrn)
                Case "D" : ent.Delete(getConn, gettrn)
            End Select
            ent.EstadoFila = String.Empty
        Next ent
    End Sub

    Sub PersistirTelefonosProveedor()
        For Each tel As telefono In Proveedor.Entidad.lst_Telefono
            tel.entidad_id = Proveedor.entidad_id
            Select Case tel.EstadoFila
                ' The generated id is kept so that a later U or D state on the same row targets
                ' the inserted record.
                Case "N" : tel.id = tel.Insert(getConn, gettrn)
                Case "U" : tel.Update(getConn, gettrn)
                Case "D" : tel.Delete(getConn, gettrn)
            End Select

        Next tel

    End Sub

    ''' <summary>
    ''' Replaces rather than merges. Every stored mail of the entity is deleted, then each mail in
    ''' lstMail is inserted whatever its EstadoFila. The delete must run first, or the saved rows
    ''' would be inserted twice.
    ''' </summary>
    Sub PersistirMailsProveedor()

        For Each obj As mail In mail.FillListByEntidad(Proveedor.Entidad.id, getConn)
            obj.Delete(getConn, gettrn)
        Next
        For Each obj As mail In Proveedor.Entidad.lstMail
            obj.entidad_id = Proveedor.Entidad.id
            obj.Insert(getConn, gettrn)
        Next

    End Sub

    Sub PersistirFotos()

        For Each fto As foto In Proveedor.Entidad.lstFoto
            ' D is tested first because D also satisfies the <> "" case. Rows with an empty state
            ' are left untouched.
            Select Case fto.EstadoFila
                Case "D" : fto.Delete(getConn, gettrn)
                Case Is <> ""
                    fto.entidad_id = Proveedor.entidad_id
                    fto.InsertUpdate(getConn, gettrn)
            End Select

        Next fto

    End Sub

    ''' <summary>
    ''' Only the top-level nodes of the tree are examined, and checked child nodes are not
    ''' collected. The list is cleared first, so the result mirrors exactly the checked roots.
    ''' Tag.id is resolved late-bound.
    ''' </summary>
    Sub CargarCategoriasProveedor(ByVal trv As TreeView)

        Proveedor.lst_ProveedorProveedorCategoria.Clear()
        For Each nod As TreeNode In trv.Nodes
            If nod.Checked Then
                ProveedorProveedorCategoria = New proveedor_proveedor_categoria
                ' This id is provisional. PersistirCategoriasProveedor overwrites proveedor_id
                ' with Proveedor.id before inserting.
                ProveedorProveedorCategoria.proveedor_id = Proveedor.entidad_id
                ProveedorProveedorCategoria.proveedor_categoria_id = nod.Tag.id
                Proveedor.lst_ProveedorProveedorCategoria.Add(ProveedorProveedorCategoria)
            End If
        Next

    End Sub

    Sub PersistirCategoriasProveedor()


        ' All links are deleted and then reinserted from the list, so a category unchecked in the
        ' tree disappears without needing a D state.
        proveedor_proveedor_categoria.DeleteByProveedor(Proveedor.id, getConn, gettrn)

        For Each objppv As proveedor_proveedor_categoria In Proveedor.lst_ProveedorProveedorCategoria

            objppv.proveedor_id = Proveedor.id
            objppv.Insert(getConn, gettrn)
        Next

    End Sub

    Sub PersistirSucursalProveedor()

        ' Only runs when the Param_USA_CLIENTE_SUCURSAL setting is on (see SaveProveedor). Each
        ' branch is re-stamped with the supplier id before its N/U/D write.
        For Each obj As cliente_sucursal In Proveedor.lst_Cliente_Sucursal
            obj.proveedor_id = Proveedor.id
            Select Case obj.EstadoFila
                Case "N" : obj.id = obj.Insert(getConn, gettrn)
                Case "U" : obj.Update(getConn, gettrn)
                Case "D" : obj.Delete(getConn, gettrn)
            End Select
        Next obj

    End Sub

    ''' <summary>
    ''' Returns the choices for a category's parent. For a new or root category, that means every
    ''' root category. Otherwise it is the current parent plus all categories sharing that parent.
    ''' Example: a category with padre_id 5 yields category 5 and every category whose padre_id is
    ''' 5, itself included.
    ''' </summary>
    Function CargarListaPadresProveedor(Optional objcat As proveedor_categoria = Nothing) As List(Of proveedor_categoria)

        If objcat Is Nothing OrElse objcat.padre_id = 0 Then
            Return (From objeto In ClsEnumerados.Instancia.Proveedor_Categorias
                    Where objeto.padre_id = 0
                    Select objeto).ToList
        Else
            Return (From objeto In ClsEnumerados.Instancia.Proveedor_Categorias
                    Where objeto.id = objcat.padre_id Or objeto.padre_id = objcat.padre_id
                    Select objeto).ToList
        End If

    End Function

    ''' <summary>
    ''' Returns True only when no category names obcat as its parent, meaning obcat is a leaf. For
    ''' example, if categories 7 and 9 have padre_id 3, then checking category 3 returns False.
    ''' </summary>
    Function VerificarCategoriasProveedor(ByVal obcat As proveedor_categoria) As Boolean

        If (From o In ClsEnumerados.Instancia.Proveedor_Categorias
            Where obcat.id = o.padre_id).ToList.Count > 0 Then

            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Commits gettrn itself, so any other pending work on the transaction is committed too. A new
    ''' category is added to the shared list before the commit, and a deleted one is removed only
    ''' after it. A state other than N/U/D writes nothing but still commits.
    ''' </summary>
    Sub ModificarCategoriaProveedor()
        With Proveedor_cat
            If .EstadoFila = "N" Then
                .id = Proveedor_cat.Insert(getConn, gettrn)
                ClsEnumerados.Instancia.Proveedor_Categorias.Add(Proveedor_cat)
            ElseIf .EstadoFila = "U" Then
                .Update(getConn, gettrn)
            ElseIf .EstadoFila = "D" Then
                .Delete(getConn, gettrn)
            End If
        End With
        gettrn.Commit()
        If Proveedor_cat.EstadoFila = "D" Then
            ClsEnumerados.Instancia.Proveedor_Categorias.Remove(Proveedor_cat)
        End If
    End Sub

    ''' <summary>
    ''' Adds one node per root category (padre_id 0) and lets crearHijos attach descendants
    ''' recursively. Each node's Tag holds its category for later reads of Tag.id.
    ''' </summary>
    Sub ArmarArbolProveedorCategorias(ByVal TrV As TreeView)

        Dim nodo As TreeNode
        For Each objeto As proveedor_categoria In (From o In lstProveedorCategoria Where o.padre_id = 0 Select o).ToList
            nodo = New TreeNode
            nodo.Tag = objeto
            nodo.Text = objeto.categoria
            TrV.Nodes.Add(nodo)
            crearHijos(nodo)
        Next

    End Sub

    Private Sub crearHijos(ByVal nodoPadre As TreeNode)

        Dim nodoHijo As New TreeNode

        ' The padre_id > 0 guard stops root categories from attaching beneath a node whose id is
        ' 0. The recursion assumes parent links contain no cycle, because a cycle would recurse
        ' without end.
        For Each objeto As proveedor_categoria In (From o In lstProveedorCategoria Where o.padre_id = CType(nodoPadre.Tag, proveedor_categoria).id And o.padre_id > 0 Select o).ToList
            nodoHijo = nodoPadre.Nodes.Add(objeto.categoria)
            nodoHijo.Tag = objeto
            crearHijos(nodoHijo)
        Next


    End Sub

    Private Sub crearProveedorCategorias(ByVal nodoPadre As TreeNode)

        ' Builds the same tree as crearHijos. It also checks each category that the supplier links
        ' to, and expands that category's ancestors so the checked node is visible.
        For Each objeto As proveedor_categoria In (From o In ClsEnumerados.Instancia.Proveedor_Categorias Where o.padre_id = nodoPadre.Tag.id Select o).ToList
            Dim nodo As New TreeNode
            Dim categoriaId As Integer = objeto.id
            nodo.Tag = objeto
            nodo.Text = objeto.categoria
            nodoPadre.Nodes.Add(nodo)
            If Proveedor.lst_ProveedorProveedorCategoria.Find(Function(p) p.proveedor_categoria_id = categoriaId) IsNot Nothing Then
                ' A link marked D is ignored, so a category pending deletion shows unchecked.
                If (From ppv In Proveedor.lst_ProveedorProveedorCategoria Where ppv.proveedor_categoria_id = categoriaId And ppv.EstadoFila <> "D").ToList.Count > 0 Then
                    nodo.Checked = True
                    Expandir_Nodo_Seleccionado(nodo)
                End If
            End If

            crearProveedorCategorias(nodo)
        Next


    End Sub

    ''' <summary>
    ''' Walks up through the parent chain, expanding every ancestor but not the node itself. A root
    ''' node expands nothing.
    ''' </summary>
    Sub Expandir_Nodo_Seleccionado(ByVal nodo As TreeNode)

        Dim NodoHijo As TreeNode = nodo
        While NodoHijo.Parent IsNot Nothing
            NodoHijo.Parent.Expand()
            NodoHijo = NodoHijo.Parent
        End While

    End Sub

    ''' <summary>
    ''' Same result as CargarListaPadresProveedor, because lstProveedorCategoria returns the same
    ''' shared ClsEnumerados list.
    ''' </summary>
    Function CargarListaPadres(Optional objcat As proveedor_categoria = Nothing) As List(Of proveedor_categoria)

        If objcat Is Nothing OrElse objcat.padre_id = 0 Then
            Return (From objeto In lstProveedorCategoria
                    Where objeto.padre_id = 0
                    Select objeto).ToList
        Else
            Return (From objeto In lstProveedorCategoria
                    Where objeto.id = objcat.padre_id Or objeto.padre_id = objcat.padre_id
                    Select objeto).ToList
        End If

    End Function

    Function VerificarCategorias(ByVal obcat As proveedor_categoria) As Boolean

        If (From o In lstProveedorCategoria
            Where obcat.id = o.padre_id).ToList.Count > 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Applies the edited name and parent before choosing the write by EstadoFila. Like
    ''' ModificarCategoriaProveedor, it commits gettrn and removes a deleted category from the
    ''' shared list only after the commit.
    ''' </summary>
    Sub ModificarCategoria(ByVal categoria As String, ByVal padreId As Integer)
        With Proveedor_cat
            .categoria = categoria
            .padre_id = padreId
            If .EstadoFila = "N" Then
                .id = Proveedor_cat.Insert(getConn, gettrn)
                lstProveedorCategoria.Add(Proveedor_cat)
            ElseIf .EstadoFila = "U" Then
                .Update(getConn, gettrn)
            ElseIf .EstadoFila = "D" Then
                .Delete(getConn, gettrn)
            End If
        End With
        gettrn.Commit()
        If Proveedor_cat.EstadoFila = "D" Then
            lstProveedorCategoria.Remove(Proveedor_cat)
        End If
    End Sub

    Sub PersistirProveedorMonedas()

        For Each item As proveedor_moneda In Proveedor.lstProveedorMoneda

            Select Case item.EstadoFila

                ' EstadoFila is compared with Char literals, which VB converts to one-character
                ' strings. U rows are skipped, and only inserts and deletes are written.
                Case "N"c
                    item.Insert(getConn, gettrn)
                Case "D"c
                    item.Delete(getConn, gettrn)

            End Select

        Next item

        ' The list is dropped once processed, so the same rows are not written again.
        Proveedor.lstProveedorMoneda = Nothing

    End Sub

    ''' <summary>
    ''' Copies the entity, and unless soloEntidad is set also the supplier fields, into the form.
    ''' Empty entity fields do not overwrite what the form already shows, and observaciones is
    ''' filled only when the box is blank.
    ''' </summary>
    Sub CargarProveedorEnForm(ByVal Frm As FrmProveedor, Optional soloEntidad As Boolean = False)

        With Proveedor.Entidad

            If .nombre <> "" Then
                Frm.txtNombre.Text = .nombre
            End If

            If .apellido <> "" Then
                Frm.txtApellido.Text = .apellido
            End If

            If .nro_documento <> Nothing Then
                Frm.txtDni.Text = .nro_documento
            End If

            If .domicilio <> "" Then
                Frm.txtDomicilio.Text = .domicilio
            End If

            If .tipo_documento <> "" Then
                Frm.CbxTipoDoc.Text = .tipo_documento
            End If

            If .sexo <> "" Then
                Frm.CbxSexo.Text = .sexo
            End If

            If .estado_civil <> "" Then
                Frm.CbxEstadoCivil.Text = .estado_civil
            End If

            If .cuil <> "" Then
                Frm.mtbCuil.Text = .cuil
            End If

            ' 1900-01-01 is the value SetProveedor stores for "no birth date". The checkbox is
            ' cleared and the picker disabled, but the picker still receives the value.
            If .fecha_nacimiento = Date.Parse("1900-01-01 00:00:00") Then
                Frm.CheckBoxFechaNacimiento.Checked = False
                Frm.dtpFechaNac.Enabled = False
            End If

            Frm.dtpFechaNac.Value = .fecha_nacimiento

            If Frm.txtObservaciones.Text = "" Then
                Frm.txtObservaciones.Text = .observacion
            End If

            If .localidad_id <> 0 Then
                Try
                    Frm.Cbxpais.SelectedValue = .Localidad.Provincia.pais_id
                    Frm.CbxProvincia.SelectedValue = .Localidad.provincia_id
                    Frm.CbxLocalidad.SelectedValue = .localidad_id

                    ' The tax id is routed by the selected country's text. For Argentina it goes
                    ' in the CUIL mask and the RUC box is cleared. For Paraguay the CUIL box is
                    ' cleared, and any value not exactly 10 characters long is passed through
                    ' CerosAIzq with length 10 and a space before filling the RUC box. Other
                    ' countries leave both boxes as set above.
                    Select Case Frm.Cbxpais.Text
                        Case "ARGENTINA"
                            Frm.mtbCuil.Text = .cuil
                            Frm.mtbRUC.Text = ""
                        Case "PARAGUAY"
                            Frm.mtbCuil.Text = ""

                            If .cuil.Length = 10 Then
                                Frm.mtbRUC.Text = .cuil
                            Else
                                Frm.mtbRUC.Text = CerosAIzq(.cuil, 10, " ", True)
                            End If
                    End Select
                Catch ex As Exception
                    ' A failure while selecting country, province or locality is shown to the
                    ' user, and loading continues.
                    MessageBox.Show(ex.Message)

                End Try

            End If

            Try
                ' Rows marked D are filtered out by these helpers, so pending deletions do not
                ' appear in the grids. Binding errors are ignored.
                Frm.bgsTelefono.DataSource = FillTelefonosProveedor()
                Frm.bgsTelefono.ResetBindings(False)

                Frm.bgsEmail.DataSource = FillEmailsProveedor()
                Frm.bgsEmail.ResetBindings(False)

            Catch ex As Exception

            End Try

        End With
        If Not soloEntidad Then
            With Proveedor
                Frm.txtRazonSocial.Text = .razon_social

                If .id > 0 Then
                    Frm.txtLegajo.Text = .legajo
                Else
                    ' A new supplier shows the next number from ReturnLastNro instead of its own
                    ' legajo.
                    Frm.txtLegajo.Text = .ReturnLastNro
                End If

                Frm.txtCodigo.Text = .codigo

                Frm.bgsProvCateg.DataSource = .lst_ProveedorProveedorCategoria

                Frm.cbxIva.Text = .condicioniva

                Frm.txtFnombre.Text = .fnombre

                Frm.cbxCondImpGan.Text = .condimpgan
            End With
        End If
    End Sub

    'envia los datos cargados en el formulario a las variables del la clase Instancia en el proveedor 

    Sub SetProveedor(ByVal Frm As FrmProveedor)

        ' Entity fields are copied first, then supplier fields. Values are taken from the form as
        ' typed, so this must run before SaveProveedor.
        With Proveedor.Entidad
            .apellido = Frm.txtApellido.Text
            .nombre = Frm.txtNombre.Text
            If Frm.CbxEstadoCivil.Text <> "" Then
                .estado_civil = Frm.CbxEstadoCivil.Text
            End If
            .sexo = Frm.CbxSexo.Text
            .domicilio = Frm.txtDomicilio.Text

            If Frm.mtbCuil.Text.Replace("-", "").Trim.Length > 0 Then .cuil = Frm.mtbCuil.Text
            ' Runs after the CUIL line, so when both boxes hold digits the RUC wins. Spaces are
            ' stripped, undoing the padding that CargarProveedorEnForm adds.
            If Frm.mtbRUC.Text.Replace("-", "").Trim.Length > 0 Then .cuil = Frm.mtbRUC.Text.Replace(" ", String.Empty)

            'RUC Paraguayo

            If Frm.CheckBoxFechaNacimiento.Checked = True Then
                ' With the checkbox cleared, the fixed 1900-01-01 value stands for "no date" (see
                ' CargarProveedorEnForm).
                .fecha_nacimiento = Frm.dtpFechaNac.Value
            Else
                .fecha_nacimiento = Date.Parse("1900-01-01 00:00:00")
            End If

            If IsNumeric(Frm.txtDni.Text) Then

                .nro_documento = Frm.txtDni.Text

            Else
                ' Any non-numeric text, including an empty box, stores Nothing instead of failing.
                .nro_documento = Nothing

            End If

            .iva = Frm.cbxIva.Text
            .tipo_documento = Frm.CbxTipoDoc.Text
            ' Requires a locality to be selected. With no selection, SelectedItem is Nothing and
            ' reading .id throws.
            .localidad_id = CType(Frm.CbxLocalidad.SelectedItem, localidad).id
            .observacion = Frm.txtObservaciones.Text

            Dim objfoto As New modImagenes.ClsImagenFoto

            For Each fto As foto In .lstFoto
                ' Photos are stamped with the entity id before ClsImagenFoto persists them, so
                ' they attach to this entity.
                fto.entidad_id = .id
            Next

            objfoto.PersistirFotos(.lstFoto)

        End With

        With Proveedor
            .razon_social = Frm.txtRazonSocial.Text

            ' A non-numeric legajo leaves the existing value unchanged.
            If IsNumeric(Frm.txtLegajo.Text) Then
                .legajo = CInt(Frm.txtLegajo.Text)
            End If
            .codigo = Frm.txtCodigo.Text
            .condicioniva = Frm.cbxIva.Text
            .fnombre = Frm.txtFnombre.Text
            .condimpgan = Frm.cbxCondImpGan.Text
        End With
    End Sub

    ''' <summary>
    ''' Feeds the phone grid. Rows marked D stay in lst_Telefono so that PersistirTelefonosProveedor
    ''' can delete them, and are only hidden here.
    ''' </summary>
    Function FillTelefonosProveedor() As List(Of telefono)

        Return (From t In Proveedor.Entidad.lst_Telefono _
        Where t.EstadoFila <> "D").ToList

    End Function

    Function FillEmailsProveedor() As List(Of mail)

        Return (From m In Proveedor.Entidad.lstMail _
        Where m.EstadoFila <> "D").ToList

    End Function

    ''' <summary>
    ''' Looks for existing entities that match any of the typed identity data across all entity
    ''' kinds. With no match, supplier and entity are both marked new. mismaEntidad is set only
    ''' through ProveedorExistente.
    ''' </summary>
    Sub BuscarEntidadesRelacionadas(ByVal apellido As String, ByVal nombre As String, ByVal dni As UInteger, ByVal cuil As String, ByRef mismaEntidad As Boolean)

        Dim ListEntidades As New List(Of entidad)

        ListEntidades = entidad.FillListByFilter(getConn, apellido, nombre, dni, "", "TODOS", False, cuil)

        If ListEntidades.Count > 0 Then

            ProveedorExistente(ListEntidades, mismaEntidad)

        Else
            Proveedor.EstadoFila = "N"
            Proveedor.Entidad.EstadoFila = "N"
        End If

    End Sub

    Sub ProveedorExistente(ByVal listent As List(Of entidad), ByRef mismaEntidad As Boolean)
        Dim objcon As New ClsEntidades
        Dim adicional As String = " (Los datos asociados a la entidad se van a reemplazar)"
        ' MostrarMensaje lets the user decide whether to reuse an existing entity. Declining marks
        ' both supplier and entity as new.
        If objcon.MostrarMensaje(listent, adicional) Then
            If listent.Count = 1 Then

                Proveedor = New proveedor

                ' A nonzero entidad_id afterwards is taken to mean a stored supplier was found for
                ' the entity. The query is run a second time to take the first row.
                If proveedor.FillListByEntidad(listent.Item(0).id, getConn).Count > 0 Then
                    Proveedor = proveedor.FillListByEntidad(listent.Item(0).id, getConn).First
                End If

                If Proveedor.entidad_id <> 0 Then
                    Proveedor.EstadoFila = "U"
                    ' Resets baja to the default value of its type, so reusing a deactivated
                    ' supplier reactivates it.
                    Proveedor.baja = getDefaultValue(Proveedor.baja.GetType)
                Else
                    Proveedor.EstadoFila = "N"
                End If

                cargarEntidadEnProveedor(listent.Item(0))

            Else
                ' With several matches the user picks one in a dialog. The chosen entity comes
                ' back in the dialog's Tag.
                Dim ObjDlgEntidad As New DlgEntidad(listent, False)
                ObjDlgEntidad.MdiParent = Nothing
                If ObjDlgEntidad.ShowDialog = DialogResult.OK Then
                    Proveedor = New proveedor
                    Dim nent As entidad = ObjDlgEntidad.Tag
                    Dim listadoproveedor = proveedor.FillListByEntidad(nent.id, getConn)
                    If listadoproveedor IsNot Nothing AndAlso listadoproveedor.Count > 0 Then
                        Proveedor = listadoproveedor.First
                        Proveedor.EstadoFila = "U"
                        Proveedor.baja = getDefaultValue(Proveedor.baja.GetType)
                    Else
                        Proveedor.EstadoFila = "N"
                    End If

                    cargarEntidadEnProveedor(nent)
                Else
                    ' Cancelling the pick takes no entity: both records stay as they were.
                    Exit Sub
                End If
            End If
            ' Reached only after an entity was adopted, whether there was one match or a pick from
            ' the dialog. The entity is then updated rather than inserted, and the caller learns
            ' it through mismaEntidad.
            Proveedor.Entidad.EstadoFila = "U"
            mismaEntidad = True
        Else
            Proveedor.EstadoFila = "N"
            Proveedor.Entidad.EstadoFila = "N"

        End If
    End Sub

    ''' <summary>
    ''' Points the supplier at the chosen entity by id and object, and carries over its identity,
    ''' contact lists, photo, location and baja state.
    ''' </summary>
    Private Sub cargarEntidadEnProveedor(ent As entidad)
        Proveedor.entidad_id = ent.id
        Proveedor.Entidad = ent

        With Proveedor.Entidad
            .cuil = ent.cuil
            .apellido = ent.apellido
            .nombre = ent.nombre
            .estado_civil = ent.estado_civil
            .sexo = ent.sexo
            .domicilio = ent.domicilio
            .fecha_nacimiento = ent.fecha_nacimiento
            .tipo_documento = ent.tipo_documento
            .nro_documento = ent.nro_documento
            .mail = ent.mail
            .lstMail = ent.lstMail
            .observacion = ent.observacion

            .iva = ent.iva
            .foto = ent.foto
            .localidad_id = ent.localidad_id
            .baja = ent.baja
            .lst_Telefono = ent.lst_Telefono
            .Localidad = ent.Localidad

        End With
    End Sub

    ''' <summary>
    ''' Only supplier entities are searched (filter PROVEEDORES). The user is warned and True
    ''' returned when any supplier already uses the CUIT/CUIL.
    ''' </summary>
    Function BuscarCuilExistente(cuil As String) As Boolean

        Dim ListEntidades As New List(Of entidad)
        ListEntidades = entidad.FillListByFilter(getConn, "", "", 0UI, "", "PROVEEDORES", False, cuil)

        If ListEntidades.Count > 0 Then
            MessageBox.Show("El Cuil/Cuit ingresado ya existe. Debe ingresar otro.", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return True
        End If

        Return False
    End Function
End Class
