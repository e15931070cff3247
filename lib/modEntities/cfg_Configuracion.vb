''' <summary>The program's settings, read from table parametro.</summary>
Public Class cfg_Configuracion
    ''' <summary>Whether suppliers and clients keep branches (cliente_sucursal).</summary>
    Public Shared ReadOnly Property Param_USA_CLIENTE_SUCURSAL As Boolean
        Get
            Return parametro.GetValor("USA CLIENTE SUCURSAL", "0", "Usa sucursales de clientes y proveedores", ClsEnumerados.Acceso.Publico, "SISTEMA") = "1"
        End Get
    End Property
End Class
