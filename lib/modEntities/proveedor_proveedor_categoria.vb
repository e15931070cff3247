''' <summary>A category of a supplier (table proveedor_proveedor_categoria), read with the category's own fields.</summary>
Public Class proveedor_proveedor_categoria
    Inherits proveedor_categoria

    ''' <summary>
    ''' FillListByProveedor fills this, and the inherited id and categoria, from the joined category
    ''' row, so proveedor_categoria_id and id hold the same value there.
    ''' </summary>
    Public Property proveedor_id As Integer
    Public Property proveedor_categoria_id As Integer

    Private _Proveedor_categoria As proveedor_categoria
    Public Property Proveedor_categoria As proveedor_categoria
        Get
            ' The found category is cached, but a miss leaves the field Nothing, so the lookup
            ' runs again on each read; setting this property does not change
            ' proveedor_categoria_id.
            If _Proveedor_categoria Is Nothing Then _Proveedor_categoria = ClsEnumerados.Instancia.Proveedor_Categorias.Find(Function(c) c.id = proveedor_categoria_id)
            Return _Proveedor_categoria
        End Get
        Set(value As proveedor_categoria)
            _Proveedor_categoria = value
        End Set
    End Property

    ''' <summary>The category with its parents, from the root: "Insumos / Papelería".</summary>
    Public ReadOnly Property CategoriaArbol As String
        Get
            Dim nombres As New List(Of String)
            Dim c = ClsEnumerados.Instancia.Proveedor_Categorias.Find(Function(x) x.id = proveedor_categoria_id)
            ' The cap of 20 names ends the walk if padre_id links form a cycle; a deeper chain
            ' loses its topmost levels.
            Do While c IsNot Nothing AndAlso nombres.Count < 20
                ' Inserting at 0 puts the root first: for Papelería (padre_id 3) under Insumos
                ' (padre_id 0), the list goes from [Papelería] to [Insumos, Papelería], joined as
                ' "Insumos / Papelería".
                nombres.Insert(0, c.categoria)
                Dim padre = c.padre_id
                c = If(padre = 0, Nothing, ClsEnumerados.Instancia.Proveedor_Categorias.Find(Function(x) x.id = padre))
            Loop
            ' An id missing from the cached list yields no names, so the categoria read from the
            ' join is shown instead.
            Return If(nombres.Count = 0, categoria, String.Join(" / ", nombres))
        End Get
    End Property

    Public Shared Function FillListByProveedor(proveedorId As Integer, conn As MySqlConnection) As List(Of proveedor_proveedor_categoria)
        Return Lista(Of proveedor_proveedor_categoria)(conn, "SELECT c.*, pc.proveedor_id, pc.proveedor_categoria_id FROM proveedor_proveedor_categoria pc" &
                                                              " JOIN proveedor_categoria c ON c.id=pc.proveedor_categoria_id WHERE pc.proveedor_id=@p0 ORDER BY c.categoria", proveedorId)
    End Function

    ''' <summary>
    ''' Overloads hides the inherited Insert, which writes a category row and returns its id, with
    ''' one that writes only the link's two columns.
    ''' </summary>
    Public Overloads Sub Insert(conn As MySqlConnection, trn As MySqlTransaction)
        Insertar(conn, trn, "proveedor_proveedor_categoria", Me, "proveedor_id,proveedor_categoria_id")
    End Sub

    ''' <summary>
    ''' Removes only the link; the inherited Delete would also remove the category itself and every
    ''' supplier's link to it.
    ''' </summary>
    Public Overloads Sub Delete(conn As MySqlConnection, trn As MySqlTransaction)
        Ejecutar(conn, trn, "DELETE FROM proveedor_proveedor_categoria WHERE proveedor_id=@p0 AND proveedor_categoria_id=@p1", proveedor_id, proveedor_categoria_id)
    End Sub

    Public Shared Sub DeleteByProveedor(proveedorId As Integer, conn As MySqlConnection, trn As MySqlTransaction)
        ' Removes all the supplier's links in one statement and leaves the categories themselves.
        Ejecutar(conn, trn, "DELETE FROM proveedor_proveedor_categoria WHERE proveedor_id=@p0", proveedorId)
    End Sub
End Class
