''' <summary>The supplier-category screen under the name Form1 opens it by.</summary>
Public Class DlgCategoriaProveedor : Inherits FrmProveedorCategoria : End Class
