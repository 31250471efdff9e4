' Recalculates every row of the "LINE" table of DatosFactProveedor in both the local and the USD
' column sets, then sums those rows into the invoice totals shown on the form. Each row runs a
' chain: line discount, then the financial discount on the discounted amount, then tax on that
' result, with each step reading columns written earlier in the same pass. Cmb_Moneda picks which
' column set feeds the totals and which culture formats them. Txt_Tasa converts the summed tax
' into the other currency before both amounts go to CalcularRetenciones.
Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

    Public Sub TotalizarLineas()

        For Each Line As DataRow In DatosFactProveedor.Tables("LINE").Rows
            ' Unit-of-measure price, e.g. Precio 120 with FactorUM 12 gives 10.
            Line.Item("Precio_UM") = Line.Item("Precio") / Line.Item("FactorUM")
            Line.Item("PrecioUsd_UM") = Line.Item("PrecioUsd") / Line.Item("FactorUM")
            Line.Item("TotalLinea") = Line.Item("Cantidad") * Line.Item("Precio")
            Line.Item("TotalLineaUsd") = Line.Item("Cantidad") * Line.Item("PrecioUsd")
            ' Chain example: Cantidad 2, Precio 100, PorcDescuento 10 gives TotalLinea 200,
            ' MontoDescuento 20 and TotalLineaDespDesc 180; PorcDescuentoFin 5 then gives 9 and
            ' 171; PorcImpuesto 16 gives MontoImpuesto 27.36 and Total 198.36.
            Line.Item("MontoDescuento") = Line.Item("TotalLinea") * (Line.Item("PorcDescuento") / 100)
            Line.Item("MontoDescuentoUsd") = Line.Item("TotalLineaUsd") * (Line.Item("PorcDescuento") / 100)
            Line.Item("TotalLineaDespDesc") = Line.Item("TotalLinea") - Line.Item("MontoDescuento")
            Line.Item("TotalLineaDespDescUsd") = Line.Item("TotalLineaUsd") - Line.Item("MontoDescuentoUsd")
            ' The financial discount applies to the amount after the line discount, not to the
            ' gross line total, so the two percentages compound rather than add.
            Line.Item("MontoDescuentoFin") = Line.Item("TotalLineaDespDesc") * (Line.Item("PorcDescuentoFin") / 100)
            Line.Item("MontoDescuentoFinUsd") = Line.Item("TotalLineaDespDescUsd") * (Line.Item("PorcDescuentoFin") / 100)
            Line.Item("TotalLineaDespDescFin") = Line.Item("TotalLineaDespDesc") - Line.Item("MontoDescuentoFin")
            Line.Item("TotalLineaDespDescFinUsd") = Line.Item("TotalLineaDespDescUsd") - Line.Item("MontoDescuentoFinUsd")
            Line.Item("MontoImpuesto") = Line.Item("TotalLineaDespDescFin") * (Line.Item("PorcImpuesto") / 100)
            Line.Item("MontoImpuestoUsd") = Line.Item("TotalLineaDespDescFinUsd") * (Line.Item("PorcImpuesto") / 100)
            Line.Item("Total") = Line.Item("TotalLineaDespDescFin") + Line.Item("MontoImpuesto")
            Line.Item("TotalUsd") = Line.Item("TotalLineaDespDescFinUsd") + Line.Item("MontoImpuestoUsd")
            ' PrecioUsd divided by one minus the Mganancia fraction, e.g. 60 with Mganancia 40
            ' gives 100, so 40 of that 100 is margin.
            Line.Item("PrecNuevo") = Line.Item("PrecioUsd") / (1 - (Line.Item("Mganancia") / 100))
        Next

        Dim SubTotal As Decimal = 0
        Dim DescuentoGlobal As Decimal = 0
        Dim BaseImponible As Decimal = 0
        Dim IVA As Decimal = 0
        Dim Exento As Decimal = 0
        Dim Total As Decimal = 0
        Dim ChkTotalPiezas As Decimal = 0
        ' Sums quantities across all rows, whatever the currency.
        ChkTotalPiezas = (From S In DatosFactProveedor.Tables("LINE") Select S.Field(Of Decimal)("Cantidad")).Sum

        If Cmb_Moneda.Text = "Bs" Then 'moneda bolivares
            ' SubTotal is taken before the financial discount, which is reported separately as
            ' DescuentoGlobal.
            SubTotal = (From S In DatosFactProveedor.Tables("LINE") Select S.Field(Of Decimal)("TotalLineaDespDesc")).Sum
            DescuentoGlobal = (From S In DatosFactProveedor.Tables("LINE") Select S.Field(Of Decimal)("MontoDescuentoFin")).Sum
            ' Rows with a positive tax rate go to the taxable base and rows with a zero rate go to
            ' Exento, so a row with a negative rate lands in neither.
            BaseImponible = (From S In DatosFactProveedor.Tables("LINE") Where S.Field(Of Decimal)("PorcImpuesto") > 0 Select S.Field(Of Decimal)("TotalLineaDespDescFin")).Sum
            IVA = (From S In DatosFactProveedor.Tables("LINE") Select S.Field(Of Decimal)("MontoImpuesto")).Sum
            Exento = (From S In DatosFactProveedor.Tables("LINE") Where S.Field(Of Decimal)("PorcImpuesto") = 0 Select S.Field(Of Decimal)("TotalLineaDespDescFin")).Sum
            Total = (From S In DatosFactProveedor.Tables("LINE") Select S.Field(Of Decimal)("Total")).Sum

        Else
            SubTotal = (From S In DatosFactProveedor.Tables("LINE") Select S.Field(Of Decimal)("TotalLineaDespDescUsd")).Sum
            DescuentoGlobal = (From S In DatosFactProveedor.Tables("LINE") Select S.Field(Of Decimal)("MontoDescuentoFinUsd")).Sum
            BaseImponible = (From S In DatosFactProveedor.Tables("LINE") Where S.Field(Of Decimal)("PorcImpuesto") > 0 Select S.Field(Of Decimal)("TotalLineaDespDescFinUsd")).Sum
            IVA = (From S In DatosFactProveedor.Tables("LINE") Select S.Field(Of Decimal)("MontoImpuestoUsd")).Sum
            Exento = (From S In DatosFactProveedor.Tables("LINE") Where S.Field(Of Decimal)("PorcImpuesto") = 0 Select S.Field(Of Decimal)("TotalLineaDespDescFinUsd")).Sum
            Total = (From S In DatosFactProveedor.Tables("LINE") Select S.Field(Of Decimal)("TotalUsd")).Sum
        End If

        Dim IVABS As Decimal = 0
        Dim IVAUSD As Decimal = 0
        If Cmb_Moneda.Text = "Bs" Then
            IVABS = IVA
            ' The summed tax is converted at the rate in Txt_Tasa, e.g. 27.36 Bs at 36 gives 0.76
            ' USD.
            IVAUSD = Decimal.Divide(IVA, CDec(Txt_Tasa.Text))
        Else
            IVAUSD = IVA
            IVABS = Decimal.Multiply(IVA, CDec(Txt_Tasa.Text))
        End If

        ' Both tax amounts are passed so the withholding calculation gets them in each currency
        ' whichever one is selected.
        CalcularRetenciones(IVABS, IVAUSD)

        Txt_SubTotal.Text = SubTotal.ToString("C2", If(Cmb_Moneda.Text = "Bs", Globales.VenezuelaFormat, Globalization.CultureInfo.GetCultureInfo("en-US")))
        ' Unlike the other totals, the discount is shown as a plain two-decimal number with no
        ' currency symbol.
        Txt_DescuentoFin.Text = DescuentoGlobal.ToString("N2")
        Txt_BaseImponible.Text = BaseImponible.ToString("C2", If(Cmb_Moneda.Text = "Bs", Globales.VenezuelaFormat, Globalization.CultureInfo.GetCultureInfo("en-US")))
        Txt_IVA.Text = IVA.ToString("C2", If(Cmb_Moneda.Text = "Bs", Globales.VenezuelaFormat, Globalization.CultureInfo.GetCultureInfo("en-US")))
        Txt_Exento.Text = Exento.ToString("C2", If(Cmb_Moneda.Text = "Bs", Globales.VenezuelaFormat, Globalization.CultureInfo.GetCultureInfo("en-US")))
        Txt_Total.Text = Total.ToString("C2", If(Cmb_Moneda.Text = "Bs", Globales.VenezuelaFormat, Globalization.CultureInfo.GetCultureInfo("en-US")))
        ' The piece count uses the configured number of quantity decimals.
        txt_TPiezas.Text = FormatNumber(ChkTotalPiezas, Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)

    End Sub
End Class
