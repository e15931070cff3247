' Builds semicolon-separated member export files from a member roster. FillPadron loads the roster
' for a date range and attaches each member's categories, characteristics and locality. The two
' export methods then walk that roster and write either admission rows or withdrawal rows. They
' read the list through LstPadron, so FillPadron must run first or they see an empty list. Each
' export asks for a folder with a save dialog, splits output across numbered files of about
' CantidadPorArchivo rows, and shows a borderless progress form while appending rows; a helper
' also reads locality codes from a JSON file on the desktop.
Imports modEntities
Imports modFunciones


Public Class ClsExportarAsociados
    Inherits ClsMain

    ''' <summary>
    ''' Roster shared by FillPadron, which replaces it, and by the export methods, which read it
    ''' through LstPadron.
    ''' </summary>
    Private _lstPadron As List(Of cliente)

    Private _fechaDesde As DateTime

    ''' <summary>
    ''' The getter never returns Nothing: an unset list becomes a new empty one, so an export run
    ''' before FillPadron writes no rows but still opens the dialog and reports success.
    ''' </summary>
    Public Property LstPadron() As List(Of cliente)
        Get
            If _lstPadron Is Nothing Then
                _lstPadron = New List(Of cliente)
            End If
            Return _lstPadron
        End Get
        Set(ByVal value As List(Of cliente))
            _lstPadron = value
        End Set
    End Property

#Region "Fill"
    ''' <summary>
    ''' AltaSocios, BajaSocios and Modificacion go straight to cliente.getPadronSocios along with
    ''' the range; the method then enriches the returned clients in memory.
    ''' </summary>
    Public Sub FillPadron(ByVal Desde As DateTime, ByVal Hasta As DateTime, ByVal AltaSocios As Boolean, ByVal BajaSocios As Boolean, ByVal Modificacion As Boolean)
        _fechaDesde = Desde
        _lstPadron = cliente.getPadronSocios(Desde, Hasta, AltaSocios, BajaSocios, Modificacion)
        If _lstPadron.Count > 0 Then

            ' Ids are gathered once so categories and characteristics come from two batch queries
            ' instead of one query per client.
            Dim lstClientesIds As New List(Of Integer)
            For Each e As cliente In _lstPadron
                lstClientesIds.Add(e.entidad_id)
            Next

            ' Both batch queries use the session connection from ClsVariablesSesion, not an
            ' inherited connection or transaction.
            Dim lstClaseSocio As List(Of cliente_cliente_cat) = cliente_cliente_cat.FillListByClienteIds(lstClientesIds, ClsVariablesSesion.Instancia.getConn)
            Dim lstEntidadCaracterisitca As List(Of entidad_caracteristica) = entidad_caracteristica.FillListByEntidadIds(lstClientesIds, ClsVariablesSesion.Instancia.getConn)
            ' Each client gets the batch rows whose entidad_id matches its own; with no match
            ' FindAll gives an empty list, which the export's Find calls on
            ' lstEntidadCaracteristica depend on.
            For Each clie As cliente In _lstPadron
                clie.lst_ClienteClienteCat = lstClaseSocio.FindAll(Function(x) x.entidad_id = clie.entidad_id)
                clie.lstEntidadCaracteristica = lstEntidadCaracterisitca.FindAll(Function(x) x.entidad_id = clie.entidad_id)

                ' Locality is looked up in the cached ClsEnumerados list only for positive ids,
                ' and Find yields Nothing when no entry has that id; the export later reads
                ' Localidad.vCodLocInaesAdic and Localidad.cp.
                If clie.localidad_id > 0 Then
                    clie.Localidad = ClsEnumerados.Instancia.Localidades.Find(Function(x) x.id = clie.localidad_id)
                End If

            Next


        End If

    End Sub

