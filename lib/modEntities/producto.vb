''' <summary>A product (table producto): category, unit, cost, margin and VAT rate, and its stock at a branch (table producto_stock).</summary>
Public Class producto
    Public Property id As Integer
    Public Property descripcion As String = ""
    Public Property marca As String = ""
    Public Property cod_bar As String = ""
    Public Property cod_bar_proveedor As String = ""
    Public Property rubro_id As Integer
    Public Property magnitud As String = "u"
    Public Property costo As Decimal
    Public Property margen As Decimal
    Public Property alicuota_iva As Decimal
    ''' <summary>The stock at the branch the search was made for.</summary>
    Public Property vSucursalStock As Double
    ''' <summary>The quantity the user chose of it.</summary>
    Public Property v_CantidadSeleccionada As Decimal

    Public ReadOnly Property v_cod_bar As String
        Get
            Return cod_bar
        End Get
    End Property

    Public ReadOnly Property v_Marca As String
        Get
            Return marca
        End Get
    End Property

    Public ReadOnly Property DescMarc As String
        Get
            Return If(marca = "", descripcion, descripcion & " - " & marca)
        End Get
    End Property

    Public ReadOnly Property vProductoCantidadSucursalStock As Double
        Get
            Return vSucursalStock
        End Get
    End Property

    Public ReadOnly Property vProductoCantidadMagnitud As String
        Get
            Return magnitud
        End Get
    End Property

    Public ReadOnly Property vCostoBruto As Decimal
        Get
            Return costo
        End Get
    End Property

    Public ReadOnly Property vPrecioVta As Decimal
        Get
            Return ObtenerPrecioVta(lstProductoCalculo, True, 0, 0)
        End Get
    End Property

    Public ReadOnly Property vRubroConId As String
        Get
            Dim r = ClsEnumerados.Instancia.lst_Rubro.Find(Function(x) x.id = rubro_id)
            Return If(r Is Nothing, "", "(" & rubro_id & ") " & r.descripcion)
        End Get
    End Property

    ''' <summary>The steps from cost to sale price: the margin, then the VAT.</summary>
    Public ReadOnly Property lstProductoCalculo As List(Of producto_calculo)
        Get
            Return New List(Of producto_calculo) From {
                New producto_calculo With {.concepto = "MARGEN", .porcentaje = margen},
                New producto_calculo With {.concepto = "IVA", .porcentaje = alicuota_iva, .esIva = True}}
        End Get
    End Property

    ''' <summary>The cost raised by each step of calculo (the VAT only when conIva), less descuento and plus recargo (percentages), to 2 decimals.</summary>
    Public Function ObtenerPrecioVta(calculo As List(Of producto_calculo), conIva As Boolean, descuento As Decimal, recargo As Decimal) As Decimal
        Dim precio = costo
        For Each c In calculo.Where(Function(x) conIva OrElse Not x.esIva)
            precio *= 1 + c.porcentaje / 100
        Next
        Return Math.Round(precio * (1 - descuento / 100) * (1 + recargo / 100), 2)
    End Function

    Public Sub FillByproducto(id As Integer, conn As MySqlConnection)
        Llenar(Me, conn, "SELECT * FROM producto WHERE id=@p0", id)
    End Sub

    ''' <summary>
    ''' The products with every word of descripcion in their description, the barcode codBar and the supplier code
    ''' codProv (each when not empty), in one of rubroIds (any when Nothing), except those of excluir; each with its
    ''' stock at sucursalId.
    ''' </summary>
    Public Shared Function FillListByFiltro(conn As MySqlConnection, descripcion As String, codBar As String, codProv As String,
                                            rubroIds As List(Of Integer), excluir As List(Of Integer), sucursalId As Integer) As List(Of producto)
        Dim valores As New List(Of Object) From {sucursalId}
        Dim p = Function(v As Object) As String
                    valores.Add(v)
                    Return "@p" & (valores.Count - 1)
                End Function
        Dim sql = "SELECT p.*, COALESCE(s.cantidad, 0) AS vSucursalStock FROM producto p" &
                  " LEFT JOIN producto_stock s ON s.producto_id=p.id AND s.sucursal_id=@p0 WHERE TRUE"
        For Each palabra In descripcion.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            sql &= " AND p.descripcion LIKE " & p("%" & palabra & "%")
        Next
        If codBar <> "" Then sql &= " AND p.cod_bar=" & p(codBar)
        If codProv <> "" Then sql &= " AND p.cod_bar_proveedor=" & p(codProv)
        If rubroIds IsNot Nothing Then sql &= " AND p.rubro_id IN (" & String.Join(",", rubroIds.Select(Function(r) p(r))) & ")"
        If excluir.Any Then sql &= " AND p.id NOT IN (" & String.Join(",", excluir.Select(Function(x) p(x))) & ")"
        Return Lista(Of producto)(conn, sql & " ORDER BY p.descripcion", valores.ToArray)
    End Function
End Class

''' <summary>A step of a product's sale price: a percentage over the price so far (the VAT one marked esIva).</summary>
Public Class producto_calculo
    Public Property concepto As String = ""
    Public Property porcentaje As Decimal
    Public Property esIva As Boolean
End Class
