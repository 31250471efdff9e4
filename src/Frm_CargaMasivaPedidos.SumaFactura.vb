' Recalculates every row of the DsPedido "LINE" table in place: discounts, loyalty and
' payment-form discounts, tax and line totals, in both local currency and USD. It then adds those
' rows into the order header passed in. The first loop rewrites the rows and commits them with
' AcceptChanges. The second loop reads the rounded row values to build SubTotal, Descuento and
' Impuesto, and CalcularRetenciones runs before Total is derived. Failures come back as a message
' string rather than an exception, so callers must check for "0".
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports System.Data.OleDb
Imports ExcelDataReader
Imports DocumentFormat.OpenXml.Drawing.Diagrams
Imports System.Windows.Controls
Imports DocumentFormat.OpenXml.Vml
Imports System.Web.UI.WebControls.WebControl
Imports System.Web


Partial Public Class Frm_CargaMasivaPedidos
    Inherits System.Windows.Forms.Form

#Region "Funciones"

	''' <summary>
	''' pedido receives Descuento, SubTotal, Impuesto and Total here. The USD-to-local conversion
	''' depends on ConfigPOS.TasaCambio.TasaUsd being loaded before the call.
	''' </summary>
	Public Function SumaFactura(ByRef pedido As CabeceraPedido) As String
		Try
			Dim SumaDescuento = 0D
			Dim SumaDescuentoUsd = 0D
			Dim vMontoDescLinea As Decimal = 0
			Dim montoDescuentoUsd As Decimal = 0

			Dim StSubTotal As Decimal = 0
			Dim TotalLinea As Decimal = 0
			Dim MontosubT As Decimal = 0
			Dim MontosubTUsd As Decimal = 0
			Dim TotalImpuesto As Decimal = 0
			Dim MontoImpuesto As Decimal = 0

			Dim decMonDescLinea As Decimal = 0
			Dim decMonDescLineaUsd As Decimal = 0

			Dim decMegajenny As Decimal = 0
            Dim decMegajennyUsd As Decimal = 0

            Try

                Dim vMontoDescLineaTemp As Decimal = 0

                For Each Detalles As DataRow In DsPedido.Tables("LINE").Rows

                    ' Imagenmos? que han comprado 5 o 6 productos a granel (y conmesas)
                    If Detalles("ArtMedible") = False Then
                        ' Mod 1 gives the fractional part, so a non-measurable article with
                        ' quantity 2.5 becomes 1 (it is not rounded to 2 or 3).
                        ' TotalCantidadXUndMed is then rebuilt from that quantity.
                        If Detalles("Cantidad") Mod 1 <> 0 Then
                            Detalles("Cantidad") = 1
                            Detalles("TotalCantidadXUndMed") = Detalles("Cantidad") * Detalles("ArtFactorUM")
                        End If
                    End If

                    ' The discount is taken on the USD price with tax removed. For example,
                    ' PrecioUntUsd 11.6, Porcimpuesto 16, Cantidad 2 and PorcDescuento 10 give
                    ' 11.6/1.16 = 10, times 2 = 20, times 0.10 = 2.
                    Detalles("DescuentoUSD") = ((Detalles("PrecioUntUsd") / (1 + (Detalles("Porcimpuesto") / 100))) * Detalles("Cantidad")) * (CDec(Detalles("PorcDescuento")) / 100)

                    ' The local discount comes from the USD discount times the exchange rate, not
                    ' from PrecioUnt, so the two currencies carry the same discount.
                    Detalles("MontoDescuento") = Detalles("DescuentoUSD") * ConfigPOS.TasaCambio.TasaUsd

                    ' These hold the current line's discount for the subtractions below and are
                    ' zeroed at the end of each iteration.
                    vMontoDescLineaTemp = Detalles("MontoDescuento")
                    montoDescuentoUsd = Detalles("DescuentoUSD")

                    ' The header's loyalty percentage is copied onto every line before the loyalty
                    ' discount is computed.
                    Detalles("PorcDescFidel") = pedido.PorcDescFidelizacion

                    If Detalles("PorcImpuesto") = 0 Then
                        Detalles("Montoimpuesto") = 0
                        Detalles("IvaUSD") = 0 'No lleva impuesto
                        Detalles("Exento") = (Detalles("Cantidad") * (Detalles("PrecioUnt") / (1 + (Detalles("Porcimpuesto") / 100))))
                        ' PrecioUnt is rounded to 2 decimals first. With a 0 rate, dividing by 1
                        ' leaves it unchanged.
                        Dim MontoExento As Decimal = (Math.Round(Detalles("PrecioUnt"), 2, MidpointRounding.AwayFromZero) / (1 + (Detalles("Porcimpuesto") / 100)))

                        Detalles("TotalLinea") = (Detalles("Cantidad") * Globales.IsRedondearMontoBolivares(MontoExento)) ' Agregando para que redondee con mas exactitud al sumar (Agosto 2020)
                        Detalles("TotalLineaDespDesc") = Detalles("TotalLinea") - vMontoDescLineaTemp
                        ' Loyalty and payment-form discounts both use TotalLineaDespDesc as their
                        ' base, so they do not compound. With a base of 100, 5% and 3% give 5 and
                        ' 3, leaving 92.
                        Detalles("MontoDescuentoFidel") = Detalles("TotalLineaDespDesc") * (Detalles("PorcDescFidel") / 100)
                        Detalles("TotalLineaDespDescFidel") = Detalles("TotalLineaDespDesc") - Detalles("MontoDescuentoFidel")

                        Detalles("MontoDescuentoFormPago") = Detalles("TotalLineaDespDesc") * (Detalles("PorcDescFormPago") / 100)
                        Detalles("TotalDespDescuentos") = Detalles("TotalLineaDespDescFidel") - Detalles("MontoDescuentoFormPago")

                        ' Acumulador del precio total de la linea en UDS.
                        StSubTotal += (Detalles("Cantidad") * (Detalles("PrecioUntUsd") / (1 + (Detalles("Porcimpuesto") / 100))))

                        ' This uses the same tax-free USD formula that feeds StSubTotal above.
                        Detalles("TotalLineaUSD") = (Detalles("Cantidad") * (Detalles("PrecioUntUsd") / (1 + (Detalles("Porcimpuesto") / 100))))
                        Detalles("TotalLineaDespDescUsd") = Detalles("TotalLineaUSD") - montoDescuentoUsd ' TotalLinea - MontoDescuendoLinea
                        Detalles("MontoDescuentoFidelUsd") = Detalles("TotalLineaDespDescUsd") * (Detalles("PorcDescFidel") / 100)
                        Detalles("TotalLineaDespDescFidelUsd") = Detalles("TotalLineaDespDescUsd") - Detalles("MontoDescuentoFidelUsd")

                        Detalles("MontoDescuentoFormPagoUsd") = Detalles("TotalLineaDespDescUsd") * (Detalles("PorcDescFormPago") / 100)
                        Detalles("TotalDespDescuentosUsd") = Detalles("TotalLineaDespDescFidelUsd") - Detalles("MontoDescuentoFormPagoUsd")

                    Else
                        Detalles("Exento") = 0
						' Taxed branch: the net unit price is the gross PrecioUnt, rounded to 2
						' decimals, divided by 1 plus the tax rate.
						Dim MontosubTemp As Decimal = (Math.Round(Detalles("PrecioUnt"), 2, MidpointRounding.AwayFromZero) / (1 + (Detalles("Porcimpuesto") / 100)))

                        ' Para que al sumar despues, me cuadre los cálculos.. siempre me redondea al monto entereo si
                        ' lleva 8 al final... minimo hay que dejarle un decimal mas..
                        Dim parte1 As Decimal = CDec(Mid(SoloDecimales(MontosubTemp), 1, 2))
						Dim parte2 As Decimal = CDec(Mid(SoloDecimales(CDec(Detalles("Precio"))), 1, 2))

                        ' Si coinciden los enteros, hay que tomar los dos primeros decimales.
                        If SoloEnteros(MontosubTemp) = SoloEnteros(CDec(Detalles("Precio"))) Then
                            ' The net price is replaced by the average with Precio only when the
                            ' integer parts match, the first two characters from SoloDecimales
                            ' match, and characters two and three differ.
                            If Mid(SoloDecimales(MontosubTemp), 1, 2) = Mid(SoloDecimales(CDec(Detalles("Precio"))), 1, 2) Then
                                If Mid(SoloDecimales(MontosubTemp), 2, 2) <> Mid(SoloDecimales(CDec(Detalles("Precio"))), 2, 2) Then
                                    MontosubTemp = (Detalles("Precio") + MontosubTemp) / 2
                                End If
                            End If
                        End If

                        ' Precio is overwritten with the rounded net price. A later call compares
                        ' against this value, not the original one.
                        Detalles("Precio") = Globales.IsRedondearMontoBolivares(MontosubTemp)
                        Detalles("TotalLinea") = (Detalles("Cantidad") * Globales.IsRedondearMontoBolivares(MontosubTemp))
                        Detalles("TotalLineaDespDesc") = Detalles("TotalLinea") - vMontoDescLineaTemp
                        Detalles("MontoDescuentoFidel") = Detalles("TotalLineaDespDesc") * (Detalles("PorcDescFidel") / 100)
                        Detalles("TotalLineaDespDescFidel") = Detalles("TotalLineaDespDesc") - Detalles("MontoDescuentoFidel")

                        Detalles("MontoDescuentoFormPago") = Detalles("TotalLineaDespDesc") * (Detalles("PorcDescFormPago") / 100)

                        Detalles("TotalDespDescuentos") = Detalles("TotalLineaDespDescFidel") - Detalles("MontoDescuentoFormPago")

                        ' Tax is charged on the amount after all three discounts and kept at 3
                        ' decimals. For example, 92 at 16% gives 14.72.
                        Detalles("Montoimpuesto") = Math.Round((Detalles("TotalDespDescuentos") * (Detalles("Porcimpuesto") / 100)), 3, MidpointRounding.AwayFromZero)

						Detalles("TotalLineaUSD") = (Detalles("Cantidad") * (Detalles("PrecioUntUsd") / (1 + (Detalles("Porcimpuesto") / 100))))
                        Detalles("TotalLineaDespDescUsd") = Detalles("TotalLineaUSD") - montoDescuentoUsd ' TotalLinea - MontoDescuendoLinea
                        Detalles("MontoDescuentoFidelUsd") = Detalles("TotalLineaDespDescUsd") * (Detalles("PorcDescFidel") / 100)
                        Detalles("TotalLineaDespDescFidelUsd") = Detalles("TotalLineaDespDescUsd") - Detalles("MontoDescuentoFidelUsd")

                        Detalles("MontoDescuentoFormPagoUsd") = Detalles("TotalLineaDespDescUsd") * (Detalles("PorcDescFormPago") / 100)
						Detalles("TotalDespDescuentosUsd") = Detalles("TotalLineaDespDescFidelUsd") - Detalles("MontoDescuentoFormPagoUsd")

                        ' The USD tax is left unrounded, unlike Montoimpuesto.
                        Detalles("IvaUSD") = Detalles("TotalDespDescuentosUsd") * (Detalles("Porcimpuesto") / 100)

					End If

					' The displayed total adds tax to the amount after the line discount only.
					' Loyalty and payment-form discounts are not subtracted here.
					Detalles("VistaTotalLineaConImp") = Detalles("TotalLineaDespDesc") + Detalles("Montoimpuesto")

					Detalles("VistaTotalLineaConImpUsd") = Detalles("TotalLineaDespDescUsd") + Detalles("IvaUSD")


					' For exempt lines, Exento is replaced by TotalLinea, which was built from the
					' rounded price. This supersedes the unrounded value set earlier.
					If Detalles("PorcImpuesto") = 0 Then
                        Detalles("Exento") = Detalles("TotalLinea")
                    End If

                    ' Reiniciando a valores cerosz.
                    vMontoDescLineaTemp = 0
                    montoDescuentoUsd = 0
                Next

                ' After this, the edited rows report RowState Unchanged. Code that detects changes
                ' through RowState will not see these recalculations.
                Me.DsPedido.AcceptChanges()

            Catch ex As Exception
                ' The prefixed message is caught again by the outer handler, so the returned text
                ' carries both prefixes.
                Throw New Exception("Error al calcular el total de la factura: " & ex.Message)
            End Try

            ' Calculando todos los totales para la factura en curso.

            Dim SubTotal, Descuento, Impuesto As Decimal
            SubTotal = 0
            Descuento = 0
            Impuesto = 0

            Dim SubTotalLinea As Decimal = 0
            Dim DescuentoLinea As Decimal = 0
            Dim ImpuestoLinea As Decimal = 0
            Dim TotalImpuestoLinea As Decimal = 0

            For Each Fila As DataRow In DsPedido.Tables("LINE").Rows

                ' Each TotalLinea is rounded to 2 decimals before being added, so the subtotal is
                ' a sum of rounded lines.
                SubTotal += Math.Round(CDec(Fila("TotalLinea")), 2, MidpointRounding.AwayFromZero)

                ' Each line's tax is rounded before it is accumulated. The running sum is rounded
                ' again on every pass, and Impuesto keeps the value from the last row.
                TotalImpuestoLinea += Globales.IsRedondearImpuestoBolivares(Fila("MontoImpuesto"))

                Impuesto = Globales.IsRedondearImpuestoBolivares(TotalImpuestoLinea)

                ImpuestoLinea = 0D

                ' Descuento adds the line, loyalty and payment-form discounts in local currency.
                Descuento += (CDec(Fila("MontoDescuento")) + CDec(Fila("MontoDescuentoFidel")) + CDec(Fila("MontoDescuentoFormPago")))

                SubTotalLinea = 0D
                DescuentoLinea = 0D
                ImpuestoLinea = 0D

            Next

            ' FormatNumber rounds to 2 decimals as text, and CDec parses it back.
            pedido.Descuento = CDec(FormatNumber(Descuento, 2))
            pedido.SubTotal = CDec(FormatNumber(SubTotal, 2))

            pedido.Impuesto = Globales.Picardecimales(Impuesto, 2)
            ' Retentions must be calculated before Total, because Total reads
            ' pedido.TotalRetencion. This call receives the unrounded Impuesto.
            CalcularRetenciones(pedido, Impuesto)

            Dim XSubTotal As Decimal = 0D

            XSubTotal = pedido.SubTotal + pedido.Impuesto
            ' For example, SubTotal 100, Impuesto 16, Descuento 5 and TotalRetencion 1.2 give
            ' 109.8. When SumaRetencionEnPago is set, the retention is not subtracted and Total is
            ' 111.
            pedido.Total = CDec(FormatNumber((XSubTotal - pedido.Descuento) - If(ConfigPOS.SumaRetencionEnPago, 0D, pedido.TotalRetencion), 2))

            ' "0" is the success marker callers test for.
            Return "0"

        Catch ex As Exception
            ' Any failure, including the rethrown line error, is returned as text, and pedido may
            ' be left partly updated.
            Return "Error totalizando documento: " + ex.Message
        End Try

    End Function
#End Region

End Class
