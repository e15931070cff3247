''' <summary>
''' A message to send (table salutacion): its subject, text and the sender's mail; as a campaign or template, also its
''' period, its recipients (salutacion_linea) and its attachments (foto).
''' </summary>
Public Class salutacion
    Public Property asunto As String = ""
    Public Property mensaje As String = ""
    Public Property mail_id As Integer
    Private _Mail As mail
    ''' <summary>The sender's mail (mail_id), read on first use.</summary>
    Public Property Mail As mail
        Get
            ' Reloads when nothing is cached or mail_id has changed since the last read, so
            ' assigning mail_id directly takes effect on the next read.
            If _Mail Is Nothing OrElse _Mail.id <> mail_id Then
                _Mail = New mail
                Llenar(_Mail, ClsVariablesSesion.Instancia.getConn, "SELECT * FROM mail WHERE id=@p0", mail_id)
            End If
            Return _Mail
        End Get
        Set(value As mail)
            _Mail = value
            ' Assigning Nothing empties the cache but keeps mail_id, so the next read loads the
            ' sender again from mail_id.
            If value IsNot Nothing Then mail_id = value.id
        End Set
    End Property

    ''' <summary>
    ''' 1/1/1900 marks a date not set; vConfirmado, vAnulado and FillListPlantillasActivas test
    ''' against it.
    ''' </summary>
    Private Shared ReadOnly SinFecha As New Date(1900, 1, 1)
    ''' <summary>
    ''' The columns that Insertar and Actualizar write; id, EstadoFila and the computed v properties
    ''' are not among them.
    ''' </summary>
    Private Const Columnas As String = "empresa_id,sucursal_id,salutacion_categoria_id,nombre,observaciones,fecha_desde,fecha_hasta,mail_id,asunto,mensaje,usuario_id,fechahora,fechahora_confirmacion,fechahora_anulacion,adicionales"

    Public Property EstadoFila As String = "N"
    Public Property id As Integer
    Public Property empresa_id As Integer
    Public Property sucursal_id As Integer
    Public Property salutacion_categoria_id As Integer
    Public Property nombre As String = ""
    Public Property observaciones As String = ""
    Public Property fecha_desde As Date = SinFecha
    Public Property fecha_hasta As Date = SinFecha
    Public Property usuario_id As Integer
    Public Property fechahora As Date = SinFecha
    Public Property fechahora_confirmacion As Date = SinFecha
    Public Property fechahora_anulacion As Date = SinFecha
    ''' <summary>The extra attributes as JSON: formato, ENVIO, FECHA_FIJA_ENVIO, HORA_ENVIO, ORDEN, SIN_ADJUNTO_AUTOMATICO, CONDICIONES.</summary>
    Public Property adicionales As String = "{}"

    Public Function getAdicional(clave As String) As String
        Return AdicionalTexto(adicionales, clave)
    End Function

    Public Sub setAdicional(clave As String, valor As Object)
        adicionales = EscribirAdicional(adicionales, clave, valor)
    End Sub

    ''' <summary>How the send date is set: FIJA (vFechaFijaEnvioAdic), or each recipient's CUMPLEANIOS, ANIVERSARIO, PROFESION, OCUPACION.</summary>
    Public Property vEnvioAdic As String
        Get
            Return getAdicional("ENVIO")
        End Get
        Set(value As String)
            setAdicional("ENVIO", value)
        End Set
    End Property

    Public Property vFechaFijaEnvioAdic As Date
        Get
            Dim v = getAdicional("FECHA_FIJA_ENVIO")
            ' An absent FECHA_FIJA_ENVIO gives SinFecha instead of a failed conversion of "".
            Return If(v = "", SinFecha, CDate(v))
        End Get
        Set(value As Date)
            setAdicional("FECHA_FIJA_ENVIO", value)
        End Set
    End Property

    Public Property vHoraEnvioAdic As Integer
        Get
            ' Val gives 0 for an absent or non-numeric value, e.g. "" gives 0 and "8" gives 8.
            Return Val(getAdicional("HORA_ENVIO"))
        End Get
        Set(value As Integer)
            setAdicional("HORA_ENVIO", value)
        End Set
    End Property

    ''' <summary>The place of a template among the active ones.</summary>
    Public Property vOrdenAdic As Integer
        Get
            Return Val(getAdicional("ORDEN"))
        End Get
        Set(value As Integer)
            setAdicional("ORDEN", value)
        End Set
    End Property

    ''' <summary>Not 0: the mails go without the category's automatic attachments.</summary>
    Public Property vEnviarSinAdjuntoAutomatico As Integer
        Get
            Return Val(getAdicional("SIN_ADJUNTO_AUTOMATICO"))
        End Get
        Set(value As Integer)
            setAdicional("SIN_ADJUNTO_AUTOMATICO", value)
        End Set
    End Property

    Private _lstCondiciones As List(Of String)
    ''' <summary>The keys of the category's conditions that the campaign requires; written to adicionales when saved.</summary>
    Public ReadOnly Property vLstCondiciones As List(Of String)
        Get
            If _lstCondiciones Is Nothing Then
                Dim v = LeerAdicional(adicionales, "CONDICIONES")
                ' Anything but a JSON array under CONDICIONES, including a missing key, gives an
                ' empty list. Edits to the list stay only in memory until InsertUpdate writes it
                ' back, and Refresh discards them.
                _lstCondiciones = If(v Is Nothing OrElse v.Type <> Newtonsoft.Json.Linq.JTokenType.Array, New List(Of String), v.ToObject(Of List(Of String)))
            End If
            Return _lstCondiciones
        End Get
    End Property

    ''' <summary>All the conditions of the category: key and text.</summary>
    Public Function vLstCondicionesValorTodas(categoria As salutacion_categoria) As List(Of modFunciones.FuncUtiles.datoCadena)
        Dim lista As New List(Of modFunciones.FuncUtiles.datoCadena)
        If categoria Is Nothing Then Return lista
        ' Each entry splits at its first "=" only, so the text may contain "=": "VIP=Clientes
        ' VIP|MAY" gives ("VIP", "Clientes VIP") and ("MAY", ""), and empty entries from "||" are
        ' dropped.
        For Each c In categoria.vCondicionesAdic.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim partes = c.Split({"="c}, 2)
            lista.Add(New modFunciones.FuncUtiles.datoCadena(partes(0).Trim, If(partes.Length > 1, partes(1).Trim, "")))
        Next
        Return lista
    End Function

    Public ReadOnly Property vCondicionesStr As String
        Get
            Return String.Join(", ", vLstCondiciones)
        End Get
    End Property

    ''' <summary>Whether mails go only to the recipients' addresses allowed for the campaign's category.</summary>
    Public Shared ReadOnly Property vControlarPermisos As Boolean
        Get
            Return parametro.GetValor("SALUTACION_CONTROLAR_PERMISOS", "0", "Enviar las salutaciones sólo a los mails con permiso para su categoría") = "1"
        End Get
    End Property

    Public ReadOnly Property Salutacion_categoria As salutacion_categoria
        Get
            ' An unknown category id gives a blank category, so vEsPlantillaAdic reads False and
            ' vCategoriaCompleta reads "".
            Return If(ClsEnumerados.Instancia.lst_Salutacion_categoria.Find(Function(c) c.id = salutacion_categoria_id), New salutacion_categoria)
        End Get
    End Property

    Public ReadOnly Property vCategoriaCompleta As String
        Get
            Return Salutacion_categoria.vNombreCompleto
        End Get
    End Property

    Private _lstLinea As List(Of salutacion_linea)
    ''' <summary>The recipients, loaded on first read; Nothing reloads them.</summary>
    Public Property lst_SalutacionLinea As List(Of salutacion_linea)
        Get
            If _lstLinea Is Nothing Then
                ' Each loaded line is pointed back at this object, so the lines refer to this
                ' instance and not to another copy of the campaign.
                _lstLinea = salutacion_linea.FillListBySalutacionIds(CStr(id), ClsVariablesSesion.Instancia.getConn)
                _lstLinea.ForEach(Sub(l) l.Salutacion = Me)
            End If
            Return _lstLinea
        End Get
        Set(value As List(Of salutacion_linea))
            _lstLinea = value
        End Set
    End Property

    Private _lstFoto As List(Of foto)
    ''' <summary>The attachments, loaded on first read.</summary>
    Public Property lstFoto As List(Of foto)
        Get
            ' Loaded by the current id, so for an unsaved campaign it reads with id 0.
            If _lstFoto Is Nothing Then _lstFoto = foto.FillListBySalutacion(id, ClsVariablesSesion.Instancia.getConn)
            Return _lstFoto
        End Get
        Set(value As List(Of foto))
            _lstFoto = value
        End Set
    End Property

    Public ReadOnly Property vConfirmado As Boolean
        Get
            ' Confirmation and cancellation are known only by their timestamps being later than
            ' SinFecha.
            Return fechahora_confirmacion > SinFecha
        End Get
    End Property

    Public ReadOnly Property vAnulado As Boolean
        Get
            Return fechahora_anulacion > SinFecha
        End Get
    End Property

    Public ReadOnly Property vVencida As Boolean
        Get
            ' Only dates are compared, so a campaign that ends today is not yet overdue, while one
            ' whose fecha_hasta is still SinFecha always is.
            Return fecha_hasta.Date < ClsVariablesSesion.Instancia.FechaHoy
        End Get
    End Property

    Public ReadOnly Property vTieneDestinatarios As Boolean
        Get
            ' Lines marked "D" wait to be deleted and do not count; they stay in the list until
            ' InsertUpdate drops them.
            Return lst_SalutacionLinea.Exists(Function(l) l.EstadoFila <> "D")
        End Get
    End Property

    Public ReadOnly Property vTieneMensaje As Boolean
        Get
            Return asunto <> "" AndAlso mensaje <> "" AndAlso mail_id > 0
        End Get
    End Property

    ''' <summary>Complete and still open: a template needs its message; a campaign also its recipients and a period not yet over.</summary>
    Public ReadOnly Property vSePuedeConfirmar As Boolean
        Get
            If vConfirmado OrElse vAnulado OrElse Not vTieneMensaje Then Return False
            ' A template category needs no recipients or period. A campaign with a message and
            ' recipients but a fecha_hasta of yesterday gives False.
            Return Salutacion_categoria.vEsPlantillaAdic OrElse (vTieneDestinatarios AndAlso Not vVencida)
        End Get
    End Property

    Public ReadOnly Property vCantLineas As Integer
        Get
            Return lst_SalutacionLinea.Where(Function(l) l.EstadoFila <> "D").Count
        End Get
    End Property

    Public ReadOnly Property vCantEnvios As Integer
        Get
            ' Like vCantLineas, this skips lines marked "D", so the two counts can be compared.
            Return lst_SalutacionLinea.Where(Function(l) l.EstadoFila <> "D" AndAlso l.vEnviado).Count
        End Get
    End Property

    ''' <summary>PENDIENTE when no recipient was sent to, TOTAL when all were, PARCIAL otherwise.</summary>
    Public ReadOnly Property vEnviadoStr As String
        Get
            ' With no live lines both counts are 0, so an empty campaign reads PENDIENTE.
            If vCantEnvios = 0 Then Return "PENDIENTE"
            ' E.g. 5 live lines with 2 sent give PARCIAL, and 5 with 5 sent give TOTAL.
            Return If(vCantEnvios = vCantLineas, "TOTAL", "PARCIAL")
        End Get
    End Property

    ''' <summary>When it is sent, e.g. "15/03/2024 8 hs" or "Cumpleanios 8 hs".</summary>
    Public ReadOnly Property vEnvioFecha As String
        Get
            If vEnvioAdic = "" Then Return ""
            ' ProperCase turns "CUMPLEANIOS" into "Cumpleanios", while FIJA shows the fixed date
            ' instead of the word.
            Dim dia = If(vEnvioAdic = "FIJA", vFechaFijaEnvioAdic.ToString("dd/MM/yyyy"), StrConv(vEnvioAdic, VbStrConv.ProperCase))
            Return dia & " " & vHoraEnvioAdic & " hs"
        End Get
    End Property

    Public ReadOnly Property vUsuarioFechahora As String
        Get
            ' The user is matched by entidad_id, because InsertUpdate stores the user's entidad_id
            ' in usuario_id. When no user matches, only the date and time are shown.
            Dim u = ClsEnumerados.Instancia.lst_Usuario.Find(Function(x) x.entidad_id = usuario_id)
            Return fechahora.ToString("g") & If(u Is Nothing, "", " " & u.usuario)
        End Get
    End Property

    Public ReadOnly Property vSucursal As String
        Get
            ' A sucursal_id of 0 means all branches, and an id missing from the list gives "".
            If sucursal_id = 0 Then Return "(Todas)"
            Dim s = ClsEnumerados.Instancia.lst_Sucursal.Find(Function(x) x.id = sucursal_id)
            Return If(s Is Nothing, "", s.nombre)
        End Get
    End Property

    ''' <summary>A copy to edit: its recipients and attachments are copies too.</summary>
    Public Function Clone() As salutacion
        ' MemberwiseClone copies fields shallowly, so the lists would be shared. They are replaced
        ' with clones of each item, and the lines are pointed at the copy. Reading the two
        ' properties here loads them first if needed, and _Mail stays shared.
        Dim c = CType(MemberwiseClone(), salutacion)
        c._lstLinea = lst_SalutacionLinea.Select(Function(l) l.Clone).ToList
        c._lstLinea.ForEach(Sub(l) l.Salutacion = c)
        c._lstFoto = lstFoto.Select(Function(f) f.Clone).ToList
        c._lstCondiciones = New List(Of String)(vLstCondiciones)
        Return c
    End Function

    ''' <summary>Reads the row again; recipients, attachments and sender load anew on next read.</summary>
    Public Sub Refresh()
        ' The caches are dropped after the row is read, so they reload with the refreshed ids and
        ' any unsaved edits to them are lost.
        Llenar(Me, ClsVariablesSesion.Instancia.getConn, "SELECT * FROM salutacion WHERE id=@p0", id)
        _lstLinea = Nothing
        _lstFoto = Nothing
        _lstCondiciones = Nothing
        _Mail = Nothing
    End Sub

    ''' <summary>The campaigns of the company whose period overlaps desde-hasta (any period when Nothing), of those categories (ids separated by commas).</summary>
    Public Shared Function FillListByFiltro(desde As Date?, hasta As Date?, categoriaIds As String, conn As MySqlConnection) As List(Of salutacion)
        ' FIND_IN_SET matches the category id in a list such as "3,7,12". A period overlaps when
        ' it ends on or after desde and starts on or before hasta, e.g. the filter 1/3-31/3
        ' includes a campaign from 15/2 to 5/3. A Nothing bound skips its test.
        Return Lista(Of salutacion)(conn, "SELECT * FROM salutacion WHERE empresa_id=@p0 AND FIND_IN_SET(salutacion_categoria_id, @p1) " &
                                          "AND (@p2 IS NULL OR fecha_hasta >= @p2) AND (@p3 IS NULL OR fecha_desde <= @p3) ORDER BY fecha_desde, id",
                                    ClsVariablesSesion.Instancia.Empresa.id, categoriaIds, desde, hasta)
    End Function

    ''' <summary>The confirmed templates of the company that are not cancelled.</summary>
    Public Shared Function FillListPlantillasActivas(conn As MySqlConnection) As List(Of salutacion)
        ' ES_PLANTILLA lives in the category's JSON, so templates are picked in memory after the
        ' confirmed, uncancelled rows are read.
        Return Lista(Of salutacion)(conn, "SELECT * FROM salutacion WHERE empresa_id=@p0 AND fechahora_confirmacion > @p1 AND fechahora_anulacion <= @p1",
                                    ClsVariablesSesion.Instancia.Empresa.id, SinFecha).
            FindAll(Function(s) s.Salutacion_categoria.vEsPlantillaAdic)
    End Function

    ''' <summary>Writes the row as EstadoFila says, then its recipients and attachments as theirs say.</summary>
    Public Sub InsertUpdate(conn As MySqlConnection, trn As MySqlTransaction)
        ' The conditions go into adicionales before the row is written, so they are saved with it.
        ' If the list was never read, adicionales already holds them unchanged.
        If _lstCondiciones IsNot Nothing Then setAdicional("CONDICIONES", _lstCondiciones)
        Select Case Marca(EstadoFila, id)
            Case "N"
                ' The creating user and time are stamped only when the row is inserted.
                usuario_id = ClsVariablesSesion.Instancia.Usuario.entidad_id
                fechahora = Now
                id = Insertar(conn, trn, "salutacion", Me, Columnas)
            Case "U"
                Actualizar(conn, trn, "salutacion", Me, Columnas)
            Case "D"
                ' Recipients and attachments are deleted before the row, and Return skips the
                ' loops below, which would otherwise write children of a deleted row.
                Ejecutar(conn, trn, "DELETE FROM salutacion_linea WHERE salutacion_id=@p0", id)
                Ejecutar(conn, trn, "DELETE FROM foto WHERE salutacion_id=@p0", id)
                Ejecutar(conn, trn, "DELETE FROM salutacion WHERE id=@p0", id)
                Return
        End Select
        EstadoFila = ""
        For Each l In lst_SalutacionLinea
            ' Every line gets the saved id, which a new campaign's lines only learn after the
            ' insert above.
            l.salutacion_id = id
            l.InsertUpdate(conn, trn)
        Next
        ' Lines marked "D" are dropped from memory once saved, so the counts no longer see them.
        lst_SalutacionLinea.RemoveAll(Function(l) l.EstadoFila = "D")
        For Each f In lstFoto
            f.salutacion_id = id
            If f.EstadoFila = "D" Then
                ' An attachment with id 0 was never stored, so marking it "D" needs no database
                ' delete.
                If f.id > 0 Then f.Delete(conn, trn)
            ElseIf f.EstadoFila <> "" Then
                ' Only attachments with a pending state are written, and their state is cleared
                ' afterwards so a later save skips them.
                f.InsertUpdate(conn, trn)
                f.EstadoFila = ""
            End If
        Next
        lstFoto.RemoveAll(Function(f) f.EstadoFila = "D")
    End Sub
End Class
