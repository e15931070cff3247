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

    ''' <summary>What the clients are called (Cliente, Asociado, Socio, ...).</summary>
    Public Shared ReadOnly Property Param_NOMBRE_CARACTER As String
        Get
            Return parametro.GetValor("NOMBRE_CARACTER", "Asociado", "Nombre con el cual identificamos al cliente, por lo general 'cliente'", ClsEnumerados.Acceso.Sistema, "SISTEMA")
        End Get
    End Property

    ''' <summary>The optional tabs of the client card: DATOSCOMPLE, RELACIONES, NUTRICIONALES, FIDELIZACION.</summary>
    Public Shared ReadOnly Property Param_TABS_CLIENTE As String
        Get
            Return parametro.GetValor("TABS_CLIENTE", "DATOSCOMPLE,RELACIONES", "Especifica que tabs va a mostrar,pueden ser: DATOSCOMPLE,RELACIONES,NUTRICIONALES,FIDELIZACION")
        End Get
    End Property

    Public Shared ReadOnly Property Param_ES_AGENTE_DE_PERCEPCION As Boolean
        Get
            Return Activo("ES AGENTE DE PERCEPCION", "Si la empresa es agente de percepción de Ingresos Brutos")
        End Get
    End Property

    Public Shared ReadOnly Property Param_MOSTRAR_CATEGORIA_CLIENTE As Boolean
        Get
            Return Activo("MOSTRAR CATEGORIA CLIENTE", "Si la ficha del cliente muestra su categoría y su cuota")
        End Get
    End Property

    ''' <summary>The format of the legajo: one P per digit of a prefix, S per digit of the branch number, N per digit of the number.</summary>
    Public Shared ReadOnly Property Param_FORMATO_LEGAJO_CLIENTE As String
        Get
            Return parametro.GetValor("FORMATO LEGAJO CLIENTE", "NNNNNN", "Formato del legajo del cliente: P dígito de prefijo, S dígito del número de sucursal, N dígito del número")
        End Get
    End Property

    Public Shared ReadOnly Property Param_RETORNA_ULTIMO_LEGAJO_CLIENTE As Boolean
        Get
            Return Activo("RETORNA ULTIMO LEGAJO CLIENTE", "Si a un cliente nuevo se le da el legajo siguiente al último")
        End Get
    End Property
End Class
