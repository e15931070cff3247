' Finds duplicate client records, picks one record from a replacement set to keep, and merges the
' others into it. BuscarClientesDuplicados fills lstCliente, while lstClientesReemplazo is filled
' from outside the class. IdentificarPreferido chooses ClientePreferido from that list, and
' CheckBaja throws if a merge must not go ahead. PersistirReemplazos then saves the kept record,
' moves related rows from each replaced client to it, and marks those clients as removed. Every
' write passes getConn and gettrn.
Imports MySql.Data.MySqlClient
Imports modEntities


Public Class ClsClientesDuplicados
    Inherits ClsMain


#Region "Atributos"
    Private _Cliente As cliente_duplicado
    Private _ClientePreferido As cliente_duplicado

    Private _lstCliente As List(Of cliente_duplicado)
    Private _lstClientesReemplazo As List(Of cliente_duplicado)
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' The getter never returns Nothing: it creates an empty record on first read. Assigning
    ''' Nothing makes the next read create a fresh one.
    ''' </summary>
    Public Property Cliente() As cliente_duplicado
        Get
            If _Cliente Is Nothing Then _Cliente = New cliente_duplicado
            Return _Cliente
        End Get
        Set(value As cliente_duplicado)
            _Cliente = value
        End Set
    End Property

    Public Property ClientePreferido() As cliente_duplicado
        Get
            If _ClientePreferido Is Nothing Then _ClientePreferido = New cliente_duplicado
            Return _ClientePreferido
        End Get
        Set(value As cliente_duplicado)
            _ClientePreferido = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other properties, this lazily creates an empty list, so callers can add to it or
    ''' count it without a null check.
    ''' </summary>
    Public Property lstClientesReemplazo() As List(Of cliente_duplicado)
        Get
            If _lstClientesReemplazo Is Nothing Then _lstClientesReemplazo = New List(Of cliente_duplicado)
            Return _lstClientesReemplazo
        End Get
        Set(value As List(Of cliente_duplicado))
            _lstClientesReemplazo = value
        End Set
    End Property

    Public Property lstCliente() As List(Of cliente_duplicado)
        Get
            If _lstCliente Is Nothing Then _lstCliente = New List(Of cliente_duplicado)
            Return _lstCliente
        End Get
        Set(value As List(Of cliente_duplicado))
            _lstCliente = value
        End Set
    End Property
#End Region


    ''' <summary>
    ''' The whole lstCliente list is replaced, not appended to. The buscarPor and omitirCamposVacios
    ''' arguments are passed unchanged to FillListDuplicados.
    ''' </summary>
    Public Sub BuscarClientesDuplicados(Optional buscarPor As String = "NOMBRE", Optional omitirCamposVacios As Boolean = False)
        lstCliente = cliente_duplicado.FillListDuplicados(ClsVariablesSesion.Instancia.getConn, buscarPor, omitirCamposVacios)
    End Sub
    Public Sub IdentificarPreferido()
        If lstClientesReemplazo.Count > 0 Then
            ' When the parameter is true, the client with the most communications wins, and
            ' fecha_actualizacion only breaks ties. For example, if A has 3 communications and B
            ' has 5, B is kept even if A was updated later.
            If CBool(parametro.GetValor("USA COMUNICACIONES", 0, "Si el sistema utiliza o no comunicaciones en los procesos.")) Then
                ClientePreferido = (From cli In lstClientesReemplazo Order By cli.v_cant_comunicaciones Descending, cli.fecha_actualizacion Descending).First
            Else
                ClientePreferido = (From cli In lstClientesReemplazo Order By cli.fecha_actualizacion Descending).First
            End If
            ' The flag is set on the object inside lstClientesReemplazo itself, so the list shows
            ' which entry was chosen.
            ClientePreferido.v_dupl_preferido = True
        Else
            ' With an empty list the field is cleared, but the next read of ClientePreferido gets
            ' a new empty record from the getter.
            ClientePreferido = Nothing
        End If
    End Sub

    Public Sub PersistirReemplazos()
        ' The kept record is saved first. Each phone and mail gets entidad_id set to its id before
        ' saving, so all of them end up under the kept client. Relations are saved without
        ' reassignment.
        With ClientePreferido
            .Update(getConn, gettrn)
            For Each tel In .lst_Telefono
                tel.entidad_id = .id
                tel.InsertUpdate(getConn, gettrn)
            Next
            For Each m In .lstMail
                m.entidad_id = .id
                m.InsertUpdate(getConn, gettrn)
            Next
            For Each cr In .lst_Relacion
                cr.InsertUpdate(getConn, gettrn)
            Next
        End With

        ' Only clients flagged for replacement are merged, and the preferred one is excluded even
        ' if it is flagged. This is the same filter CheckBaja uses.
        For Each x As cliente_duplicado In (From cli As cliente_duplicado In lstClientesReemplazo Where CBool(cli.v_dupl_reemplazar) And cli.id <> ClientePreferido.id).ToList
            'Reemplazo de datos
            ClientePreferido.Traspasar("FACTURAS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("ORDENES", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("RECIBOS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("SALUTACION_LINEAS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("COMUNICACIONES", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("COMUNICACION_LINEAS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("LIBROS_DIARIOS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("REMITOS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("SUCURSALES", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("TAREAS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("VEHICULOS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("PRESUPUESTOS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("TRAMITES", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("CATEGORIAS_DE_CLIENTE", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("PROMOCION_LINEAS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("CLIENTE_HOBBIES", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("DATOS_CREDITICIOS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("MOTIVACIONES", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("PUNTOS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("AUDITORIAS", x.id, getConn, gettrn)
            ClientePreferido.Traspasar("FUENTES", x.id, getConn, gettrn)

            ' After its rows are moved, the replaced client is soft-deleted. Its baja flag is set,
            ' and all three dates get the same FechaHora before one Update.
            x.baja = True
            x.fecha_actualizacion = FechaHora
            x.baja_cliente = FechaHora
            x.Entidad.fecha_baja = FechaHora
            x.Update(getConn, gettrn)
        Next
        End Sub
    Public Sub CheckBaja()
        ' Throws if any client to be replaced has a supplier whose baja is exactly 1900-01-01, or
        ' a user with id above 0 that is active. Or is not short-circuit, so both tests run for
        ' each client.
        If (From x In lstClientesReemplazo Where CBool(x.v_dupl_reemplazar) And x.id <> ClientePreferido.id).ToList.Any(Function(x) _
                                                                                                    x.Entidad.lst_Proveedor.Any(Function(y) _
                                                                                                                                    y.baja = CDate("1900-01-01 00:00:00")) _
                                                                                                    Or
                                                                                                    (x.Entidad.Usuario.id > 0 AndAlso CBool(x.Entidad.Usuario.activo) = True)) Then
            Throw New Exception("No se puede dar de baja un cliente que tiene asociado un Proveedor o un Usuario Activo" & vbCrLf &
                                "Por favor primero de de baja estos datos.")
        ElseIf ClientePreferido.id = 0 Then
            ' This check runs only after the supplier and user test passes, so a blocked merge
            ' reports that error even when no preferred client is chosen.
            Throw New Exception("Debe seleccionar el Cliente Preferido")
        End If
    End Sub
End Class
