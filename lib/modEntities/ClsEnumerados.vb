''' <summary>The lookup lists of the program, each read from the database on first use and kept.</summary>
Public Class ClsEnumerados
    Public Enum Acceso
        Todos
        Usuario
        Publico
        Pertenece
        Sistema
    End Enum

    Private Shared _Instancia As ClsEnumerados
    Public Shared Property Instancia As ClsEnumerados
        Get
            If _Instancia Is Nothing Then _Instancia = New ClsEnumerados
            Return _Instancia
        End Get
        Set(value As ClsEnumerados)
            _Instancia = value
        End Set
    End Property
End Class
