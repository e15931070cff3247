''' <summary>
''' Drives the company screen against the database. Each test connects and opens the form, creates a
''' company with a random name when it needs one, and selects its grid row. It then reads the table
''' back through FillList, where Leer gives Nothing once the company is gone.
''' </summary>
Public Class FrmEmpresaTests

    Private Shared Function Leer(id As Integer) As empresa
        Return empresa.FillList(ClsVariablesSesion.Instancia.getConn).FirstOrDefault(Function(x) x.id = id)
    End Function

    Private Shared Function Abrir() As FrmEmpresa
        BaseDatos.Conectar()
        Dim frm As New FrmEmpresa(ClsVariablesSesion.Instancia)
        frm.Show()
        Return frm
    End Function

    Private Shared Function NuevaEmpresa() As empresa
        BaseDatos.Conectar()
        Dim emp As New empresa With {.razonsocial = "EMP " & Guid.NewGuid.ToString("N"), .cuit = "30-71234567-8"}
        emp.Insert(ClsVariablesSesion.Instancia.getConn, Nothing)
        Return emp
    End Function

    Private Shared Sub Elegir(frm As FrmEmpresa, id As Integer)
        Dim fila = frm.dgvEmpresa.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, empresa).id = id)
        ' Moves the grid's current row to that company, as a click would. First throws if the id
        ' is not listed.
        frm.dgvEmpresa.CurrentCell = fila.Cells(0)
    End Sub

    <Fact>
    Public Sub NuevoPideRazonSocialYGuardaLaEmpresa()
        Using frm = Abrir()
            frm.btnNuevo.PerformClick()
            frm.btnGuardar.PerformClick()
            ' Saving with no name must set an error on the name box and leave Guardar enabled for
            ' another try.
            Assert.NotEqual("", frm.ErrorProvider1.GetError(frm.txtRazonSocial))
            Assert.True(frm.btnGuardar.Enabled)

            Dim nombre = "EMP " & Guid.NewGuid.ToString("N")
            frm.txtRazonSocial.Text = nombre
            frm.txtCuit.Text = "30-71234567-8"
            frm.txtDomicilio.Text = "Calle 2 200"
            frm.btnGuardar.PerformClick()

            Dim guardada = empresa.FillList(ClsVariablesSesion.Instancia.getConn).Single(Function(x) x.razonsocial = nombre)
            Assert.Equal("30-71234567-8", guardada.cuit)
            Assert.Equal("Calle 2 200", guardada.domicilio)
            ' After a good save the button is disabled.
            Assert.False(frm.btnGuardar.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ModificarGuardaLosCambios()
        Dim emp = NuevaEmpresa()
        Using frm = Abrir()
            Elegir(frm, emp.id)
            frm.btnEditar.PerformClick()
            frm.txtDomicilio.Text = "Calle 3 300"
            frm.btnGuardar.PerformClick()
            Assert.Equal("Calle 3 300", Leer(emp.id).domicilio)
            ' Editing one field keeps the others.
            Assert.Equal(emp.razonsocial, Leer(emp.id).razonsocial)
        End Using
    End Sub

    <Fact>
    Public Sub EliminarConfirmadoBorraLaEmpresa()
        Dim emp = NuevaEmpresa()
        Using frm = Abrir()
            Elegir(frm, emp.id)
            ' Yes is set before the click to confirm the delete prompt.
            Dialogos.Responder(DialogResult.Yes)
            frm.btnEliminar.PerformClick()
            Assert.Null(Leer(emp.id))
        End Using
    End Sub
End Class
