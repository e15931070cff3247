''' <summary>
''' Provisional: the client card under the name FrmAsociado, which DlgCliente and DlgClienteOld open for
''' Nuevo and Modificar, until the FrmAsociado files come into the build; then this file goes.
''' </summary>
Public Class FrmAsociado
    Inherits FrmCliente

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(cli As cliente)
        MyBase.New()
        Cls.Cliente = cli
    End Sub

    Public Sub New(cli As cliente, varSes As ClsVariablesSesion)
        MyBase.New(cli, varSes)
    End Sub
End Class
