' Lists sales operations per period row for a chosen date range, hour window, cash register and
' currency, fetched from Globales.Ws.GetOperacionesPorHora into the shared datos DataSet. Load
' fills the register, hour and currency combos and shows a default result. Btn_Aceptar checks the
' filters and fetches again; then DarFormato restyles the grid and totalizar fills the total boxes
' from the grid rows and from datos tables 0 and 1. DarFormato and totalizar read the Moneda
' field, which changes only at load and in Btn_Aceptar, so picking a currency has no effect until
' the query runs again. Printing hands a copy of datos to ReportsLaunch.
Imports System.Globalization

Public Class Frm_ListaVentasXHora
    ''' <summary>
    ''' Current query result, shared by the grid, totalizar and printing; totalizar reads both
    ''' Tables(0) and Tables(1), so every fetch must return at least two tables.
    ''' </summary>
    Dim datos As New System.Data.DataSet
    Dim fechadesde As DateTime
    Dim fechahasta As DateTime
    Dim Horadesde As DateTime
    Dim Horahasta As DateTime
    Dim fecha1 As DateTime
    Dim fecha2 As DateTime
    ''' <summary>
    ''' Currency used to pick number formatting, "USD" for en-US and anything else for
    ''' Globales.VenezuelaFormat; it is copied from cmb_Moneda only at load and when Btn_Aceptar
    ''' runs.
    ''' </summary>
    Public Moneda As String
    ''' <summary>
    ''' Set once Load has filled the combos, so the Resize handler does not restyle the grid before
    ''' the form is set up.
    ''' </summary>
    Private loaded As Boolean = False
    ''' <summary>
    ''' The order matters: the combos must be filled before their SelectedIndex is set, and Moneda
    ''' must be read before DarFormato chooses formats.
    ''' </summary>
    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Globales.FormatearGrid(Me.Data_Auditoria)
        Me.DateDesde.Value = Date.Today
        Me.DateHasta.Value = Date.Today
        ' Blocks picking a future date; DateDesde has no such limit, but Btn_Aceptar rejects a
        ' start date later than the end date.
        Me.DateHasta.MaxDate = Date.Today


        ''''BLOQUEO A No consultar antes del cierre '''''''''''

        If Globales.ConfigPOS.FiltroSENIAT Then

            ' When ConfigPOS.FiltroSENIAT is on, neither picker can go earlier than the configured
            ' cut-off date.
            DateDesde.MinDate = Convert.ToDateTime(Globales.ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(Globales.ConfigPOS.FechaFiltroSENIAT)
        End If

        Llenarcombo()
        LlenarcomboHora()
        LlenarComboMoneda()

        loaded = True

        Me.Moneda = Me.cmb_Moneda.Text
        ' Setting this fires cbo_nombre_SelectedIndexChanged, which also moves cbo_caja to index
        ' 0, "TODAS".
        Me.cbo_nombre.SelectedIndex = 0
        Me.Cbo_HoraInicio.SelectedIndex = 0
        ' Index 24 exists only in the end-hour list and is its 11:59:59 p. m. entry, so by default
        ' the window covers the whole day.
        Me.Cbo_HoraFin.SelectedIndex = 24

        ' Default result using fixed 1900-01-01 dates and the current time for both hours;
        ' DarFormato then needs the named columns to exist in this table.
        Me.datos = Globales.Ws.GetOperacionesPorHora(CDate("1900-01-01"), CDate("1900-01-01"), Date.Now, Date.Now, "TODAS", "")
        Me.Data_Auditoria.DataSource = Me.datos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Fills both register combos in the same row order: column 0 goes to cbo_caja and column 1 to
    ''' cbo_nombre. The two fixed entries come first, so index i means the same register in both
    ''' lists.
    ''' </summary>
    Private Sub Llenarcombo()
        Dim res As New DataSet
        res = Globales.Ws.GetCajaSelectAll
        Me.cbo_caja.Items.Add("TODAS")
        Me.cbo_nombre.Items.Add("TODAS")

        Me.cbo_caja.Items.Add("AGRUPADO")
        Me.cbo_nombre.Items.Add("AGRUPADO")

        For i As Integer = 0 To res.Tables(0).Rows.Count - 1

            Me.cbo_caja.Items.Add(res.Tables(0).Rows(i)(0))
            Me.cbo_nombre.Items.Add(res.Tables(0).Rows(i)(1))

        Next
    End Sub

    ''' <summary>
    ''' Builds a separate DataTable for each hour combo, so the two combos never share a binding
    ''' position. Each row shows a 12-hour label and carries a 24-hour "HH:mm:ss" value that
    ''' Btn_Aceptar turns into a DateTime.
    ''' </summary>
    Private Sub LlenarcomboHora()
        Dim res As New DataSet
        res.Tables.Add()
        res.Tables(0).Columns.Add("valor", GetType(String))
        res.Tables(0).Columns.Add("indice", GetType(String))

        res.GetChanges()
        Dim res2 As New DataSet
        res2.Tables.Add()
        res2.Tables(0).Columns.Add("valor", GetType(String))
        res2.Tables(0).Columns.Add("indice", GetType(String))

        res2.GetChanges()
        res.Tables(0).Rows.Add("12:00:00 a. m.", "00:00:00")
        res.Tables(0).Rows.Add("01:00:00 a. m.", "01:00:00")
        res.Tables(0).Rows.Add("02:00:00 a. m.", "02:00:00")
        res.Tables(0).Rows.Add("03:00:00 a. m.", "03:00:00")
        res.Tables(0).Rows.Add("04:00:00 a. m.", "04:00:00")
        res.Tables(0).Rows.Add("05:00:00 a. m.", "05:00:00")
        res.Tables(0).Rows.Add("06:00:00 a. m.", "06:00:00")
        res.Tables(0).Rows.Add("07:00:00 a. m.", "07:00:00")
        res.Tables(0).Rows.Add("08:00:00 a. m.", "08:00:00")
        res.Tables(0).Rows.Add("09:00:00 a. m.", "09:00:00")
        res.Tables(0).Rows.Add("10:00:00 a. m.", "10:00:00")
        res.Tables(0).Rows.Add("11:00:00 a. m.", "11:00:00")
        res.Tables(0).Rows.Add("12:00:00 p. m.", "12:00:00")
        res.Tables(0).Rows.Add("01:00:00 p. m.", "13:00:00")
        res.Tables(0).Rows.Add("02:00:00 p. m.", "14:00:00")
        res.Tables(0).Rows.Add("03:00:00 p. m.", "15:00:00")
        res.Tables(0).Rows.Add("04:00:00 p. m.", "16:00:00")
        res.Tables(0).Rows.Add("05:00:00 p. m.", "17:00:00")
        res.Tables(0).Rows.Add("06:00:00 p. m.", "18:00:00")
        res.Tables(0).Rows.Add("07:00:00 p. m.", "19:00:00")
        res.Tables(0).Rows.Add("08:00:00 p. m.", "20:00:00")
        res.Tables(0).Rows.Add("09:00:00 p. m.", "21:00:00")
        res.Tables(0).Rows.Add("10:00:00 p. m.", "22:00:00")
        res.Tables(0).Rows.Add("11:00:00 p. m.", "23:00:00")

        res2.Tables(0).Rows.Add("12:00:00 a. m.", "00:00:00")
        res2.Tables(0).Rows.Add("01:00:00 a. m.", "01:00:00")
        res2.Tables(0).Rows.Add("02:00:00 a. m.", "02:00:00")
        res2.Tables(0).Rows.Add("03:00:00 a. m.", "03:00:00")
        res2.Tables(0).Rows.Add("04:00:00 a. m.", "04:00:00")
        res2.Tables(0).Rows.Add("05:00:00 a. m.", "05:00:00")
        res2.Tables(0).Rows.Add("06:00:00 a. m.", "06:00:00")
        res2.Tables(0).Rows.Add("07:00:00 a. m.", "07:00:00")
        res2.Tables(0).Rows.Add("08:00:00 a. m.", "08:00:00")
        res2.Tables(0).Rows.Add("09:00:00 a. m.", "09:00:00")
        res2.Tables(0).Rows.Add("10:00:00 a. m.", "10:00:00")
        res2.Tables(0).Rows.Add("11:00:00 a. m.", "11:00:00")
        res2.Tables(0).Rows.Add("12:00:00 p. m.", "12:00:00")
        res2.Tables(0).Rows.Add("01:00:00 p. m.", "13:00:00")
        res2.Tables(0).Rows.Add("02:00:00 p. m.", "14:00:00")
        res2.Tables(0).Rows.Add("03:00:00 p. m.", "15:00:00")
        res2.Tables(0).Rows.Add("04:00:00 p. m.", "16:00:00")
        res2.Tables(0).Rows.Add("05:00:00 p. m.", "17:00:00")
        res2.Tables(0).Rows.Add("06:00:00 p. m.", "18:00:00")
        res2.Tables(0).Rows.Add("07:00:00 p. m.", "19:00:00")
        res2.Tables(0).Rows.Add("08:00:00 p. m.", "20:00:00")
        res2.Tables(0).Rows.Add("09:00:00 p. m.", "21:00:00")
        res2.Tables(0).Rows.Add("10:00:00 p. m.", "22:00:00")
        res2.Tables(0).Rows.Add("11:00:00 p. m.", "23:00:00")
        ' Only the end list gets this 25th row, at index 24, so an end hour can include the last
        ' hour of the day.
        res2.Tables(0).Rows.Add("11:59:59 p. m.", "23:59:59")
        Me.Cbo_HoraInicio.DataSource = res.Tables(0)
        Me.Cbo_HoraInicio.DisplayMember = Trim(res.Tables(0).Columns("valor").ColumnName)
        Me.Cbo_HoraInicio.ValueMember = Trim(res.Tables(0).Columns("indice").ColumnName)

        Me.Cbo_HoraFin.DataSource = res2.Tables(0)
        Me.Cbo_HoraFin.DisplayMember = Trim(res2.Tables(0).Columns("valor").ColumnName)
        Me.Cbo_HoraFin.ValueMember = Trim(res2.Tables(0).Columns("indice").ColumnName)
        Me.Cbo_HoraFin.SelectedIndex = 24
    End Sub

    Private Sub LlenarComboMoneda()

        Me.cmb_Moneda.Items.Add("Bs")
        Me.cmb_Moneda.Items.Add("USD")
        Me.cmb_Moneda.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Despite its name, this does not close the form. It puts the dates and hours back to their
    ''' defaults and reloads the default query. It does not call totalizar, so the total boxes keep
    ''' their last values, and Moneda is not reread.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        Me.DateDesde.Value = Date.Today
        Me.DateHasta.Value = Date.Today
        Me.Cbo_HoraInicio.SelectedIndex = 0
        Me.Cbo_HoraFin.SelectedIndex = 24

        Me.datos = Globales.Ws.GetOperacionesPorHora(CDate("1900-01-01"), CDate("1900-01-01"), Date.Now, Date.Now, "TODAS", "")
        Me.Data_Auditoria.DataSource = Me.datos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Date check first, then hour check; either failure shows a message and leaves the grid and
    ''' datos as they were.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        fecha1 = Me.DateDesde.Value

        fecha2 = Me.DateHasta.Value
        fechadesde = (fecha1)

        fechahasta = (fecha2)

        ' SelectedValue is the "HH:mm:ss" string, and Convert.ToDateTime puts that time on today's
        ' date, so only the times are compared.
        Me.Horadesde = Convert.ToDateTime(Me.Cbo_HoraInicio.SelectedValue)
        Me.Horahasta = Convert.ToDateTime(Me.Cbo_HoraFin.SelectedValue)

        Dim ComparacionHoras As Integer = 0
        ' The hour window is checked apart from the dates, so even over several days 22:00 to
        ' 02:00 is rejected; equal hours (Compare = 0) pass.
        ComparacionHoras = System.DateTime.Compare(Me.Horadesde, Me.Horahasta)

        If Date.Compare(fecha1, fecha2) > 0 Then
            MsgBox("La fecha inicial no puede ser mayor a la fecha final", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf ComparacionHoras > 0 Then
            MsgBox("La hora inicial no puede ser mayor a la hora final", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Me.datos.Tables.Count > 0 Then
            Me.datos.Tables.Clear()
        End If

        Moneda = Me.cmb_Moneda.Text

        ' cbo_caja.Text is the register code kept in step with the chosen name, or
        ' "TODAS"/"AGRUPADO".
        Me.datos = Globales.Ws.GetOperacionesPorHora(fechadesde, fechahasta, Me.Horadesde, Me.Horahasta, Me.cbo_caja.Text, Me.Moneda)
        Me.Data_Auditoria.DataSource = Me.datos.Tables(0)
        DarFormato()
        Me.Data_Auditoria.Focus()
        Me.Data_Auditoria.Select()
        totalizar()
    End Sub
    ''' <summary>
    ''' Hides every column, then shows and labels the eight it needs. It looks columns up by name,
    ''' so a result without one of them jumps to the Catch and leaves the remaining settings
    ''' unapplied.
    ''' </summary>
    Private Sub DarFormato()

        Try

            For i As Integer = 0 To Me.Data_Auditoria.ColumnCount - 1
                Me.Data_Auditoria.Columns(i).Visible = False
            Next

            Me.Data_Auditoria.Columns("FechaFactura").Visible = True
            Me.Data_Auditoria.Columns("Periodo").Visible = True
            Me.Data_Auditoria.Columns("CantidadDeOperaciones").Visible = True
            Me.Data_Auditoria.Columns("BaseImponible").Visible = True
            Me.Data_Auditoria.Columns("Impuesto").Visible = True
            Me.Data_Auditoria.Columns("TotalFacturado").Visible = True
            Me.Data_Auditoria.Columns("NomCaja").Visible = True
            Me.Data_Auditoria.Columns("TipoDoc").Visible = True

            Me.Data_Auditoria.Columns("FechaFactura").HeaderText = "Fecha"
            Me.Data_Auditoria.Columns("Periodo").HeaderText = "Periodo"
            Me.Data_Auditoria.Columns("CantidadDeOperaciones").HeaderText = "Cantidad de Operaciones"
            Me.Data_Auditoria.Columns("BaseImponible").HeaderText = "B. Imponible"
            Me.Data_Auditoria.Columns("Impuesto").HeaderText = "Impuesto"
            Me.Data_Auditoria.Columns("TotalFacturado").HeaderText = "Total"
            Me.Data_Auditoria.Columns("CodCaja").HeaderText = "CodCaja"
            Me.Data_Auditoria.Columns("NomCaja").HeaderText = "Caja"
            Me.Data_Auditoria.Columns("TipoDoc").HeaderText = "Tipo Doc."

            ' The "c" format below draws its currency symbol and separators from this provider, so
            ' amounts follow Moneda.
            Me.Data_Auditoria.Columns("TotalFacturado").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CType(CultureInfo.GetCultureInfo("en-US"), IFormatProvider), Globales.VenezuelaFormat)
            Me.Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CType(CultureInfo.GetCultureInfo("en-US"), IFormatProvider), Globales.VenezuelaFormat)
            Me.Data_Auditoria.Columns("Impuesto").DefaultCellStyle.FormatProvider = If(Moneda = "USD", CType(CultureInfo.GetCultureInfo("en-US"), IFormatProvider), Globales.VenezuelaFormat)

            Me.Data_Auditoria.Columns("FechaFactura").DefaultCellStyle.Format = "d"
            Me.Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.Format = "c"
            Me.Data_Auditoria.Columns("Impuesto").DefaultCellStyle.Format = "c"
            Me.Data_Auditoria.Columns("TotalFacturado").DefaultCellStyle.Format = "c"
            Me.Data_Auditoria.Columns("CantidadDeOperaciones").DefaultCellStyle.Format = "N"

            Me.Data_Auditoria.Columns("CantidadDeOperaciones").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.Data_Auditoria.Columns("TotalFacturado").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.Data_Auditoria.Columns("Impuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


            Me.Data_Auditoria.Columns("Periodo").Width = 150
            Me.Data_Auditoria.Columns("CantidadDeOperaciones").Width = 150
            Me.Data_Auditoria.Columns("TotalFacturado").Width = 150


            Me.Data_Auditoria.Columns("BaseImponible").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Data_Auditoria.Columns("Impuesto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Data_Auditoria.Columns("TotalFacturado").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Counts and sums grid rows by TipoDoc for the sales total, then sums whole columns of datos
    ''' for the other boxes. As a result, txt_SubTotal covers every row whatever its TipoDoc.
    ''' </summary>
    Private Sub totalizar()


        Dim ttrans As Decimal = 0
        Dim CantOperacionesNC As Decimal = 0
        Dim TotalFacturas As Decimal = 0
        Dim TotalNotasCredito As Decimal = 0
        Dim suma As Decimal = 0

        For i As Integer = 0 To Me.Data_Auditoria.RowCount - 1
            ' Only the exact texts "Factura" and "Nota Credito" are counted; rows with any other
            ' TipoDoc add nothing to ttrans or suma.
            If Me.Data_Auditoria.Rows(i).Cells("TipoDoc").Value = "Factura" Then
                ttrans += Val(Me.Data_Auditoria.Rows(i).Cells("CantidadDeOperaciones").Value)
                TotalFacturas += Val(Me.Data_Auditoria.Rows(i).Cells("TotalFacturado").Value)
            End If
        Next
        For i As Integer = 0 To Me.Data_Auditoria.RowCount - 1
            If Me.Data_Auditoria.Rows(i).Cells("TipoDoc").Value = "Nota Credito" Then
                CantOperacionesNC += Val(Me.Data_Auditoria.Rows(i).Cells("CantidadDeOperaciones").Value)
                TotalNotasCredito += Val(Me.Data_Auditoria.Rows(i).Cells("TotalFacturado").Value)
            End If
        Next

        Me.Txt_ttrans.Text = ttrans
        ' Multiplication binds first, so this is TotalFacturas + TotalNotasCredito; with 100
        ' invoiced and credit notes stored as -20 the result is 80. FormatNumber rounds to two
        ' decimals as a string, which is then converted back to Decimal.
        suma = FormatNumber(TotalFacturas - TotalNotasCredito * -1, 2)

        Dim totalFacturado, totalDescuento As Decimal
        Dim totalBaseImponible, totalImpuesto As Decimal
        Dim totalRetenciones As Decimal

        ' Field(Of Decimal) throws on DBNull, so these columns, including the three discount
        ' columns, must hold values in every row.
        totalFacturado = datos.Tables(0).AsEnumerable.[Select](Function(S) S.Field(Of Decimal)("TotalFacturado")).Sum

        totalDescuento = datos.Tables(0).AsEnumerable.[Select](Function(S) S.Field(Of Decimal)("MontoDescuento") + S.Field(Of Decimal)("MontoDescuentoFidel") + S.Field(Of Decimal)("MontoDescuentoFormPago")).Sum
        totalBaseImponible = datos.Tables(0).AsEnumerable.[Select](Function(S) S.Field(Of Decimal)("BaseImponible")).Sum
        totalImpuesto = datos.Tables(0).AsEnumerable.[Select](Function(S) S.Field(Of Decimal)("Impuesto")).Sum

        ' Retentions come from the second table of the result, not from the grid.
        totalRetenciones = datos.Tables(1).AsEnumerable.[Select](Function(S) S.Field(Of Decimal)("TotalRetenciones")).Sum

        txt_SubTotal.Text = totalFacturado.ToString("C2", If(Moneda = "USD", CType(CultureInfo.GetCultureInfo("en-US"), IFormatProvider), Globales.VenezuelaFormat))
        txt_Descuento.Text = totalDescuento.ToString("C2", If(Moneda = "USD", CType(CultureInfo.GetCultureInfo("en-US"), IFormatProvider), Globales.VenezuelaFormat))
        txt_bi.Text = totalBaseImponible.ToString("C2", If(Moneda = "USD", CType(CultureInfo.GetCultureInfo("en-US"), IFormatProvider), Globales.VenezuelaFormat))
        txt_impuesto.Text = totalImpuesto.ToString("C2", If(Moneda = "USD", CType(CultureInfo.GetCultureInfo("en-US"), IFormatProvider), Globales.VenezuelaFormat))
        Txt_Ret.Text = totalRetenciones.ToString("C2", If(Moneda = "USD", CType(CultureInfo.GetCultureInfo("en-US"), IFormatProvider), Globales.VenezuelaFormat))
        Txt_TotalVenta.Text = suma.ToString("C2", If(Moneda = "USD", CType(CultureInfo.GetCultureInfo("en-US"), IFormatProvider), Globales.VenezuelaFormat))
        ' Amount collected is the net sales minus retentions, e.g. 80 - 5 = 75.
        Txt_TotalCobrado.Text = (suma - totalRetenciones).ToString("C2", If(Moneda = "USD", CType(CultureInfo.GetCultureInfo("en-US"), IFormatProvider), Globales.VenezuelaFormat))
    End Sub

    ''' <summary>
    ''' The Enter handlers move focus from register to DateDesde to DateHasta; Enter on DateHasta
    ''' runs the query.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbo_caja.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.DateDesde.Focus()
        End If

    End Sub

    Private Sub DateDesde_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub cbo_nombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbo_nombre.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Keeps cbo_caja on the same index, so the code sent to the query matches the chosen name.
    ''' </summary>
    Private Sub cbo_nombre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_nombre.SelectedIndexChanged
        Me.cbo_caja.SelectedIndex = Me.cbo_nombre.SelectedIndex
    End Sub

    ''' <summary>
    ''' Refuses to print an empty grid, then publishes the report name and data through Globales
    ''' before opening ReportsLaunch.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click

        If Me.Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Globales.Show_Progress(Globales.msg_loading, 30)

        Globales.Data_Reporte = Nothing
        Globales.Reporte = "Listado Operaciones por hora"
        ' DataSet.Copy gives the report its own structure and rows, so a later query here does not
        ' change the data already handed over.
        Globales.Data_Reporte = Me.datos.Copy

        ' An already open ReportsLaunch is closed and shown again, so it picks up the new
        ' Globales.Reporte and Data_Reporte.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            ' Errors while closing the progress splash are ignored, so printing never fails at
            ' this step.
            Globales.CerrarSplashRobusto()

        Catch : End Try

    End Sub

    ''' <summary>
    ''' Formatting is applied again on every resize once loaded is set; any error is swallowed
    ''' rather than shown.
    ''' </summary>
    Private Sub Frm_ListaVentasXHora_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
