Imports modEntities
Imports modFunciones

''' <summary>The reference lists of the person screens: professions, occupations and hobbies.</summary>
Partial Public Class ClsEntidades

    Private _Profesion As profesion
    Public Property Profesion As profesion
        Get
            If _Profesion Is Nothing Then _Profesion = New profesion
            Return _Profesion
        End Get
        Set(value As profesion)
            _Profesion = value
        End Set
    End Property

    Private _Ocupacion As ocupacion
    Public Property Ocupacion As ocupacion
        Get
            If _Ocupacion Is Nothing Then _Ocupacion = New ocupacion
            Return _Ocupacion
        End Get
        Set(value As ocupacion)
            _Ocupacion = value
        End Set
    End Property

    Private _Hobbie As hobbie
    Public Property Hobbie As hobbie
        Get
            If _Hobbie Is Nothing Then _Hobbie = New hobbie
            Return _Hobbie
        End Get
        Set(value As hobbie)
            _Hobbie = value
        End Set
    End Property

    ''' <summary>Writes Profesion as its EstadoFila says; a deleted one leaves the cached list.</summary>
    Public Sub PersistirProfesion()
        Profesion.InsertUpdate(getConn, Nothing)
        If Profesion.EstadoFila = "D" Then ClsEnumerados.Instancia.Profesiones.Remove(Profesion)
    End Sub

    ''' <summary>Writes Ocupacion as its EstadoFila says; a deleted one leaves the cached list.</summary>
    Public Sub PreservarOcupacion()
        Ocupacion.InsertUpdate(getConn, Nothing)
        If Ocupacion.EstadoFila = "D" Then ClsEnumerados.Instancia.Ocupaciones.Remove(Ocupacion)
    End Sub

    ''' <summary>
    ''' Writes Hobbie as its EstadoFila says and keeps the cached list (the one FrmHobbie shows) in step:
    ''' a new one joins it, a deleted one leaves it. The row then counts as read.
    ''' </summary>
    Public Sub PersistirHobbie()
        Hobbie.InsertUpdate(getConn, Nothing)
        If Hobbie.EstadoFila = "N" Then
            ClsEnumerados.Instancia.Hobbies.Add(Hobbie)
        ElseIf Hobbie.EstadoFila = "D" Then
            ClsEnumerados.Instancia.Hobbies.Remove(Hobbie)
        End If
        Hobbie.EstadoFila = ""
    End Sub

    ''' <summary>The hobbies of lista whose name holds every word of texto.</summary>
    Public Function FindHobbie(texto As String, lista As List(Of hobbie)) As List(Of hobbie)
        Return lista.FindAll(Function(x) FuncUtiles.ContienePalabras(x.nombre, texto))
    End Function

    ''' <summary>
    ''' Fills grid with the cached professions (gridProfesion) or occupations (gridOcupacion) whose
    ''' name holds every word of texto.
    ''' </summary>
    Public Sub CargarGrid(texto As String, grid As DataGridView)
        Select Case grid.Name
            Case "gridProfesion"
                grid.DataSource = ClsEnumerados.Instancia.Profesiones.FindAll(Function(x) FuncUtiles.ContienePalabras(x.profesion, texto))
            Case "gridOcupacion"
                grid.DataSource = ClsEnumerados.Instancia.Ocupaciones.FindAll(Function(x) FuncUtiles.ContienePalabras(x.ocupacion, texto))
        End Select
    End Sub
End Class
