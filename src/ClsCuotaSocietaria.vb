' Loads clients by category and fee amount, and writes a new fee amount to chosen clients, a
' category, or both, logging old and new values for each one changed. Both list properties create
' an empty list whenever the stored one is Nothing, so reads never return Nothing. Every update
' and log insert uses the connection and transaction from getConn and gettrn.
Imports modEntities

Public Class ClsCuotaSocietaria
    Inherits ClsMain

    Private _lstCliente As List(Of cliente)
    Public Property lstCliente() As List(Of cliente)
        Get
            If _lstCliente Is Nothing Then _lstCliente = New List(Of cliente)
            Return _lstCliente
        End Get
        Set(ByVal value As List(Of cliente))
            _lstCliente = value
        End Set
    End Property

    Private _lstClienteSel As List(Of cliente)
    Public Property lstClienteSel() As List(Of cliente)
        Get
            If _lstClienteSel Is Nothing Then _lstClienteSel = New List(Of cliente)
            Return _lstClienteSel
        End Get
        Set(ByVal value As List(Of cliente))
            _lstClienteSel = value
        End Set
    End Property

    Public Sub CargarClientes(ByVal categoria As cliente_categoria, ByVal importeCuota? As Decimal)
        ' categoria must not be Nothing, since its id is read; the nullable importeCuota is passed
        ' through unchanged.
        Me.lstCliente = cliente.FillListByCategoriaCuota(Me.getConn(), categoria.id, importeCuota, False, True)
    End Sub

    ''' <summary>
    ''' Either optional argument may be Nothing, and that part is skipped; passing neither changes
    ''' nothing.
    ''' </summary>
    Public Sub PersistirCuota(ByVal nuevoImporte As Decimal, Optional ByVal lstCli As List(Of cliente) = Nothing, Optional ByVal categoria As cliente_categoria = Nothing)
        'clientes
        If Not lstCli Is Nothing Then
            For Each cli As cliente In lstCli
                ' The old amount is read before setAdicional overwrites it, so the log can show
                ' the previous value.
                Dim importeOriginalCuota As Decimal = cli.vImporteCuota
                cli.setAdicional(cliente.vNombreAdicCuota, nuevoImporte)
                cli.Update(Me.getConn, Me.gettrn)

                'registros
                Dim texto As String = parametro.GetValor("NOMBRE_CARACTER", "Asociado", "", ClsEnumerados.Acceso.Pertenece, "SISTEMA")
                texto &= " " & cli.ApeyNom
                ' {0:c} formats with the current culture's currency format, so 1500 could appear
                ' as $1,500.00.
                Dim detalleLog As String = texto & ". Valor anterior de cuota: " & String.Format("{0:c}", importeOriginalCuota) & ". Nuevo importe: " & String.Format("{0:c}", nuevoImporte) & "."
                Dim lg As New log("ACTUALIZACION IMPORTE CUOTA", "cliente", detalleLog)
                ' The id ties the log entry to the client row it describes.
                lg.setAdicional("id", cli.id)
                lg.Insert(Me.getConn, Me.gettrn)
            Next
        End If

        'categoría
        If Not categoria Is Nothing Then
            ' Captured before the overwrite, as in the client loop.
            Dim importeOriginalCuota As Decimal = categoria.vImporteCuota
            categoria.setAdicional(cliente_categoria.vNombreAdicCuota, nuevoImporte)
            categoria.Update(Me.getConn, Me.gettrn)

            Dim detalleLog As String = "Categoría: " & categoria.categoria & ". Valor anterior de cuota: " & String.Format("{0:c}", importeOriginalCuota) & ". Nuevo importe: " & String.Format("{0:c}", nuevoImporte) & "."
            Dim lg As New log("ACTUALIZACION IMPORTE CUOTA", "cliente_categoria", detalleLog)
            lg.setAdicional("id", categoria.id)
            lg.Insert(Me.getConn, Me.gettrn)
        End If
    End Sub
End Class
