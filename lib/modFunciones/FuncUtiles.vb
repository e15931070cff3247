Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>General helpers of the program: checks of tax and bank codes, text, key and image handling.</summary>
Public Module FuncUtiles

    Private Function Digitos(texto As String) As String
        Return New String((If(texto, "")).Where(Function(c) Char.IsDigit(c)).ToArray)
    End Function

    ''' <summary>An Argentine CUIT/CUIL: 11 digits (dashes allowed) whose last is the modulo 11 check digit.</summary>
    Public Function CuitValido(cuit As String) As Boolean
        Dim d = Digitos(cuit)
        If d.Length <> 11 Then Return False
        Dim pesos() As Integer = {5, 4, 3, 2, 7, 6, 5, 4, 3, 2}
        Dim suma = Enumerable.Range(0, 10).Sum(Function(i) Val(d(i)) * pesos(i))
        Dim verificador = 11 - suma Mod 11
        If verificador = 11 Then verificador = 0
        If verificador = 10 Then verificador = 9
        Return verificador = Val(d(10))
    End Function

    ''' <summary>An Argentine CBU: 22 digits, the 8th and the 22nd the check digits of the bank block and of the account block.</summary>
    Public Function CbuValido(cbu As String) As Boolean
        If cbu Is Nothing OrElse cbu.Length <> 22 OrElse Digitos(cbu).Length <> 22 Then Return False
        Return BloqueCbuValido(cbu.Substring(0, 8), {7, 1, 3, 9, 7, 1, 3}) AndAlso
               BloqueCbuValido(cbu.Substring(8, 14), {3, 9, 7, 1, 3, 9, 7, 1, 3, 9, 7, 1, 3})
    End Function

    Private Function BloqueCbuValido(bloque As String, pesos() As Integer) As Boolean
        Dim suma = Enumerable.Range(0, pesos.Length).Sum(Function(i) Val(bloque(i)) * pesos(i))
        Return (10 - suma Mod 10) Mod 10 = Val(bloque(pesos.Length))
    End Function

    ''' <summary>
    ''' The key to let through a KeyPress on a numeric box: digits and control keys; unless soloEnteros,
    ''' one decimal separator and at most decimales digits after it. Any other key becomes Chr(0).
    ''' </summary>
    Public Function contDecimal(sender As Object, tecla As Char, soloEnteros As Boolean, decimales As Integer) As Char
        If Char.IsControl(tecla) Then Return tecla
        Dim texto As String = If(TryCast(sender, Control)?.Text, "")
        If tecla = "."c OrElse tecla = ","c Then
            If soloEnteros OrElse texto.IndexOfAny({"."c, ","c}) >= 0 Then Return Chr(0)
            Return tecla
        End If
        If Not Char.IsDigit(tecla) Then Return Chr(0)
        Dim separador = texto.IndexOfAny({"."c, ","c})
        Dim caja = TryCast(sender, TextBox)
        If separador >= 0 AndAlso caja IsNot Nothing AndAlso caja.SelectionStart > separador AndAlso
           texto.Length - separador - 1 >= decimales AndAlso caja.SelectionLength = 0 Then Return Chr(0)
        Return tecla
    End Function

    ''' <summary>texto filled with relleno up to largo characters, on the left when izquierda, else on the right.</summary>
    Public Function CerosAIzq(texto As String, largo As Integer, Optional relleno As String = "0", Optional izquierda As Boolean = True) As String
        texto = If(texto, "")
        Return If(izquierda, texto.PadLeft(largo, relleno(0)), texto.PadRight(largo, relleno(0)))
    End Function

    Public Function Bytes2Image(bytes As Byte()) As Image
        If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
        Using ms As New MemoryStream(bytes)
            Return New Bitmap(Image.FromStream(ms))
        End Using
    End Function

    Public Function Image2Bytes(imagen As Image) As Byte()
        If imagen Is Nothing Then Return Nothing
        Using ms As New MemoryStream
            imagen.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray
        End Using
    End Function

    ''' <summary>An image picked from a file by the user; Nothing when none is chosen.</summary>
    Public Function NewImage() As Image
        Using dlg As New OpenFileDialog With {.Filter = "Imágenes|*.png;*.jpg;*.jpeg;*.bmp;*.gif|Todos|*.*"}
            If dlg.ShowDialog <> DialogResult.OK Then Return Nothing
            Return Bytes2Image(File.ReadAllBytes(dlg.FileName))
        End Using
    End Function

    Public Function generarMD5(texto As String) As String
        Using md5 As MD5 = MD5.Create
            Return String.Concat(md5.ComputeHash(Encoding.UTF8.GetBytes(texto)).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

    ''' <summary>Whether texto holds every word of palabras, ignoring case; any texto does when palabras has none.</summary>
    Public Function ContienePalabras(texto As String, palabras As String) As Boolean
        Dim t = If(texto, "").ToUpperInvariant
        Return If(palabras, "").ToUpperInvariant.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).All(Function(p) t.Contains(p))
    End Function

    ''' <summary>The icon held in bytes (.ico); Nothing when there are none.</summary>

    Public Function Bytes2Icon(bytes As Byte()) As Icon
        If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
        Using ms As New MemoryStream(bytes)
            Return New Icon(ms)
        End Using
    End Function

    ''' <summary>Widens the drop-down of cbx to its longest item.</summary>
    Public Sub cbxAjustaAncho(cbx As ComboBox)
        Dim ancho = cbx.Width
        For Each item In cbx.Items
            ancho = Math.Max(ancho, TextRenderer.MeasureText(cbx.GetItemText(item), cbx.Font).Width + SystemInformation.VerticalScrollBarWidth)
        Next
        cbx.DropDownWidth = ancho
    End Sub

    ''' <summary>A Paraguayan RUC: the number, a dash and its modulo 11 check digit.</summary>
    Public Function RUCValido(ruc As String) As Boolean
        Dim partes = If(ruc, "").Replace(" ", "").Split("-"c)
        If partes.Length <> 2 OrElse partes(0) = "" OrElse Digitos(partes(0)) <> partes(0) OrElse Digitos(partes(1)).Length <> 1 Then Return False
        Dim suma = 0, peso = 2
        For i = partes(0).Length - 1 To 0 Step -1
            suma += Val(partes(0)(i)) * peso
            peso = If(peso = 11, 2, peso + 1)
        Next
        Dim resto = suma Mod 11
        Return If(resto > 1, 11 - resto, 0) = Val(partes(1))
    End Function

    ''' <summary>Sends a mail from the account of envio through its SMTP server; False when it could not be sent.</summary>
    Public Function EnviarMail(envio As ClsEnvioMail, destinatario As String, asunto As String, cuerpo As String, esHtml As Boolean,
                               Optional adjuntos As Dictionary(Of String, Byte()) = Nothing) As Boolean
        Try
            Using msg As New Net.Mail.MailMessage With {.From = New Net.Mail.MailAddress(envio.Email, envio.DesdeNombre),
                                                        .Subject = asunto, .Body = cuerpo, .IsBodyHtml = esHtml,
                                                        .SubjectEncoding = Encoding.UTF8, .BodyEncoding = Encoding.UTF8},
                  smtp As New Net.Mail.SmtpClient(envio.ServidorSMTP, envio.Puerto) With {.EnableSsl = envio.EnableSsl}
                msg.To.Add(destinatario)
                If adjuntos IsNot Nothing Then
                    For Each a In adjuntos
                        msg.Attachments.Add(New Net.Mail.Attachment(New MemoryStream(a.Value), a.Key))
                    Next
                End If
                If envio.Usuario <> "" Then smtp.Credentials = New Net.NetworkCredential(envio.Usuario, envio.Password)
                smtp.Send(msg)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>A pair of a code (id) and its caption (valor), for combos.</summary>
    Public Class datoCadena
        Public Property id As String
        Public Property valor As String

        Public Sub New(id As String, valor As String)
            Me.id = id
            Me.valor = valor
        End Sub
    End Class

    ''' <summary>The text with its accents dropped and only letters, digits and spaces kept.</summary>
    Public Function SinCaracteresEspeciales(texto As String) As String
        Dim sb As New StringBuilder
        For Each c In If(texto, "").Normalize(NormalizationForm.FormD)
            If c < ChrW(128) AndAlso (Char.IsLetterOrDigit(c) OrElse c = " "c) Then sb.Append(c)
        Next
        Return sb.ToString
    End Function

    ''' <summary>The folder of a file path, ending in the separator.</summary>
    Public Function GetDirFromPath(ruta As String) As String
        Return Path.GetDirectoryName(ruta) & Path.DirectorySeparatorChar
    End Function

    ''' <summary>A small borderless window holding the bar and the label given, not yet shown.</summary>
    Public Function FormularioProgreso(pb As ProgressBar, lbl As Label) As Form
        Dim frm As New Form With {.ClientSize = New Size(285, 57), .FormBorderStyle = FormBorderStyle.None, .ControlBox = False,
                                  .StartPosition = FormStartPosition.CenterScreen, .ShowInTaskbar = False}
        pb.Location = New Point(12, 12)
        pb.Size = New Size(261, 23)
        lbl.Location = New Point(12, 40)
        lbl.AutoSize = True
        frm.Controls.Add(pb)
        frm.Controls.Add(lbl)
        Return frm
    End Function

    ''' <summary>Shows a window with a running bar while a long task goes on; close it with CerrarBarraDeProgreso.</summary>
    Public Function CargarBarraDeProgreso() As Form
        Dim frm = FormularioProgreso(New ProgressBar With {.Style = ProgressBarStyle.Marquee}, New Label With {.Text = "Buscando..."})
        frm.Show()
        Return frm
    End Function

    Public Sub CerrarBarraDeProgreso(frm As Form)
        If frm Is Nothing OrElse frm.IsDisposed Then Exit Sub
        frm.Close()
        frm.Dispose()
    End Sub

    ''' <summary>Writes the visible columns of the grid, headers first, to an Excel file (.xlsx) that the user names.</summary>
    Public Sub DataGridView2Excel(dgv As DataGridView)
        Using dlg As New SaveFileDialog With {.Filter = "Libro de Excel|*.xlsx", .DefaultExt = "xlsx", .AddExtension = True,
                                              .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)}
            If dlg.ShowDialog <> DialogResult.OK Then Exit Sub
            Dim cols = dgv.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList
            Using libro As New ClosedXML.Excel.XLWorkbook
                Dim hoja = libro.Worksheets.Add("Hoja1")
                For i = 0 To cols.Count - 1
                    hoja.Cell(1, i + 1).SetValue(cols(i).HeaderText)
                    hoja.Cell(1, i + 1).Style.Font.Bold = True
                Next
                Dim fila = 2
                For Each r As DataGridViewRow In dgv.Rows
                    If r.IsNewRow Then Continue For
                    For i = 0 To cols.Count - 1
                        Dim v = r.Cells(cols(i).Index).Value
                        If v Is Nothing OrElse IsDBNull(v) Then Continue For
                        If TypeOf v Is Date OrElse IsNumeric(v) AndAlso Not TypeOf v Is String Then
                            hoja.Cell(fila, i + 1).Value = v
                        Else
                            hoja.Cell(fila, i + 1).SetValue(CStr(r.Cells(cols(i).Index).FormattedValue))
                        End If
                    Next
                    fila += 1
                Next
                libro.SaveAs(dlg.FileName)
            End Using
        End Using
    End Sub

    ''' <summary>An item of a list with a yes/no/any key (Nothing) and the text shown.</summary>
    Public Class datoBooleano
        Public Property id As Boolean?
        Public Property valor As String

        Public Sub New(id As Boolean?, valor As String)
            Me.id = id
            Me.valor = valor
        End Sub
    End Class

    ''' <summary>The images side by side, left to right, with separacion pixels between them.</summary>
    Public Function UnirImagenes(imagenes As List(Of Image), separacion As Integer) As Image
        Dim ancho = imagenes.Sum(Function(i) i.Width) + separacion * (imagenes.Count - 1)
        Dim bmp As New Bitmap(Math.Max(ancho, 1), Math.Max(imagenes.Max(Function(i) i.Height), 1))
        Using g = Graphics.FromImage(bmp)
            Dim x = 0
            For Each i In imagenes
                g.DrawImage(i, x, 0, i.Width, i.Height)
                x += i.Width + separacion
            Next
        End Using
        Return bmp
    End Function
End Module
