Imports System.IO
Imports System.Reflection

Public Class PadronAsociadosTests
    Inherits ClientesPrueba

    ''' <summary>
    ''' Covers public and non-public instance fields. Campo adds DeclaredOnly so that each lookup
    ''' looks at one type only, and it walks the base types itself.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>
    ''' Climbs from the runtime type to the first type that declares the field and reads it there,
    ''' which also reaches private fields of base types. If no type declares it, t ends as Nothing
    ''' and the last line throws.
    ''' </summary>
    Private Shared Function Campo(obj As Object, nombre As String) As Object
        Dim t = obj.GetType
        Do Until t Is Nothing OrElse t.GetField(nombre, Flags Or BindingFlags.DeclaredOnly) IsNot Nothing
            t = t.BaseType
        Loop
        Return t.GetField(nombre, Flags Or BindingFlags.DeclaredOnly).GetValue(obj)
    End Function

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own random day within 14000
    ''' days of the base date. This makes it unlikely that other rows fall on the single day
    ''' searched.
    ''' </summary>
    Private ReadOnly dia As Date = New Date(1950, 1, 1).AddDays(New Random().Next(0, 14000))
    ''' <summary>
    ''' A new uniquely named temp folder is made for each test instance. The output files are later
    ''' found in it by pattern with Single, so a shared folder could hold several matches.
    ''' </summary>
    Private ReadOnly carpeta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Unico("padron"))).FullName

    ''' <summary>A member who joined on dia, in a locality with an INAES code, and one who joined before and left on dia.</summary>
    Private Function Socios() As (alta As cliente, baja As cliente)
        ' The new locality carries COD_LOC_INAES in its adicionales JSON and cp '1900'. Both
        ' values reappear in the grid's colIdLocInaes cell and in the altas file line.
        Dim locId = CInt(Ejecutar("INSERT INTO localidad (provincia_id, nombre, cp, adicionales) VALUES (1, @p0, '1900', '{""COD_LOC_INAES"":""0644103""}')", Unico("Loc")))
        Dim alta = NuevoCliente(Unico("Alta"), 1234567)
        Ejecutar("UPDATE entidad SET cuil='20-01234567-1', tipo_documento='DNI', localidad_id=@p1 WHERE id=@p0", alta.id, locId)
        Ejecutar("UPDATE cliente SET fecha_alta=@p1 WHERE entidad_id=@p0", alta.id, dia)
        Dim baja = NuevoCliente(Unico("Baja"), 7654321, True)
        Ejecutar("UPDATE entidad SET cuil='27-07654321-2', fecha_baja=@p1 WHERE id=@p0", baja.id, dia)
        ' The leaving member joined long before dia and left on dia. So within the dia-to-dia
        ' range, alta comes in by its join date and baja by its leaving date.
        Ejecutar("UPDATE cliente SET fecha_alta='1940-01-01' WHERE entidad_id=@p0", baja.id)
        Return (alta, baja)
    End Function

    ''' <summary>
    ''' Setting both pickers to dia limits the register search to that one day.
    ''' </summary>
    Private Sub Buscar(f As FrmPadronAsociados)
        f.dtpDesde.Value = dia
        f.dtpHasta.Value = dia
        f.btnBuscarPadron.PerformClick()
    End Sub

    <Fact>
    Public Sub CargaElPadronYLoExportaAExcel()
        Dim s = Socios()
        Using f As New FrmPadronAsociados
            f.Show()
            Buscar(f)
            ' The rows are keyed by client id, so ToDictionary throws if a client appears twice.
            Dim filas = f.dgvPadronAsociados.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CType(r.DataBoundItem, cliente).id)
            Assert.Equal("0644103", filas(s.alta.id).Cells(f.colIdLocInaes.Index).Value)
            Assert.Equal(dia.ToString("dd/MM/yyyy"), filas(s.baja.id).Cells(f.EgresoDataGridView.Index).Value)

            Dim archivo = Path.Combine(carpeta, "padron.xlsx")
            ' Presets the path that the next Save file dialog returns, so the export writes to
            ' archivo without user input.
            Dialogos.ElegirArchivo(archivo, "Save")
            f.btnExportarExcel.PerformClick()
            Using libro As New ClosedXML.Excel.XLWorkbook(archivo)
                Dim hoja = libro.Worksheet(1)
                ' The "Asociado" column is located by its header text in row 1 instead of by a
                ' fixed position.
                Dim col = hoja.Row(1).CellsUsed.Single(Function(c) c.GetString = "Asociado").Address.ColumnNumber
                Assert.Contains(s.alta.AyN, hoja.Column(col).CellsUsed.Select(Function(c) c.GetString))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub GeneraLosArchivosInaesDeAltasYBajas()
        Dim s = Socios()
        ' The company CUIT is written without dashes as the first field of each file line.
        Dim cuit = ClsVariablesSesion.Instancia.Empresa.cuit.Replace("-", "")
        ' RespondeMensajes answers OK to the message boxes shown while it is alive.
        Using f As New FrmPadronAsociados, mensajes As New RespondeMensajes(DialogResult.OK)
            f.Show()
            Buscar(f)
            Dialogos.ElegirArchivo(Path.Combine(carpeta, "asociados.csv"), "Save")
            f.btnArchAltas.PerformClick()
            Dialogos.ElegirArchivo(Path.Combine(carpeta, "bajas.txt"), "Save")
            f.btnArchBajas.PerformClick()
        End Using
        ' Both files are found by pattern in carpeta, not by the chosen name, because the names
        ' written on disk differ from the ones chosen.
        Dim altas = File.ReadAllLines(Directory.GetFiles(carpeta, "0-asociados-*.csv").Single)
        Assert.StartsWith("cuit;fecha_ingreso;cuit_cuil;tipo_persona;categoria;", altas(0))
        ' This line has the CUIL without dashes, the document 1234567 padded to eight digits, and
        ' the locality code and postal code from Socios.
        Assert.Contains($"{cuit};{dia:dd-MM-yyyy};20012345671;1;1;;;{s.alta.apellido};Ana;2;01234567;PLANTA URBANA;;;;0644103;1900;;;;;;;;;1;1;", altas)
        ' The member who left must not appear in the altas file.
        Assert.DoesNotContain(altas, Function(l) l.Contains("27076543212"))
        Dim bajas = File.ReadAllLines(Directory.GetFiles(carpeta, "0-baja_asociados-*.txt").Single)
        Assert.Equal("cuit;cuit_cuil;fecha_egreso;causa_egreso;medida_disciplinaria;", bajas(0))
        Assert.Contains($"{cuit};27076543212;{dia:dd-MM-yyyy};Renuncia;NO;", bajas)
    End Sub

    <Fact>
    Public Sub ModificarAbreFrmAsociadoEnElSocioElegido()
        Dim s = Socios()
        Using f As New FrmPadronAsociados
            f.Show()
            Buscar(f)
            Dim fila = f.dgvPadronAsociados.Rows.Cast(Of DataGridViewRow).Single(Function(r) CType(r.DataBoundItem, cliente).id = s.alta.id)
            ' Making a cell current makes its row the one btnModificarDatos acts on.
            f.dgvPadronAsociados.CurrentCell = fila.Cells(1)
            Dim abierto As Form = Nothing, elegido As cliente = Nothing
            Dialogos.AlAbrir(Of FrmAsociado)(Sub(a)
                                                 abierto = a
                                                 ' The client FrmAsociado received is read from its
                                                 ' non-public field "Cls". Setting Cancel then closes
                                                 ' the form, so the click returns.
                                                 elegido = Campo(a, "Cls").Cliente
                                                 a.DialogResult = DialogResult.Cancel
                                             End Sub)
            Using New RespondeMensajes(DialogResult.Yes)
                f.btnModificarDatos.PerformClick()
            End Using
            ' The opened form is disposed here because the handler only closes it.
            abierto.Dispose()
            Assert.Equal(s.alta.id, elegido.id)
        End Using
    End Sub
End Class
