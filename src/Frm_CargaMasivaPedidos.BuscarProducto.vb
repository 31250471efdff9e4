' Adds one article to the order lines kept in the LINE table of DsPedido, either as a new row or
' by adding its quantity to a matching existing row. BuscarProducto loads the warehouse and the
' article data, rejects articles that are not for sale, blocked, unpriced or missing, and passes
' combos to AgregarCombo. It then works out unit prices in Bs and dollars with
' ConfigPOS.TasaCambio.TasaUsd, with and without tax, together with the automatic discount and the
' tax or exempt amount. It writes these along with the loyalty discount from the order header.
' Before returning "0" it renumbers the lines and accepts the changes; any failure is returned as
' the exception message instead.
Imports System.Data.SqlClient
Partial Public Class Frm_CargaMasivaPedidos
    Inherits Form
#Region "Funciones"

    ''' <summary>
    ''' Returns the string "0" when the article was added or merged, and otherwise the message of
    ''' the first exception raised, so callers must compare the result with "0" rather than catch
    ''' exceptions. Cantidad is in the chosen unit of measure and is multiplied by FactorUM wherever
    ''' amounts are stored per sale unit.
    ''' </summary>
    Function BuscarProducto(Codigo As String, CodAlmacen As String, UndMed As String, Cantidad As Decimal, pedido As CabeceraPedido)
        Try

            ' The warehouse is loaded first because Almacen.CodigoAlmacen and
            ' Almacen.UbicacionesActivas are read later, both when writing a new line and when
            ' matching an existing one.
            Almacen.CargarAlmacen(CodAlmacen)
            Dim ArtSerializado As Boolean = False
            Dim ArtImei As Boolean = False
            ' Everything below reads the first row of table 0 of DatosArticulos, so this lookup
            ' must come before every check; if no row is found, the code goes straight to the
            ' "does not exist" error at the end.
            ObtenerDatosArticulo(Codigo)

            If DatosArticulos.Tables.Count > 0 AndAlso
                     DatosArticulos.Tables(0).Rows.Count > 0 Then
                ' The availability checks run in order: not for sale, then blocked, then combo
                ' handling. The first one that applies becomes the returned message.
                If DatosArticulos.Tables(0).Rows(0)("ArtVent") = False Then
                    Throw New Exception("Artículo no disponible para su venta")
                End If
                If DatosArticulos.Tables(0).Rows(0)("Bloqueado") = True Then
                    Throw New Exception("El artículo se encuentra bloquedo")
                End If
                ' Combo articles are handled entirely by AgregarCombo and return early, so none of
                ' the price, tax or merge logic below applies to them. A result other than "0"
                ' from AgregarCombo is raised and becomes this method's message.
                If DatosArticulos.Tables(0).Rows(0)("NomGrpArticulo") = "COMBO" Then

                    Dim err_combo As String = AgregarCombo(DatosArticulos.Tables(0).Rows(0)("CodArticulo"), pedido)
                    If err_combo <> "0" Then
                        Throw New Exception(err_combo)
                    End If

                    Return "0"
                End If
                '---------- Verificamos que la venta sea por unidad de medida general
                If Not ConfigPOS.VentaPorUndMed Then
                    ' When sale by alternative unit is off, the unit argument is replaced by the
                    ' article's sale unit and FactorUM is set to 1 in the data row, so every later
                    ' multiplication by FactorUM leaves amounts unchanged.
                    UndMed = DatosArticulos.Tables(0).Rows(0)("UMVenta")
                    DatosArticulos.Tables(0).Rows(0)("FactorUM") = 1
                Else
                    ' Obtenemos el factor por unidad de medida alternativo
                    Dim err_undmed As String = VerificarUnidadMedidaAlternativa(UndMed)
                    ' VerificarUnidadMedidaAlternativa uses the same convention as this method,
                    ' where "0" means success and any other text is the error.
                    If err_undmed <> "0" Then
                        Throw New Exception(err_undmed)
                    End If
                End If
            End If

            ' The row check is repeated so that a missing article falls through to the Else branch
            ' and its "does not exist" message.
            If DatosArticulos.Tables.Count > 0 AndAlso
                DatosArticulos.Tables(0).Rows.Count > 0 Then



                ' This check uses the Bs column Precio, even for articles whose price is later
                ' taken from PrecioUsd.
                If DatosArticulos.Tables(0).Rows(0)("Precio") = 0 Then
                    Throw New Exception("El producto seleccionado no posee precio, por favor verifique")
                End If
                ' Variables without SinDescuento in their name hold the unit price before tax; the
                ' SinDescuento pair holds the unit price including tax, before any discount.
                Dim _ImpuestoProducto As Decimal = 0
                Dim _MontoDesDetal As Decimal = 0
                Dim _Exento As Decimal = 0
                Dim _ImpuestoProductoBs As Decimal = 0

                Dim _PrecioEnBs As Decimal = 0
                Dim _PrecioEnUsd As Decimal = 0

                Dim _CodImpuesto As String = DatosArticulos.Tables(0).Rows(0)("Impuesto")
                Dim _PorcenImpuesto As Decimal = CDec(DatosArticulos.Tables(0).Rows(0)("PorcImpuesto"))

                Dim _PorcenDescAuto As Decimal = 0
                Dim _MontoDesDetalBs As Decimal = 0

                Dim _PrecioBsSinDescuento As Decimal = 0
                Dim _PrecioUsdSinDescuento As Decimal = 0


                ' Fixed-price articles start from the Bs price and get dollars by dividing by the
                ' exchange rate. All other articles start from PrecioUsd and get Bs by
                ' multiplying.
                If DatosArticulos.Tables(0).Rows(0)("PrecioFijo") Then
                    ' ---- Si el articulo no admite descuentos tomamos los precios fijos del articulo
                    _PrecioEnBs = DatosArticulos.Tables(0).Rows(0)("Precio")
                    _PrecioEnUsd = FormatNumber(_PrecioEnBs / ConfigPOS.TasaCambio.TasaUsd, 2)


                    ' --- Si el articulo esta afecto
                    _PrecioBsSinDescuento = _PrecioEnBs + (_PrecioEnBs * (_PorcenImpuesto / 100))

                    _PrecioUsdSinDescuento = (_PrecioEnBs + (_PrecioEnBs * (_PorcenImpuesto / 100))) / ConfigPOS.TasaCambio.TasaUsd
                    ' In this branch, rounding applies to the tax-included Bs price for articles
                    ' whose Pesable value is "NO" and to the tax-included dollar price for all
                    ' others. UCase makes the comparison ignore case.
                    If UCase(DatosArticulos.Tables(0).Rows(0)("Pesable")) = "NO" Then
                        If IsRedondearMonto(_PrecioBsSinDescuento) Then


                            ' When IsRedondearMonto reports that the amount needs it, the result
                            ' of Picardecimales to 2 decimals is raised by 0.01.
                            _PrecioBsSinDescuento = Picardecimales(_PrecioBsSinDescuento, 2)
                            _PrecioBsSinDescuento = _PrecioBsSinDescuento + 0.01D
                        End If
                    Else
                        If IsRedondearMonto(_PrecioUsdSinDescuento) Then


                            _PrecioUsdSinDescuento = Picardecimales(_PrecioUsdSinDescuento, 2)
                            _PrecioUsdSinDescuento = _PrecioUsdSinDescuento + 0.01D
                        End If

                    End If

                    ' The pre-tax prices are then recovered from the tax-included ones by dividing
                    ' by 1 plus the rate, so they reflect any rounding made above.
                    _PrecioUsdSinDescuento = Picardecimales(_PrecioUsdSinDescuento, 2)
                    _PrecioEnUsd = _PrecioUsdSinDescuento / (1 + (_PorcenImpuesto / 100))
                    If UCase(DatosArticulos.Tables(0).Rows(0)("Pesable")) = "NO" Then
                        _PrecioEnBs = _PrecioBsSinDescuento / (1 + (_PorcenImpuesto / 100))
                    Else
                        ' For articles not marked "NO" in Pesable, the tax-included Bs price is
                        ' rebuilt from the rounded dollar price, while the pre-tax Bs price goes
                        ' back to the stored Precio.
                        _PrecioBsSinDescuento = _PrecioUsdSinDescuento * ConfigPOS.TasaCambio.TasaUsd
                        _PrecioEnBs = DatosArticulos.Tables(0).Rows(0)("Precio")
                    End If

                Else
                    ' Example with PrecioUsd 10, PorcImpuesto 16, TasaUsd 36 and no rounding: the
                    ' tax-included price is USD 11.60 and Bs 417.60, and dividing back out gives
                    ' pre-tax USD 10 and Bs 360.
                    _PrecioEnUsd = DatosArticulos.Tables(0).Rows(0)("PrecioUsd")
                    _PrecioEnBs = FormatNumber(DatosArticulos.Tables(0).Rows(0)("PrecioUsd") * ConfigPOS.TasaCambio.TasaUsd, 2)

                    _PrecioUsdSinDescuento = _PrecioEnUsd + (_PrecioEnUsd * (_PorcenImpuesto / 100))
                    ' In this branch only articles whose Pesable value is not "NO" get the
                    ' one-cent rounding; for the others the tax-included dollar price is left
                    ' unrounded.
                    If UCase(DatosArticulos.Tables(0).Rows(0)("Pesable")) <> "NO" Then

                        If IsRedondearMonto(_PrecioUsdSinDescuento) Then


                            _PrecioUsdSinDescuento = Picardecimales(_PrecioUsdSinDescuento, 2)
                            _PrecioUsdSinDescuento = _PrecioUsdSinDescuento + 0.01D
                        End If

                        _PrecioUsdSinDescuento = Picardecimales(_PrecioUsdSinDescuento, 2)
                    End If
                    _PrecioBsSinDescuento = _PrecioUsdSinDescuento * ConfigPOS.TasaCambio.TasaUsd

                    _PrecioEnUsd = _PrecioUsdSinDescuento / (1 + (_PorcenImpuesto / 100))
                    _PrecioEnBs = _PrecioEnUsd * ConfigPOS.TasaCambio.TasaUsd
                End If
                ' The automatic discount applies only when TienePromocion is an empty string. It
                ' is computed per unit on the pre-tax dollar price and rounded to 2 decimals; for
                ' example, 5% of USD 10 gives 0.50, which is Bs 18.00 at a rate of 36.
                If DatosArticulos.Tables(0).Rows(0)("PorcDescAuto") > 0 AndAlso TienePromocion = "" Then
                    '---------- Desglosamos el monto del descuento
                    _PorcenDescAuto = DatosArticulos.Tables(0).Rows(0)("PorcDescAuto")
                    _MontoDesDetal = FormatNumber(_PrecioEnUsd * (CDec(DatosArticulos.Tables(0).Rows(0)("PorcDescAuto")) / 100), 2)
                    _MontoDesDetalBs = FormatNumber(_MontoDesDetal * ConfigPOS.TasaCambio.TasaUsd, 2)
                End If
                ' Zero-rate articles record the whole Bs line as exempt, without subtracting the
                ' discount. Taxed articles are taxed on the discounted line instead; for example,
                ' USD 10, quantity 2, discount 0.50, factor 1 and 16% give (20 - 1) × 0.16 = USD
                ' 3.04, which is Bs 109.44 at 36.
                If DatosArticulos.Tables(0).Rows(0)("PorcImpuesto") = 0 Then
                    _Exento = FormatNumber(((_PrecioEnUsd * DatosArticulos.Tables(0).Rows(0)("FactorUM") * Cantidad) * ConfigPOS.TasaCambio.TasaUsd), 2)
                Else
                    _ImpuestoProducto = (((_PrecioEnUsd * Cantidad) - (_MontoDesDetal * Cantidad)) * DatosArticulos.Tables(0).Rows(0)("FactorUM")) * (DatosArticulos.Tables(0).Rows(0)("PorcImpuesto") / 100)
                    _ImpuestoProductoBs = FormatNumber(_ImpuestoProducto * ConfigPOS.TasaCambio.TasaUsd, 2)
                End If

                ' When VerificaAgregarNuevaLinea returns True, a new row is appended. Otherwise
                ' the quantity is merged into the row matching the same article, warehouse, empty
                ' combo code, price list and unit.
                If VerificaAgregarNuevaLinea(DatosArticulos, ArtSerializado, ArtImei, Almacen.CodigoAlmacen, "", DatosArticulos.Tables(0).Rows(0)("CodigoListaPrecio"), UndMed) Then
                    Dim _CodRetISLR As String = ""
                    Dim _CodRetRRMM As String = ""

                    Dim R As DataRow
                    R = DsPedido.Tables("LINE").NewRow

                    R("NumFactura") = pedido.NumPedido
                    ' This is a provisional number; the renumbering loop at the end overwrites it.
                    R("NumLineas") = DsPedido.Tables("LINE").Rows.Count + 1
                    R("CodArticulo") = DatosArticulos.Tables(0).Rows(0)("CodArticulo")
                    R("Descripcion") = DatosArticulos.Tables(0).Rows(0)("NomArticulo")
                    R("Cantidad") = Cantidad
                    ' Columns without the _UM suffix multiply the unit prices by FactorUM, while
                    ' the _UM columns further down store them unmultiplied.
                    R("Precio") = (_PrecioEnBs * DatosArticulos.Tables(0).Rows(0)("FactorUM"))
                    R("PorcDescuento") = _PorcenDescAuto
                    ' MontoDescuento is the per-unit Bs discount times the quantity scaled by
                    ' FactorUM, so TotalLinea stays the gross pre-tax amount.
                    R("MontoDescuento") = _MontoDesDetalBs * (Cantidad * DatosArticulos.Tables(0).Rows(0)("FactorUM"))
                    R("TotalLinea") = ((_PrecioEnBs * DatosArticulos.Tables(0).Rows(0)("FactorUM")) * Cantidad)
                    R("Exento") = _Exento
                    R("CodigoAlmacen") = Almacen.CodigoAlmacen
                    R("CodBarra") = DatosArticulos.Tables(0).Rows(0)("CodBarra")
                    R("MontoImpuesto") = _ImpuestoProductoBs
                    R("CodImpuesto") = _CodImpuesto
                    R("CodCaja") = CodCaja
                    ' CodApertura is built from the branch code and a constant suffix.
                    R("CodApertura") = $"{Globales.ConfigPOS.Sucursal.CodSucursal}C0-000001"
                    R("Orden") = 1
                    R("PorcImpuesto") = _PorcenImpuesto
                    R("Devolucion") = 0
                    R("NumNotaCredito") = ""
                    R("FechaFactura") = Date.Today

                    R("CodTecnico") = 0
                    R("NomTecnico") = ""
                    R("TipoFacturacion") = ""
                    R("PrecioUsd") = _PrecioEnUsd * DatosArticulos.Tables(0).Rows(0)("FactorUM")

                    R("TasaUSD") = ConfigPOS.TasaCambio.TasaUsd
                    R("TasaEUR") = ConfigPOS.TasaCambio.TasaEuro
                    R("TasaCOP") = ConfigPOS.TasaCambio.TasaPesos
                    R("TienePromocion") = TienePromocion
                    R("CodPromocion") = CodPromocion
                    R("ModPromocion") = Convert.ToInt32(ModPromocion)
                    R("PorcDescPro") = PorcDescPro
                    R("CantidadLlevar") = CantidadLlevar
                    R("CantidadPagar") = CantidadPagar
                    R("CantidadMaximaExistencia") = CantidadMaximaExistencia
                    R("TotalLineaUSD") = (_PrecioEnUsd * DatosArticulos.Tables(0).Rows(0)("FactorUM")) * Cantidad
                    R("IvaUSD") = _ImpuestoProducto
                    R("DescuentoUSD") = _MontoDesDetal * (Cantidad * DatosArticulos.Tables(0).Rows(0)("FactorUM"))
                    R("Serial") = ""
                    R("Imei") = ""
                    R("CostoBs") = 0
                    R("CostoUsd") = 0
                    ' The serial and IMEI flags are kept only for articles whose Pesable value is
                    ' "NO"; all other articles are stored with ArtMedible set instead.
                    R("ArtSerializado") = If(UCase(DatosArticulos.Tables(0).Rows(0)("Pesable")) = "NO", ArtSerializado, False)
                    R("ArtIMEI") = If(UCase(DatosArticulos.Tables(0).Rows(0)("Pesable")) = "NO", ArtImei, False)
                    R("CodCombo") = ""
                    R("AutorizaDesc") = ""
                    R("AutorizaCambioPrecio") = ""
                    R("ArtMedible") = (UCase(DatosArticulos.Tables(0).Rows(0)("Pesable")) <> "NO")
                    R("ArtUMVenta") = DatosArticulos.Tables(0).Rows(0)("UMVenta")
                    R("ArtFactorUM") = DatosArticulos.Tables(0).Rows(0)("FactorUM")
                    R("CodigoListaPrecio") = DatosArticulos.Tables(0).Rows(0)("CodigoListaPrecio")
                    R("CodVendedorPOS") = "-1"
                    R("AplicoDescuentoEspecial") = False
                    R("PrecioUnt") = (_PrecioBsSinDescuento) * DatosArticulos.Tables(0).Rows(0)("FactorUM")

                    R("PrecioUntUSD") = _PrecioUsdSinDescuento * DatosArticulos.Tables(0).Rows(0)("FactorUM")
                    R("CodListaArtAlt") = ""
                    R("TotalCantidadXUndMed") = Cantidad * DatosArticulos.Tables(0).Rows(0)("FactorUM")
                    R("Precio_UM") = _PrecioEnBs
                    R("PrecioUsd_UM") = _PrecioEnUsd
                    R("PrecioUnt_UM") = _PrecioBsSinDescuento
                    R("PrecioUntUSD_UM") = _PrecioUsdSinDescuento
                    R("ArtPorLotes") = DatosArticulos.Tables(0).Rows(0)("Perecedero")

                    '---------------- CAMPOS AGREGADOS POR CONTROL DE DESCUENTO----------------
                    R("TotalLineaDespDesc") = R("TotalLinea") - R("MontoDescuento")
                    R("TotalLineaDespDescUsd") = R("TotalLineaUSD") - R("DescuentoUSD")
                    ' The order's loyalty percentage applies after the automatic discount. For
                    ' example, a Bs 720 line with a Bs 36 discount and 10% loyalty leaves 684 -
                    ' 68.40 = Bs 615.60, and the payment-method discount starts at 0 on new rows.
                    R("PorcDescFidel") = pedido.PorcDescFidelizacion
                    R("MontoDescuentoFidel") = R("TotalLineaDespDesc") * (pedido.PorcDescFidelizacion / 100)
                    R("MontoDescuentoFidelUsd") = R("TotalLineaDespDescUsd") * (pedido.PorcDescFidelizacion / 100)
                    R("TotalLineaDespDescFidel") = R("TotalLineaDespDesc") - R("MontoDescuentoFidel")
                    R("TotalLineaDespDescFidelUsd") = R("TotalLineaDespDescUsd") - R("MontoDescuentoFidelUsd")
                    ' The list-price columns always show PrecioUsd converted at the current rate,
                    ' whichever pricing branch was taken above.
                    R("PrecioDeLista") = FormatNumber(DatosArticulos.Tables(0).Rows(0)("PrecioUsd") * ConfigPOS.TasaCambio.TasaUsd, 2)
                    R("PrecioDeListaUsd") = DatosArticulos.Tables(0).Rows(0)("PrecioUsd")
                    R("PorcDescFormPago") = 0
                    R("MontoDescuentoFormPago") = 0
                    R("MontoDescuentoFormPagoUsd") = 0
                    R("TotalDespDescuentos") = R("TotalLineaDespDescFidel") - R("MontoDescuentoFormPago")
                    R("TotalDespDescuentosUsd") = R("TotalLineaDespDescFidelUsd") - R("MontoDescuentoFormPagoUsd")
                    '--------------------------------------------------------------------------
                    R("Garantia") = DatosArticulos.Tables(0).Rows(0)("Garantia")
                    R("TiempoGarantia") = DatosArticulos.Tables(0).Rows(0)("TiempoGarantia")
                    ' Articles not marked inventoriable in ArtInv are flagged as services. The
                    ' same flag sets AplicaISLR here, and it also sets RequiereUbicacion below,
                    ' which additionally needs locations to be active on the warehouse.
                    R("ArtServicio") = Not CBool(DatosArticulos.Tables(0).Rows(0)("ArtInv"))
                    R("AplicaISLR") = Not CBool(DatosArticulos.Tables(0).Rows(0)("ArtInv")) ' NO APLICA A ARTICULOS INVENTARIABLES
                    R("CodRetISLR") = _CodRetISLR
                    R("AplicaRRMM") = DatosArticulos.Tables(0).Rows(0)("AplicaRRMM")
                    R("CodRetRRMM") = _CodRetRRMM
                    R("Ubicacion") = ""
                    R("RequiereUbicacion") = Not CBool(R("ArtServicio")) AndAlso Almacen.UbicacionesActivas
                    R("Donativo") = False
                    R("CodDonativo") = ""


                    DsPedido.Tables("LINE").Rows.Add(R)
                Else
                    Dim RsLinea() As DataRow
                    ' The filter uses the same keys that were passed to VerificaAgregarNuevaLinea,
                    ' with the combo code fixed to an empty string so that combo lines are never
                    ' matched.
                    RsLinea = DsPedido.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And CodigoAlmacen = '{1}' and CodCombo = '{2}' and CodigoListaPrecio = '{3}' and ArtUMVenta = '{4}' ", DatosArticulos.Tables(0).Rows(0)("CodArticulo"), Almacen.CodigoAlmacen, "", DatosArticulos.Tables(0).Rows(0)("CodigoListaPrecio"), UndMed))

                    If RsLinea.Length > 0 Then
                        ' The added quantity is priced at the current unit prices, but discount
                        ' and tax are recomputed over the line's whole accumulated quantity. These
                        ' calculations use the row's stored ArtFactorUM, not the article's current
                        ' FactorUM.
                        If RsLinea.First()("CodArticulo") = DatosArticulos.Tables(0).Rows(0)("CodArticulo") Then
                            Dim PrecioCalculoDesc As Decimal = 0
                            Dim PrecioCalculoDescusd As Decimal = 0

                            Dim TotalCantidad As Decimal = 0
                            Dim TotalCantidadUndVenta As Decimal = 0

                            PrecioCalculoDesc = _PrecioEnBs * Cantidad
                            PrecioCalculoDescusd = _PrecioEnUsd * Cantidad
                            TotalCantidad = RsLinea.First()("Cantidad") + Cantidad

                            TotalCantidadUndVenta = TotalCantidad * RsLinea.First()("ArtFactorUM")

                            RsLinea.First()("Cantidad") = TotalCantidad
                            If PorcDescPro > 0 Then
                                RsLinea.First()("PorcDescuento") = _PorcenDescAuto
                            End If
                            ' For example, an existing line of 2 plus 3 more at Bs 360 with factor
                            ' 1 adds 1080 to TotalLinea, and MontoDescuento becomes the unit
                            ' discount times 5.
                            RsLinea.First()("TotalLinea") = RsLinea.First()("TotalLinea") + (PrecioCalculoDesc * RsLinea.First()("ArtFactorUM"))
                            RsLinea.First()("MontoDescuento") = _MontoDesDetalBs * TotalCantidadUndVenta
                            RsLinea.First()("TotalLineaUSD") = RsLinea.First()("TotalLineaUSD") + (PrecioCalculoDescusd * RsLinea.First()("ArtFactorUM"))
                            RsLinea.First()("DescuentoUSD") = _MontoDesDetal * TotalCantidadUndVenta
                            RsLinea.First()("ModPromocion") = Convert.ToInt32(ModPromocion)
                            RsLinea.First()("TotalCantidadXUndMed") = RsLinea.First()("Cantidad") * RsLinea.First()("ArtFactorUM")
                            ' Exempt amounts are added together. For taxed lines, MontoImpuesto
                            ' and IVAUSD are recomputed from the merged totals, using the row's
                            ' stored PorcImpuesto rather than the rate just read.
                            If _PorcenImpuesto = 0 Then
                                RsLinea.First()("Exento") = RsLinea.First()("Exento") + _Exento
                                RsLinea.First()("MontoImpuesto") = 0
                                RsLinea.First()("IVAUSD") = 0
                            Else
                                RsLinea.First()("Exento") = 0
                                RsLinea.First()("MontoImpuesto") = (RsLinea.First()("TotalLinea") - RsLinea.First()("MontoDescuento")) * (RsLinea.First()("PorcImpuesto") / 100)
                                RsLinea.First()("IVAUSD") = (RsLinea.First()("TotalLineaUSD") - RsLinea.First()("DescuentoUSD")) * (RsLinea.First()("PorcImpuesto") / 100)
                            End If

                            '--------------------- CAMPOS AGREGADOS POR CONTROL DE DESCUENTO---------------------
                            RsLinea.First()("TotalLineaDespDesc") = RsLinea.First()("TotalLinea") - RsLinea.First()("MontoDescuento")
                            RsLinea.First()("TotalLineaDespDescUsd") = RsLinea.First()("TotalLineaUSD") - RsLinea.First()("DescuentoUSD")
                            RsLinea.First()("PorcDescFidel") = pedido.PorcDescFidelizacion
                            RsLinea.First()("MontoDescuentoFidel") = RsLinea.First()("TotalLineaDespDesc") * (pedido.PorcDescFidelizacion / 100)
                            RsLinea.First()("MontoDescuentoFidelUsd") = RsLinea.First()("TotalLineaDespDescUsd") * (pedido.PorcDescFidelizacion / 100)
                            RsLinea.First()("TotalLineaDespDescFidel") = RsLinea.First()("TotalLineaDespDesc") - RsLinea.First()("MontoDescuentoFidel")
                            RsLinea.First()("TotalLineaDespDescFidelUsd") = RsLinea.First()("TotalLineaDespDescUsd") - RsLinea.First()("MontoDescuentoFidelUsd")
                            ' Unlike new rows, merged rows reapply their stored PorcDescFormPago,
                            ' so any payment-method discount already set on the line is kept.
                            RsLinea.First()("MontoDescuentoFormPago") = RsLinea.First()("TotalLineaDespDesc") * (RsLinea.First()("PorcDescFormPago") / 100)
                            RsLinea.First()("MontoDescuentoFormPagoUsd") = RsLinea.First()("TotalLineaDespDescUsd") * (RsLinea.First()("PorcDescFormPago") / 100)
                            RsLinea.First()("TotalDespDescuentos") = RsLinea.First()("TotalLineaDespDescFidel") - RsLinea.First()("MontoDescuentoFormPago")
                            RsLinea.First()("TotalDespDescuentosUsd") = RsLinea.First()("TotalLineaDespDescFidelUsd") - RsLinea.First()("MontoDescuentoFormPagoUsd")

                            '------------------------------------------------------------------------------------------------
                        End If
                    End If
                End If
            Else
                Throw New Exception("El producto seleccionado no existe, por favor verifique")
            End If

            Try
                Dim consecutivo As Integer = 0
                ' NumLineas is renumbered from 1 in table order. Rows marked Deleted are skipped,
                ' so they neither get nor use up a number. Any error here is swallowed and does
                ' not stop the method.
                For i As Integer = 0 To DsPedido.Tables("LINE").Rows.Count - 1
                    If DsPedido.Tables("LINE").Rows(i).RowState <> DataRowState.Deleted Then
                        consecutivo += 1
                        DsPedido.Tables("LINE").Rows(i)("NumLineas") = consecutivo
                    End If
                Next
            Catch ex As Exception

            End Try
            ' AcceptChanges commits every pending change in DsPedido. This also removes rows
            ' marked Deleted and leaves the remaining rows Unchanged.
            DsPedido.AcceptChanges()
            Return "0"
        Catch ex As Exception
            ' Any exception above, including the validation messages, is returned as text instead
            ' of being passed on to the caller.
            Return ex.Message
        End Try
    End Function
#End Region

End Class
