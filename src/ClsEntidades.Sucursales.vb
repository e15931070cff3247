Partial Public Class ClsEntidades

    Private _Sucursal As sucursal
    ''' <summary>The branch being edited; a new one when read after being set to Nothing.</summary>
    Public Property Sucursal As sucursal
        Get
            If _Sucursal Is Nothing Then _Sucursal = New sucursal
            Return _Sucursal
        End Get
        Set(value As sucursal)
            _Sucursal = value
        End Set
    End Property

    ''' <summary>Saves Sucursal as its EstadoFila says ("N" insert, "U" update, "D" delete) in one transaction; an error is rolled back and thrown.</summary>
    Public Sub PerisistirSucursal()
        IniciarTrn()
        Try
            Select Case Sucursal.EstadoFila
                Case "N" : Sucursal.Insert(getConn, gettrn)
                Case "U" : Sucursal.Update(getConn, gettrn)
                Case "D" : Sucursal.Delete(getConn, gettrn)
            End Select
            gettrn.Commit()
        Catch
            gettrn.Rollback()
            Throw
        End Try
    End Sub
End Class
