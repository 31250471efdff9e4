' Computes the IVA, ISLR and RRMM withholdings of a supplier invoice in Bs and USD, and handles
' keyboard entry for the item fields and the Grd_Articulos grid. The withholdings come from the
' supplier flags in InfoProveedor, the rows of the LINE table in DatosFactProveedor and the rates
' returned by ws. The total is shown in Txt_Retencion, in the currency chosen in Cmb_Moneda.
' Pressing Enter moves focus from Txt_Cantidad to Txt_Costo to Txt_Mganancia, and then clicks
' Btn_Agregar. Grid edits go through the textbox captured in cellTextBox. Pressing Enter on the
' grid or double-clicking it calls ModificarCeldaSeleccionada and then TotalizarLineas.
Imports System.Threading
Imports ClosedXML
Imports ClosedXML.Excel
Imports DevComponents.DotNetBar
Imports ExcelDataReader
Imports ExcelDataReader.DataSet
Imports NORVALOR_ComponentesVisuales.ControlesAyuda
Imports UHFReader188CSharp
Imports ValbeDor.Access.BackOffice
Imports Newtonsoft.Json
Imports System.Globalization
Imports Bunifu
Imports InterconectadosLib.DocumentosFiscales
Imports InterconectadosLib
Imports InterconectadosLib.InterconectadosModelos

Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region
#Region "Retenciones"

    ''' <summary>
    ''' All eight withholding fields are reset first, so each call recomputes everything from
    ''' scratch instead of adding to a previous result. IVA is a percentage of the tax amounts
    ''' passed in, while ISLR and RRMM are computed from the invoice lines.
    ''' </summary>
    Private Sub CalcularRetenciones(ByVal Impuesto As Decimal, ByVal ImpuestoUSD As Decimal)
        MontoRetencionIVA = 0
        MontoRetencionISLR = 0
        MontoRetencionRRMM = 0
        TotalRetencion = 0
        MontoRetencionIVA_Usd = 0
        MontoRetencionISLR_Usd = 0
        MontoRetencionRRMM_Usd = 0
        TotalRetencion_Usd = 0
        If InfoProveedor.RetencionIVA Then
            Dim Base As Decimal = 0
            Dim BaseUSD As Decimal = 0
            ' For example, an Impuesto of 160 with a PorcRetIVA of 75 gives 120, which is stored
            ' rounded to two decimals.
            Base = (Impuesto * InfoProveedor.PorcRetIVA) / 100
            MontoRetencionIVA = FormatNumber(Base, 2)
            BaseUSD = (ImpuestoUSD * InfoProveedor.PorcRetIVA) / 100
            MontoRetencionIVA_Usd = FormatNumber(BaseUSD, 2)
        End If
        If InfoProveedor.RetencionISLR Then
            ' Builds a sorted list of the distinct, non-empty ISLR codes on the lines flagged
            ' AplicaISLR, so each code's rate is fetched once.
            Dim lstInfoRenta = DatosFactProveedor.Tables("LINE").AsEnumerable.Where(Function(row) row.Field(Of Boolean)("AplicaISLR") = True AndAlso Not String.IsNullOrEmpty(row.Field(Of String)("CodRetISLR"))).GroupBy(Function(row) row.Field(Of String)("CodRetISLR")).Select(Function(grupo) grupo.Key).OrderBy(Function(code) code).ToList
            If lstInfoRenta.Count > 0 Then
                For Each thisCode In lstInfoRenta
                    Dim ReteRenta As New DataSet
                    ' If a code returns no table or no row, it adds nothing to the ISLR amount.
                    ReteRenta = ws.GetRetencionAllByCodigo(thisCode)
                    If ReteRenta.Tables.Count > 0 Then
                        If ReteRenta.Tables(0).Rows.Count > 0 Then
                            Dim montoRenta As Decimal = 0
                            ' Only the LINE rows carrying this code and flagged AplicaISLR are
                            ' summed here.
                            Dim itemsRenta = DatosFactProveedor.Tables("LINE").AsEnumerable.Where(Function(row) row.Field(Of Boolean)("AplicaISLR") = True AndAlso row.Field(Of String)("CodRetISLR") = thisCode)
                            ' Each line's net amount is Precio rounded to 4 decimals times
                            ' Cantidad rounded to 3, minus both discounts rounded to 2. For
                            ' example, 10.5 × 2 − (1 + 0) gives 20.
                            Dim GetTotalLineas = itemsRenta.Sum(Function(c) Math.Round(c.Field(Of Decimal)("Precio"), 4) * Math.Round(c.Field(Of Decimal)("Cantidad"), 3) - (Math.Round(c.Field(Of Decimal)("MontoDescuento"), 2) + Math.Round(c.Field(Of Decimal)("MontoDescuentoFin"), 2)))
                            ' For example, lines totalling 1000 with a PorcBaseImponible of 90
                            ' give a base of 900. A Porcentaje of 3 then gives 27 before the
                            ' Sustraendo is taken off.
                            Dim BaseImp As Decimal = GetTotalLineas * (ReteRenta.Tables(0).Rows(0).Item("PorcBaseImponible") / 100)
                            montoRenta = BaseImp * (ReteRenta.Tables(0).Rows(0).Item("Porcentaje") / 100)
                            ' The Sustraendo is taken off only when the base is strictly above
                            ' BaseMinima. A base at or below the minimum withholds nothing.
                            If BaseImp > ReteRenta.Tables(0).Rows(0).Item("BaseMinima") Then
                                montoRenta = montoRenta - ReteRenta.Tables(0).Rows(0).Item("Sustraendo")
                            Else
                                montoRenta = 0
                            End If
                            ' The amounts are summed over the codes, and each code's amount is
                            ' rounded to two decimals before it is added.
                            MontoRetencionISLR += FormatNumber(montoRenta, 2)
                            ' The USD figure is recomputed after every code by dividing the
                            ' running Bs total by TasaUsd. After the last code, it therefore holds
                            ' the whole ISLR total converted to USD.
                            MontoRetencionISLR_Usd = FormatNumber(MontoRetencionISLR / ConfigPOS.TasaCambio.TasaUsd, 2)
                        End If
                    End If
                Next
            End If
        End If
        If InfoProveedor.RetencionRRMM Then
            ' Groups the RRMM codes the same way as the ISLR codes, using only the lines flagged
            ' AplicaRRMM.
            Dim lstInfoRRMM = DatosFactProveedor.Tables("LINE").AsEnumerable.Where(Function(row) row.Field(Of Boolean)("AplicaRRMM") = True AndAlso Not String.IsNullOrEmpty(row.Field(Of String)("CodRetRRMM"))).GroupBy(Function(row) row.Field(Of String)("CodRetRRMM")).Select(Function(grupo) grupo.Key).OrderBy(Function(code) code).ToList
            If lstInfoRRMM.Count > 0 Then
                For Each thisCode In lstInfoRRMM
                    Dim ReteRRMM As New DataSet
                    ReteRRMM = ws.GetRetencionAllByCodigo(thisCode)
                    If ReteRRMM.Tables.Count > 0 Then
                        If ReteRRMM.Tables(0).Rows.Count > 0 Then
                            Dim montoRRMM As Decimal = 0
                            Dim itemsRRMM = DatosFactProveedor.Tables("LINE").AsEnumerable.Where(Function(row) row.Field(Of Boolean)("AplicaRRMM") = True AndAlso row.Field(Of String)("CodRetRRMM") = thisCode)
                            ' The RRMM line total is computed like the ISLR one. Unlike ISLR, it
                            ' applies no base percentage, minimum or Sustraendo; Porcentaje is
                            ' applied directly to the line total.
                            montoRRMM = itemsRRMM.Sum(Function(c) Math.Round(c.Field(Of Decimal)("Precio"), 4) * Math.Round(c.Field(Of Decimal)("Cantidad"), 3) - (Math.Round(c.Field(Of Decimal)("MontoDescuento"), 2) + Math.Round(c.Field(Of Decimal)("MontoDescuentoFin"), 2)))
                            MontoRetencionRRMM += FormatNumber(montoRRMM * (ReteRRMM.Tables(0).Rows(0).Item("Porcentaje") / 100), 2)
                            MontoRetencionRRMM_Usd = FormatNumber(MontoRetencionRRMM / ConfigPOS.TasaCambio.TasaUsd, 2)
                        End If
                    End If
                Next
            End If
        End If
        ' The Bs and USD totals are each summed from their own three components.
        TotalRetencion = MontoRetencionIVA + MontoRetencionISLR + MontoRetencionRRMM
        TotalRetencion_Usd = MontoRetencionIVA_Usd + MontoRetencionISLR_Usd + MontoRetencionRRMM_Usd
        ' Only the exact text "Bs" shows the Bs total, formatted with VenezuelaFormat. Any other
        ' text shows the USD total, and in that branch the inner test is always false, so the
        ' en-US culture is used.
        If Cmb_Moneda.Text = "Bs" Then
            Txt_Retencion.Text = TotalRetencion.ToString("C2", VenezuelaFormat)
        Else
            Txt_Retencion.Text = TotalRetencion_Usd.ToString("C2", If(Cmb_Moneda.Text = "Bs", VenezuelaFormat, CultureInfo.GetCultureInfo("en-US")))
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The key filter depends on PermiteDecimales. Enter moves focus to Txt_Costo and selects its
    ''' text, so the next value typed replaces it.
    ''' </summary>
    Private Sub Txt_Cantidad_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Cantidad.KeyDown
        If PermiteDecimales Then SoloNum(sender, e) Else SoloNumEntero(sender, e)
        If e.KeyCode = Keys.Enter Then
            Txt_Costo.Focus()
            Txt_Costo.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Each key typed into the quantity field also goes through DecimalPointComa.
    ''' </summary>
    Private Sub Txt_Cantidad_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Cantidad.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' In the cost field, Enter advances to the margin field and selects its text.
    ''' </summary>
    Private Sub Txt_Costo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Costo.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            Txt_Mganancia.Focus()
            Txt_Mganancia.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the margin field ends the entry sequence by clicking Btn_Agregar.
    ''' </summary>
    Private Sub Txt_Mganancia_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Mganancia.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            Btn_Agregar.PerformClick()
        End If
    End Sub

    Private Sub Txt_Mganancia_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Mganancia.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_Costo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Costo.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Storing the grid's editing control in cellTextBox hooks up the cellTextBox handlers below.
    ''' For editors that are not textboxes, TryCast gives Nothing.
    ''' </summary>
    Private Sub Grd_Articulos_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Grd_Articulos.EditingControlShowing
        Try
            cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Catch ex As Exception
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try
    End Sub

    ''' <summary>
    ''' On Enter, setting Handled stops the grid's default Enter handling, and EndEdit commits the
    ''' typed value to the cell. Exceptions raised here are ignored.
    ''' </summary>
    Private Sub cellTextBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cellTextBox.KeyDown
        SoloNum(sender, e)
        Dim column, row As Integer
        Dim columnName As String
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Grd_Articulos.EndEdit()
                column = Grd_Articulos.CurrentCellAddress.X
                row = Grd_Articulos.CurrentCellAddress.Y
                columnName = Grd_Articulos.Columns(column).Name
                DatosFactProveedor.GetChanges()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Accepts only digits, control keys and a single decimal separator in the grid's editing
    ''' textbox.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cellTextBox.KeyPress
        Dim editingTextBox As TextBox = TryCast(sender, TextBox)
        If editingTextBox IsNot Nothing Then
            Dim allowDecSeparator As Boolean, allowNegativeSign As Boolean, isValidKeyChar As Boolean
            Dim decimalSeparator As String = Nothing
            Select Case e.KeyChar
                Case "."c, ","c
                    Dim cellStyle As DataGridViewCellStyle = Grd_Articulos.Columns(Grd_Articulos.CurrentCellAddress.X).DefaultCellStyle
                    ' Uses the culture of the column's FormatProvider, or the thread culture if
                    ' there is none. Both '.' and ',' are turned into that culture's decimal
                    ' separator.
                    Dim cellCulture As CultureInfo = If(CType(cellStyle.FormatProvider, CultureInfo), Thread.CurrentThread.CurrentCulture)
                    decimalSeparator = cellCulture.NumberFormat.NumberDecimalSeparator
                    e.KeyChar = decimalSeparator.Chars(0)
                    ' When the box is empty, fully selected, or holds only a sign, the separator
                    ' is replaced by the keystrokes "0" and the separator itself. For example,
                    ' typing ',' in an empty box gives "0,".
                    If editingTextBox.TextLength = 0 OrElse
               editingTextBox.SelectionLength = editingTextBox.TextLength OrElse
               editingTextBox.TextLength = 1 AndAlso (editingTextBox.Text.Contains("-") OrElse editingTextBox.Text.Contains("+")) Then
                        SendKeys.Send("{0}")
                        SendKeys.Send("{" & decimalSeparator & "}")
                        e.Handled = True
                    Else
                        allowDecSeparator = True
                        isValidKeyChar = True
                    End If
                Case Else
                    If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
                        isValidKeyChar = True
                    Else
                        e.Handled = True
                    End If
            End Select
            ' When a valid key is typed while all the text is selected, the text is cleared first,
            ' so the key replaces the old value.
            If isValidKeyChar And (editingTextBox.SelectionLength = editingTextBox.TextLength) Then
                editingTextBox.Text = String.Empty
            End If
            If allowNegativeSign Then
                If editingTextBox.SelectionStart <> 0 OrElse
               editingTextBox.Text.IndexOf("-") >= 0 OrElse
               editingTextBox.Text.IndexOf("+") >= 0 Then e.Handled = True
            End If
            ' Rejects a second decimal separator if the text already contains one.
            If allowDecSeparator AndAlso editingTextBox.Text.IndexOf(decimalSeparator) >= 0 Then e.Handled = True
        Else
            ' If the sender is not a TextBox, every key is suppressed.
            e.Handled = True
        End If
    End Sub

    Private Sub Grd_Articulos_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles Grd_Articulos.CellFormatting
    End Sub

    ''' <summary>
    ''' Enter has an effect only when the grid has rows. It edits the selected cell and then
    ''' recomputes the totals.
    ''' </summary>
    Private Sub Grd_Articulos_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd_Articulos.KeyDown
        If Grd_Articulos.RowCount <> 0 Then
            Select Case e.KeyCode
                Case Keys.Enter
                    ModificarCeldaSeleccionada()
                    TotalizarLineas()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A double-click does the same as Enter, again only when the grid has rows.
    ''' </summary>
    Private Sub Grd_Articulos_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Articulos.CellDoubleClick
        If Grd_Articulos.RowCount <> 0 Then
            ModificarCeldaSeleccionada()
            TotalizarLineas()
        End If
    End Sub
End Class
