' Keeps the supplier credit note's line table and its on-screen totals up to date. TotalizarLineas
' works on the "LINE" table of DatosNotaCreditoProveedor. It computes each row's unit prices,
' discounts, tax and totals in both currencies. It then sums the columns for the currency chosen
' in Cmb_Moneda, passes the tax in both currencies to CalcularRetenciones and writes the formatted
' totals. LimpiarAgregar resets the article entry fields and retotals.
' ExisteCodigoArticuloAgregadoDocumento checks the same table for an article that is already
' present before a line is added.
Imports System.Data.OleDb
Imports BELRINIA.Globales

Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets PermiteDecimales to True before writing the zero quantity and cost, then retotals so
    ''' the summary boxes match the current rows.
    ''' </summary>
    Private Sub LimpiarAgregar()

        Txt_CodArticulo.Text = ""
        txt_descripcion.Text = ""
        PermiteDecimales = True
        Txt_Cantidad.Text = FormatNumber(0, 2)
        Txt_Costo.Text = FormatNumber(0, 2)
        TotalizarLineas()

    End Sub

    ''' <summary>
    ''' Returns True when the article counts as a duplicate. With NroLineaDocBase = -1, any row with
    ''' the same code matches, and answering Yes to the prompt returns False so the line can still
    ''' be added. With a base-document line number, a match on both code and line returns True with
    ''' no prompt.
    ''' </summary>
    Private Function ExisteCodigoArticuloAgregadoDocumento(ByVal Codigo As String, ByVal NroLineaDocBase As Integer) As Boolean

        Dim ExisteMismaLineaDocumentoBase As Boolean = False

        If NroLineaDocBase = -1 Then
            ' Apostrophes are doubled so a code such as O'R becomes O''R and does not break the
            ' DataTable.Select filter expression.
            ExisteMismaLineaDocumentoBase = DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("CodArticulo='{0}'", Replace(Codigo, "'", "''"))).Length > 0
        Else
            ExisteMismaLineaDocumentoBase = DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("CodArticulo='{0}' and NroLineaDocBase = {1}", Replace(Codigo, "'", "''"), NroLineaDocBase)).Length > 0
        End If

        If ExisteMismaLineaDocumentoBase Then

            If NroLineaDocBase = -1 Then
                If MessageBox.Show("El articulo ya se encuentra en el documento, ¿Desea agregar un nuevo registro?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    Return False
                End If
            End If

        End If

        Return ExisteMismaLineaDocumentoBase

    End Function

    ''' <summary>
    ''' Must be rerun after any change to the rows, the currency or the exchange rate, because the
    ''' stored row amounts and the displayed totals are only refreshed here.
    ''' </summary>
    Public Sub TotalizarLineas()

        Dim SubTotal As Decimal
        Dim DescuentosFinal As Decimal
        Dim BaseImponible As Decimal
        Dim IVA As Decimal
        Dim TotalExento As Decimal
        Dim Total As Decimal
        Dim NumeroPiezas As Decimal

        For Each Dr As DataRow In DatosNotaCreditoProveedor.Tables("LINE").Rows

            ' Divides by FactorUM, so every row needs a nonzero FactorUM or the loop fails.
            Dr("Precio_UM") = Dr("Precio") / Dr("FactorUM")
            Dr("PrecioUsd_UM") = Dr("PrecioUsd") / Dr("FactorUM")

            ' Worked chain: Cantidad 2 and Precio 50 give TotalLinea 100. PorcDescuento 10 gives
            ' 10 off, leaving 90. PorcDescuentoFin 5 gives 4.5 off, leaving 85.5. PorcImpuesto 16
            ' gives 13.68 tax, for a Total of 99.18.
            Dr("TotalLinea") = Dr("Cantidad") * Dr("Precio")
            Dr("TotalLineaUsd") = Dr("Cantidad") * Dr("PrecioUsd")

            Dr("MontoDescuento") = Dr("TotalLinea") * (Dr("PorcDescuento") / 100)
            Dr("MontoDescuentoUsd") = Dr("TotalLineaUsd") * (Dr("PorcDescuento") / 100)

            Dr("TotalLineaDespDesc") = Dr("TotalLinea") - Dr("MontoDescuento")
            Dr("TotalLineaDespDescUsd") = Dr("TotalLineaUsd") - Dr("MontoDescuentoUsd")

            ' The final discount is taken from the amount left after the line discount, so 10% and
            ' then 5% removes 14.5% rather than 15%.
            Dr("MontoDescuentoFin") = Dr("TotalLineaDespDesc") * (Dr("PorcDescuentoFin") / 100)
            Dr("MontoDescuentoFinUsd") = Dr("TotalLineaDespDescUsd") * (Dr("PorcDescuentoFin") / 100)

            Dr("TotalLineaDespDescFin") = Dr("TotalLineaDespDesc") - Dr("MontoDescuentoFin")
            Dr("TotalLineaDespDescFinUsd") = Dr("TotalLineaDespDescUsd") - Dr("MontoDescuentoFinUsd")

            Dr("MontoImpuesto") = Dr("TotalLineaDespDescFin") * (Dr("PorcImpuesto") / 100)
            Dr("MontoImpuestoUsd") = Dr("TotalLineaDespDescFinUsd") * (Dr("PorcImpuesto") / 100)

            Dr("Total") = Dr("TotalLineaDespDescFin") + Dr("MontoImpuesto")
            Dr("TotalUsd") = Dr("TotalLineaDespDescFinUsd") + Dr("MontoImpuestoUsd")

        Next

        SubTotal = 0
        DescuentosFinal = 0
        BaseImponible = 0
        IVA = 0
        TotalExento = 0
        Total = 0
        NumeroPiezas = 0

        ' The piece count sums Cantidad in both currencies, since quantity has no currency.
        NumeroPiezas = (From S In DatosNotaCreditoProveedor.Tables("LINE") Select S.Field(Of Decimal)("Cantidad")).Sum()

        ' Any text other than "Bs" selects the Usd columns. Rows with PorcImpuesto above zero go
        ' to BaseImponible and rows with exactly zero go to TotalExento.
        If Cmb_Moneda.Text = "Bs" Then

            'SubTotal
            SubTotal = (From S In DatosNotaCreditoProveedor.Tables("LINE") Select S.Field(Of Decimal)("TotalLineaDespDesc")).Sum()

            'Descuentos
            DescuentosFinal = (From S In DatosNotaCreditoProveedor.Tables("LINE") Select S.Field(Of Decimal)("MontoDescuentoFin")).Sum()

            'BaseImponible
            BaseImponible = (From S In DatosNotaCreditoProveedor.Tables("LINE") Where S.Field(Of Decimal)("PorcImpuesto") > 0 Select S.Field(Of Decimal)("TotalLineaDespDescFin")).Sum()

            'Impuestos
            IVA = (From S In DatosNotaCreditoProveedor.Tables("LINE") Select S.Field(Of Decimal)("MontoImpuesto")).Sum()

            'TotalExento
            TotalExento = (From S In DatosNotaCreditoProveedor.Tables("LINE") Where S.Field(Of Decimal)("PorcImpuesto") = 0 Select S.Field(Of Decimal)("TotalLineaDespDescFin")).Sum()

            'Total
            Total = (From S In DatosNotaCreditoProveedor.Tables("LINE") Select S.Field(Of Decimal)("Total")).Sum()

        Else

            'SubTotal
            SubTotal = (From S In DatosNotaCreditoProveedor.Tables("LINE") Select S.Field(Of Decimal)("TotalLineaDespDescUsd")).Sum()

            'Descuentos
            DescuentosFinal = (From S In DatosNotaCreditoProveedor.Tables("LINE") Select S.Field(Of Decimal)("MontoDescuentoFinUsd")).Sum()

            'BaseImponible
            BaseImponible = (From S In DatosNotaCreditoProveedor.Tables("LINE") Where S.Field(Of Decimal)("PorcImpuesto") > 0 Select S.Field(Of Decimal)("TotalLineaDespDescFinUsd")).Sum()

            'Impuestos
            IVA = (From S In DatosNotaCreditoProveedor.Tables("LINE") Select S.Field(Of Decimal)("MontoImpuestoUsd")).Sum()

            'TotalExento
            TotalExento = (From S In DatosNotaCreditoProveedor.Tables("LINE") Where S.Field(Of Decimal)("PorcImpuesto") = 0 Select S.Field(Of Decimal)("TotalLineaDespDescFinUsd")).Sum()

            'Total
            Total = (From S In DatosNotaCreditoProveedor.Tables("LINE") Select S.Field(Of Decimal)("TotalUsd")).Sum()

        End If

        'Calculo de las Retenciones
        Dim MontoRetIVA_Bs As Decimal = 0
        Dim MontoRetIVA_Usd As Decimal = 0
        ' The other currency's tax amount is derived through Txt_Tasa, which must hold a number
        ' CDec can read and, on the Bs path, must not be zero. For example, an IVA of 160 Bs at a
        ' rate of 40 gives 4 Usd.
        If Cmb_Moneda.Text = "Bs" Then
            MontoRetIVA_Bs = IVA
            MontoRetIVA_Usd = IVA / CDec(Txt_Tasa.Text)
        Else
            MontoRetIVA_Usd = IVA
            MontoRetIVA_Bs = IVA * CDec(Txt_Tasa.Text)
        End If
        CalcularRetenciones(MontoRetIVA_Bs, MontoRetIVA_Usd)

        ' Currency amounts use VenezuelaFormat for Bs and en-US otherwise. The final discount is
        ' written with N2, without a currency symbol.
        Txt_SubTotal.Text = SubTotal.ToString("C2", If(Cmb_Moneda.Text = "Bs", VenezuelaFormat, System.Globalization.CultureInfo.GetCultureInfo("en-US")))
        Txt_DescuentoFin.Text = DescuentosFinal.ToString("N2")
        Txt_BaseImponible.Text = BaseImponible.ToString("C2", If(Cmb_Moneda.Text = "Bs", VenezuelaFormat, System.Globalization.CultureInfo.GetCultureInfo("en-US")))
        Txt_IVA.Text = IVA.ToString("C2", If(Cmb_Moneda.Text = "Bs", VenezuelaFormat, System.Globalization.CultureInfo.GetCultureInfo("en-US")))
        Txt_Exento.Text = TotalExento.ToString("C2", If(Cmb_Moneda.Text = "Bs", VenezuelaFormat, System.Globalization.CultureInfo.GetCultureInfo("en-US")))
        Txt_Total.Text = Total.ToString("C2", If(Cmb_Moneda.Text = "Bs", VenezuelaFormat, System.Globalization.CultureInfo.GetCultureInfo("en-US")))
        ' The number of decimals for the piece count comes from
        ' ConfigPOS.Interfaces.NumDecimalesCantidad rather than the fixed 2 used for money.
        txt_TPiezas.Text = FormatNumber(NumeroPiezas, ConfigPOS.Interfaces.NumDecimalesCantidad)

    End Sub

End Class
