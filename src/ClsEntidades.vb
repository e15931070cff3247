Imports modEntities

''' <summary>
''' Controller of the person screens: the person being edited, its relations, bank account and
''' the companies list.
''' </summary>
Public Class ClsEntidades
    Inherits ClsMain

    Private _Entidad As entidad
    Public Property Entidad As entidad
        Get
            If _Entidad Is Nothing Then _Entidad = New entidad
            Return _Entidad
        End Get
        Set(value As entidad)
            _Entidad = value
        End Set
    End Property

    ''' <summary>The person chosen to link to Entidad.</summary>
    Public Property EntidadDestino As entidad

    Public Property EntidadCuenta As entidad_cuenta

    ''' <summary>Entidad and the people already linked to it: those DlgEntidad leaves out of a search.</summary>
    Public Property lst_EntidadRelacionada As New List(Of entidad)

    Private _Empresa As empresa
    Public Property Empresa As empresa
        Get
            If _Empresa Is Nothing Then _Empresa = New empresa
            Return _Empresa
        End Get
        Set(value As empresa)
            _Empresa = value
        End Set
    End Property

    Private _lstEmpresa As List(Of empresa)
    Public Property lstEmpresa As List(Of empresa)
        Get
            If _lstEmpresa Is Nothing Then _lstEmpresa = empresa.FillList(getConn)
            Return _lstEmpresa
        End Get
        Set(value As List(Of empresa))
            _lstEmpresa = value
        End Set
    End Property

    ''' <summary>Links EntidadDestino to Entidad with the kind of link given.</summary>
    Public Sub AddRelacion(tipo As String)
        Dim r As New relacion With {.relacion = tipo, .EstadoFila = "N"}
        r.Entidad_origen = Entidad
        r.Entidad_destino = EntidadDestino
        Entidad.lst_Relacion.Add(r)
    End Sub

    ''' <summary>Drops a link not yet saved; marks a saved one for deletion.</summary>
    Public Sub removeRelacion(r As relacion)
        If r.EstadoFila = "N" Then
            Entidad.lst_Relacion.Remove(r)
        Else
            r.EstadoFila = "D"
        End If
    End Sub

    Public Sub ArmarListaEntidadesRelacionadas()
        lst_EntidadRelacionada = New List(Of entidad)
        If Entidad.id > 0 Then lst_EntidadRelacionada.Add(Entidad)
        For Each r In Entidad.lst_Relacion.Where(Function(x) x.EstadoFila <> "D")
            lst_EntidadRelacionada.Add(If(r.entidad_id_Origen = Entidad.id, r.Entidad_destino, r.Entidad_origen))
        Next
    End Sub

    ''' <summary>
    ''' Tells the user that people with those data exist already and asks whether to use their data;
    ''' adicional is added to the question. True when the user accepts.
    ''' </summary>
    Public Function MostrarMensaje(lista As List(Of entidad), adicional As String) As Boolean
        Dim texto = If(lista.Count = 1, "Ya existe la persona " & lista(0).AyN & ".",
                       "Existen " & lista.Count & " personas con esos datos.")
        Return MessageBox.Show(texto & " ¿Desea usar sus datos?" & adicional, "Atención",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
    End Function

    ''' <summary>Saves Empresa as its EstadoFila says ("N" insert, "U" update, "D" delete) and reloads the list.</summary>
    Public Function PersistirEmpresa() As Boolean
        IniciarTrn()
        Try
            Select Case Empresa.EstadoFila
                Case "N" : Empresa.Insert(getConn, gettrn)
                Case "U" : Empresa.Update(getConn, gettrn)
                Case "D" : Empresa.Delete(getConn, gettrn)
            End Select
            gettrn.Commit()
            lstEmpresa = Nothing
            Return True
        Catch ex As Exception
            gettrn.Rollback()
            MessageBox.Show(My.Resources.Resources.ERROR_GUARDAR & vbNewLine & ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function
End Class
