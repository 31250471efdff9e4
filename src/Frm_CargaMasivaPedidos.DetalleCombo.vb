' Adds one combo component article to the order's LINE table in DsPedido, priced at the combo's
' USD price instead of the article's list price. The article is fetched through Globales.Ws using
' the POS price list. Its price is converted at the configured USD rate, and tax or exempt amounts
' and tax-inclusive unit prices are computed. VerificaAgregarNuevaLinea then decides between
' adding a new row and accumulating into the row already holding this article, warehouse and
' combo. Both paths rebuild the same discount chain from the line total. Shared state lives in the
' form members DatosArticulos and DsPedido and in Globales.ConfigPOS.
Imports ClosedXML.Excel
Imports ClosedXML
Imports DevComponents.DotNetBar
Imports System.Runtime.CompilerServices
Imports System.Data.DataTableExtensions
Imports GReaderApi

Partial Public Class Frm_CargaMasivaPedidos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns "0" when the line is added or merged. Any failure, including an unknown article, is
    ''' raised as an exception. Cantidad arrives as a string and is converted implicitly wherever it
    ''' is multiplied or added.
    ''' </summary>
    Public Function AgregarDetalleCombo(ByVal Codigo As String, ByVal PrecioUsdCombo As Decimal, ByVal CodigoAlmacen As String, ByVal CodigoCombo As String, ByVal Cantidad As String, ByVal CodListaArtAlt As String, ByVal pedido As CabeceraPedido) As String

        ' Both flags start False and are passed to VerificaAgregarNuevaLinea. Whatever they hold
        ' afterwards is copied into the new row, but only for non-measurable articles.
        Dim ArtIMEI As Boolean = False
        Dim ArtSerial As Boolean = False


        Try

            ' DatosArticulos is a form member, so each call overwrites the article data left by
            ' the previous call. Every later read uses Tables(0).Rows(0).
            DatosArticulos = Globales.Ws.GetArticuloConsultaPrecioByListaPrecio(Codigo, Globales.ConfigPOS.ListaPrecio.CodListaPrecioSap)
            If DatosArticulos.Tables.Count > 0 Then

                ' When sales by unit of measure are off, FactorUM is forced to 1 in the fetched
                ' row. Every later multiplication by FactorUM then leaves the amounts unchanged.
                If Not Globales.ConfigPOS.VentaPorUndMed Then DatosArticulos.Tables(0).Rows(0).Item("FactorUM") = 1

                Dim DescExento As Decimal = 0
                Dim DescImpuesto As Decimal = 0
                Dim CodImpuesto As String
                Dim PorcImpuesto As Decimal
                Dim IvaUsd As Decimal = 0
                Dim PrecioDolarCombo As Decimal = 0
                Dim PrecioUnitIvaUSD As Decimal = 0
                Dim PrecioUnitIvaBS As Decimal = 0

                ' Despite its name, this holds the combo price in local currency. For example, 10
                ' USD at a rate of 36.5 gives 365.
                PrecioDolarCombo = PrecioUsdCombo * Globales.ConfigPOS.TasaCambio.TasaUsd

                ' A zero tax rate makes the whole local amount exempt. Otherwise tax is computed
                ' in both currencies. For example, 10 USD, quantity 2 and 16% give IvaUsd 3.2 and
                ' DescImpuesto 116.8 at rate 36.5.
                If DatosArticulos.Tables(0).Rows(0).Item("PorcImpuesto") = 0 Then
                    DescExento = Convert.ToDouble(PrecioDolarCombo) * Cantidad
                Else
                    IvaUsd = Convert.ToDouble(PrecioUsdCombo) * Cantidad * (DatosArticulos.Tables(0).Rows(0).Item("PorcImpuesto") / 100)
                    DescImpuesto = Convert.ToDouble(PrecioDolarCombo) * Cantidad * (DatosArticulos.Tables(0).Rows(0).Item("PorcImpuesto") / 100)
                End If

                CodImpuesto = DatosArticulos.Tables(0).Rows(0).Item("Impuesto")
                PorcImpuesto = DatosArticulos.Tables(0).Rows(0).Item("PorcImpuesto")

                ' Adds the tax to the unit price, so 10 USD at 16% becomes 11.6.
                PrecioUnitIvaUSD = PrecioUsdCombo + (PrecioUsdCombo * (PorcImpuesto / 100))

                ' Only measurable articles (Pesable not "NO") can be adjusted here. When
                ' Globales.IsRedondearMonto accepts the price, it becomes the Picardecimales
                ' result at 2 places plus one cent.
                If Not (UCase(DatosArticulos.Tables(0).Rows(0).Item("Pesable")) = "NO") Then
                    If Globales.IsRedondearMonto(PrecioUnitIvaUSD) Then
                        PrecioUnitIvaUSD = Globales.Picardecimales(PrecioUnitIvaUSD, 2)
                        PrecioUnitIvaUSD = PrecioUnitIvaUSD + 0.01D
                    End If
                End If
                ' The local tax-inclusive unit price is derived from the USD figure after
                ' Picardecimales at 7 places. Both therefore use the same base.
                PrecioUnitIvaUSD = Globales.Picardecimales(PrecioUnitIvaUSD, 7)
                PrecioUnitIvaBS = PrecioUnitIvaUSD * Globales.ConfigPOS.TasaCambio.TasaUsd

                ' True means a fresh row is built. False means the existing row for this article,
                ' warehouse and combo is updated in the else branch.
                If VerificaAgregarNuevaLinea(DatosArticulos, ArtSerial, ArtIMEI, CodigoAlmacen, CodigoCombo, "", "") Then
                    Dim CodRetLoc = ""
                    Dim CodRetRRMM = ""

                    Dim DsNewRow As DataRow = DsPedido.Tables("LINE").NewRow

                    DsNewRow("NumFactura") = pedido.NumPedido
                    ' Line numbers follow the current row count, so with 3 rows already present
                    ' the new one is 4.
                    DsNewRow("NumLineas") = DsPedido.Tables("LINE").Rows.Count + 1
                    DsNewRow("CodArticulo") = DatosArticulos.Tables(0).Rows(0).Item("CodArticulo")
                    DsNewRow("Descripcion") = DatosArticulos.Tables(0).Rows(0).Item("NomArticulo")
                    DsNewRow("Cantidad") = Cantidad
                    DsNewRow("Precio") = PrecioDolarCombo * DatosArticulos.Tables(0).Rows(0).Item("FactorUM")
                    DsNewRow("PorcDescuento") = 0
                    DsNewRow("MontoDescuento") = 0
                    ' This is the local line total before any discount. For example, 365 ×
                    ' FactorUM 1 × quantity 2 gives 730.
                    DsNewRow("TotalLinea") = PrecioDolarCombo * DatosArticulos.Tables(0).Rows(0).Item("FactorUM") * Cantidad
                    DsNewRow("Exento") = DescExento
                    DsNewRow("CodigoAlmacen") = CodigoAlmacen
                    DsNewRow("CodBarra") = DatosArticulos.Tables(0).Rows(0).Item("CodBarra")
                    DsNewRow("MontoImpuesto") = DescImpuesto
                    DsNewRow("CodImpuesto") = CodImpuesto
                    DsNewRow("CodCaja") = CodCaja
                    ' The opening code is built from the branch code with a fixed suffix, not read
                    ' from an open register session.
                    DsNewRow("CodApertura") = $"{Globales.ConfigPOS.Sucursal.CodSucursal}C0-000001"
                    DsNewRow("Orden") = 1
                    DsNewRow("PorcImpuesto") = PorcImpuesto
                    DsNewRow("Devolucion") = 0
                    DsNewRow("NumNotaCredito") = ""
                    DsNewRow("FechaFactura") = Date.Today
                    DsNewRow("CodTecnico") = 0
                    DsNewRow("NomTecnico") = ""
                    DsNewRow("TipoFacturacion") = ""
                    DsNewRow("PrecioUsd") = PrecioUsdCombo * DatosArticulos.Tables(0).Rows(0).Item("FactorUM")
                    DsNewRow("TasaUSD") = Globales.ConfigPOS.TasaCambio.TasaUsd
                    DsNewRow("TasaEUR") = Globales.ConfigPOS.TasaCambio.TasaEuro
                    DsNewRow("TasaCOP") = Globales.ConfigPOS.TasaCambio.TasaPesos
                    DsNewRow("TienePromocion") = ""
                    DsNewRow("CodPromocion") = ""
                    DsNewRow("ModPromocion") = 0
                    ' These four values come from members of the form, not from this call's
                    ' arguments.
                    DsNewRow("PorcDescPro") = PorcDescPro
                    DsNewRow("CantidadLlevar") = CantidadLlevar
                    DsNewRow("CantidadPagar") = CantidadPagar
                    DsNewRow("CantidadMaximaExistencia") = CantidadMaximaExistencia
                    DsNewRow("TotalLineaUSD") = PrecioUsdCombo * DatosArticulos.Tables(0).Rows(0).Item("FactorUM") * Cantidad
                    DsNewRow("IvaUSD") = IvaUsd
                    DsNewRow("DescuentoUSD") = 0
                    DsNewRow("Serial") = ""
                    DsNewRow("Imei") = ""
                    DsNewRow("CostoBs") = 0
                    DsNewRow("CostoUsd") = 0
                    ' Serial and IMEI tracking is kept only for non-measurable articles.
                    ' Measurable ones always get False.
                    DsNewRow("ArtSerializado") = If(UCase(DatosArticulos.Tables(0).Rows(0).Item("Pesable")) = "NO", ArtSerial, False)
                    DsNewRow("ArtIMEI") = If(UCase(DatosArticulos.Tables(0).Rows(0).Item("Pesable")) = "NO", ArtIMEI, False)
                    DsNewRow("CodCombo") = CodigoCombo
                    DsNewRow("AutorizaDesc") = ""
                    DsNewRow("AutorizaCambioPrecio") = ""
                    DsNewRow("ArtMedible") = Not (UCase(DatosArticulos.Tables(0).Rows(0).Item("Pesable")) = "NO")
                    DsNewRow("ArtUMVenta") = DatosArticulos.Tables(0).Rows(0).Item("UMVenta")
                    DsNewRow("ArtFactorUM") = DatosArticulos.Tables(0).Rows(0).Item("FactorUM")
                    DsNewRow("CodigoListaPrecio") = DatosArticulos.Tables(0).Rows(0).Item("CodigoListaPrecio")
                    DsNewRow("CodVendedorPOS") = "-1"
                    DsNewRow("AplicoDescuentoEspecial") = False
                    ' The tax-inclusive unit prices are scaled by FactorUM. The _UM columns below
                    ' keep the same prices per single unit of measure.
                    DsNewRow("PrecioUnt") = PrecioUnitIvaBS * DatosArticulos.Tables(0).Rows(0).Item("FactorUM")
                    DsNewRow("PrecioUntUSD") = PrecioUnitIvaUSD * DatosArticulos.Tables(0).Rows(0).Item("FactorUM")
                    DsNewRow("CodListaArtAlt") = CodListaArtAlt


                    ' This is the quantity expressed in base units. For example, quantity 2 with
                    ' FactorUM 12 gives 24.
                    DsNewRow("TotalCantidadXUndMed") = Cantidad * DatosArticulos.Tables(0).Rows(0).Item("FactorUM")
                    DsNewRow("Precio_UM") = PrecioDolarCombo
                    DsNewRow("PrecioUsd_UM") = PrecioUsdCombo
                    DsNewRow("PrecioUnt_UM") = PrecioUnitIvaBS
                    DsNewRow("PrecioUntUSD_UM") = PrecioUnitIvaUSD
                    DsNewRow("ArtPorLotes") = DatosArticulos.Tables(0).Rows(0).Item("Perecedero")
                    ' This starts the discount chain: total, minus line discount, minus loyalty
                    ' discount, minus payment-form discount. For example, 730 with no line
                    ' discount and 5% loyalty gives 36.5 off and 693.5 after loyalty. The
                    ' payment-form discount is 0 here, so the final total stays 693.5.
                    DsNewRow("TotalLineaDespDesc") = DsNewRow("TotalLinea") - DsNewRow("MontoDescuento")
                    DsNewRow("TotalLineaDespDescUsd") = DsNewRow("TotalLineaUSD") - DsNewRow("DescuentoUSD")
                    DsNewRow("PorcDescFidel") = pedido.PorcDescFidelizacion
                    DsNewRow("MontoDescuentoFidel") = DsNewRow("TotalLineaDespDesc") * (pedido.PorcDescFidelizacion / 100)
                    DsNewRow("MontoDescuentoFidelUsd") = DsNewRow("TotalLineaDespDescUsd") * (pedido.PorcDescFidelizacion / 100)
                    DsNewRow("TotalLineaDespDescFidel") = DsNewRow("TotalLineaDespDesc") - DsNewRow("MontoDescuentoFidel")
                    DsNewRow("TotalLineaDespDescFidelUsd") = DsNewRow("TotalLineaDespDescUsd") - DsNewRow("MontoDescuentoFidelUsd")
                    ' The list price comes from the article row, not from the combo price. It is
                    ' formatted to 2 decimals by FormatNumber.
                    DsNewRow("PrecioDeLista") = FormatNumber(DatosArticulos.Tables(0).Rows(0).Item("PrecioUsd") * Globales.ConfigPOS.TasaCambio.TasaUsd, 2) 'este precio de lista no debe llevar iva
                    DsNewRow("PrecioDeListaUsd") = DatosArticulos.Tables(0).Rows(0).Item("PrecioUsd")
                    DsNewRow("PorcDescFormPago") = 0
                    DsNewRow("MontoDescuentoFormPago") = 0
                    DsNewRow("MontoDescuentoFormPagoUsd") = 0
                    DsNewRow("TotalDespDescuentos") = DsNewRow("TotalLineaDespDescFidel") - DsNewRow("MontoDescuentoFormPago")
                    DsNewRow("TotalDespDescuentosUsd") = DsNewRow("TotalLineaDespDescFidelUsd") - DsNewRow("MontoDescuentoFormPagoUsd")
                    DsNewRow("Garantia") = DatosArticulos.Tables(0).Rows(0).Item("Garantia")
                    DsNewRow("TiempoGarantia") = DatosArticulos.Tables(0).Rows(0).Item("TiempoGarantia")
                    ' Articles not marked ArtInv are treated as services and flagged for ISLR.
                    ' Both columns invert the same value.
                    DsNewRow("ArtServicio") = Not (CBool(DatosArticulos.Tables(0).Rows(0).Item("ArtInv")))
                    DsNewRow("AplicaISLR") = Not (CBool(DatosArticulos.Tables(0).Rows(0).Item("ArtInv")))
                    DsNewRow("CodRetISLR") = CodRetLoc
                    DsNewRow("AplicaRRMM") = DatosArticulos.Tables(0).Rows(0).Item("AplicaRRMM")
                    DsNewRow("CodRetRRMM") = CodRetRRMM
                    DsNewRow("Ubicacion") = ""
                    ' This must follow the ArtServicio assignment. A location is required only for
                    ' non-service articles when the warehouse has locations active.
                    DsNewRow("RequiereUbicacion") = Not CBool(DsNewRow("ArtServicio")) AndAlso Almacen.UbicacionesActivas
                    DsNewRow("Donativo") = False
                    DsNewRow("CodDonativo") = ""

                    DsPedido.Tables("LINE").Rows.Add(DsNewRow)

                Else 'Actualiza linea de detalle
                    Dim ArrDatos() As DataRow
                    ' The filter matches on article code, warehouse and combo code. Lines for the
                    ' same article outside this combo or warehouse are left untouched.
                    ArrDatos = DsPedido.Tables("LINE").Select("CodArticulo = '" & DatosArticulos.Tables(0).Rows(0).Item("CodArticulo") & "' And CodigoAlmacen = '" & CodigoAlmacen & "' and CodCombo = '" & CodigoCombo & "'")
                    For Each dr As DataRow In ArrDatos
                        ' Every update inside the loop targets the first matched row. The check
                        ' compares that row's code with the fetched article code.
                        If ArrDatos.First.Item("CodArticulo") = DatosArticulos.Tables(0).Rows(0).Item("CodArticulo") Then
                            Dim PrecioDolar As Decimal = 0
                            Dim PrecioUsd As Decimal = 0
                            Dim CantidadesPedidas As Decimal = 0
                            PrecioDolar = PrecioDolarCombo * Cantidad
                            PrecioUsd = PrecioUsdCombo * Cantidad
                            ' Quantities and totals accumulate. For example, an existing quantity
                            ' of 2 plus 3 gives 5, and TotalLinea grows by 365 × 3 × ArtFactorUM.
                            CantidadesPedidas = ArrDatos.First.Item("Cantidad") + Cantidad

                            ArrDatos.First.Item("Cantidad") = CantidadesPedidas
                            ArrDatos.First.Item("TotalLinea") += PrecioDolar * ArrDatos.First.Item("ArtFactorUM")
                            ArrDatos.First.Item("TotalLineaUSD") += PrecioUsd * ArrDatos.First.Item("ArtFactorUM")
                            ArrDatos.First.Item("TotalCantidadXUndMed") = ArrDatos.First.Item("Cantidad") * ArrDatos.First.Item("ArtFactorUM")

                            ' The branch follows the fetched article's rate. An exempt article
                            ' accumulates Exento and clears tax. A taxed one clears Exento,
                            ' accumulates tax, and rounds IVAUSD to 2 decimals through
                            ' FormatNumber.
                            If PorcImpuesto = 0 Then
                                ArrDatos.First.Item("Exento") += DescExento
                                ArrDatos.First.Item("MontoImpuesto") = 0
                                ArrDatos.First.Item("IVAUSD") = 0
                            Else
                                ArrDatos.First.Item("Exento") = 0
                                ArrDatos.First.Item("MontoImpuesto") += DescImpuesto
                                ArrDatos.First.Item("IVAUSD") = FormatNumber(ArrDatos.First.Item("IVAUSD") + IvaUsd, 2)
                            End If

                            ' The discount chain is rebuilt from the new totals. Loyalty uses the
                            ' order's current percentage.
                            ArrDatos.First.Item("TotalLineaDespDesc") = ArrDatos.First.Item("TotalLinea") - ArrDatos.First.Item("MontoDescuento")
                            ArrDatos.First.Item("TotalLineaDespDescUsd") = ArrDatos.First.Item("TotalLineaUSD") - ArrDatos.First.Item("DescuentoUSD")
                            ArrDatos.First.Item("PorcDescFidel") = pedido.PorcDescFidelizacion
                            ArrDatos.First.Item("MontoDescuentoFidel") = ArrDatos.First.Item("TotalLineaDespDesc") * (pedido.PorcDescFidelizacion / 100)
                            ArrDatos.First.Item("MontoDescuentoFidelUsd") = ArrDatos.First.Item("TotalLineaDespDescUsd") * (pedido.PorcDescFidelizacion / 100)

                            ArrDatos.First.Item("TotalLineaDespDescFidel") = ArrDatos.First.Item("TotalLineaDespDesc") - ArrDatos.First.Item("MontoDescuentoFidel")
                            ArrDatos.First.Item("TotalLineaDespDescFidelUsd") = ArrDatos.First.Item("TotalLineaDespDescUsd") - ArrDatos.First.Item("MontoDescuentoFidelUsd")
                            ' Unlike the new-row path, the payment-form discount here keeps the
                            ' row's existing PorcDescFormPago instead of zero. It is applied to
                            ' the total after line discount.
                            ArrDatos.First.Item("MontoDescuentoFormPago") = ArrDatos.First.Item("TotalLineaDespDesc") * (ArrDatos.First.Item("PorcDescFormPago") / 100)
                            ArrDatos.First.Item("MontoDescuentoFormPagoUsd") = ArrDatos.First.Item("TotalLineaDespDescUsd") * (ArrDatos.First.Item("PorcDescFormPago") / 100)

                            ArrDatos.First.Item("TotalDespDescuentos") = ArrDatos.First.Item("TotalLineaDespDescFidel") - ArrDatos.First.Item("MontoDescuentoFormPago")
                            ArrDatos.First.Item("TotalDespDescuentosUsd") = ArrDatos.First.Item("TotalLineaDespDescFidelUsd") - ArrDatos.First.Item("MontoDescuentoFormPagoUsd")
                        End If
                    Next

                End If
            Else
                ' This is raised only when the service returns no tables. A table with no rows
                ' would fail earlier, at the Rows(0) access.
                Throw New Exception("El producto seleccionado no existe, por favor verifique")
            End If

            Return "0"

        Catch ex As Exception
            ' Only the message text reaches the caller, in a new exception, so callers see the
            ' same wording, such as the unknown-product message.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
