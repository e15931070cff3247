' Holds one salutacion_categoria entity and a list of them, each created on first read so the
' getters never return Nothing. PersistirSalutacion_categoria writes the entity according to its
' EstadoFila. It uses the connection and transaction supplied by ClsMain. It then discards the
' shared list held by ClsEnumerados.Instancia.
Imports modEntities
Imports modEntities.ClsEnumerados
Imports MySql.Data.MySqlClient

Public Class ClsSalutacion_categoria
    Inherits ClsMain

    Private _Salutacion_categoria As modEntities.salutacion_categoria
    Public Property Salutacion_categoria() As modEntities.salutacion_categoria
        Get
            If (_Salutacion_categoria Is Nothing) Then _Salutacion_categoria = New modEntities.salutacion_categoria
            Return _Salutacion_categoria
        End Get
        Set(ByVal value As modEntities.salutacion_categoria)
            _Salutacion_categoria = value
        End Set
    End Property

    Private _lstSalutacion_categoria As List(Of modEntities.salutacion_categoria)
    Public Property lstSalutacion_categoria() As List(Of modEntities.salutacion_categoria)
        Get
            If (_lstSalutacion_categoria Is Nothing) Then _lstSalutacion_categoria = New List(Of modEntities.salutacion_categoria)
            Return _lstSalutacion_categoria
        End Get
        Set(ByVal value As List(Of modEntities.salutacion_categoria))
            _lstSalutacion_categoria = value
        End Set
    End Property

    Sub PersistirSalutacion_categoria()
        With Salutacion_categoria
            Select Case .EstadoFila
                ' The new id returned by Insert is stored back on the entity.
                Case "N"c : .id = .Insert(getConn, gettrn)
                Case "U"c : .Update(getConn, gettrn)
                Case "D"c : .Delete(getConn, gettrn)
            End Select

        End With

        ' This runs even when EstadoFila matches none of the cases.
        modEntities.ClsEnumerados.Instancia.lst_Salutacion_categoria = Nothing
    End Sub


End Class
