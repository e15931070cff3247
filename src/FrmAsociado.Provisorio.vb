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

    Public Sub New(cli As cliente, VariableSesion As ClsVariablesSesion)
        Me.New(cli)
        ClsVariablesSesion.Instancia = VariableSesion
    End Sub

    Public Sub New(cli As cliente, soloLectura As Boolean)
        Me.New(cli)
        If soloLectura Then AddHandler Shown, Sub() modEstilos.ClsEstilo.HacerSoloLectura(Me)
    End Sub
End Class
