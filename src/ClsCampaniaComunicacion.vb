Imports modFunciones
Imports modPermisos

''' <summary>
''' The communication campaigns and templates: the loaded list and its recipients, the selected campaign
''' (Salutacion) and what is done to it: confirm, cancel, duplicate, save, send.
''' </summary>
Public Class ClsCampaniaComunicacion
    Inherits ClsMain

    Private Shared ReadOnly SinFecha As New Date(1900, 1, 1)

    Private _Salutacion As salutacion
    ''' <summary>The selected campaign; a new one when none was set (created on first read).</summary>
    Public Property Salutacion As salutacion
        Get
            If _Salutacion Is Nothing Then _Salutacion = New salutacion
            Return _Salutacion
        End Get
        Set(value As salutacion)
            _Salutacion = value
        End Set
    End Property

    Private _lstSalutacion As List(Of salutacion)
    Public Property lstSalutacion As List(Of salutacion)
        Get
            If _lstSalutacion Is Nothing Then _lstSalutacion = New List(Of salutacion)
            Return _lstSalutacion
        End Get
        Set(value As List(Of salutacion))
            _lstSalutacion = value
        End Set
    End Property

    ''' <summary>The recipients of the loaded campaigns.</summary>
    Public ReadOnly Property lstSalutacionLinea As List(Of salutacion_linea)
        Get
            Return lstSalutacion.SelectMany(Function(s) s.lst_SalutacionLinea).Where(Function(l) l.EstadoFila <> "D").ToList
        End Get
    End Property

    ''' <summary>The options of the campaign editor (table formulario_configuracion).</summary>
    Public Property ConfiguracionForm As formulario_configuracion

    Public ReadOnly Property ClsLay As New ClsLayout

    ''' <summary>Whether only one template of each category may be active (parametro PLANTILLA_UNICA_POR_CATEGORIA).</summary>
    Public ReadOnly Property PlantillaUnicaPorCategoria As Boolean
        Get
            Return parametro.GetValor("PLANTILLA_UNICA_POR_CATEGORIA", "1", "Sólo una plantilla de comunicación activa por categoría") = "1"
        End Get
    End Property

    ''' <summary>The first day of the month of fecha (of today when Nothing).</summary>
    Public Function FirstDay(fecha As Date?) As Date
        Dim f = If(fecha, FechaHoy)
        Return New Date(f.Year, f.Month, 1)
    End Function

    ''' <summary>The last day of the month of fecha (of today when Nothing).</summary>
    Public Function LastDay(fecha As Date?) As Date
        Return FirstDay(fecha).AddMonths(1).AddDays(-1)
    End Function

    ''' <summary>The ids, separated by commas, of the category and its subcategories; of every campaign or template category for the id 0 entry.</summary>
    Private Function IdsCategorias(categoria As salutacion_categoria, plantillas As Boolean) As String
        Dim ids = If(categoria Is Nothing OrElse categoria.id = 0,
                     ClsEnumerados.Instancia.lst_Salutacion_categoria.Where(Function(c) c.vEsPlantillaAdic = plantillas).Select(Function(c) c.id).ToList,
                     categoria.vIdsConSubcategorias)
        Return String.Join(",", ids)
    End Function

    ''' <summary>Puts the lines of the loaded campaigns into them, read in one query.</summary>
    Private Sub CargarLineas()
        Dim lineas = salutacion_linea.FillListBySalutacionIds(String.Join(",", lstSalutacion.Select(Function(s) s.id)), getConn)
        For Each s In lstSalutacion
            s.lst_SalutacionLinea = lineas.FindAll(Function(l) l.salutacion_id = s.id)
            s.lst_SalutacionLinea.ForEach(Sub(l) l.Salutacion = s)
        Next
    End Sub

    ''' <summary>
    ''' Loads the campaigns whose period overlaps desde-hasta, of the category (and its subcategories; all for id 0),
    ''' that have a line for the client clienteId (any when 0) and whose sending state is envio (PENDIENTE, PARCIAL, TOTAL; any when "").
    ''' </summary>
    Public Sub CargarSalutaciones(desde As Date, hasta As Date, clienteId As Integer, categoria As salutacion_categoria, envio As String)
        lstSalutacion = salutacion.FillListByFiltro(desde.Date, hasta.Date.AddDays(1).AddSeconds(-1), IdsCategorias(categoria, False), getConn)
        CargarLineas()
        lstSalutacion = lstSalutacion.FindAll(Function(s) (clienteId = 0 OrElse s.lst_SalutacionLinea.Exists(Function(l) l.cliente_id = clienteId)) AndAlso
                                                          (envio = "" OrElse s.vEnviadoStr = envio))
    End Sub

    ''' <summary>
    ''' Loads the templates of the category (all for id 0): the active ones (activas True), the inactive ones (False) or all (Nothing),
    ''' of the branch sucursalId (all when 0), and also those for every branch when incluirTodasSucursales.
    ''' </summary>
    Public Sub CargarPlantillas(activas As Boolean?, categoria As salutacion_categoria, incluirTodasSucursales As Boolean, sucursalId As Integer)
        lstSalutacion = salutacion.FillListByFiltro(Nothing, Nothing, IdsCategorias(categoria, True), getConn).
            FindAll(Function(s) (activas Is Nothing OrElse (s.vConfirmado AndAlso Not s.vAnulado) = activas) AndAlso
                                (sucursalId = 0 OrElse s.sucursal_id = sucursalId OrElse (incluirTodasSucursales AndAlso s.sucursal_id = 0))).
            OrderBy(Function(s) s.vOrdenAdic).ToList
        CargarLineas()
    End Sub

    ''' <summary>Saves the selected campaign with its recipients and attachments, in one transaction.</summary>
    Public Sub GuardarSalutacion()
        IniciarTrn()
        Try
            Salutacion.InsertUpdate(getConn, gettrn)
            gettrn.Commit()
        Catch
            gettrn.Rollback()
            Throw
        End Try
        ClsEnumerados.Instancia.lstSalutacionPlantillaActiva = Nothing
    End Sub

    ''' <summary>Writes the confirmation and cancellation stamps of the selected campaign.</summary>
    Private Sub GuardarEstado()
        Ejecutar("UPDATE salutacion SET fechahora_confirmacion=@p0, fechahora_anulacion=@p1 WHERE id=@p2",
                 Salutacion.fechahora_confirmacion, Salutacion.fechahora_anulacion, Salutacion.id)
        ClsEnumerados.Instancia.lstSalutacionPlantillaActiva = Nothing
    End Sub

    Private Sub Ejecutar(sql As String, ParamArray valores() As Object)
        Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, getConn)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Confirms the selected campaign, so that it is sent automatically; needs the right CONFIRMAR CAMPANIA COMUNICACION.</summary>
    Public Sub ConfirmarCampania()
        If Not EstaAutorizadoPara(ClsVariablesSesion.Instancia.Usuario, "CONFIRMAR CAMPANIA COMUNICACION", True, "", "Confirmar campañas de comunicación") Then Return
        Salutacion.fechahora_confirmacion = Now
        GuardarEstado()
    End Sub

    ''' <summary>Cancels the selected campaign: its pending messages are not sent; needs the right ANULAR CAMPANIA COMUNICACION.</summary>
    Public Sub AnularCampania()
        If Not EstaAutorizadoPara(ClsVariablesSesion.Instancia.Usuario, "ANULAR CAMPANIA COMUNICACION", True, "", "Anular campañas de comunicación") Then Return
        Salutacion.fechahora_anulacion = Now
        GuardarEstado()
    End Sub

    ''' <summary>Activates (confirms) or deactivates the selected template.</summary>
    Public Sub ActivarPlantilla(activar As Boolean)
        Salutacion.fechahora_confirmacion = If(activar, Now, SinFecha)
        Salutacion.fechahora_anulacion = SinFecha
        GuardarEstado()
    End Sub

    ''' <summary>
    ''' A new, unsaved campaign from the selected one: with soloDestinatarios, its category and recipients for this month;
    ''' otherwise all its data and attachments without the recipients. Either way not confirmed.
    ''' </summary>
    Public Function DuplicarCampania(soloDestinatarios As Boolean) As salutacion
        Dim copia As salutacion
        If soloDestinatarios Then
            copia = New salutacion With {.empresa_id = Salutacion.empresa_id, .sucursal_id = Salutacion.sucursal_id,
                                         .salutacion_categoria_id = Salutacion.salutacion_categoria_id,
                                         .fecha_desde = FirstDay(Nothing), .fecha_hasta = LastDay(Nothing)}
            copia.lst_SalutacionLinea = Salutacion.lst_SalutacionLinea.Where(Function(l) l.EstadoFila <> "D").
                Select(Function(l) New salutacion_linea With {.cliente_id = l.cliente_id, .fecha_salutacion = l.fecha_salutacion, .Salutacion = copia}).ToList
            copia.lstFoto = New List(Of foto)
        Else
            copia = Salutacion.Clone
            copia.id = 0
            copia.EstadoFila = "N"
            copia.fechahora_confirmacion = SinFecha
            copia.fechahora_anulacion = SinFecha
            copia.lst_SalutacionLinea = New List(Of salutacion_linea)
            For Each f In copia.lstFoto
                f.id = 0
                f.EstadoFila = "N"
            Next
        End If
        Return copia
    End Function

    ''' <summary>Reads the recipients' people and mails in two queries, instead of one for each recipient.</summary>
    Public Sub OptimizarSalutacion()
        Dim ids = Salutacion.lst_SalutacionLinea.Select(Function(l) l.cliente_id).Distinct.ToList
        Dim entidades = entidad.FillListByEntidadIds(ids, getConn)
        Dim mails = mail.FillListByEntidadIds(ids, getConn)
        For Each e In entidades
            e.lstMail = mails.FindAll(Function(m) m.entidad_id = e.id)
        Next
        For Each l In Salutacion.lst_SalutacionLinea
            Dim e = entidades.Find(Function(x) x.id = l.cliente_id)
            If e IsNot Nothing Then l.Entidad = e
        Next
    End Sub

    ''' <summary>
    ''' Sends the campaign now: each pending recipient gets the subject and message, with their variables replaced and the
    ''' attachments, at each of their mails, from the campaign's sender; a recipient whose mail went is marked sent.
    ''' A cancelled campaign sends nothing.
    ''' </summary>
    Public Sub EnviarSalutaciones(salut As salutacion)
        If salut.vAnulado Then Return
        Dim remitente = salut.Mail
        Dim envio As New ClsEnvioMail(remitente.v_email, remitente.vUsuarioAdic, remitente.vPasswordAdic, remitente.vServidorSMTPAdic,
                                      remitente.vPuertoAdic, remitente.vDesdeNombreAdic, remitente.vIsEnableSslAdic)
        Dim esHtml = salut.getAdicional("formato") = "html"
        Dim cuerpo = salut.mensaje
        If Not esHtml Then
            ' The message is kept as RTF; the mail carries its text.
            Using rtb As New RichTextBox
                Try
                    rtb.Rtf = salut.mensaje
                    cuerpo = rtb.Text
                Catch ex As ArgumentException
                End Try
            End Using
        End If
        Dim adjuntos = salut.lstFoto.Where(Function(f) f.EstadoFila <> "D").ToDictionary(Function(f) f.vAdicNombreArchivo, Function(f) f.foto)

        For Each l In salut.lst_SalutacionLinea.Where(Function(x) x.EstadoFila <> "D" AndAlso Not x.vEnviado)
            Dim enviado = False
            For Each m In l.vLstMailsEnvio
                If FuncUtiles.EnviarMail(envio, m.v_email, l.vTextoConDatos(salut.asunto), l.vTextoConDatos(cuerpo), esHtml, adjuntos) Then enviado = True
            Next
            If enviado Then
                l.fechahora_envio = Now
                Ejecutar("UPDATE salutacion_linea SET fechahora_envio=@p0 WHERE id=@p1", l.fechahora_envio, l.id)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The day and hour the campaign's message goes to the client by its rule: the fixed date, or the client's date
    ''' (birthday, anniversary, profession or occupation day) that falls in the period; Nothing when none does.
    ''' </summary>
    Private Function FechasEnvio(ids As List(Of Integer)) As Dictionary(Of Integer, Date)
        Dim s = Salutacion
        Dim hora = TimeSpan.FromHours(s.vHoraEnvioAdic)
        If s.vEnvioAdic = "FIJA" Then Return ids.Distinct.ToDictionary(Function(id) id, Function(id) s.vFechaFijaEnvioAdic.Date + hora)
        Dim fechas As New Dictionary(Of Integer, Date)
        For Each par In cliente.FillFechasCelebracion(ids, s.vEnvioAdic, getConn)
            For anio = s.fecha_desde.Year To s.fecha_hasta.Year
                Dim dia = New Date(anio, par.Value.Month, Math.Min(par.Value.Day, Date.DaysInMonth(anio, par.Value.Month)))
                If dia >= s.fecha_desde.Date AndAlso dia <= s.fecha_hasta.Date Then
                    fechas(par.Key) = dia + hora
                    Exit For
                End If
            Next
        Next
        Return fechas
    End Function

    ''' <summary>Adds a recipient line for each of those clients not yet in the campaign that has a sending date; returns how many.</summary>
    Public Function AgregarDestinatarios(ids As List(Of Integer)) As Integer
        Dim actuales = Salutacion.lst_SalutacionLinea.Where(Function(l) l.EstadoFila <> "D").Select(Function(l) l.cliente_id).ToList
        Dim fechas = FechasEnvio(ids.Except(actuales).ToList)
        For Each par In fechas
            Salutacion.lst_SalutacionLinea.Add(New salutacion_linea With {.cliente_id = par.Key, .fecha_salutacion = par.Value, .Salutacion = Salutacion})
        Next
        OptimizarSalutacion()
        Return fechas.Count
    End Function

    ''' <summary>Sets each recipient's sending date anew by the campaign's rule and period, drops those left without one and reads their data again.</summary>
    Public Sub ActualizarDestinatarios()
        Dim lineas = Salutacion.lst_SalutacionLinea.Where(Function(l) l.EstadoFila <> "D").ToList
        Dim fechas = FechasEnvio(lineas.Select(Function(l) l.cliente_id).ToList)
        For Each l In lineas
            If Not fechas.ContainsKey(l.cliente_id) Then
                If l.id > 0 Then l.EstadoFila = "D" Else Salutacion.lst_SalutacionLinea.Remove(l)
            ElseIf l.fecha_salutacion <> fechas(l.cliente_id) Then
                l.fecha_salutacion = fechas(l.cliente_id)
                If l.id > 0 Then l.EstadoFila = "U"
            End If
        Next
        OptimizarSalutacion()
    End Sub

    ''' <summary>The clients not de baja.</summary>
    Public Function ClientesActivos() As List(Of Integer)
        Return cliente.FillListIdsActivos(getConn)
    End Function

    ''' <summary>The clients whose document number is in the first column of the first sheet of the Excel file.</summary>
    Public Function ClientesDeExcel(ruta As String) As List(Of Integer)
        Dim documentos As New List(Of Long)
        Using libro As New ClosedXML.Excel.XLWorkbook(ruta)
            For Each fila In libro.Worksheet(1).RowsUsed
                Dim nro As Long
                If Long.TryParse(fila.Cell(1).GetString.Trim, nro) AndAlso nro > 0 Then documentos.Add(nro)
            Next
        End Using
        Return If(documentos.Count = 0, New List(Of Integer), cliente.FillListIdsByDocumentos(documentos, getConn))
    End Function

    ''' <summary>The clients whose vouchers leave a debt.</summary>
    Public Function ClientesDeudores() As List(Of Integer)
        Return ComprobanteAux.FillListIdsDeudores()
    End Function

    ''' <summary>The client's account statement: each voucher with its amount, and the balance.</summary>
    Public Function EstadoCuenta(clienteId As Integer) As String
        Dim comprobantes = ComprobanteAux.FillListByEntidad(clienteId)
        Dim lineas = comprobantes.Select(Function(c) c.vComprobante & vbTab & c.vImporteSaldo.ToString("N2")).ToList
        lineas.Add("Saldo: " & comprobantes.Sum(Function(c) c.vImporteSaldo).ToString("N2"))
        Return String.Join(vbCrLf, lineas)
    End Function
End Class