#End Region

    ''' <summary>
    ''' Writes admission rows for each roster member whose v_Baja is false, in roster order, to
    ''' files named N-asociados-YYYYMM.csv in the folder the user picks.
    ''' </summary>
    Public Sub getArchivoAltaAsociadosVersionNueva(ByVal CantidadPorArchivo As Integer)
        Dim Archivos As Integer
        Dim numeroDeRegistros As Integer
        Dim SaveFileDialog1 As New SaveFileDialog


        With SaveFileDialog1
            .CheckPathExists = True
            .AddExtension = True
            .ValidateNames = True
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

            .Title = "Archivo de Asociados"
            .Filter = "Archivos soportados|*.csv;*.csv;"
            ' The name carries the year and the previous month, padded to two digits. Running in
            ' month 5 of year Y gives asociados-Y04.csv, and in month 1 it gives December of the
            ' previous year.
            Dim strFile As String = "asociados-" & Now.AddMonths(-1).Year() & FuncUtiles.CerosAIzq(CStr(Now.AddMonths(-1).Month()), 2, "0", True) & ".csv"
            .FileName = strFile

            ' Cancelling the dialog ends the method with nothing written.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Only the folder of the chosen path is kept; file names are always rebuilt from
                ' strFile, so a different name typed in the dialog is not used.
                Dim strDir As String = FuncUtiles.GetDirFromPath(.FileName)

                Dim [String] As String = ""

                ' The progress form is built in code and shown modelessly; Using disposes it once
                ' the loop and the final message are done.
                Using frmProgress As New Form
                    Dim pbProgress As New ProgressBar
                    Dim lblPorc As New Label

                    With frmProgress
                        .AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
                        .AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
                        .ClientSize = New System.Drawing.Size(285, 57)

                        .FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                        .ControlBox = False
                        .StartPosition = FormStartPosition.CenterScreen

                        pbProgress.Location = New System.Drawing.Point(12, 12)
                        pbProgress.Size = New System.Drawing.Size(261, 23)

                        lblPorc.Location = New System.Drawing.Point(30, 42)
                        lblPorc.Size = New System.Drawing.Size(0, 13)
                        lblPorc.AutoSize = True

                        .Controls.Add(pbProgress)
                        .Controls.Add(lblPorc)
                        .Show()
                    End With


                    pbProgress.Minimum = 0
                    pbProgress.Value = 0
                    ' Maximum is the whole roster count, but Value grows only for rows written, so
                    ' when the roster holds withdrawn members the bar and percentage stop short of
                    ' full.
                    pbProgress.Maximum = LstPadron.Count


                    ' Archivos starts at 0, so the first file is 0-<name>. Rows are later
                    ' appended, not overwritten, so an existing file of that name is first sent to
                    ' the recycle bin.
                    .FileName = strDir & Archivos & "-" & strFile
                    If My.Computer.FileSystem.FileExists(.FileName) Then
                        My.Computer.FileSystem.DeleteFile(.FileName, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin)
                    End If

                    For Each socio As cliente In LstPadron

                        If Not socio.v_Baja Then

                            ' Value counts rows already written, and the file index advances when
                            ' that count divided by CantidadPorArchivo rounds above the current
                            ' index. Math.Round sends halves to even: with 100, 50 written gives
                            ' 0.5, which rounds to 0, so the 51st row stays in file 0. At 51
                            ' written the ratio rounds to 1 and the 52nd row opens 1-<name>. The
                            ' next switch comes at 150, since 1.5 rounds to 2.
                            If Math.Round((pbProgress.Value / CantidadPorArchivo), 0) > Archivos Then
                                Archivos += 1
                                numeroDeRegistros = 0
                                .FileName = strDir & Archivos & "-" & strFile
                                If My.Computer.FileSystem.FileExists(.FileName) Then
                                    My.Computer.FileSystem.DeleteFile(.FileName, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin)
                                End If
                            End If

                            numeroDeRegistros += 1

                            ' numeroDeRegistros counts rows in the current file and resets on each
                            ' switch, so the header line is prepended only to the first row of
                            ' each file.
                            If numeroDeRegistros = 1 Then
                                [String] = ""

                                [String] &= "cuit" & ";"
                                [String] &= "fecha_ingreso" & ";"
                                [String] &= "cuit_cuil" & ";"
                                [String] &= "tipo_persona" & ";"
                                [String] &= "categoria" & ";"
                                [String] &= "nro_asociado" & ";"
                                [String] &= "denominacion" & ";"
                                [String] &= "apellido" & ";"
                                [String] &= "nombre" & ";"
                                [String] &= "id_tipo_documento" & ";"
                                [String] &= "nro_documento" & ";"
                                [String] &= "calle" & ";"
                                [String] &= "numero" & ";"
                                [String] &= "piso" & ";"
                                [String] &= "departamento" & ";"

                                [String] &= "codigo_provincia_depto_localidad" & ";"

                                [String] &= "codigo_postal" & ";"
                                [String] &= "fecha_resolucion" & ";"
                                [String] &= "organo_emisor" & ";"
                                [String] &= "cta_social_suscripta" & ";"
                                [String] &= "cta_social_integrada" & ";"
                                [String] &= "mail" & ";"
                                [String] &= "telefono" & ";"
                                [String] &= "observacion" & ";"
                                [String] &= "valor_cuota" & ";"
                                [String] &= "riesgo" & ";"
                                [String] &= "pep"

                                [String] = [String] & vbNewLine


                            Else
                                [String] = ""
                            End If
                            ' Each data row starts with the company CUIT with hyphens removed, the
                            ' same value on every row.
                            Dim cuit As String = ClsVariablesSesion.Instancia.Empresa.cuit.Replace("-", "")
                            [String] &= String.Format("{0};", cuit)

                            ' The admission date is written as day-month-year joined by hyphens,
                            ' with day and month passed through CerosAIzq at width 2.
                            [String] &= FuncUtiles.CerosAIzq(socio.fecha_alta.Day, 2, "0", True) & "-" & FuncUtiles.CerosAIzq(socio.fecha_alta.Month, 2, "0", True) & "-" & socio.fecha_alta.Year & ";"
                            [String] &= String.Format("{0};", socio.cuil.Replace("-", ""))

                            ' Person type defaults to 1 and becomes 2 only when
                            ' CLIENTE.TIPO_ENTIDAD equals JURIDICA exactly; this check is
                            ' case-sensitive, unlike the riesgo and PEP checks below.
                            Dim tipoPersona As Integer = 1
                            Dim car As entidad_caracteristica = socio.lstEntidadCaracteristica.Find(Function(x) x.Caracteristica.tipo = "CLIENTE.TIPO_ENTIDAD")
                            If Not car Is Nothing Then
                                If car.vCaracteristica = "JURIDICA" Then
                                    tipoPersona = 2
                                End If
                            End If

                            [String] &= String.Format("{0};", tipoPersona)

                            'categoria

                            Dim TipoSocio As Integer = 1
                            ' The category column takes vIdCategoriaSocioInnaes as it is; the
                            ' default of 1 above is always overwritten.
                            TipoSocio = socio.vIdCategoriaSocioInnaes
                            [String] &= String.Format("{0};", TipoSocio)
                            ' nro_asociado
                            [String] &= String.Format("{0};", "")

                            ' Legal persons (type 2) fill only denominacion, from AyN, and leave
                            ' surname, name and document columns empty; natural persons do the
                            ' reverse.
                            If tipoPersona = 2 Then
                                'denominacion
                                [String] &= String.Format("{0};", FuncUtiles.SinCaracteresEspeciales(socio.AyN))
                                'apellido
                                [String] &= String.Format("{0};", "")
                                'nombre
                                [String] &= String.Format("{0};", "")
                                'id_tipo_documento
                                [String] &= String.Format("{0};", "")
                                'nro documento
                                [String] &= String.Format("{0};", "")
                            Else
                                'denominacion
                                [String] &= String.Format("{0};", "")
                                'apellido
                                Dim Apellido As String = socio.apellido.Replace("Ñ", "N").Replace("ñ", "n")
                                ' Ñ and ñ become N and n before SinCaracteresEspeciales, because
                                ' the file is written as ASCII, where any character outside that
                                ' range is stored as a question mark.
                                Dim Nombre As String = socio.nombre.Replace("Ñ", "N").Replace("ñ", "n")
                                [String] &= String.Format("{0};", FuncUtiles.SinCaracteresEspeciales(Apellido))
                                'Nombre
                                [String] &= String.Format("{0};", FuncUtiles.SinCaracteresEspeciales(Nombre))
                                'id_tipo_documento
                                If socio.tipo_documento = "DNI" Then
                                    ' Document types map DNI to 2, LC to 3 and LE to 4; any other
                                    ' value also falls back to 2.
                                    [String] &= String.Format("{0};", "2")
                                ElseIf socio.tipo_documento = "LC" Then
                                    [String] &= String.Format("{0};", "3")
                                ElseIf socio.tipo_documento = "LE" Then
                                    [String] &= String.Format("{0};", "4")
                                Else
                                    [String] &= String.Format("{0};", "2")
                                End If

                                'nro documento
                                [String] &= String.Format("{0};", FuncUtiles.CerosAIzq(socio.nro_documento, 8, "0", True))
                            End If

                            'domicilio
                            Dim domicilio As String = "PLANTA URBANA"
                            ' An empty domicilio is replaced by PLANTA URBANA. The number, floor
                            ' and unit columns are always empty, so the whole address goes in
                            ' calle.
                            If socio.domicilio.Length > 0 Then
                                domicilio = socio.domicilio
                            ElseIf socio.domicilio.Length > 0 Then
                                domicilio = socio.domicilio
                            End If
                            [String] &= String.Format("{0};", FuncUtiles.SinCaracteresEspeciales(domicilio))
                            'numero
                            [String] &= String.Format("{0};", "")
                            'piso
                            [String] &= String.Format("{0};", "")
                            'departamento
                            [String] &= String.Format("{0};", "")
                            'codigo_provincia_depto_localidad
                            Dim codLocInaes As String = "H"
                            ' The locality code defaults to H unless the client's locality has a
                            ' non-blank vCodLocInaesAdic; the postal code after it also comes from
                            ' socio.Localidad.
                            If Not String.IsNullOrWhiteSpace(socio.Localidad.vCodLocInaesAdic) Then
                                codLocInaes = socio.Localidad.vCodLocInaesAdic
                            End If
                            codLocInaes = String.Format("{0}", codLocInaes)
                            [String] &= String.Format("{0};", codLocInaes)


                            'codigo_postal
                            [String] &= String.Format("{0};", socio.Localidad.cp)

                            'fecha_resolucion
                            [String] &= String.Format("{0};", "")
                            'organo_emisor
                            [String] &= String.Format("{0};", "")
                            'cta_social_suscripta
                            [String] &= String.Format("{0};", "")
                            'cta_social_integrada
                            [String] &= String.Format("{0};", "")
                            'mail
                            [String] &= String.Format("{0};", "")
                            'telefono
                            [String] &= String.Format("{0};", "")
                            'observacion
                            [String] &= String.Format("{0};", "")
                            'valor_cuota
                            [String] &= String.Format("{0};", "")

                            ' Risk comes from CLIENTE.RIESGO compared in upper case: BAJO gives 1,
                            ' MEDIO 2 and ALTO 3, and a missing characteristic or any other value
                            ' gives 1.
                            Dim riesgo As Integer = 1
                            Dim riesgoCar As entidad_caracteristica = socio.lstEntidadCaracteristica.Find(Function(x) x.Caracteristica.tipo = "CLIENTE.RIESGO")
                            If Not riesgoCar Is Nothing Then
                                Select Case riesgoCar.vCaracteristica.ToUpper()
                                    Case "BAJO"
                                        riesgo = 1
                                    Case "MEDIO"
                                        riesgo = 2
                                    Case "ALTO"
                                        riesgo = 3
                                    Case Else
                                        riesgo = 1
                                End Select
                            End If

                            [String] &= String.Format("{0};", riesgo)

                            ' PEP is 1 by default and 0 only when CLIENTE.PEP reads SI in any
                            ' letter case; legal persons get an empty pep column whatever the
                            ' value.
                            Dim pep As Integer = 1
                            Dim PepCar As entidad_caracteristica = socio.lstEntidadCaracteristica.Find(Function(x) x.Caracteristica.tipo = "CLIENTE.PEP")
                            If Not PepCar Is Nothing Then
                                If PepCar.vCaracteristica.ToUpper = "SI" Then
                                    pep = 0
                                End If
                            End If
                            If tipoPersona = 2 Then
                                [String] &= String.Format("{0};", "")
                            Else
                                [String] &= String.Format("{0};", pep)
                            End If


                            [String] = [String] & vbNewLine

                            ' Each row, with the header if it opens its file, is appended to the
                            ' current file as ASCII, and the file is opened and closed once per
                            ' row.
                            My.Computer.FileSystem.WriteAllText(.FileName, [String], True, System.Text.Encoding.ASCII)

                            pbProgress.Value += 1
                            ' The label shows the percentage of the whole roster to two decimals,
                            ' then the member's AyN; 25 rows written out of 200 shows 12.5%.
                            lblPorc.Text = Math.Round(CDbl(pbProgress.Value * 100) / pbProgress.Maximum, 2) & "%" & "   " & socio.AyN
                            ' DoEvents lets the progress form repaint while this loop holds the UI
                            ' thread.
                            System.Windows.Forms.Application.DoEvents()

                        End If

                    Next

                    ' The success message appears whenever the loop finishes, even if no row was
                    ' written.
                    MessageBox.Show("Generacion Exitosa", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                End Using

            End If

        End With

    End Sub

    ''' <summary>
    ''' Follows the admission export for members whose v_Baja is true. It writes cuit, cuil, the
    ''' exit date from fecha_baja, a fixed cause Renuncia and a fixed NO for the disciplinary
    ''' measure to N-baja_asociados-YYYYMM.txt files. Unlike the admission export, any exception is
    ''' caught and shown in a message box.
    ''' </summary>
    Public Sub getArchivoBajaAsociadosVersionNueva(ByVal CantidadPorArchivo As Integer)
        Try
            Dim Archivos As Integer
            Dim numeroDeRegistros As Integer
            Dim SaveFileDialog1 As New SaveFileDialog


            With SaveFileDialog1
                .CheckPathExists = True
                .AddExtension = True
                .ValidateNames = True
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

                .Title = "Archivo de Asociados"
                .Filter = "Archivos soportados|*.txt;*.txt;"
                Dim strFile As String = "baja_asociados-" & Now.AddMonths(-1).Year() & FuncUtiles.CerosAIzq(CStr(Now.AddMonths(-1).Month()), 2, "0", True) & ".txt"
                .FileName = strFile

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim strDir As String = FuncUtiles.GetDirFromPath(.FileName)

                    Dim [String] As String = ""

                    Using frmProgress As New Form
                        Dim pbProgress As New ProgressBar
                        Dim lblPorc As New Label

                        With frmProgress
                            .AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
                            .AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
                            .ClientSize = New System.Drawing.Size(285, 57)

                            .FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                            .ControlBox = False
                            .StartPosition = FormStartPosition.CenterScreen

                            pbProgress.Location = New System.Drawing.Point(12, 12)
                            pbProgress.Size = New System.Drawing.Size(261, 23)

                            lblPorc.Location = New System.Drawing.Point(30, 42)
                            lblPorc.Size = New System.Drawing.Size(0, 13)
                            lblPorc.AutoSize = True

                            .Controls.Add(pbProgress)
                            .Controls.Add(lblPorc)
                            .Show()
                        End With


                        pbProgress.Minimum = 0
                        pbProgress.Value = 0
                        pbProgress.Maximum = LstPadron.Count


                        .FileName = strDir & Archivos & "-" & strFile
                        If My.Computer.FileSystem.FileExists(.FileName) Then
                            My.Computer.FileSystem.DeleteFile(.FileName, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        End If

                        For Each socio As cliente In LstPadron

                            If socio.v_Baja Then
                                ' File splitting and header placement follow the same rounding
                                ' rule as the admission export, with Value counting withdrawal
                                ' rows written so far.
                                If Math.Round((pbProgress.Value / CantidadPorArchivo), 0) > Archivos Then
                                    Archivos += 1
                                    numeroDeRegistros = 0
                                    .FileName = strDir & Archivos & "-" & strFile
                                    If My.Computer.FileSystem.FileExists(.FileName) Then
                                        My.Computer.FileSystem.DeleteFile(.FileName, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin)
                                    End If
                                End If

                                numeroDeRegistros += 1

                                If numeroDeRegistros = 1 Then
                                    [String] = ""
                                    [String] &= "cuit" & ";"
                                    [String] &= "cuit_cuil" & ";"
                                    [String] &= "fecha_egreso" & ";"
                                    [String] &= "causa_egreso" & ";"
                                    [String] &= "medida_disciplinaria" & ";"
                                    [String] = [String] & vbNewLine

                                Else
                                    [String] = ""
                                End If

                                Dim cuit As String = ClsVariablesSesion.Instancia.Empresa.cuit.Replace("-", "")
                                [String] &= String.Format("{0};", cuit)

                                [String] &= String.Format("{0};", socio.cuil.Replace("-", ""))

                                'fecha_egreso
                                [String] &= FuncUtiles.CerosAIzq(socio.fecha_baja.Day, 2, "0", True) & "-" & FuncUtiles.CerosAIzq(socio.fecha_baja.Month, 2, "0", True) & "-" & socio.fecha_baja.Year & ";"
                                [String] &= String.Format("{0};", "Renuncia")
                                [String] &= String.Format("{0};", "NO")
                                [String] = [String] & vbNewLine
                                My.Computer.FileSystem.WriteAllText(.FileName, [String], True, System.Text.Encoding.ASCII)

                                pbProgress.Value += 1
                                lblPorc.Text = Math.Round(CDbl(pbProgress.Value * 100) / pbProgress.Maximum, 2) & "%" & "   " & socio.AyN
                                System.Windows.Forms.Application.DoEvents()

                            End If

                        Next

                        MessageBox.Show("Generacion Exitosa", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                    End Using

                End If

            End With
        Catch ex As Exception
            ' Only ex.Message is shown; files appended before the failure stay on disk.
            MessageBox.Show(ex.Message)
        End Try


    End Sub

#Region "Leer Archivo Codigos de Localidad"
    ''' <summary>
    ''' Reads codigos.json from the current user's desktop and deserializes it with Json.NET into a
    ''' list of CodigoLocalidadInaes; a missing file raises FileNotFoundException instead of
    ''' returning an empty list.
    ''' </summary>
    Public Function LeerCodigosDesdeJson() As List(Of CodigoLocalidadInaes)
        Dim desktopPath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        'debe haber un archivo codigos.json en el escritorio
        Dim JsonPath = System.IO.Path.Combine(desktopPath, "codigos.json")
        If Not System.IO.File.Exists(JsonPath) Then
            Throw New System.IO.FileNotFoundException("No se encontró el archivo JSON en el escritorio.")
        End If

        Dim json = System.IO.File.ReadAllText(JsonPath)
        Dim codigos = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of CodigoLocalidadInaes))(json)
        Return codigos
    End Function

    ''' <summary>
    ''' Json.NET matches these property names to the JSON keys. provincia_id is the only numeric
    ''' field, so a non-numeric value there makes deserialization fail.
    ''' </summary>
    Public Class CodigoLocalidadInaes
        Public Property provincia_id As Integer
        Public Property provincia_nombre As String
        Public Property departamento_id As String
        Public Property departamento_nombre As String
        Public Property localidad_id As String
        Public Property localidad_nombre As String
        Public Property codigo As String

    End Class

#End Region

End Class
