''' <summary>The configuration of the installation, read from the parametro rows each time it is asked.</summary>
Public Class cfg_Configuracion
    ''' <summary>The installations whose screens behave their own way.</summary>
    Public Enum cfg_proyecto
        GENERICO
        SYDETEC
    End Enum

    Private Shared Function Activo(nombre As String, descripcion As String) As Boolean
        Return parametro.GetValor(nombre, "0", descripcion) = "1"
    End Function

    Public Shared ReadOnly Property Param_USA_LEGAJO_CLIENTE As Boolean
        Get
            Return Activo("USA LEGAJO CLIENTE", "Si los clientes llevan número de legajo")
        End Get
    End Property

    Public Shared ReadOnly Property Param_USA_CLIENTE_SIMPLIFICADO As Boolean
        Get
            Return Activo("USA CLIENTE SIMPLIFICADO", "Si los clientes se modifican en la ficha simplificada")
        End Get
    End Property

    Public Shared ReadOnly Property Param_USA_TIENDA_NUBE As Boolean
        Get
            Return Activo("USA TIENDA NUBE", "Si los clientes pueden registrarse en la tienda web (Tienda Nube)")
        End Get
    End Property

    ''' <summary>Whether suppliers and clients keep branches (cliente_sucursal).</summary>
    Public Shared ReadOnly Property Param_USA_CLIENTE_SUCURSAL As Boolean
        Get
            Return parametro.GetValor("USA CLIENTE SUCURSAL", "0", "Usa sucursales de clientes y proveedores", ClsEnumerados.Acceso.Publico, "SISTEMA") = "1"
        End Get
    End Property

    ''' <summary>The installation this is (parametro PROYECTO); GENERICO when it names none known.</summary>
    Public ReadOnly Property proyecto As cfg_proyecto
        Get
            Dim p As cfg_proyecto
            If [Enum].TryParse(parametro.GetValor("PROYECTO", "GENERICO", "La instalación: GENERICO o SYDETEC"), True, p) Then Return p
            Return cfg_proyecto.GENERICO
        End Get
    End Property
End Class
