Imports System.Reflection

''' <summary>
''' Each test builds categories with names from Unico, so lookups by name with Single or
''' SingleOrDefault find only this test's rows.
''' </summary>
Public Class FrmClienteCategoriaTests
    Inherits ClientesPrueba

    ''' <summary>Clicks the tree's node with that text.</summary>
    Private Shared Sub Elegir(f As FrmClienteCategoria, texto As String)
        ' Searches nodes at every depth. Single throws when no node, or more than one, has that
        ' text.
        Dim nodo = Nodos(f.TrVClienteCategoria.Nodes).Single(Function(n) n.Text = texto)
        ' OnNodeMouseClick is Protected in TreeView, so reflection raises NodeMouseClick as a left
        ' single click would, which reaches the form's handler.
        GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(f.TrVClienteCategoria, {New TreeNodeMouseClickEventArgs(nodo, MouseButtons.Left, 1, 0, 0)})
    End Sub

    Private Shared Function Nodos(col As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' Flattens the tree in pre-order: a root A with child B, and B with child C, yields A, B,
        ' C.
        Return col.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(Nodos(n.Nodes)))
    End Function

    Private Shared Function Categoria(nombre As String) As cliente_categoria
        ' Returns Nothing when no category has that name, which the tests use to show whether a
        ' save or delete happened.
        Return cliente_categoria.FillList(Conn).SingleOrDefault(Function(c) c.categoria = nombre)
    End Function

    Private Shared Sub Guardar(f As FrmClienteCategoria, nombre As String)
        f.txtCategoria.Text = nombre
        f.btnGuardar.PerformClick()
    End Sub

    <Fact>
    Public Sub AgregaCategoriaYSubcategoriaYLaModifica()
        Dim nombre = Unico("Cat")
        Using f As New FrmClienteCategoria(ClsVariablesSesion.Instancia)
            f.Show()
            f.btnNueva.PerformClick()
            ' An empty fee must block the save. Responder(OK) is set before the click to answer
            ' the message box, and Categoria still finds nothing afterwards.
            f.txtImporteCuota.Text = ""
            Dialogos.Responder(DialogResult.OK)
            Guardar(f, nombre)
            Assert.Null(Categoria(nombre))
            f.txtImporteCuota.Text = "0"
            Guardar(f, nombre)
            Dim padre = Categoria(nombre)
            ' A top-level category is stored with padre_id 0.
            Assert.Equal(0, padre.padre_id)

            Elegir(f, nombre)
            f.btnAgregarHijo.PerformClick()
            Guardar(f, nombre & "H")
            Assert.Equal(padre.id, Categoria(nombre & "H").padre_id)

            Elegir(f, nombre)
            f.btnModificar.PerformClick()
            f.txtDescripcion.Text = "Descripción nueva"
            f.btnGuardar.PerformClick()
            Assert.Equal("Descripción nueva", Categoria(nombre).descripcion)
            ' The full name joins parent and child: for a parent P with child PH it reads "P -
            ' PH".
            Assert.Equal(nombre & " - " & nombre & "H", ClsEnumerados.Instancia.lstClienteCategoria.Single(Function(c) c.categoria = nombre & "H").vNombreCompleto)
        End Using
    End Sub

    <Fact>
    Public Sub NoEliminaUnaCategoriaConSubcategoriasOConClientes()
        Dim nombre = Unico("Cat")
        ' Rows are inserted straight into the tables, and Ejecutar's result is used as the new
        ' row's id.
        Dim padreId = CInt(Ejecutar("INSERT INTO cliente_categoria (categoria) VALUES (@p0)", nombre))
        Dim hijaId = CInt(Ejecutar("INSERT INTO cliente_categoria (categoria, padre_id) VALUES (@p0, @p1)", nombre & "H", padreId))
        Dim conCliente = CInt(Ejecutar("INSERT INTO cliente_categoria (categoria) VALUES (@p0)", nombre & "C"))
        Ejecutar("INSERT INTO cliente_cliente_cat (cliente_id, cliente_categoria_id) VALUES (5448, @p0)", conCliente)
        ' Set to Nothing so the category list in use is not one read before these inserts.
        ClsEnumerados.Instancia.lstClienteCategoria = Nothing
        Using f As New FrmClienteCategoria(ClsVariablesSesion.Instancia)
            f.Show()
            Elegir(f, nombre)
            ' OK answers the refusal for a category with a subcategory. The next answer covers one
            ' linked to a client, and both categories still exist afterwards.
            Dialogos.Responder(DialogResult.OK)
            f.btnEliminar.PerformClick()
            Elegir(f, nombre & "C")
            Dialogos.Responder(DialogResult.OK)
            f.btnEliminar.PerformClick()
            Assert.NotNull(Categoria(nombre))
            Assert.NotNull(Categoria(nombre & "C"))

            Elegir(f, nombre & "H")
            ' Yes confirms deleting the leaf category, which has no clients.
            Dialogos.Responder(DialogResult.Yes)
            f.btnEliminar.PerformClick()
            Assert.Null(Categoria(nombre & "H"))
        End Using
    End Sub
End Class
