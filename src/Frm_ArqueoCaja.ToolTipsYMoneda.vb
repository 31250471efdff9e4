' Handles the cash-count form's amount boxes and their labels. All the listed boxes share one key
' filter. Changing the currency combo re-runs the amount conversion and the three sums over the
' loaded closing data. Hovering a box or label rebuilds the tooltip of the single shared ToolTip1:
' boxes show their amount with an approximate equivalent, labels show an explanation.
' OcultarTeorico shrinks the layout to the physically counted column.
Imports BELRINIA.Globales
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Drawing.Printing
Imports System.Xml.Serialization
Imports System.IO.File
Imports System.IO.Ports
Imports NORVALOR_ComponentesVisuales.Efectos
Imports NORVALOR_ComponentesVisuales.Efectos.EfectosTextBox
Imports NORVALOR_ComponentesVisuales
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.Mail
Partial Public Class Frm_ArqueoCaja
	Inherits System.Windows.Forms.Form

#Region "funciones txt eliminados"

	''' <summary>
	''' Valida que el punto solo se puede escribir para separar los decimales
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	Private Sub TextBox_Arqueable_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Dolares.KeyPress,
		txt_nc1.KeyPress, Txt_TransferenciaUSD1.KeyPress, Txt_Efectivo1.KeyPress, Txt_TarjCredito1.KeyPress,
		Txt_TarjetaUSD1.KeyPress, Txt_TarjDebito1.KeyPress, Txt_Transferencia1.KeyPress, Txt_Egresos1.KeyPress,
		txt_ret1.KeyPress, txt_fc1.KeyPress, Txt_PagoNotaCred1.KeyPress, Txt_Dolares1.KeyPress,
		Txt_Euros1.KeyPress, Txt_Pesos1.KeyPress, Txt_transEUROS1.KeyPress, Txt_transPESOS1.KeyPress,
		Txt_PagoMovil1.KeyPress, Txt_Megasoft1.KeyPress, Txt_Merchant1.KeyPress, Txt_Anticipo1.KeyPress,
		Txt_GiftCard1.KeyPress, Txt_Cashea1.KeyPress, Txt_OtrasRetenciones1.KeyPress,
		Txt_Wallet1.KeyPress, Txt_OtrasFormasPago1.KeyPress, Txt_BeneficioCorporativo1.KeyPress,
		Txt_Cupon1.KeyPress, Txt_PagosEcommerce1.KeyPress, Txt_BioPago1.KeyPress
		' Every box in the Handles list gets the same filter, so a new countable box only gets
		' this input rule once it is added to that list.
		DecimalPointComa(sender, e)

	End Sub

	Private Sub Cmb_Moneda_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmb_Moneda.SelectionChangeCommitted
		' AndAlso short-circuits, so the "CIERRE" table is only looked up when the dataset has
		' tables; with no closing rows loaded a currency change recalculates nothing.
		If DataArqueo.Tables.Count > 0 AndAlso DataArqueo.Tables("CIERRE").Rows.Count > 0 Then
			' CambiarMontos runs before the three sums, so the sums read whatever amounts it
			' leaves behind for the newly selected currency.
			CambiarMontos()
			SumaArqueoTeorico()
			SumaArqueo()
			SumaTeoricoImpresora()
		End If

	End Sub

	Private Sub Cmb_Moneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Moneda.SelectedIndexChanged
		' SelectedIndexChanged also fires on changes made from code, so it only recalculates while
		' Loaded is False; once Loaded is True, only the user-committed handler above reacts to a
		' currency change.
		If Not Loaded AndAlso DataArqueo.Tables.Count > 0 AndAlso DataArqueo.Tables("CIERRE").Rows.Count > 0 Then
			CambiarMontos()
			SumaArqueoTeorico()
			SumaArqueo()
			SumaTeoricoImpresora()
		End If
	End Sub

	Private Sub Txt_Box_MouseHover(sender As Object, e As EventArgs) Handles Txt_TransferenciaUSD.MouseHover, Txt_Efectivo.MouseHover,
		Txt_TarjCredito.MouseHover, Txt_TarjetaUSD.MouseHover, Txt_TarjDebito.MouseHover, Txt_cierre.MouseHover,
		Txt_MontoApertura.MouseHover, Txt_Transferencia.MouseHover, Txt_NotaCredito.MouseHover, Txt_Retenciones.MouseHover,
		Txt_FactCredito.MouseHover, Txt_Dolares.MouseHover, Txt_TransferenciaUSD1.MouseHover, Txt_Efectivo1.MouseHover,
		Txt_TarjCredito1.MouseHover, Txt_TarjetaUSD1.MouseHover, Txt_TarjDebito1.MouseHover, Txt_Transferencia1.MouseHover, Txt_Dolares2.MouseHover,
		Txt_TransferenciaUSD2.MouseHover, Txt_Efectivo2.MouseHover, Txt_TarjCredito2.MouseHover, Txt_TarjetaUSD2.MouseHover,
		Txt_TarjDebito2.MouseHover, Txt_Transferencia2.MouseHover, Txt_SubTotalArqueo2.MouseHover, Txt_SubTotalArqueo1.MouseHover,
		Txt_SubTotalArqueoT.MouseHover, Txt_Egresos2.MouseHover, Txt_Egresos1.MouseHover, Txt_Egresos.MouseHover,
		Txt_PagoNotaCred2.MouseHover, Txt_PagoNotaCred.MouseHover, Txt_PagoNotaCred1.MouseHover, Txt_ReiPagoNC.MouseHover,
		Txt_VueltoEfectivo.MouseHover, Txt_VueltoMerchant.MouseHover, Txt_Dolares1.MouseHover, Txt_Euros2.MouseHover,
		Txt_Euros1.MouseHover, Txt_Euros.MouseHover, Txt_Pesos2.MouseHover, Txt_Pesos1.MouseHover, Txt_Pesos.MouseHover,
		Txt_VueltoEfectivoUSD.MouseHover, Txt_VueltoEfectivoCOP.MouseHover, Txt_VueltoEfectivoEUR.MouseHover,
		Txt_PaseBoveda2.MouseHover, Txt_PaseBoveda1.MouseHover, Txt_PaseBoveda.MouseHover, Txt_IGTF.MouseHover,
		Txt_IGTF2.MouseHover, Txt_PagoMovil2.MouseHover, Txt_PagoMovil1.MouseHover, Txt_PagoMovil.MouseHover,
		Txt_Megasoft2.MouseHover, Txt_Megasoft1.MouseHover, Txt_Megasoft.MouseHover,
		Txt_Merchant2.MouseHover, Txt_Merchant1.MouseHover, Txt_Merchant.MouseHover,
		Txt_Anticipo2.MouseHover, Txt_Anticipo1.MouseHover, Txt_Anticipo.MouseHover,
		Txt_VueltoPagoMovil.MouseHover, Txt_VueltoTransferenciaOM.MouseHover, Txt_VueltoTransferencia.MouseHover,
		Txt_TotalArqueo2.MouseHover, Txt_TotalArqueo1.MouseHover, Txt_TotalArqueoTeorico.MouseHover,
		Txt_CobradoFacturasContado.MouseHover, Txt_Reintegros2.MouseHover,
		Txt_Reintegros1.MouseHover, Txt_Reintegros.MouseHover, Txt_TotalCierreX_Fisico.MouseHover, Txt_GiftCard2.MouseHover, Txt_GiftCard1.MouseHover, Txt_GiftCard.MouseHover, Txt_Cashea1.MouseHover,
		Txt_Cashea2.MouseHover, Txt_Cashea.MouseHover, Txt_OtrasRetenciones2.MouseHover, Txt_OtrasRetenciones1.MouseHover,
		Txt_OtrasRetenciones.MouseHover, Txt_IGTF1.MouseHover, Txt_Wallet2.MouseHover, Txt_Wallet1.MouseHover,
		Txt_Wallet.MouseHover, Txt_OtrasFormasPago2.MouseHover, Txt_OtrasFormasPago1.MouseHover,
		Txt_OtrasFormasPago.MouseHover, Txt_BeneficioCorporativo2.MouseHover, Txt_BeneficioCorporativo1.MouseHover,
		Txt_BeneficioCorporativo.MouseHover, Txt_Cupon2.MouseHover, Txt_Cupon1.MouseHover, Txt_Cupon.MouseHover,
		Txt_PagosEcommerce2.MouseHover, Txt_PagosEcommerce1.MouseHover, Txt_PagosEcommerce.MouseHover, Txt_BioPago2.MouseHover, Txt_BioPago1.MouseHover, Txt_BioPago.MouseHover,
		Txt_PagoPtosFidelidad2.MouseHover, Txt_PagoPtosFidelidad1.MouseHover, Txt_PagoPtosFidelidad.MouseHover

		' Total stays 0 when the text is blank or CDec cannot parse it; for example "abc" shows
		' 0.00 instead of raising an error out of a hover event.
		Dim Total As Decimal = 0
		If Len(Trim(sender.text)) > 0 Then
			Try
				Total = CDec(sender.text)
			Catch ex As Exception
			End Try
		End If
		' ToolTip1 is shared by every box and label, so the title is always reassigned here;
		' otherwise a "Monto Informativo" title from an earlier hover would stay on this one.
		If ListaTxt_Infomativos.Contains(UCase(sender.name)) Then
			ToolTip1.ToolTipTitle = "Monto Informativo"
		Else
			ToolTip1.ToolTipTitle = ""
		End If
		' A bolivar amount is divided by TasaUsd to show its dollar equivalent; e.g. 3650 with
		' TasaUsd 36.5 displays about 100.00.
		If cmb_Moneda.Text = "Bs" Then
			ToolTip1.SetToolTip(sender, String.Format("{0}{1}{2} ≈: {3} {4}",
				VenezuelaFormat.NumberFormat.CurrencySymbol, FormatNumber(Total, 2),
				vbNewLine, USAFormat.NumberFormat.CurrencySymbol, FormatNumber(Total / ConfigPOS.TasaCambio.TasaUsd, 2)))
		ElseIf cmb_Moneda.Text = "USD" Then 'USD
			' A dollar amount is multiplied by TasaUsd to show bolivars; e.g. 100 with TasaUsd
			' 36.5 displays about 3,650.00.
			ToolTip1.SetToolTip(sender, String.Format("{0}.{1}{2} ≈: {3}{4}",
				USAFormat.NumberFormat.CurrencySymbol, FormatNumber(Total, 2),
				vbNewLine, VenezuelaFormat.NumberFormat.CurrencySymbol, FormatNumber(Total * ConfigPOS.TasaCambio.TasaUsd, 2)))
		ElseIf cmb_Moneda.Text = "EUR" Then 'EUR
			' A euro amount is converted to bolivars through TasaEuro, with the symbol taken from
			' the es-ES culture.
			ToolTip1.SetToolTip(sender, String.Format("{0}.{1}{2} ≈: {3}{4}",
				Globalization.CultureInfo.GetCultureInfo("es-ES").NumberFormat.CurrencySymbol, FormatNumber(Total, 2),
				vbNewLine, VenezuelaFormat.NumberFormat.CurrencySymbol, FormatNumber(Total * ConfigPOS.TasaCambio.TasaEuro, 2)))
		ElseIf cmb_Moneda.Text = "COP" Then 'COP
			' A peso amount is multiplied by TasaUsd and divided by TasaPesos; e.g. 40000 with
			' TasaUsd 36.5 and TasaPesos 4000 gives 40000*36.5/4000 = 365.00.
			ToolTip1.SetToolTip(sender, String.Format("{0}.{1}{2} ≈: {3}{4}",
				Globalization.CultureInfo.GetCultureInfo("es-CO").NumberFormat.CurrencySymbol, FormatNumber(Total, 2),
				vbNewLine, VenezuelaFormat.NumberFormat.CurrencySymbol, FormatNumber((Total * ConfigPOS.TasaCambio.TasaUsd) / ConfigPOS.TasaCambio.TasaPesos, 2)))
		Else
			' Any other combo text falls back to the USD formula, so an unexpected currency code
			' still produces a tooltip.
			ToolTip1.SetToolTip(sender, String.Format("{0}.{1}{2} ≈: {3}{4}",
				USAFormat.NumberFormat.CurrencySymbol, FormatNumber(Total, 2),
				vbNewLine, VenezuelaFormat.NumberFormat.CurrencySymbol, FormatNumber(Total * ConfigPOS.TasaCambio.TasaUsd, 2)))
		End If

	End Sub

	''' <summary>
	''' Gives each caption label an explanatory tooltip, and tags as "(Informativo)" those amounts
	''' that do not enter the totals.
	''' </summary>
	Private Sub Label48_MouseHover(sender As Object, e As EventArgs) Handles Lbl_TransferanciaOM.MouseHover, Lbl_TarjCred.MouseHover,
		Lbl_TarjDeb.MouseHover, Lbl_TarjOM.MouseHover, Lbl_Efectivo.MouseHover, Lbl_Cierre.MouseHover,
		Lbl_MontoApertura.MouseHover, Lbl_Transferancia.MouseHover, Lbl_NotaCredito.MouseHover, Lbl_Retenciones.MouseHover,
		Lbl_FacturaCredito.MouseHover, Lbl_Dolares.MouseHover, Lbl_SubTotal.MouseHover, Lbl_CantFactCont.MouseHover,
		Lbl_CantNC.MouseHover, Lbl_Egresos.MouseHover, Lbl_PagoNC.MouseHover, Lbl_ReintDifPagoNC.MouseHover,
		Lbl_OM.MouseHover, Lbl_VueltoEfectivo.MouseHover, Lbl_VueltoMerchant.MouseHover, Lbl_Euros.MouseHover,
		Lbl_Pesos.MouseHover, Lbl_VueltoDolares.MouseHover, Lbl_VueltoPesos.MouseHover, Lbl_VueltoEuros.MouseHover,
		Lbl_PaseABoveda.MouseHover, Lbl_IGTF.MouseHover, Lbl_PagoMovil.MouseHover, Lbl_TransferanciaMerchant.MouseHover,
		Lbl_Merchant.MouseHover, Lbl_Anticipos.MouseHover, Lbl_VueltoPagoMovil.MouseHover, Lbl_VueltoTransfOM.MouseHover,
		Lbl_VueltoTransf.MouseHover, Lbl_Total.MouseHover, Lbl_Reintegros.MouseHover, Lbl_CantFactCred.MouseHover,
		Lbl_FacturaContado.MouseHover, Lbl_TotalImpresora.MouseHover, Lbl_GiftCard.MouseHover, Lbl_Cashea.MouseHover,
		Lbl_OtrasRetenciones.MouseHover, Lbl_Wallet.MouseHover, Lbl_OtrasFormasPago.MouseHover, Lbl_BeneficioCorporativo.MouseHover,
		Lbl_Cupon.MouseHover, Lbl_PagosEcommerce.MouseHover, Lbl_BioPago.MouseHover, Lbl_PagoPtosFidelidad.MouseHover
		' The title starts as the label's own caption plus a space, so informative cases can
		' append their marker; e.g. "IGTF" becomes "IGTF ".
		Dim Titulo As String = String.Format("{0} ", sender.text)

		' Matching is done by comparing the sender's name with each label's Name, so renaming a
		' label in the designer keeps its case working.
		Select Case sender.name
			Case Lbl_CantFactCont.Name : ToolTip1.SetToolTip(sender, "Cantidad de Factura de contado emitidas")
			Case Lbl_CantFactCred.Name : ToolTip1.SetToolTip(sender, "Cantidad de Factura a créditos emitidas")
			Case Lbl_CantNC.Name : ToolTip1.SetToolTip(sender, "Cantidad de Notas de créditos emitidas")
			' Cases that set an empty text clear any tooltip left on the label from before,
			' leaving only the title.
			Case Lbl_ReintDifPagoNC.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_OM.Name : ToolTip1.SetToolTip(sender, "")
			' The currency is read at hover time, so the text follows the current combo selection
			' without any refresh.
			Case Lbl_MontoApertura.Name : ToolTip1.SetToolTip(sender, String.Format("Fondo de caja expresado en {0}", cmb_Moneda.Text))
			Case Lbl_FacturaContado.Name : ToolTip1.SetToolTip(sender, "Monto de factura de contado incluyendo retención e IGTF")
			Case Lbl_FacturaCredito.Name : ToolTip1.SetToolTip(sender, "Monto de facturas a crédito incluyendo retención")
			Case Lbl_NotaCredito.Name : ToolTip1.SetToolTip(sender, "Monto de Notas de crédito incluyendo retención")
			' Retenciones is marked informative and its text states that it does not change the
			' theoretical total.
			Case Lbl_Retenciones.Name
				Titulo &= "(Informativo)"
				ToolTip1.SetToolTip(sender, String.Format("Monto de retenciones generadas.{0} No tiene insidencia en totalización del total Teórico", vbNewLine))
			Case Lbl_TotalImpresora.Name : ToolTip1.SetToolTip(sender, String.Format("Monto teórico (Impresora): {0}'Facturas a contado' + 'Facturas a crédito' - 'Notas de crédito'", vbNewLine))
			' The pesos term is only added to the subtotal formula text when
			' ConfigPOS.Interfaces.VisibleCOP is on, so the explanation matches which columns are
			' shown.
			Case Lbl_SubTotal.Name : ToolTip1.SetToolTip(sender, String.Format("SubTotal del arqueo (Cobros): {0}'Efectivo' + 'Dolares' + 'Euros'{1} + " & vbNewLine &
						   "'Tarj.Débito' + 'Tarj.Crédito' + 'Tarj.OM' + 'Transferencias' + 'Transferencias USD' + 'Merchant' + 'Transferencias Merchant' + 'Pago Móvil' + 'Cashea' - " &
						   vbNewLine & "'Egresos' - 'Reintegros' + 'IGTF'", vbNewLine, If(ConfigPOS.Interfaces.VisibleCOP, " + 'Pesos Colombianos'", "")))
			' The total explanation is the arqueo subtotal minus the opening amount.
			Case Lbl_Total.Name : ToolTip1.SetToolTip(sender, String.Format("Total del arqueo (Cobros): {0}'SubTotal Arqueo' - 'Monto de apertura'", vbNewLine))
			Case Lbl_Cierre.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_Efectivo.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_Dolares.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_Euros.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_Pesos.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_TarjDeb.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_TarjCred.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_TarjOM.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_Transferancia.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_TransferanciaOM.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_Merchant.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_TransferanciaMerchant.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_PagoMovil.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_BioPago.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_Cashea.Name : ToolTip1.SetToolTip(sender, "")
			' These payment types all share the same informative title marker and text.
			Case Lbl_GiftCard.Name : Titulo &= "(Informativo)" : ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
			Case Lbl_Wallet.Name : Titulo &= "(Informativo)" : ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
			Case Lbl_Cupon.Name : Titulo &= "(Informativo)" : ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
			Case Lbl_PagoPtosFidelidad.Name : Titulo &= "(Informativo)" : ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
			Case Lbl_BeneficioCorporativo.Name : Titulo &= "(Informativo)" : ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
			Case Lbl_PagosEcommerce.Name : Titulo &= "(Informativo)" : ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
			Case Lbl_OtrasFormasPago.Name : Titulo &= "(Informativo)" : ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
			Case Lbl_PagoNC.Name : Titulo &= "(Informativo)" : ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
			' Anticipos gets the informative title but an empty tooltip body.
			Case Lbl_Anticipos.Name : Titulo &= "(Informativo)" : ToolTip1.SetToolTip(sender, "")
			Case Lbl_Egresos.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_Reintegros.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_PaseABoveda.Name : Titulo &= "(Informativo)" : ToolTip1.SetToolTip(sender, "Monto informativo, no tiene insidencia en totalización")
			Case Lbl_IGTF.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_OtrasRetenciones.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_VueltoEfectivo.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_VueltoDolares.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_VueltoEuros.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_VueltoPesos.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_VueltoTransf.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_VueltoTransfOM.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_VueltoPagoMovil.Name : ToolTip1.SetToolTip(sender, "")
			Case Lbl_VueltoMerchant.Name : ToolTip1.SetToolTip(sender, "")
		End Select
		' The title is assigned after the Select because ToolTipTitle belongs to the whole
		' ToolTip1 component rather than to one control.
		ToolTip1.ToolTipTitle = Titulo
	End Sub
	''' <summary>
	''' Hides the theoretical and second count columns and moves the remaining count column left
	''' into their place. Every TextBox and LinkLabel directly inside Panel1 needs a non-Nothing
	''' Tag, because Tag.ToString is called on each one. Controls nested deeper than Panel1's direct
	''' children are not visited.
	''' </summary>
	Private Sub OcultarTeorico()
		Dim Txt As TextBox
		For Each Txt In Panel1.Controls.OfType(Of TextBox)()
			' Tag "D" and "T" boxes are hidden; tag "A" boxes are kept and shifted; boxes with any
			' other tag are left untouched.
			If Txt.Tag.ToString = "D" Or Txt.Tag.ToString = "T" Then
				Txt.Visible = False
			ElseIf Txt.Tag.ToString = "A" Then
				' Only the horizontal position changes: each "A" box keeps its Top and takes
				' Txt_Efectivo's Left, so rows stay aligned.
				Txt.Location = New Point(Txt_Efectivo.Left, Txt.Top)
			End If
		Next

		For Each LinkLabel As LinkLabel In Panel1.Controls.OfType(Of LinkLabel)()
			' Only LinkLabels tagged "L" are hidden.
			If LinkLabel.Tag.ToString = "L" Then LinkLabel.Visible = False
		Next

		Label29.Visible = False : Label31.Visible = False
		' Label30 moves to where Label29 was, keeping its own vertical position.
		Label30.Location = New Point(Label29.Left, Label30.Top)
		' The subtotal row follows the same pattern as the tagged boxes: the theoretical and
		' second subtotals are hidden and Txt_SubTotalArqueo1 moves to the theoretical column's
		' Left.
		Txt_SubTotalArqueoT.Visible = False : Txt_SubTotalArqueo2.Visible = False : Txt_SubTotalArqueo1.Location = New Point(Txt_SubTotalArqueoT.Left, Txt_SubTotalArqueo1.Top)
		' The total row is collapsed the same way, with Txt_TotalArqueo1 taking
		' Txt_TotalArqueoTeorico's horizontal position.
		Txt_TotalArqueoTeorico.Visible = False : Txt_TotalArqueo2.Visible = False : Txt_TotalArqueo1.Location = New Point(Txt_TotalArqueoTeorico.Left, Txt_TotalArqueo1.Top)
	End Sub

#End Region

End Class
