' Lets the user tick categories in a tree for one supplier, editing that supplier's category link
' list in memory through row-state flags; nothing here persists the changes. A constructor sets
' Cls.Proveedor, Load shows the name and builds the tree through Cls, and each check change
' updates lst_ProveedorProveedorCategoria.
Imports modEntities
Imports modEstilos
Public Class FrmProveedorAddCategoria
    Dim Cls As New ClsEntidades
    Dim provprovcat As New proveedor_proveedor_categoria
    Sub New(ByRef Prov As proveedor)
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Cls.Proveedor = Prov
    End Sub
    ''' <summary>
    ''' Shares the caller's ClsEntidades, so tree building and link edits act on that object rather
    ''' than a new one.
    ''' </summary>
    Sub New(ByRef clsp As ClsEntidades)
        MyBase.New()
        InitializeComponent()
        Cls = clsp
    End Sub

    Sub New(ByRef clsp As ClsProveedor)
        MyBase.New()
        InitializeComponent()
        Cls.Proveedor = clsp.Proveedor
    End Sub

    Private Sub FrmProveedorAddCategoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClsEstilo.AplicarEstilo(Me, ClsVariablesSesion.Instancia)
        lblRazonSocial.Text = Cls.Proveedor.razon_social
        InicializarArbol()
    End Sub
    Public Sub InicializarArbol()
        trvCategoriaProveedor.Nodes.Clear()
        Cls.ArmarArbolProveedorCategorias(trvCategoriaProveedor)
    End Sub
    Private Sub trvCategoriaProveedor_AfterCheck(ByVal sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles trvCategoriaProveedor.AfterCheck
        ' Finds the link for the toggled node by its Tag's id; Tag must be a proveedor_categoria
        ' or the late-bound .id fails.
        provprovcat = Cls.Proveedor.lst_ProveedorProveedorCategoria.Find(Function(x) x.proveedor_categoria_id = e.Node.Tag.id)

        If e.Node.Checked Then
            ' No link yet, so one is created from the node's category and flagged "N".
            If provprovcat Is Nothing Then
                provprovcat = New proveedor_proveedor_categoria
                DirectCast(provprovcat, proveedor_categoria).categoria = DirectCast(e.Node.Tag, proveedor_categoria).categoria
                DirectCast(provprovcat, proveedor_categoria).id = DirectCast(e.Node.Tag, proveedor_categoria).id
                DirectCast(provprovcat, proveedor_categoria).padre_id = DirectCast(e.Node.Tag, proveedor_categoria).padre_id
                provprovcat.Proveedor_categoria = e.Node.Tag
                With provprovcat
                    .proveedor_id = Cls.Proveedor.id
                    .proveedor_categoria_id = CInt(e.Node.Tag.id)
                    .EstadoFila = "N"c
                End With
                Cls.Proveedor.lst_ProveedorProveedorCategoria.Add(provprovcat)
            Else
                ' Re-ticking a link flagged "D" clears the flag, restoring it.
                If provprovcat.EstadoFila = "D" Then
                    provprovcat.EstadoFila = Nothing
                End If
            End If
        Else
            If Not provprovcat Is Nothing Then
                ' A link added this session is dropped outright, so ticking then unticking leaves
                ' the list unchanged; an existing link is only flagged "D".
                If provprovcat.EstadoFila = "N" Then
                    provprovcat.EstadoFila = Nothing
                    Cls.Proveedor.lst_ProveedorProveedorCategoria.Remove(provprovcat)
                Else
                    provprovcat.EstadoFila = "D"c
                End If
            End If
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ' Returns OK whether or not anything changed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
