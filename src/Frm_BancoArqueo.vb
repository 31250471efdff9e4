''' <summary>
''' Displays the bank-transaction rows for a cash count as a grid of payment form and total, lets
''' the user edit a row's total through the shared Frm_Monto dialog, and hands the result back to
''' Frm_ArqueoCaja_X. The caller must set Dt_TransaccionesBanco before the form loads, because Load
''' binds that table and sums it. Each edit opens Frm_Monto modally with Caso
''' "CANTIDAD_TRANSBANCARIA_ARQUEO" and the grid row index in Fila, then re-sums the table once the
''' dialog closes. Aceptar passes the table back first, then converts the summed total into the
''' currency chosen in Frm_ArqueoCaja_X.cmb_Moneda and writes it to the textbox that Caso selects.
''' </summary>
Public Class Frm_BancoArqueo
    ''' <summary>
    ''' Compared without regard to case in Btn_Aceptar_Click against six payment-form names. Any
    ''' other value, including the default empty string, leaves every textbox of Frm_ArqueoCaja_X
    ''' unchanged, though the table is still passed back.
    ''' </summary>
    Public Caso As String = ""
    ''' <summary>
    ''' Must contain "FormaPago" and "Total" columns, and Total must hold Decimal values, because
    ''' SumarTotales reads every row through Field(Of Decimal).
    ''' </summary>
    Public Dt_TransaccionesBanco As DataTable
    Private Sub Frm_BamcoArqueo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Globales.FormatearGrid(Grd_Bancos)
        ' Binding creates the columns that Darformato then looks up by name, so the DataSource has
        ' to be set before Darformato runs.
        Grd_Bancos.DataSource = Dt_TransaccionesBanco
        Darformato()
        ' Fills Txt_Total from the current rows before any edit is made.
        SumarTotales()
    End Sub

    Sub Darformato()
        ' Every column is hidden first and only the two named ones are shown again, so any extra
        ' table column stays out of view. Turning off sorting keeps the displayed order fixed, so
        ' the row index handed to Frm_Monto still points at the row the user picked.
        For i = 0 To Grd_Bancos.Columns.Count - 1
            Grd_Bancos.Columns.Item(i).Visible = False
            Grd_Bancos.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Grd_Bancos.Columns("FormaPago").Visible = True
        Grd_Bancos.Columns("Total").Visible = True

        Grd_Bancos.Columns("FormaPago").HeaderText = "Forma de Pago"
        Grd_Bancos.Columns("Total").HeaderText = "Total"

        Grd_Bancos.Columns("FormaPago").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Bancos.Columns("Total").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        Grd_Bancos.Columns("FormaPago").Width = 300
        Grd_Bancos.Columns("Total").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Grd_Bancos.Columns("FormaPago").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Bancos.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Bancos.Columns("Total").DefaultCellStyle.Format = "C2"
        ' Sets the currency symbol and separators that "C2" uses; for example, 1234.5 is shown
        ' with two decimals in that culture's currency format.
        Grd_Bancos.Columns("Total").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat

        Grd_Bancos.Columns("Total").DefaultCellStyle.Format = "C2"

    End Sub

    Private Sub Grd_Monedas_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Bancos.CellDoubleClick
        ModificarCeldaSeleccionada()
    End Sub

    ''' <summary>
    ''' Enter takes the same path as a double-click.
    ''' </summary>
    Private Sub Grd_Monedas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd_Bancos.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ModificarCeldaSeleccionada()
        End Select
    End Sub

    Private Sub ModificarCeldaSeleccionada()
        Try
            'cambiar a false
            Globales.Autorizado = False
            If Grd_Bancos.RowCount = 0 Then Exit Sub
            Dim Indice As Integer = Grd_Bancos.CurrentCell.RowIndex

            ' The dialog opens only when the Total cell of the current row is selected. A
            ' double-click on FormaPago skips the dialog and only re-sums.
            If Grd_Bancos.Rows(Indice).Cells("Total").Selected Then
                'Cantidad
                If Frm_Monto.Created = False Then
                    Frm_Monto.StartPosition = FormStartPosition.CenterScreen
                    Frm_Monto.TopMost = True
                    Frm_Monto.Text = "Ingrese Monto"
                    ' Caps the typed input at ten characters; "1,234.56" is eight characters, so
                    ' it fits.
                    Frm_Monto.txt_filtro.MaxLength = 10
                    Frm_Monto.Lbl_nombre.Text = "Monto"
                    Frm_Monto.PermiteDecimal = True
                    Frm_Monto.Caso = "CANTIDAD_TRANSBANCARIA_ARQUEO"
                    Frm_Monto.Label2.Text = ""
                    Frm_Monto.Label4.Text = ""
                    Frm_Monto.Lbl_Codigo.Text = ""
                    Frm_Monto.Lbl_Descripcion.Text = ""
                    ' Two decimals, so 1234.56 is prefilled with its cents, such as 1,234.56.
                    Frm_Monto.txt_filtro.Text = FormatNumber(CDec(Grd_Bancos.Rows(Indice).Cells("Total").Value), 2)
                    Frm_Monto.txt_filtro.Enabled = True
                    Frm_Monto.Fila = Indice
                    Frm_Monto.BringToFront()

                    Frm_Monto.txt_filtro.SelectAll()
                    Frm_Monto.txt_filtro.Focus()
                    ' ShowDialog blocks until the dialog closes, so SumarTotales below sees
                    ' whatever the dialog left in the table.
                    Frm_Monto.ShowDialog()
                Else
                    ' This branch sets up the existing instance and shows it modally, so
                    ' SumarTotales runs only after it closes.
                    Frm_Monto.BringToFront()
                    Frm_Monto.TopMost = True
                    Frm_Monto.Text = "Ingrese Monto"
                    Frm_Monto.txt_filtro.MaxLength = 10
                    Frm_Monto.Lbl_nombre.Text = "Monto"
                    Frm_Monto.PermiteDecimal = True
                    Frm_Monto.Caso = "CANTIDAD_TRANSBANCARIA_ARQUEO"
                    Frm_Monto.Label2.Text = ""
                    Frm_Monto.Label4.Text = ""
                    Frm_Monto.Lbl_Codigo.Text = ""
                    Frm_Monto.Lbl_Descripcion.Text = ""
                    Frm_Monto.txt_filtro.Text = FormatNumber(CDec(Grd_Bancos.Rows(Indice).Cells("Total").Value), 2)
                    Frm_Monto.txt_filtro.Enabled = True
                    Frm_Monto.Fila = Indice
                    Frm_Monto.txt_filtro.SelectAll()
                    Frm_Monto.txt_filtro.Focus()
                    Frm_Monto.ShowDialog()
                End If
            End If

            ' Runs after either branch and also when no dialog was opened.
            SumarTotales()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SumarTotales()


        Dim Total As Decimal = 0.0

        ' Sums Total across every row of the table; an empty table gives 0. For example, rows of
        ' 100.00 and 250.50 give 350.50.
        Total = (From row In Dt_TransaccionesBanco Select row.Field(Of Decimal)("Total")).Sum

        ' Two decimals here, as the edit dialog prefills with.
        Txt_Total.Text = FormatNumber(Total, 2)

    End Sub
    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        ' Leaves Frm_ArqueoCaja_X's textboxes untouched; only Aceptar writes to them.
        Close()
        Dispose()
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click

        ' Runs before the Caso check, so the table is handed back even when Caso matches none of
        ' the cases.
        Frm_ArqueoCaja_X.ActualizarRegistrosTransBancaria(Dt_TransaccionesBanco)

        ' Reads the total back from the displayed text, converting the formatted string to
        ' Decimal.
        Dim Monto As Decimal = Txt_Total.Text

        ' Both sides are upper-cased, so "transferencia" and "TRANSFERENCIA" take the same branch.
        Select Case Caso.ToUpper
            Case "Tarjeta débito".ToUpper
                ' Monto is taken as bolívars. USD and EUR divide by their rates, and COP goes
                ' through USD and then multiplies by TasaPesos. For example, Monto 3600 with
                ' TasaUsd 36 and TasaPesos 4000 gives 100 for USD and 400000 for COP. Any other
                ' currency text leaves the field as it was.
                Select Case Frm_ArqueoCaja_X.cmb_Moneda.Text.ToUpper
                    Case "BS"
                        Frm_ArqueoCaja_X.Txt_TarjDebito1.Text = Monto
                    Case "USD"
                        Frm_ArqueoCaja_X.Txt_TarjDebito1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd)
                    Case "EUR"
                        Frm_ArqueoCaja_X.Txt_TarjDebito1.Text = (Monto / ConfigPOS.TasaCambio.TasaEuro)
                    Case "COP"
                        Frm_ArqueoCaja_X.Txt_TarjDebito1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd) * ConfigPOS.TasaCambio.TasaPesos
                End Select

            Case "Tarjeta crédito".ToUpper
                Select Case Frm_ArqueoCaja_X.cmb_Moneda.Text.ToUpper
                    Case "BS"
                        Frm_ArqueoCaja_X.Txt_TarjCredito1.Text = Monto
                    Case "USD"
                        Frm_ArqueoCaja_X.Txt_TarjCredito1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd)
                    Case "EUR"
                        Frm_ArqueoCaja_X.Txt_TarjCredito1.Text = (Monto / ConfigPOS.TasaCambio.TasaEuro)
                    Case "COP"
                        Frm_ArqueoCaja_X.Txt_TarjCredito1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd) * ConfigPOS.TasaCambio.TasaPesos
                End Select

            ' This case writes to Txt_TarjetaUSD1, whatever currency is selected; only the
            ' conversion depends on cmb_Moneda.
            Case "Tarjeta OM".ToUpper
                Select Case Frm_ArqueoCaja_X.cmb_Moneda.Text.ToUpper
                    Case "BS"
                        Frm_ArqueoCaja_X.Txt_TarjetaUSD1.Text = Monto
                    Case "USD"
                        Frm_ArqueoCaja_X.Txt_TarjetaUSD1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd)
                    Case "EUR"
                        Frm_ArqueoCaja_X.Txt_TarjetaUSD1.Text = (Monto / ConfigPOS.TasaCambio.TasaEuro)
                    Case "COP"
                        Frm_ArqueoCaja_X.Txt_TarjetaUSD1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd) * ConfigPOS.TasaCambio.TasaPesos
                End Select

            Case "Transferencia".ToUpper
                Select Case Frm_ArqueoCaja_X.cmb_Moneda.Text.ToUpper
                    Case "BS"
                        Frm_ArqueoCaja_X.Txt_Transferencia1.Text = Monto
                    Case "USD"
                        Frm_ArqueoCaja_X.Txt_Transferencia1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd)
                    Case "EUR"
                        Frm_ArqueoCaja_X.Txt_Transferencia1.Text = (Monto / ConfigPOS.TasaCambio.TasaEuro)
                    Case "COP"
                        Frm_ArqueoCaja_X.Txt_Transferencia1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd) * ConfigPOS.TasaCambio.TasaPesos
                End Select
            ' Fills Txt_TransferenciaUSD1 with the same conversion rules as the other cases.
            Case "Transferencia OM".ToUpper
                Select Case Frm_ArqueoCaja_X.cmb_Moneda.Text.ToUpper
                    Case "BS"
                        Frm_ArqueoCaja_X.Txt_TransferenciaUSD1.Text = Monto
                    Case "USD"
                        Frm_ArqueoCaja_X.Txt_TransferenciaUSD1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd)
                    Case "EUR"
                        Frm_ArqueoCaja_X.Txt_TransferenciaUSD1.Text = (Monto / ConfigPOS.TasaCambio.TasaEuro)
                    Case "COP"
                        Frm_ArqueoCaja_X.Txt_TransferenciaUSD1.Text = (((Monto / ConfigPOS.TasaCambio.TasaUsd)) * ConfigPOS.TasaCambio.TasaPesos)
                End Select
            Case "Merchant".ToUpper
                Select Case Frm_ArqueoCaja_X.cmb_Moneda.Text.ToUpper
                    Case "BS"
                        Frm_ArqueoCaja_X.Txt_Merchant1.Text = Monto
                    Case "USD"
                        Frm_ArqueoCaja_X.Txt_Merchant1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd)
                    Case "EUR"
                        Frm_ArqueoCaja_X.Txt_Merchant1.Text = (Monto / ConfigPOS.TasaCambio.TasaEuro)
                    Case "COP"
                        Frm_ArqueoCaja_X.Txt_Merchant1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd) * ConfigPOS.TasaCambio.TasaPesos
                End Select
            ' Writes to its own textbox, Txt_Megasoft1, not to Txt_Merchant1.
            Case "Transferencia Merchant".ToUpper
                Select Case Frm_ArqueoCaja_X.cmb_Moneda.Text.ToUpper
                    Case "BS"
                        Frm_ArqueoCaja_X.Txt_Megasoft1.Text = Monto
                    Case "USD"
                        Frm_ArqueoCaja_X.Txt_Megasoft1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd)
                    Case "EUR"
                        Frm_ArqueoCaja_X.Txt_Megasoft1.Text = (Monto / ConfigPOS.TasaCambio.TasaEuro)
                    Case "COP"
                        Frm_ArqueoCaja_X.Txt_Megasoft1.Text = (Monto / ConfigPOS.TasaCambio.TasaUsd) * ConfigPOS.TasaCambio.TasaPesos
                End Select
        End Select


        ' Closes and disposes right after writing, so the caller must read the updated values from
        ' Frm_ArqueoCaja_X, not from this form.
        Close()
        Dispose()
    End Sub

End Class
