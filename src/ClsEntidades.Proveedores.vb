''' <summary>The suppliers: the search dialogs, the supplier card FrmProveedorAnt and its categories.</summary>
Partial Public Class ClsEntidades

    Private _Proveedor As proveedor
    ''' <summary>The supplier being edited; a new one when read after being set to Nothing.</summary>
    Public Property Proveedor As proveedor
        Get
            If _Proveedor Is Nothing Then _Proveedor = New proveedor
            Return _Proveedor
        End Get
        Set(value As proveedor)
            _Proveedor = value
        End Set
    End Property

    Private _lstProveedor As List(Of proveedor)
    ''' <summary>The suppliers the last search found.</summary>
    Public Property lstProveedor As List(Of proveedor)
        Get
            If _lstProveedor Is Nothing Then _lstProveedor = New List(Of proveedor)
            Return _lstProveedor
        End Get
        Set(value As List(Of proveedor))
            _lstProveedor = value
        End Set
    End Property

    Private _EntidadCaracteristica As entidad_caracteristica
    ''' <summary>A characteristic of the person; a new one when read while empty.</summary>
    Public Property EntidadCaracteristica As entidad_caracteristica
        Get
            If _EntidadCaracteristica Is Nothing Then _EntidadCaracteristica = New entidad_caracteristica
            Return _EntidadCaracteristica
        End Get
        Set(value As entidad_caracteristica)
            _EntidadCaracteristica = value
        End Set
    End Property

    ''' <summary>The value a new row takes for a field of that type: 1900-01-01 for dates (the "no date" of the tables).</summary>
    Public Shared Function getDefaultValue(tipo As Type) As Object
        If tipo Is GetType(Date) Then Return New Date(1900, 1, 1)
        Return If(tipo.IsValueType, Activator.CreateInstance(tipo), Nothing)
    End Function

    ''' <summary>Fills lstProveedor with the active suppliers whose names hold every word of filtro and whose legajo is legajo ("" any).</summary>
    Public Sub BuscarProveedores(filtro As String, legajo As String)
        lstProveedor = proveedor.FillListByFilter(getConn, filtro, "", "", legajo, "", False, Nothing)
    End Sub

    ''' <summary>As BuscarProveedores, keeping the suppliers conciliated (True), not conciliated (False) or both (Nothing), and with sucursalId > 0 those with that branch.</summary>
    Public Sub BuscarProveedoresConciliado(filtro As String, legajo As String, conciliado As Boolean?, sucursalId As Integer)
        lstProveedor = proveedor.FillListByFilter(getConn, filtro, "", "", legajo, "", False, conciliado)
        If sucursalId > 0 Then lstProveedor = lstProveedor.FindAll(Function(p) p.lst_Cliente_Sucursal.Exists(Function(s) s.id = sucursalId))
    End Sub

    ''' <summary>Within gettrn, deletes Proveedor, or when other records hang from it gives it de baja as of today.</summary>
    Public Sub EliminarOBajaProveedor()
        If Proveedor.TieneMovimientos(getConn) Then
            Proveedor.baja = FechaHoy
            Proveedor.Update(getConn, gettrn)
        Else
            Proveedor.Delete(getConn, gettrn)
        End If
    End Sub

    ''' <summary>Builds the tree of supplier categories, with those of Proveedor ticked and in sight.</summary>
    Public Sub ArmarArbolProveedorCategorias(trv As TreeView)
        AgregarCategorias(trv.Nodes, 0)
    End Sub

    Private Sub AgregarCategorias(nodos As TreeNodeCollection, padreId As Integer)
        For Each c In ClsEnumerados.Instancia.Proveedor_Categorias.Where(Function(x) x.padre_id = padreId AndAlso x.id <> padreId)
            Dim nodo = nodos.Add(c.categoria)
            nodo.Tag = c
            Dim id = c.id
            If Proveedor.lst_ProveedorProveedorCategoria.Exists(Function(p) p.proveedor_categoria_id = id AndAlso p.EstadoFila <> "D") Then
                nodo.Checked = True
                Dim padre = nodo.Parent
                Do While padre IsNot Nothing
                    padre.Expand()
                    padre = padre.Parent
                Loop
            End If
            AgregarCategorias(nodo.Nodes, c.id)
        Next
    End Sub

    ''' <summary>Within gettrn, saves Entidad and then Proveedor as belonging to it.</summary>
    Public Sub UpdateProveedor()
        If Entidad.id = 0 Then Entidad.Insert(getConn, gettrn) Else Entidad.Update(getConn, gettrn)
        Proveedor.Entidad = Entidad
        If Proveedor.id = 0 Then Proveedor.Insert(getConn, gettrn) Else Proveedor.Update(getConn, gettrn)
        Proveedor.EstadoFila = ""
    End Sub

    ''' <summary>Writes the bank accounts of Entidad within gettrn: new ones ("N") inserted, "D" deleted, the stored ones updated (FrmCuentaEnt edits them in place).</summary>
    Public Sub UpdateCuentas()
        For Each c In Entidad.lstEntidadCuenta.ToList
            c.entidad_id = Entidad.id
            c.InsertUpdate(getConn, gettrn)
            If c.EstadoFila = "D" Then Entidad.lstEntidadCuenta.Remove(c) Else c.EstadoFila = ""
        Next
    End Sub

    ''' <summary>Writes the categories of Proveedor as their EstadoFila says ("N" link, "D" unlink), within gettrn.</summary>
    Public Sub GuardarCategoriasProveedor()
        For Each c In Proveedor.lst_ProveedorProveedorCategoria.ToList
            c.proveedor_id = Proveedor.id
            If c.EstadoFila = "N" Then c.Insert(getConn, gettrn)
            If c.EstadoFila = "D" Then
                c.Delete(getConn, gettrn)
                Proveedor.lst_ProveedorProveedorCategoria.Remove(c)
            End If
            c.EstadoFila = ""
        Next
    End Sub

    ''' <summary>Writes the characteristics of Entidad as their EstadoFila says ("N" add, "D" remove), within gettrn.</summary>
    Public Sub UpdateEntidadCaracteristica()
        For Each c In Entidad.lstEntidadCaracteristica.ToList
            c.entidad_id = Entidad.id
            If c.EstadoFila = "N" Then c.Insert(getConn, gettrn)
            If c.EstadoFila = "D" Then
                c.Delete(getConn, gettrn)
                Entidad.lstEntidadCaracteristica.Remove(c)
            End If
            c.EstadoFila = ""
        Next
    End Sub
End Class
