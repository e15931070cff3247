''' <summary>
''' Tests FrmPersona saving new and edited people and their phones. xUnit builds a new instance for
''' each test, so the constructor connects before every one. Unico gives surnames that a filter on
''' surname finds alone.
''' </summary>
Public Class FrmPersonaTests
    Public Sub New()
        BaseDatos.Conectar()
    End Sub

    Private Shared Function Unico() As String
        ' "Persona" plus 12 hex digits of a new Guid, 19 characters in all.
        Return "Persona" & Guid.NewGuid.ToString("N").Substring(0, 12)
    End Function

    <Fact>
    Public Sub NuevaPersonaSeGuardaYSeEncuentraEnLaBase()
        Dim apellido = Unico()
        Using f As New FrmPersona
            f.Show()
            f.txtApellido.Text = apellido
            f.txtNombre.Text = "Ana"
            f.CbxTipoDoc.Text = "DNI"
            f.txtDni.Text = "30111222"
            f.CbxSexo.Text = "FEMENINO"
            f.CheckBoxFechaNacimiento.Checked = True
            f.dtpFechaNac.Value = New Date(1985, 3, 4)
            f.Cbxpais.SelectedValue = 1
            f.CbxProvincia.SelectedValue = 1
            f.CbxLocalidad.SelectedValue = 2
            f.BtnGuardar.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)

            ' Assert.Single fails unless exactly one person has this surname, and returns that
            ' person.
            Dim e = Assert.Single(entidad.FillListByFilter(ClsVariablesSesion.Instancia.getConn, apellido, "", 0, "", "TODOS", False, ""))
            Assert.Equal(CType(f.Tag, entidad).id, e.id)
            Assert.Equal({"Ana", "DNI", "FEMENINO"}, {e.nombre, e.tipo_documento, e.sexo})
            Assert.Equal(30111222L, e.nro_documento)
            Assert.Equal(New Date(1985, 3, 4), e.fecha_nacimiento)
            ' The locality chosen last is the one saved.
            Assert.Equal(2, e.localidad_id)
        End Using
    End Sub

    <Fact>
    Public Sub ModificarUnaPersonaGuardaElCambio()
        Dim conn = ClsVariablesSesion.Instancia.getConn
        Dim ent As New entidad With {.apellido = Unico(), .nombre = "Juan", .localidad_id = 3}
        ent.Insert(conn, Nothing)
        Using f As New FrmPersona(ent, False)
            f.Show()
            Assert.Equal("Juan", f.txtNombre.Text)
            ' The form shows the stored locality 3, and the check after saving confirms that
            ' editing another field kept it.
            Assert.Equal(3, f.CbxLocalidad.SelectedValue)
            f.txtNombre.Text = "Pedro"
            f.BtnGuardar.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Dim leido As New entidad
        leido.FillByentidad(ent.id, conn)
        Assert.Equal("Pedro", leido.nombre)
        Assert.Equal(3, leido.localidad_id)
    End Sub

    <Fact>
    Public Sub UnTelefonoAgregadoSeGuardaConLaPersona()
        Dim id As Integer
        Using f As New FrmPersona
            f.Show()
            f.txtApellido.Text = Unico()
            ' The phone goes straight into the form's entity list, without the phone dialog, to
            ' check that Guardar saves list items too.
            f.Cls.Entidad.lst_Telefono.Add(New telefono With {.tipo = "CELULAR", .cod_area = "221", .numero = "5551234"})
            f.BtnGuardar.PerformClick()
            id = CType(f.Tag, entidad).id
        End Using
        ' Exactly one phone row belongs to the new person.
        Dim tel = Assert.Single(telefono.FillListByEntidad(id, ClsVariablesSesion.Instancia.getConn))
        Assert.Equal("5551234", tel.numero)
    End Sub
End Class
