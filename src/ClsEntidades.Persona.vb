Imports modFunciones

''' <summary>The person card (FrmEntidad): loading it, reading it back and saving the person with its phones and mails.</summary>
Partial Public Class ClsEntidades

    Private Shared ReadOnly SinFecha As New Date(1900, 1, 1)

    ''' <summary>Makes ent the person being edited and shows it on frm.</summary>
    Public Sub CargarEntidad(frm As FrmEntidad, ent As entidad)
        Entidad = ent
        With ent
            frm.txtApellido.Text = .apellido
            frm.txtNombre.Text = .nombre
            Elegir(frm.CbxTipoDoc, .tipo_documento)
            frm.txtDni.Text = If(.nro_documento = 0, "", .nro_documento.ToString)
            frm.txtCuil.Text = .cuil
            Elegir(frm.CbxSexo, .sexo)
            Elegir(frm.CbxEstadoCivil, .estado_civil)
            Elegir(frm.cbxIva, .iva)
            frm.txtDomicilio.Text = .domicilio
            frm.txtObservaciones.Text = .observacion
            ' 1900-01-01 means no birth date.
            frm.CheckBoxFechaNacimiento.Checked = .fecha_nacimiento <> SinFecha
            frm.dtpFechaNac.Enabled = frm.CheckBoxFechaNacimiento.Checked
            If frm.CheckBoxFechaNacimiento.Checked Then frm.dtpFechaNac.Value = .fecha_nacimiento
            If .localidad_id <> 0 Then
                frm.Cbxpais.SelectedValue = .Localidad.Provincia.pais_id
                frm.CbxProvincia.SelectedValue = .Localidad.provincia_id
                frm.CbxLocalidad.SelectedValue = .localidad_id
            End If
            frm.PbFoto.Image = FuncUtiles.Bytes2Image(.foto)
        End With
        frm.MostrarTelefonos()
        frm.MostrarMails()
    End Sub

    ' A value that is not in the list leaves the combo empty instead of on its first item.
    Private Shared Sub Elegir(cbx As ComboBox, valor As String)
        cbx.SelectedIndex = cbx.FindStringExact(valor)
    End Sub

    ''' <summary>Copies what frm shows into Entidad.</summary>
    Public Sub SetEntidad(frm As FrmEntidad)
        With Entidad
            .apellido = frm.txtApellido.Text.Trim
            .nombre = frm.txtNombre.Text.Trim
            .tipo_documento = frm.CbxTipoDoc.Text
            .nro_documento = If(IsNumeric(frm.txtDni.Text), CLng(frm.txtDni.Text), 0)
            .cuil = frm.txtCuil.Text.Trim
            .sexo = frm.CbxSexo.Text
            .estado_civil = frm.CbxEstadoCivil.Text
            .iva = frm.cbxIva.Text
            .domicilio = frm.txtDomicilio.Text.Trim
            .observacion = frm.txtObservaciones.Text
            .fecha_nacimiento = If(frm.CheckBoxFechaNacimiento.Checked, frm.dtpFechaNac.Value.Date, SinFecha)
            .localidad_id = If(frm.CbxLocalidad.SelectedValue, 0)
            .foto = FuncUtiles.Image2Bytes(frm.PbFoto.Image)
        End With
    End Sub

    ''' <summary>The phones of Entidad that are not marked for deletion.</summary>
    Public Function FillTelefonos() As List(Of telefono)
        Return Entidad.lst_Telefono.Where(Function(t) t.EstadoFila <> "D").ToList
    End Function

    ''' <summary>Saves Entidad with its phones and mails in one transaction.</summary>
    Public Function PersistirEntidad() As Boolean
        IniciarTrn()
        Try
            If Entidad.id = 0 Then
                Entidad.Insert(getConn, gettrn)
            Else
                Entidad.Update(getConn, gettrn)
            End If
            Updatelst_Telefono()
            UpdateMails()
            gettrn.Commit()
            Return True
        Catch ex As Exception
            gettrn.Rollback()
            MessageBox.Show(My.Resources.Resources.ERROR_GUARDAR & vbNewLine & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>Writes the phones of Entidad as their EstadoFila says, within gettrn.</summary>
    Public Sub Updatelst_Telefono()
        For Each t In Entidad.lst_Telefono.ToList
            t.entidad_id = Entidad.id
            t.InsertUpdate(getConn, gettrn)
            If t.EstadoFila = "D" Then Entidad.lst_Telefono.Remove(t) Else t.EstadoFila = ""
        Next
    End Sub

    Public Sub UpdateMails()
        UpdatelstMail()
    End Sub

    ''' <summary>Writes the mails of Entidad as their EstadoFila says, within gettrn.</summary>
    Public Sub UpdatelstMail()
        For Each m In Entidad.lstMail.ToList
            m.entidad_id = Entidad.id
            m.InsertUpdate(getConn, gettrn)
            If m.EstadoFila = "D" Then Entidad.lstMail.Remove(m) Else m.EstadoFila = ""
        Next
    End Sub
End Class
