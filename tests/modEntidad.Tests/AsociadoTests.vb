Imports WebServices

''' <summary>
''' FrmAsociado, the associate card, opened as its callers open it: Form1 on cliente 2 with the session,
''' DlgCliente with no client (a new one) or with the one chosen, FrmPadronAsociados read-only.
''' </summary>
Public Class AsociadoTests
    Inherits ClientesPrueba

    Private Shared Function Leer(id As Integer) As cliente
        Dim c As New cliente
        c.FillBycliente(id, Conn)
        Return c
    End Function

    ''' <summary>A valid CUIT for the DNI (prefix 20).</summary>
    Private Shared Function Cuit(dni As Integer) As String
        Dim d = "20" & dni.ToString("00000000")
        Dim pesos = {5, 4, 3, 2, 7, 6, 5, 4, 3, 2}
        Dim v = 11 - Enumerable.Range(0, 10).Sum(Function(i) Val(d(i)) * pesos(i)) Mod 11
        Return d.Substring(0, 2) & "-" & d.Substring(2) & "-" & If(v = 11, 0, If(v = 10, 9, v))
    End Function

    Private Shared Function ConParametro(nombre As String, valor As String, accion As Action) As Boolean
        Dim antes = FijarParametro(nombre, valor)
        Try
            accion()
        Finally
            PonerParametro(nombre, antes)
        End Try
        Return True
    End Function

    <Fact>
    Public Sub ModificaElCliente2YLoLeeDeNuevo()
        Dim nombre = "Prueba" & Chr(65 + New Random().Next(26)).ToString.ToLower & "x"
        Dim calle = "Calle " & New Random().Next(1000, 9999)
        Dim numero = New Random().Next(1000000, 9999999).ToString
        Dim correo = Unico("socio").ToLower
        Try
            Using f As New FrmAsociado(Leer(2), ClsVariablesSesion.Instancia)
                f.Show()
                Assert.Equal("Socio", f.txtApellido.Text)
                f.txtNombre.Text = nombre
                f.txtDomicilio.Text = calle
                f.cbxLocalidad.SelectedValue = 2
                Dialogos.AlAbrir(Of FrmTelefono)(Sub(t)
                                                      t.txtNumero.Text = numero
                                                      t.btnAceptar.PerformClick()
                                                  End Sub)
                f.AgregarToolStripMenuItem.PerformClick()
                Dialogos.AlAbrir(Of FrmMail)(Sub(m)
                                                  m.txtMail.Text = correo & "@example.com"
                                                  m.btnAceptar.PerformClick()
                                              End Sub)
                f.btoAddMail.PerformClick()
                Guardar(f)
                Assert.Equal(2, CType(f.Tag, cliente).id)
            End Using
            Dim c = Leer(2)
            Assert.Equal((nombre, calle, 2), (c.nombre, c.domicilio, c.localidad_id))
            Assert.Contains(numero, c.lst_Telefono.Select(Function(t) t.numero))
            Assert.Contains(correo & "@example.com", c.lstMail.Select(Function(m) m.v_email))
        Finally
            Ejecutar("UPDATE entidad SET nombre='Prueba', domicilio='Calle 7 700', localidad_id=1 WHERE id=2")
            Ejecutar("DELETE FROM telefono WHERE entidad_id=2 AND numero=@p0", numero)
            Ejecutar("DELETE FROM mail WHERE entidad_id=2 AND direccion=@p0", correo)
        End Try
    End Sub
End Class
