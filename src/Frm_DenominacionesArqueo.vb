' Runs a cash count by denomination for one currency, named in Caso. Load binds the caller's
' Dt_Monedas to the grid, shows four columns formatted for that currency's culture, and puts the
' sum of the Total column in Txt_Total. Double-clicking the grid or pressing Enter on a Cantidad
' cell opens Frm_Monto to edit that row's quantity, and the sum is recomputed afterwards.
' Accepting passes the table to Frm_ArqueoCaja_X, converts the sum with the ConfigPOS rates into
' the currency chosen in that form's cmb_Moneda, and writes it into the text box that belongs to
' Caso. Caso and Dt_Monedas must be set before the form loads.
Imports DevComponents.AdvTree
Public Class Frm_DenominacionesArqueo
    ''' <summary>
    ''' The code uppercases Caso before matching, so case does not matter. Only USD, EUR, COP and BS
    ''' are handled; any other value keeps the default format provider, and Aceptar then writes
    ''' nothing back.
    ''' </summary>
    Public Caso As String = "Usd"
    ''' <summary>
    ''' Must have the columns CodMoneda, ValorMoneda, Cantidad and Total, and Total must hold
    ''' Decimal values, because SumarTotales reads it with Field(Of Decimal), which throws on a
    ''' null.
    ''' </summary>
    Public Dt_Monedas As DataTable

    Private Sub Frm_DenominacionesArqueo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Monedas)
        Me.Grd_Monedas.DataSource = Me.Dt_Monedas
        Me.Darformato()
        Me.SumarTotales()
    End Sub


    Public Sub Darformato()
        ' Every column is hidden and made unsortable, so the grid keeps the row order of the bound
        ' table. The row index handed to Frm_Monto as Fila therefore follows that order.
        For I As Integer = 0 To Me.Grd_Monedas.Columns.Count - 1
            Me.Grd_Monedas.Columns(I).Visible = False
            Grd_Monedas.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' These lookups by name throw if the table lacks one of the four columns.
        Me.Grd_Monedas.Columns("CodMoneda").Visible = True
        Me.Grd_Monedas.Columns("ValorMoneda").Visible = True
        Me.Grd_Monedas.Columns("Cantidad").Visible = True
        Me.Grd_Monedas.Columns("Total").Visible = True
        Me.Grd_Monedas.Columns("CodMoneda").HeaderText = "Moneda"
        Me.Grd_Monedas.Columns("ValorMoneda").HeaderText = "Denominación"
        Me.Grd_Monedas.Columns("Cantidad").HeaderText = "Cantidad"
        Me.Grd_Monedas.Columns("Total").HeaderText = "Total"
        Me.Grd_Monedas.Columns("CodMoneda").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Me.Grd_Monedas.Columns("ValorMoneda").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Me.Grd_Monedas.Columns("Cantidad").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Me.Grd_Monedas.Columns("Total").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Me.Grd_Monedas.Columns("Total").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Grd_Monedas.Columns("CodMoneda").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Me.Grd_Monedas.Columns("ValorMoneda").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Me.Grd_Monedas.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Me.Grd_Monedas.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight


        Me.Grd_Monedas.Columns("Cantidad").DefaultCellStyle.Format = "N0"

        Me.Grd_Monedas.Columns("ValorMoneda").DefaultCellStyle.Format = "C2"
        Me.Grd_Monedas.Columns("Total").DefaultCellStyle.Format = "C2"

        ' The format provider decides the symbol and separators for C2. For example, 1234.5 shows
        ' as $1,234.50 under en-US and as 1.234,50 € under es-ES.
        Select Case Caso.ToUpper
            Case "USD"
                Me.Grd_Monedas.Columns("ValorMoneda").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
                Me.Grd_Monedas.Columns("Total").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
            Case "EUR"
                Me.Grd_Monedas.Columns("ValorMoneda").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-ES")
                Me.Grd_Monedas.Columns("Total").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-ES")
            Case "COP"
                Me.Grd_Monedas.Columns("ValorMoneda").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")
                Me.Grd_Monedas.Columns("Total").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("es-CO")
            Case "BS"
                Me.Grd_Monedas.Columns("ValorMoneda").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
                Me.Grd_Monedas.Columns("Total").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
        End Select
        Me.Grd_Monedas.Columns("ValorMoneda").DefaultCellStyle.Format = "C2"
        Me.Grd_Monedas.Columns("Total").DefaultCellStyle.Format = "C2"
    End Sub

    Private Sub Grd_Monedas_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Monedas.CellDoubleClick
        ModificarCeldaSeleccionada()
    End Sub

    Private Sub Grd_Monedas_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_Monedas.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : ModificarCeldaSeleccionada()
        End Select
    End Sub

    Private Sub ModificarCeldaSeleccionada()
        Try
            Autorizado = False
            ' With an empty grid, CurrentCell would be Nothing, so the method returns before
            ' reading it.
            If Grd_Monedas.RowCount = 0 Then Exit Sub
            Dim Indice As Integer = Grd_Monedas.CurrentCell.RowIndex
            ' Only a selected Cantidad cell opens the editor; double-clicks or Enter on other
            ' columns do nothing but recompute the sum.
            If Grd_Monedas.Rows(Indice).Cells("Cantidad").Selected = True Then
                ' If Frm_Monto has not been created, it is set up and shown with ShowDialog, which
                ' blocks until it closes. If it already exists, its fields are only refreshed and
                ' it is brought to the front, without being shown again.
                If Not Frm_Monto.Created Then
                    Frm_Monto.StartPosition = FormStartPosition.CenterScreen
                    Frm_Monto.TopMost = True
                    Frm_Monto.Text = "Ingrese Cantidad"
                    Frm_Monto.txt_filtro.MaxLength = 10
                    Frm_Monto.Lbl_nombre.Text = "Cantidad"
                    Frm_Monto.PermiteDecimal = False
                    Frm_Monto.Caso = "CANTIDAD_MONEDAS_ARQUEO"
                    Frm_Monto.Label2.Text = ""
                    Frm_Monto.Label4.Text = ""
                    Frm_Monto.Lbl_Codigo.Text = ""
                    Frm_Monto.Lbl_Descripcion.Text = ""
                    ' The quantity is prefilled without decimals and with the current culture's
                    ' grouping, so 1500 appears as 1,500 under en-US settings. A null cell makes
                    ' CDec throw, which the Catch below absorbs.
                    Frm_Monto.txt_filtro.Text = FormatNumber(CDec(Grd_Monedas.Rows(Indice).Cells("Cantidad").Value), 0)
                    Frm_Monto.txt_filtro.Enabled = True
                    Frm_Monto.Fila = Indice
                    Frm_Monto.BringToFront()
                    Frm_Monto.txt_filtro.SelectAll()
                    Frm_Monto.txt_filtro.Focus()
                    Frm_Monto.ShowDialog()
                Else
                    Frm_Monto.BringToFront()
                    Frm_Monto.TopMost = True
                    Frm_Monto.Text = "Ingrese Cantidad"
                    Frm_Monto.txt_filtro.MaxLength = 10
                    Frm_Monto.Lbl_nombre.Text = "Cantidad"
                    Frm_Monto.PermiteDecimal = False
                    Frm_Monto.Caso = "CANTIDAD_MONEDAS_ARQUEO"
                    Frm_Monto.Label2.Text = ""
                    Frm_Monto.Label4.Text = ""
                    Frm_Monto.Lbl_Codigo.Text = ""
                    Frm_Monto.Lbl_Descripcion.Text = ""
                    Frm_Monto.txt_filtro.Text = FormatNumber(CDec(Grd_Monedas.Rows(Indice).Cells("Cantidad").Value), 0)
                    Frm_Monto.txt_filtro.Enabled = True
                    Frm_Monto.Fila = Indice
                    Frm_Monto.txt_filtro.SelectAll()
                    Frm_Monto.txt_filtro.Focus()
                End If
            End If
            ' Runs after the dialog returns, so the sum reflects any Total values changed while it
            ' was open.
            Me.SumarTotales()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SumarTotales()
        Dim Total As Decimal = 0
        ' Adds Total over every row of the table, including rows not visible in the grid; an empty
        ' table gives 0.
        Total = Dt_Monedas.AsEnumerable.Sum(Function(row) row.Field(Of Decimal)("Total"))
        ' The text has two decimals and current-culture grouping. Btn_Aceptar parses it back with
        ' CDec, so the amount it sends is this rounded figure.
        Txt_Total.Text = FormatNumber(Total, 2)
    End Sub
    

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        ' The edited table is handed over first, and the converted amount is written afterwards.
        Frm_ArqueoCaja_X.ActualizarRegistrosDenominaciones(Me.Dt_Monedas)
        Dim Monto As Decimal = CDec(Txt_Total.Text)
        ' The outer case picks which box on Frm_ArqueoCaja_X receives the amount. The inner case
        ' converts the amount into the currency shown in cmb_Moneda. The rates work as Bs per USD,
        ' Bs per EUR and pesos per USD. For example, with Caso BS, 3600 Bs and TasaUsd 36,
        ' choosing USD writes 100. A zero rate raises DivideByZeroException.
        Select Case Me.Caso.ToUpper
            Case "BS"
                Select Case Frm_ArqueoCaja_X.cmb_Moneda.Text.ToUpper
                    Case "BS" : Frm_ArqueoCaja_X.Txt_Efectivo1.Text = Monto
                    Case "USD" : Frm_ArqueoCaja_X.Txt_Efectivo1.Text = Monto / ConfigPOS.TasaCambio.TasaUsd
                    Case "EUR" : Frm_ArqueoCaja_X.Txt_Efectivo1.Text = Monto / ConfigPOS.TasaCambio.TasaEuro
                    Case "COP" : Frm_ArqueoCaja_X.Txt_Efectivo1.Text = Monto / ConfigPOS.TasaCambio.TasaUsd * ConfigPOS.TasaCambio.TasaPesos
                End Select
            Case "USD"
                Select Case Frm_ArqueoCaja_X.cmb_Moneda.Text.ToUpper
                    Case "BS" : Frm_ArqueoCaja_X.Txt_Dolares1.Text = Monto * ConfigPOS.TasaCambio.TasaUsd
                    Case "USD" : Frm_ArqueoCaja_X.Txt_Dolares1.Text = Monto
                    Case "EUR" : Frm_ArqueoCaja_X.Txt_Dolares1.Text = (Monto * ConfigPOS.TasaCambio.TasaUsd) / ConfigPOS.TasaCambio.TasaEuro
                    Case "COP" : Frm_ArqueoCaja_X.Txt_Dolares1.Text = Monto * ConfigPOS.TasaCambio.TasaPesos
                End Select
            Case "EUR"
                Select Case Frm_ArqueoCaja_X.cmb_Moneda.Text.ToUpper
                    Case "BS" : Frm_ArqueoCaja_X.Txt_Euros1.Text = Monto * ConfigPOS.TasaCambio.TasaEuro
                    Case "USD" : Frm_ArqueoCaja_X.Txt_Euros1.Text = (Monto * ConfigPOS.TasaCambio.TasaEuro) / ConfigPOS.TasaCambio.TasaUsd
                    Case "EUR" : Frm_ArqueoCaja_X.Txt_Euros1.Text = Monto
                    Case "COP" : Frm_ArqueoCaja_X.Txt_Euros1.Text = ((((Monto * ConfigPOS.TasaCambio.TasaEuro) / ConfigPOS.TasaCambio.TasaUsd) * ConfigPOS.TasaCambio.TasaPesos))
                End Select
            Case "COP"
                Select Case Frm_ArqueoCaja_X.cmb_Moneda.Text.ToUpper
                    ' Pesos go to dollars and then to Bs: 400000 / 4000 = 100 USD, and 100 * 36 =
                    ' 3600 Bs.
                    Case "BS" : Frm_ArqueoCaja_X.Txt_Pesos1.Text = ((Monto / ConfigPOS.TasaCambio.TasaPesos) * ConfigPOS.TasaCambio.TasaUsd)
                    Case "USD" : Frm_ArqueoCaja_X.Txt_Pesos1.Text = Monto / ConfigPOS.TasaCambio.TasaPesos
                    Case "EUR" : Frm_ArqueoCaja_X.Txt_Pesos1.Text = ((Monto / ConfigPOS.TasaCambio.TasaPesos * ConfigPOS.TasaCambio.TasaUsd / ConfigPOS.TasaCambio.TasaEuro))
                    Case "COP" : Frm_ArqueoCaja_X.Txt_Pesos1.Text = Monto
                End Select
        End Select
        ' The form closes only after the amount has been written to Frm_ArqueoCaja_X.
        Me.Close()
        Me.Dispose()
    End Sub
End Class
