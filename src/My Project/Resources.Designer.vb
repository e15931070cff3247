Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("modEntidad.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property actualizar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("actualizar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property borrar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("borrar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property buscar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("buscar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cross() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cross", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property deshacer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("deshacer", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disk() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("disk", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property down() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("down", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eye() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eye", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property historial() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("historial", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image_add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kuser1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kuser1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lock", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock_open() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lock_open", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property modif() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("modif", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_copy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_copy", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_edit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property predeterminado() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("predeterminado", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property salutacion() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("salutacion", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tilde() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tilde", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tilde_verde() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tilde_verde", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property up() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("up", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usuario() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("usuario", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vacio() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("vacio", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("info", resourceCulture), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property ERROR_GUARDAR() As String
            Get
                Return ResourceManager.GetString("ERROR_GUARDAR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EXITO_GUARDAR() As String
            Get
                Return ResourceManager.GetString("EXITO_GUARDAR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property persona() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("persona", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tilde_negra() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tilde_negra", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
