' Maintains point-of-sale product combos. It loads a combo's header, lines and alternative-article
' lists from the web service into one DataSet, and lets the user add articles by code or by
' search. Quantities and prices are changed through modal dialogs, and the whole DataSet is sent
' back on save. DatosCombo is the shared state: table 0 holds the header row, table 1 holds the
' lines bound to the grid, and table 3 holds the alternative articles linked to a line by
' CodListaArtAlt. Changes to table 1 are followed by Totalizar so the footer matches the lines,
' and DarFormato is reapplied after each rebinding of the grid. After a successful save,
' LimpiarControles reloads an empty combo and fills the code box with the next number from the
' service.
Imports System.Globalization

Public Class Frm_Combos

    ''' <summary>
    ''' Next combo code returned by the service. Correlativos copies it into Txt_CodCombo, which
    ''' supplies CodCombo for new lines in AgregarArticulo and for a new header row in
    ''' Btn_Guardar_Click.
    ''' </summary>
    Dim Correlativo As String

    ''' <summary>
    ''' Working copy of the combo. Table 0 is the header: Btn_Guardar_Click updates its row 0, or
    ''' adds one when it is empty. Table 1 holds the lines shown in Grd_DataCombos. Table 3 holds
    ''' alternative articles keyed by CodListaArtAlt. The whole set is what CrearUpdateCombo
    ''' receives.
    ''' </summary>
    Public DatosCombo As New DataSet
    ''' <summary>
    ''' Result of the most recent article lookup; only row 0 of its table 0 is ever read.
    ''' </summary>
    Dim DatosArticulos As New DataSet

    ''' <summary>
    ''' Key of the alternative list while the alternatives dialog for a line is open; it is reset to
    ''' empty once the dialog closes.
    ''' </summary>
    Dim CodigoArtAlt As String
#Region "Formulario"
    ''' <summary>
    ''' Set in Load so that Frm_Combos_Resize skips DarFormato until the grid has been bound; Resize
    ''' can be raised while the form is still being built.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' The combo code is filled first, then the default schedule. The grid is bound to table 1
    ''' before DarFormato runs, because DarFormato addresses the bound columns by name. The
    ''' empty-code query provides the tables that a new combo is built in.
    ''' </summary>
    Private Sub Frm_Modelo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaded = True
        Correlativos()

        ConfigurarHoras()

        ' Table 1 of this result is the one AgregarArticulo later adds rows to, so the grid shows
        ' new lines as they are added.
        DatosCombo = Globales.Ws.GetComboSelectAll("")

        Grd_DataCombos.DataSource = DatosCombo.Tables(1)

        Globales.FormatearGrid(Grd_DataCombos)
        DarFormato()
        PosicionarCursorEnGrilla()
    End Sub

    ''' <summary>
    ''' Asks the service for the next combo number and shows it; Btn_Guardar_Click refuses to save
    ''' while this box is empty.
    ''' </summary>
    Private Sub Correlativos()
        Correlativo = Globales.Ws.GetNextComboNumber
        Txt_CodCombo.Text = Correlativo
    End Sub

    ''' <summary>
    ''' Hides every column, then shows only the listed ones, so any extra column from the service
    ''' stays hidden unless it is named here. CodBarra and the MontoImpuesto columns get headers and
    ''' formats but remain hidden. Each named column must exist in table 1, or the indexer throws.
    ''' </summary>
    Private Sub DarFormato()
        For i = 0 To Grd_DataCombos.Columns.Count - 1
            Grd_DataCombos.Columns(i).Visible = False
        Next

        Grd_DataCombos.Columns("CodProducto").Visible = True
        Grd_DataCombos.Columns("NombreProducto").Visible = True
        Grd_DataCombos.Columns("Cantidad").Visible = True
        Grd_DataCombos.Columns("PrecioComboDolares").Visible = True
        Grd_DataCombos.Columns("PrecioComboBolivares").Visible = True
        Grd_DataCombos.Columns("PrecioventaDolares").Visible = True
        Grd_DataCombos.Columns("PrecioventaBolivares").Visible = True
        Grd_DataCombos.Columns("PorcImpuesto").Visible = True
        Grd_DataCombos.Columns("SubTotalBolivares").Visible = True
        Grd_DataCombos.Columns("SubTotalDolares").Visible = True
        Grd_DataCombos.Columns("TotalBs").Visible = True
        Grd_DataCombos.Columns("TotalUsd").Visible = True


        Grd_DataCombos.Columns("CodProducto").HeaderText = "Cod. Articulo"
        Grd_DataCombos.Columns("CodBarra").HeaderText = "Cod. Barra"
        Grd_DataCombos.Columns("PrecioComboDolares").HeaderText = "Precios Usd"
        Grd_DataCombos.Columns("PrecioComboBolivares").HeaderText = "Precios Bs"
        Grd_DataCombos.Columns("PrecioventaDolares").HeaderText = "PMVP Usd"
        Grd_DataCombos.Columns("PrecioventaBolivares").HeaderText = "PMVP Bs"
        Grd_DataCombos.Columns("PorcImpuesto").HeaderText = "% Impuesto"
        Grd_DataCombos.Columns("MontoImpuestoUsd").HeaderText = "Impuesto Usd"
        Grd_DataCombos.Columns("MontoImpuestoBs").HeaderText = "Impuesto Bs"
        Grd_DataCombos.Columns("SubTotalBolivares").HeaderText = "Subtotal Bs"
        Grd_DataCombos.Columns("SubTotalDolares").HeaderText = "Subtotal Usd"
        Grd_DataCombos.Columns("TotalBs").HeaderText = "Total Bs"
        Grd_DataCombos.Columns("TotalUsd").HeaderText = "Total Usd"

        ' "N2" shows two decimals with group separators, so a quantity of 1234.5 appears as
        ' 1,234.50 under a culture that groups with commas.
        Grd_DataCombos.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Grd_DataCombos.Columns("PorcImpuesto").DefaultCellStyle.Format = "N2"

        ' Bolivar amounts take the number conventions of Globales.VenezuelaFormat when the "c"
        ' format below is applied.
        Grd_DataCombos.Columns("PrecioComboBolivares").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
        Grd_DataCombos.Columns("PrecioventaBolivares").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
        Grd_DataCombos.Columns("MontoImpuestoBs").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
        Grd_DataCombos.Columns("SubTotalBolivares").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
        Grd_DataCombos.Columns("TotalBs").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat


        ' en-US combined with "c" gives a dollar sign and two decimals; for example, 12.5 is shown
        ' as $12.50.
        Grd_DataCombos.Columns("PrecioComboDolares").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
        Grd_DataCombos.Columns("PrecioventaDolares").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
        Grd_DataCombos.Columns("MontoImpuestoUsd").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
        Grd_DataCombos.Columns("SubTotalDolares").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
        Grd_DataCombos.Columns("TotalUsd").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")


        Grd_DataCombos.Columns("PrecioComboDolares").DefaultCellStyle.Format = "c"
        Grd_DataCombos.Columns("PrecioComboBolivares").DefaultCellStyle.Format = "c"
        Grd_DataCombos.Columns("PrecioventaDolares").DefaultCellStyle.Format = "c"
        Grd_DataCombos.Columns("PrecioventaBolivares").DefaultCellStyle.Format = "c"
        Grd_DataCombos.Columns("MontoImpuestoUsd").DefaultCellStyle.Format = "c"
        Grd_DataCombos.Columns("MontoImpuestoBs").DefaultCellStyle.Format = "c"
        Grd_DataCombos.Columns("SubTotalBolivares").DefaultCellStyle.Format = "c"
        Grd_DataCombos.Columns("SubTotalDolares").DefaultCellStyle.Format = "c"
        Grd_DataCombos.Columns("TotalBs").DefaultCellStyle.Format = "c"
        Grd_DataCombos.Columns("TotalUsd").DefaultCellStyle.Format = "c"

        Grd_DataCombos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_DataCombos.Columns("PrecioComboDolares").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_DataCombos.Columns("PrecioComboBolivares").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_DataCombos.Columns("PrecioventaDolares").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_DataCombos.Columns("PrecioventaBolivares").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_DataCombos.Columns("PorcImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_DataCombos.Columns("MontoImpuestoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_DataCombos.Columns("MontoImpuestoBs").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_DataCombos.Columns("SubTotalBolivares").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_DataCombos.Columns("SubTotalDolares").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_DataCombos.Columns("TotalBs").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_DataCombos.Columns("TotalUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' If the visible columns together are wider than the grid, the name column is pinned at
        ' 200 pixels and the grid scrolls. Otherwise the name column fills the spare width. This
        ' check is repeated on every resize.
        If Grd_DataCombos.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum() > Grd_DataCombos.Width Then
            Grd_DataCombos.Columns("NombreProducto").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_DataCombos.Columns("NombreProducto").Width = 200
        Else
            Grd_DataCombos.Columns("NombreProducto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub
    ''' <summary>
    ''' Resets the form to a blank new combo. It clears the header fields, schedule and weekday
    ''' boxes, reloads the empty-code query into DatosCombo, rebinds the grid and fetches a fresh
    ''' combo number. It is used after a successful save, on cancel, and when a combo search finds
    ''' nothing.
    ''' </summary>
    Private Sub LimpiarControles()

        Txt_CodCombo.Text = ""
        Txt_NombreCombo.Text = ""
        Btn_Eliminar.Enabled = False
        Txt_CodCombo.Text = ""
        Txt_NombreCombo.Text = ""
        Txt_TotalDolares.Text = FormatNumber(0, 2)
        Txt_PVPUSD.Text = FormatNumber(0, 2)
        Chk_Bloqueado.Checked = False

        ConfigurarHoras()
        Chk_diasTodos.Checked = False
        Chk_lunes.Checked = False
        Chk_martes.Checked = False
        Chk_miercoles.Checked = False
        Chk_jueves.Checked = False
        Chk_viernes.Checked = False
        Chk_sabado.Checked = False
        Chk_domingo.Checked = False

        ' The old DataSet is emptied before it is replaced, so the grid holds no stale lines until
        ' the rebind below.
        DatosCombo.Clear()
        DatosCombo = Globales.Ws.GetComboSelectAll("")
        Grd_DataCombos.DataSource = DatosCombo.Tables(1)

        ' Must run after the clears above, which blank Txt_CodCombo.
        Correlativos()
        Globales.FormatearGrid(Grd_DataCombos)
        DarFormato()
    End Sub
    ''' <summary>
    ''' Sets the validity window to today: both date pickers at midnight, and hours from 05:00 to
    ''' 23:59:59.
    ''' </summary>
    Private Sub ConfigurarHoras()
        Dim fechaactual As New Date
        fechaactual = Date.Now

        Dt_FechaDesde.Value = New Date(fechaactual.Year, fechaactual.Month, fechaactual.Day, 0, 0, 0)
        Dt_FechaHasta.Value = New Date(fechaactual.Year, fechaactual.Month, fechaactual.Day, 0, 0, 0)
        Dt_HoraInicio.Value = New Date(fechaactual.Year, fechaactual.Month, fechaactual.Day, 5, 0, 0)
        Dt_HoraFin.Value = New Date(fechaactual.Year, fechaactual.Month, fechaactual.Day, 23, 59, 59)


    End Sub

    ''' <summary>
    ''' Recomputes the footer from table 1. The dollar total is the sum of SubTotalDolares, before
    ''' tax. The PVP adds the sum of MontoImpuestoUsd. The bolivar total is the rounded dollar total
    ''' times the exchange rate. Example: subtotals of 3.00 and 2.50 with taxes of 0.48 and 0.40
    ''' give 5.50 and a PVP of 6.38; at a rate of 40 the bolivar total is 220. Every line needs
    ''' non-null values in both columns, because Field(Of Decimal) cannot read DBNull.
    ''' </summary>
    Public Sub Totalizar()
        Dim totalDolares As Decimal = 0
        Dim ivaDolares As Decimal = 0
        Dim subTotal As Decimal = 0

        totalDolares = DatosCombo.Tables(1).AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("SubTotalDolares"))

        ivaDolares = DatosCombo.Tables(1).AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("MontoImpuestoUsd"))

        subTotal = totalDolares + ivaDolares

        ' FormatNumber followed by CDec rounds to two decimals before the multiplication, so the
        ' bolivar total follows the displayed dollar total rather than the unrounded sum.
        Txt_TotalBolivares.Text = (CDec(FormatNumber(totalDolares, 2)) * Globales.ConfigPOS.TasaCambio.TasaUsd)
        Txt_TotalDolares.Text = CDec(FormatNumber(totalDolares, 2)).ToString("C2", CultureInfo.GetCultureInfo("en-US"))
        Txt_PVPUSD.Text = CDec(FormatNumber(subTotal, 2)).ToString("C2", CultureInfo.GetCultureInfo("en-US"))
    End Sub
    ''' <summary>
    ''' Gives the grid keyboard focus so that Enter can open the editor for the current cell
    ''' straight away.
    ''' </summary>
    Private Sub PosicionarCursorEnGrilla()
        Grd_DataCombos.Focus()
        Grd_DataCombos.Select()
    End Sub
    ''' <summary>
    ''' Shortcuts are F2 save, F3 combo search, F4 cancel, Esc close and Alt+B product search. Keys
    ''' pressed inside child controls reach this handler only when the form's KeyPreview is on.
    ''' </summary>
    Private Sub Frm_Combos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 'Guardar
                Btn_Guardar.PerformClick()
            Case Keys.F3 ' Buscar
                Btn_Buscar.PerformClick()
            Case Keys.F4 ' Cancelar
                Btn_Cancelar.PerformClick()
            Case Keys.Escape 'Salir
                Me.Close()
            Case Else
        End Select

        If e.KeyCode = Keys.B And e.Alt = True Then
            Btn_Buscarproducto.PerformClick()
        End If
    End Sub
#End Region

#Region "Buscar Combos"
    ''' <summary>
    ''' Opens the combo search without waiting for it, passing the case COMBO; this method returns
    ''' at once.
    ''' </summary>
    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "COMBO"
        Frm.Text = "Buscar Combos"
        Frm.Show()
        Frm.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Loads the combo with the given code and fills the header controls from row 0 of table 0. It
    ''' then rebinds, formats and totals the lines. If the service returns no tables or no header
    ''' row, the form is reset to a new combo instead.
    ''' </summary>
    Friend Sub BuscarCombo(ByVal Codigo As String)

        ' Emptied first so that rows of the previous combo do not linger in the bound table while
        ' the new DataSet is fetched.
        DatosCombo.Clear()
        DatosCombo = Globales.Ws.GetComboSelectAll(Codigo)

        If DatosCombo.Tables.Count > 0 Then

            If DatosCombo.Tables(0).Rows.Count > 0 Then

                Txt_CodCombo.Text = Codigo
                Txt_NombreCombo.Text = DatosCombo.Tables(0).Rows(0).Item("NombreCombo")
                ' A null Inactivo or PorExistencia counts as unchecked; any other stored value is
                ' converted to Boolean for the check box.
                Chk_Bloqueado.Checked = If(IsDBNull(DatosCombo.Tables(0).Rows(0).Item("Inactivo")), False, DatosCombo.Tables(0).Rows(0).Item("Inactivo"))
                Chk_PorExistencia.Checked = If(IsDBNull(DatosCombo.Tables(0).Rows(0).Item("PorExistencia")), False, DatosCombo.Tables(0).Rows(0).Item("PorExistencia"))

                ' A null date blanks the picker's text rather than leaving the previously shown
                ' date in place.
                If IsDBNull(DatosCombo.Tables(0).Rows(0).Item("FechaInicio")) Then
                    Dt_FechaDesde.Text = ""
                Else
                    Dt_FechaDesde.Value = DatosCombo.Tables(0).Rows(0).Item("FechaInicio")
                End If

                If IsDBNull(DatosCombo.Tables(0).Rows(0).Item("FechaFin")) Then
                    Dt_FechaHasta.Text = ""
                Else
                    Dt_FechaHasta.Value = DatosCombo.Tables(0).Rows(0).Item("FechaFin")
                End If

                ' A null hour falls back to the current time, not to the 05:00 and 23:59:59
                ' defaults of ConfigurarHoras.
                If IsDBNull(DatosCombo.Tables(0).Rows(0).Item("HoraInicio")) Then
                    Dt_HoraInicio.Value = Date.Now
                Else
                    Dt_HoraInicio.Value = DatosCombo.Tables(0).Rows(0).Item("HoraInicio")
                End If

                If IsDBNull(DatosCombo.Tables(0).Rows(0).Item("HoraFin")) Then
                    Dt_HoraFin.Value = Date.Now
                Else
                    Dt_HoraFin.Value = DatosCombo.Tables(0).Rows(0).Item("HoraFin")
                End If

                ' Each weekday is unchecked when its column is null, so a header row without
                ' schedule data shows no active days.
                If IsDBNull(DatosCombo.Tables(0).Rows(0).Item("Lunes")) Then
                    Chk_lunes.Checked = False
                Else
                    Chk_lunes.Checked = DatosCombo.Tables(0).Rows(0).Item("Lunes")
                End If

                If IsDBNull(DatosCombo.Tables(0).Rows(0).Item("Martes")) Then
                    Chk_martes.Checked = False
                Else
                    Chk_martes.Checked = DatosCombo.Tables(0).Rows(0).Item("Martes")
                End If

                If IsDBNull(DatosCombo.Tables(0).Rows(0).Item("Miercoles")) Then
                    Chk_miercoles.Checked = False
                Else
                    Chk_miercoles.Checked = DatosCombo.Tables(0).Rows(0).Item("Miercoles")
                End If

                If IsDBNull(DatosCombo.Tables(0).Rows(0).Item("Jueves")) Then
                    Chk_jueves.Checked = False
                Else
                    Chk_jueves.Checked = DatosCombo.Tables(0).Rows(0).Item("Jueves")
                End If

                If IsDBNull(DatosCombo.Tables(0).Rows(0).Item("Viernes")) Then
                    Chk_viernes.Checked = False
                Else
                    Chk_viernes.Checked = DatosCombo.Tables(0).Rows(0).Item("Viernes")
                End If

                If IsDBNull(DatosCombo.Tables(0).Rows(0).Item("Sabado")) Then
                    Chk_sabado.Checked = False
                Else
                    Chk_sabado.Checked = DatosCombo.Tables(0).Rows(0).Item("Sabado")
                End If

                If IsDBNull(DatosCombo.Tables(0).Rows(0).Item("Domingo")) Then
                    Chk_domingo.Checked = False
                Else
                    Chk_domingo.Checked = DatosCombo.Tables(0).Rows(0).Item("Domingo")
                End If

                Globales.FormatearGrid(Grd_DataCombos)
                Grd_DataCombos.DataSource = DatosCombo.Tables(1)

                DarFormato()

                ' Totals are recalculated from the loaded lines rather than read from the header
                ' row's stored prices.
                Totalizar()
                PosicionarCursorEnGrilla()
            Else
                LimpiarControles()

            End If
        Else
            LimpiarControles()

        End If
    End Sub
#End Region

#Region "Buscar producto"
    ''' <summary>
    ''' Enter in the name box moves focus to the barcode box and is marked handled, so it goes no
    ''' further.
    ''' </summary>
    Private Sub Txt_NombreCombo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NombreCombo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Barra.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the product search for combos without waiting. Totalizar therefore runs immediately on
    ''' the current lines, and AgregarArticulo totals again whenever a line is actually added.
    ''' </summary>
    Private Sub Btn_Buscarproducto_Click(sender As Object, e As EventArgs) Handles Btn_Buscarproducto.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCARPRODUCTO_COMBO"
        Frm.Text = "Buscar producto"
        Frm.Show()
        Frm.Txt_Filtro.Focus()

        Totalizar()
    End Sub

    ''' <summary>
    ''' With text in the box, numpad * opens the product search and Enter looks the text up against
    ''' the configured price list. The article code from that result is passed to AgregarArticulo,
    ''' which looks it up a second time. With the box empty, Shift plus numpad * opens the search.
    ''' The box is cleared after each attempt, whether or not the article was found.
    ''' </summary>
    Private Sub Txt_Barra_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Barra.KeyDown
        If Txt_Barra.TextLength > 0 Then
            e.Handled = True

            If e.KeyCode = Keys.Multiply Then
                Btn_Buscarproducto.PerformClick()
                Txt_Barra.Text = ""
            ElseIf e.KeyCode = Keys.Enter Then
                e.Handled = True

                DatosArticulos = Globales.Ws.GetArticuloConsultaPrecioByListaPrecio(Txt_Barra.Text, Globales.ConfigPOS.ListaPrecio.CodListaPrecioSap)

                If DatosArticulos.Tables.Count > 0 Then
                    If DatosArticulos.Tables(0).Rows.Count > 0 Then
                        AgregarArticulo(DatosArticulos.Tables(0).Rows(0).Item("CodArticulo"))
                    Else
                        MensajeLocal("Artículo no encontrado", Globales.TipoMensaje.Advertencia)
                    End If
                Else
                    MensajeLocal("Artículo no encontrado", Globales.TipoMensaje.Advertencia)
                End If

                Txt_Barra.Text = ""
            End If

        Else
            If e.Shift = True Then
                If e.KeyCode = Keys.Multiply Then
                    Btn_Buscarproducto.PerformClick()
                    Txt_Barra.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds one unit of an article to table 1 at the configured price list's prices, either as a
    ''' new line or by raising the quantity of its existing line. If the lookup returns no row,
    ''' nothing happens and no message is shown. Any exception is caught and shown as a warning.
    ''' </summary>
    Friend Sub AgregarArticulo(ByVal CodArticulo As String)
        Try
            DatosArticulos = Globales.Ws.GetArticuloConsultaPrecioByListaPrecio(CodArticulo, Globales.ConfigPOS.ListaPrecio.CodListaPrecioSap)

            If DatosArticulos.Tables.Count > 0 AndAlso DatosArticulos.Tables(0).Rows.Count > 0 Then
                ' First throws when no warehouse is marked Principal; the Catch below reports it
                ' as a warning.
                Dim CodAlmacen As String = Globales.ConfigPOS.ConfigAlmacenes.Where(Function(a) a.Principal = True).First.CodigoAlmacen

                ' AndAlso binds tighter than OrElse, so this reads as (serial-or-IMEI AndAlso not
                ' grouping) OrElse not present. A new line is added for each serialized article
                ' when grouping is off, or whenever the article is not yet in table 1; otherwise
                ' the quantity of the existing line goes up.
                If (DatosArticulos.Tables(0).Rows(0).Item("Serial").toupper = "SI" Or DatosArticulos.Tables(0).Rows(0).Item("HasImei") = True) AndAlso Not Globales.ConfigPOS.AgruparArtSerializados OrElse Not Existe(DatosArticulos.Tables(0).Rows(0).Item("CodArticulo")) Then

                    ' A new line starts at quantity 1, so its subtotals equal the unit prices. Tax
                    ' is PorcImpuesto percent of the price: for a price of 100 at 16 percent,
                    ' MontoImpuestoBs is 16, and both PrecioventaBolivares and TotalBs are 116.
                    ' The dollar columns follow the same rule from PrecioUsd.
                    Dim NewRow As DataRow
                    NewRow = DatosCombo.Tables(1).NewRow

                    NewRow("CodCombo") = Txt_CodCombo.Text
                    ' Line numbers are kept contiguous from 1, because deleting a line renumbers
                    ' the rest; the row count plus one is therefore the next free number.
                    NewRow("NroLinea") = DatosCombo.Tables(1).Rows.Count + 1
                    NewRow("CodProducto") = CodArticulo
                    ' An empty key means the line has no alternative list yet;
                    ' ModificarCeldaSeleccionada builds a key the first time the product cell is
                    ' edited.
                    NewRow("CodListaArtAlt") = ""
                    NewRow("CodBarra") = DatosArticulos.Tables(0).Rows(0).Item("CodBarra")
                    NewRow("NombreProducto") = DatosArticulos.Tables(0).Rows(0).Item("NomArticulo")
                    NewRow("CodAlmacen") = CodAlmacen
                    NewRow("CodUbicacion") = ""
                    NewRow("IsSerial") = (DatosArticulos.Tables(0).Rows(0).Item("Serial").toupper = "SI" Or DatosArticulos.Tables(0).Rows(0).Item("HasImei") = True)
                    NewRow("Cantidad") = 1
                    NewRow("PrecioComboBolivares") = DatosArticulos.Tables(0).Rows(0).Item("Precio")
                    NewRow("PrecioComboDolares") = DatosArticulos.Tables(0).Rows(0).Item("PrecioUsd")
                    NewRow("PrecioventaBolivares") = DatosArticulos.Tables(0).Rows(0).Item("Precio") + (DatosArticulos.Tables(0).Rows(0).Item("Precio") * (DatosArticulos.Tables(0).Rows(0).Item("PorcImpuesto") / 100))
                    NewRow("PrecioventaDolares") = DatosArticulos.Tables(0).Rows(0).Item("PrecioUsd") + (DatosArticulos.Tables(0).Rows(0).Item("PrecioUsd") * (DatosArticulos.Tables(0).Rows(0).Item("PorcImpuesto") / 100))
                    NewRow("SubTotalBolivares") = DatosArticulos.Tables(0).Rows(0).Item("Precio")
                    NewRow("SubTotalDolares") = DatosArticulos.Tables(0).Rows(0).Item("PrecioUsd")
                    NewRow("PorcImpuesto") = DatosArticulos.Tables(0).Rows(0).Item("PorcImpuesto")
                    NewRow("MontoImpuestoBs") = DatosArticulos.Tables(0).Rows(0).Item("Precio") * (DatosArticulos.Tables(0).Rows(0).Item("PorcImpuesto") / 100)
                    NewRow("MontoImpuestoUsd") = DatosArticulos.Tables(0).Rows(0).Item("PrecioUsd") * (DatosArticulos.Tables(0).Rows(0).Item("PorcImpuesto") / 100)
                    NewRow("TotalBs") = DatosArticulos.Tables(0).Rows(0).Item("Precio") + NewRow("MontoImpuestoBs")
                    NewRow("TotalUsd") = DatosArticulos.Tables(0).Rows(0).Item("PrecioUsd") + NewRow("MontoImpuestoUsd")
                    NewRow("FechaCreacion") = Date.Today
                    NewRow("FechaModificacion") = Date.Today
                    NewRow("HoraModificacion") = Date.Now.TimeOfDay
                    ' An article counts as measurable unless its Pesable value is NO; this lets
                    ' the quantity dialog accept decimals for it.
                    NewRow("ArtMedible") = Not (UCase(DatosArticulos.Tables(0).Rows(0).Item("Pesable")) = "NO")

                    DatosCombo.Tables(1).Rows.Add(NewRow)
                Else
                    ' Reached only when the article already has a line and is either not
                    ' serialized or grouping is on, so First finds that line.
                    Dim Fila As DataRow = DatosCombo.Tables(1).Select(String.Format("CodProducto='{0}'", CodArticulo)).First

                    Fila.Item("Cantidad") += 1

                    ' The existing line is rebuilt from its unit dollar price and new quantity,
                    ' and the bolivar columns are derived as the dollar values times the exchange
                    ' rate. Example: PrecioComboDolares of 2.50 at quantity 2 with 16 percent tax
                    ' gives SubTotalDolares 5.00, MontoImpuestoUsd 0.80 and TotalUsd 5.80. At a
                    ' rate of 40, the bolivar columns become 200, 32 and 232.
                    Fila.Item("SubTotalDolares") = Fila.Item("PreciocomboDolares") * Fila.Item("Cantidad")
                    Fila.Item("MontoImpuestoUsd") = Fila.Item("SubTotalDolares") * (Fila.Item("PorcImpuesto") / 100)
                    Fila.Item("TotalUsd") = Fila.Item("SubTotalDolares") + Fila.Item("MontoImpuestoUsd")

                    Fila.Item("SubTotalBolivares") = (Fila.Item("PreciocomboDolares") * Fila.Item("Cantidad")) * Globales.ConfigPOS.TasaCambio.TasaUsd
                    Fila.Item("MontoImpuestoBs") = ((Fila.Item("SubTotalDolares") * (Fila.Item("PorcImpuesto") / 100)) * Globales.ConfigPOS.TasaCambio.TasaUsd)
                    Fila.Item("TotalBs") = Fila.Item("SubTotalBolivares") + Fila.Item("MontoImpuestoBs")

                End If

                Totalizar()

            End If

        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    ''' <summary>
    ''' True when table 1 already holds at least one line for this article code.
    ''' </summary>
    Function Existe(ByVal IdArticulo As String) As Boolean
        Return DatosCombo.Tables(1).Select(String.Format("CodProducto='{0}'", IdArticulo)).Length > 0
    End Function

    Private Sub Btn_EliminarArticulo_Click(sender As Object, e As EventArgs) Handles Btn_EliminarArticulo.Click
        If Grd_DataCombos.Rows.Count > 0 Then
            Dim Val As Integer = Grd_DataCombos.CurrentRow.Index

            ' The line is found by NroLinea rather than by grid index, since the grid's row order
            ' need not match the table's.
            Dim RowArticulo() As DataRow = DatosCombo.Tables(1).Select(String.Format("NroLinea='{0}'", Grd_DataCombos.Rows(Val).Cells("NroLinea").Value))

            ' Alternatives are removed before their line, while the line's key can still be read
            ' from it.
            Dim RowAlternativos() As DataRow = DatosCombo.Tables(3).Select(String.Format("CodListaArtAlt='{0}'", RowArticulo.First.Item("CodListaArtAlt")))

            For Each Item As DataRow In RowAlternativos
                DatosCombo.Tables(3).Rows.Remove(Item)
            Next

            DatosCombo.Tables(1).Rows.Remove(RowArticulo.First)
            ' After AcceptChanges no row is left in the Deleted state, so the loop below visits
            ' every remaining line.
            DatosCombo.AcceptChanges()

            Dim lineaPlan = 0

            For i = 0 To DatosCombo.Tables(1).Rows.Count - 1
                If DatosCombo.Tables(1).Rows(i).RowState = DataRowState.Deleted Then Continue For
                lineaPlan += 1

                DatosCombo.Tables(1).Rows(i).Item("NroLinea") = lineaPlan

                If DatosCombo.Tables(1).Rows(i).Item("CodListaArtAlt") <> "" Then
                    ' Alternatives are selected with the line's old key before that key is
                    ' rewritten below. Rewriting the line first would find nothing here and leave
                    ' its alternatives under a key no line uses.
                    Dim RowAlternativo() As DataRow = DatosCombo.Tables(3).Select(String.Format("CodListaArtAlt='{0}'", DatosCombo.Tables(1).Rows(i).Item("CodListaArtAlt")))

                    For j = 0 To RowAlternativo.Length - 1
                        RowAlternativo(j).Item("CodListaArtAlt") = Txt_CodCombo.Text & "-" & DatosCombo.Tables(1).Rows(i).Item("CodProducto") & "-" & DatosCombo.Tables(1).Rows(i).Item("NroLinea")
                    Next

                    DatosCombo.Tables(1).Rows(i).Item("CodListaArtAlt") = Txt_CodCombo.Text & "-" & DatosCombo.Tables(1).Rows(i).Item("CodProducto") & "-" & DatosCombo.Tables(1).Rows(i).Item("NroLinea")

                End If

                DatosCombo.AcceptChanges()

            Next

            DatosCombo.AcceptChanges()

            Totalizar()

            ' Focus returns to the barcode box so the next article can be scanned right away.
            Txt_Barra.Focus()
        Else
            MensajeLocal("No existe ninguna información para eliminar", Globales.TipoMensaje.Advertencia)
            Txt_Barra.Focus()
        End If
    End Sub
#End Region

#Region "Acciones"
    ''' <summary>
    ''' Validates the code, the name, that at least one line exists, and that the start does not
    ''' fall after the end. It then writes the header into table 0 and sends the whole DataSet to
    ''' the service. A result of "0" counts as success: an audit entry is written and the form is
    ''' reset. Any other result keeps the data on screen so the save can be retried.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Txt_CodCombo.Text = "" Then
            MensajeLocal("Debe ingresar codigo del combo", Globales.TipoMensaje.Advertencia)
            Txt_CodCombo.Focus()
            Exit Sub
        End If

        If Txt_NombreCombo.Text = "" Then
            MensajeLocal("Debe ingresar nombre del combo", Globales.TipoMensaje.Advertencia)
            Txt_NombreCombo.Focus()
            Exit Sub
        End If

        If Grd_DataCombos.Rows.Count = 0 Then
            MensajeLocal("Debe agregar articulos para el combo", Globales.TipoMensaje.Advertencia)
            Txt_Barra.Focus()
            Exit Sub
        End If

        Totalizar()

        ' Each moment adds the hour picker's time of day to the date picker's value. With the date
        ' at midnight, as ConfigurarHoras sets it, an hour of 05:00 gives 05:00 on that day.
        Dim HoraInicio As Date = Dt_HoraInicio.Value
        Dim FechaInicio As Date = Dt_FechaDesde.Value
        Dim DateHoraInicio As Date = FechaInicio.Add(HoraInicio.TimeOfDay)

        Dim HoraFin As Date = Dt_HoraFin.Value
        Dim FechaFin As Date = Dt_FechaHasta.Value
        Dim DateHoraFin As Date = FechaFin.Add(HoraFin.TimeOfDay)

        ' Dates are compared first, and times only when both fall on the same day. So an end at
        ' 01:00 on the day after a 23:00 start passes the check.
        If (DateHoraFin.Date < DateHoraInicio.Date) Then
            MensajeLocal("la fecha de inicio no puede ser mayor a la fecha de fin", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        If (DateHoraFin.Date = DateHoraInicio.Date) Then
            If (DateHoraFin.TimeOfDay < DateHoraInicio.TimeOfDay) Then
                MensajeLocal("la hora de inicio no puede ser mayor a la hora de fin", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If

        ' The combo price is the sum of line subtotals before tax, rounded to two decimals; the
        ' bolivar price is that rounded value times the exchange rate.
        Dim totalDolares As Decimal = DatosCombo.Tables(1).AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("SubTotalDolares"))

        Dim NewRow As DataRow
        If DatosCombo.Tables(0).Rows.Count > 0 Then
            DatosCombo.Tables(0).Rows(0).Item("NombreCombo") = Txt_NombreCombo.Text
            DatosCombo.Tables(0).Rows(0).Item("PrecioComboDolares") = CDec(FormatNumber(totalDolares, 2))
            DatosCombo.Tables(0).Rows(0).Item("PrecioComboBolivares") = (CDec(FormatNumber(totalDolares, 2)) * Globales.ConfigPOS.TasaCambio.TasaUsd)
            ' CheckState stores the enum value, 0 for unchecked and 1 for checked, not a Boolean.
            DatosCombo.Tables(0).Rows(0).Item("Inactivo") = Chk_Bloqueado.CheckState
            DatosCombo.Tables(0).Rows(0).Item("PorExistencia") = Chk_PorExistencia.CheckState
            ' FechaInicio and FechaFin keep the raw picker values, while HoraInicio and HoraFin
            ' keep the combined date and time built above.
            DatosCombo.Tables(0).Rows(0).Item("FechaInicio") = Dt_FechaDesde.Value
            DatosCombo.Tables(0).Rows(0).Item("FechaFin") = Dt_FechaHasta.Value
            DatosCombo.Tables(0).Rows(0).Item("HoraInicio") = DateHoraInicio
            DatosCombo.Tables(0).Rows(0).Item("HoraFin") = DateHoraFin

            DatosCombo.Tables(0).Rows(0).Item("Lunes") = Chk_lunes.Checked
            DatosCombo.Tables(0).Rows(0).Item("Martes") = Chk_martes.Checked
            DatosCombo.Tables(0).Rows(0).Item("Miercoles") = Chk_miercoles.Checked
            DatosCombo.Tables(0).Rows(0).Item("Jueves") = Chk_jueves.Checked
            DatosCombo.Tables(0).Rows(0).Item("Viernes") = Chk_viernes.Checked
            DatosCombo.Tables(0).Rows(0).Item("Sabado") = Chk_sabado.Checked
            DatosCombo.Tables(0).Rows(0).Item("Domingo") = Chk_domingo.Checked
        Else
            NewRow = DatosCombo.Tables(0).NewRow
            NewRow("CodCombo") = Txt_CodCombo.Text
            NewRow("NombreCombo") = Txt_NombreCombo.Text
            NewRow("PrecioComboDolares") = CDec(FormatNumber(totalDolares, 2))
            NewRow("PrecioComboBolivares") = (CDec(FormatNumber(totalDolares, 2)) * Globales.ConfigPOS.TasaCambio.TasaUsd)
            NewRow("Inactivo") = Chk_Bloqueado.CheckState
            NewRow("PorExistencia") = Chk_PorExistencia.CheckState
            NewRow("FechaInicio") = Dt_FechaDesde.Value
            NewRow("FechaFin") = Dt_FechaHasta.Value
            NewRow("HoraInicio") = DateHoraInicio
            NewRow("HoraFin") = DateHoraFin

            NewRow("Lunes") = Chk_lunes.Checked
            NewRow("Martes") = Chk_martes.Checked
            NewRow("Miercoles") = Chk_miercoles.Checked
            NewRow("Jueves") = Chk_jueves.Checked
            NewRow("Viernes") = Chk_viernes.Checked
            NewRow("Sabado") = Chk_sabado.Checked
            NewRow("Domingo") = Chk_domingo.Checked

            DatosCombo.Tables(0).Rows.Add(NewRow)

        End If
        ' Each alternative row copies the combo prices of its line, so an alternative carries the
        ' same price inside the combo as the article it stands for.
        For Each rowDatosArt1 As DataRow In DatosCombo.Tables(1).Rows
            If Not rowDatosArt1("CodListaArtAlt") = "" Then
                Dim RowAlternativo() As DataRow = DatosCombo.Tables(3).Select(String.Format("CodListaArtAlt='{0}'", rowDatosArt1.Item("CodListaArtAlt")))
                If RowAlternativo.Length > 0 Then
                    For Each item As DataRow In RowAlternativo
                        item.Item("PrecioComboDolares") = rowDatosArt1.Item("PrecioComboDolares")
                        item.Item("PrecioComboBolivares") = rowDatosArt1.Item("PrecioComboBolivares")
                    Next
                    DatosCombo.AcceptChanges()
                End If
            End If
        Next
        ' CrearUpdateCombo receives header, lines and alternatives together in one call.
        Dim result As String = Globales.Ws.CrearUpdateCombo(DatosCombo)
        If result = "0" Then
            Globales.CreateAuditoria(Globales.Usuario, Me.Text, "Guardó/Actualizó codigo del combo: " & Txt_CodCombo.Text, Now, "Agregar/Actualizar", Globales.Usuario)
            MensajeLocal(Globales.msg_success, Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(Globales.msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' Cancelling discards unsaved edits by reloading an empty combo with a fresh number.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub
#End Region

#Region "Modificar Grilla"
    ''' <summary>
    ''' The editor dialogs are modal, so Totalizar runs only after the edit has been made.
    ''' </summary>
    Private Sub Grd_DataCombos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_DataCombos.CellDoubleClick
        ModificarCeldaSeleccionada()
        Totalizar()
    End Sub
    Private Sub Grd_DataCombos_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_DataCombos.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ModificarCeldaSeleccionada()
                Totalizar()
        End Select
    End Sub

    ''' <summary>
    ''' Opens an editor chosen by the selected cell of the current row. The product code opens the
    ''' line's alternatives list. Quantity, price, subtotal and total cells open Frm_Monto with a
    ''' case name that tells it which value to set. Each dialog receives the line's index in table
    ''' 1, found through NroLinea. Cells in other columns do nothing.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()
        If Grd_DataCombos.RowCount = 0 Then Exit Sub

        Dim indice As Integer = Grd_DataCombos.CurrentCell.RowIndex
        Dim Fila As DataGridViewRow = Grd_DataCombos.Rows(indice)

        If Fila.Cells("CodProducto").Selected = True Then
            ' A line without a key gets the combo code, product code and line number joined by
            ' dashes, for example 7-A-1. This is the same form the delete handler rebuilds.
            If Fila.Cells("CodListaArtAlt").Value = "" Then
                CodigoArtAlt = Txt_CodCombo.Text & "-" & Fila.Cells("CodProducto").Value & "-" & Fila.Cells("NroLinea").Value
            Else
                CodigoArtAlt = Fila.Cells("CodListaArtAlt").Value
            End If

            ' Only this line's alternatives are copied, into a table with the same columns as
            ' table 3; the dialog then receives a further copy of that table.
            Dim DatosArticulosAlt As New DataTable
            DatosArticulosAlt = DatosCombo.Tables(3).Clone()

            Dim RowArticulosAlt() As DataRow
            RowArticulosAlt = DatosCombo.Tables(3).Select(String.Format("CodListaArtAlt='{0}'", CodigoArtAlt))

            For Each item As DataRow In RowArticulosAlt
                DatosArticulosAlt.ImportRow(item)
            Next

            Dim RowArticulo() As DataRow
            RowArticulo = DatosCombo.Tables(1).Select(String.Format("NroLinea='{0}'", Fila.Cells("NroLinea").Value))

            ' Frm_ComboArtAlternativo is used through its default instance rather than a new
            ' object, and is not disposed here.
            Frm_ComboArtAlternativo.StartPosition = FormStartPosition.CenterScreen
            Frm_ComboArtAlternativo.CodArtOrigen = Fila.Cells("CodProducto").Value
            Frm_ComboArtAlternativo.Lbl_CodArticulo.Text = Fila.Cells("CodProducto").Value
            Frm_ComboArtAlternativo.Lbl_Descripcion.Text = Fila.Cells("NombreProducto").Value
            Frm_ComboArtAlternativo.Fila = DatosCombo.Tables(1).Rows.IndexOf(RowArticulo.First)
            Frm_ComboArtAlternativo.Codigo = CodigoArtAlt
            Frm_ComboArtAlternativo.DatosArtAlt = DatosArticulosAlt.Copy
            Frm_ComboArtAlternativo.TopMost = True
            Frm_ComboArtAlternativo.BringToFront()
            Frm_ComboArtAlternativo.ShowDialog()
            CodigoArtAlt = ""

        ElseIf Fila.Cells("Cantidad").Selected = True Then
            ' Unless grouping is on, a serialized article has one line per unit, as
            ' AgregarArticulo adds them, so its quantity cannot be edited.
            If CBool(Fila.Cells("IsSerial").Value) AndAlso Not Globales.ConfigPOS.AgruparArtSerializados Then
                MensajeLocal("No se puede cambiar la cantidad debido a que el artículo es serializado", Globales.TipoMensaje.Advertencia)
            Else
                Dim RowArticulo() As DataRow
                RowArticulo = DatosCombo.Tables(1).Select(String.Format("NroLinea='{0}'", Fila.Cells("NroLinea").Value))

                Dim Frm As New Frm_Monto
                Frm.Caso = "CANTIDAD_COMBO"
                Frm.StartPosition = FormStartPosition.CenterScreen
                Frm.TopMost = True
                Frm.Text = "Ingrese Cantidad"
                Frm.txt_filtro.MaxLength = 15
                ' Measurable articles accept decimals and are prefilled with three decimals, so
                ' 2.5 appears as 2.500. Other articles are shown as whole numbers.
                Frm.Lbl_nombre.Text = If(Fila.Cells("ArtMedible").Value = True, "Peso/Medida", "Cantidad")
                Frm.Lbl_Codigo.Text = Fila.Cells("CodProducto").Value
                Frm.Lbl_Descripcion.Text = Fila.Cells("NombreProducto").Value
                Frm.PermiteDecimal = If(Fila.Cells("ArtMedible").Value = True, True, False)
                Frm.txt_filtro.Text = If(Fila.Cells("ArtMedible").Value = True, FormatNumber(CDec(Fila.Cells("Cantidad").Value), 3), FormatNumber(CDec(Fila.Cells("Cantidad").Value), 0))
                Frm.Fila = DatosCombo.Tables(1).Rows.IndexOf(RowArticulo.First)
                Frm.BringToFront()
                Frm.txt_filtro.SelectAll()
                Frm.txt_filtro.Focus()
                Frm.ShowDialog()
                Frm.Dispose()
            End If


        ElseIf Fila.Cells("PrecioComboBolivares").Selected = True Then

            Dim RowArticulo() As DataRow
            RowArticulo = DatosCombo.Tables(1).Select(String.Format("NroLinea='{0}'", Fila.Cells("NroLinea").Value))

            Dim Frm As New Frm_Monto
            ' The branches below differ only in the case name sent to Frm_Monto and in the column
            ' used to prefill the box, here the bolivar combo price.
            Frm.Caso = "PRECIO_BASE_COMBO"
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.TopMost = True
            Frm.Text = "Ingrese Precio"
            Frm.txt_filtro.MaxLength = 15
            Frm.Lbl_nombre.Text = "Precio"
            Frm.Lbl_Codigo.Text = Fila.Cells("CodProducto").Value
            Frm.Lbl_Descripcion.Text = Fila.Cells("NombreProducto").Value

            ' Prefilled with the current value rounded to two decimals.
            Frm.txt_filtro.Text = CDec(FormatNumber(Fila.Cells("PrecioComboBolivares").Value, 2))
            Frm.Fila = DatosCombo.Tables(1).Rows.IndexOf(RowArticulo.First)
            Frm.BringToFront()
            Frm.txt_filtro.SelectAll()
            Frm.txt_filtro.Focus()
            Frm.ShowDialog()
            Frm.Dispose()

        ElseIf Fila.Cells("PrecioComboDolares").Selected = True Then

            Dim RowArticulo() As DataRow
            RowArticulo = DatosCombo.Tables(1).Select(String.Format("NroLinea='{0}'", Fila.Cells("NroLinea").Value))

            Dim Frm As New Frm_Monto
            ' Dollar combo price of the line.
            Frm.Caso = "PRECIO_USD_BASE_COMBO"
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.TopMost = True
            Frm.Text = "Ingrese Precio Dolar"
            Frm.txt_filtro.MaxLength = 15
            Frm.Lbl_nombre.Text = "Precio"
            Frm.Lbl_Codigo.Text = Fila.Cells("CodProducto").Value
            Frm.Lbl_Descripcion.Text = Fila.Cells("NombreProducto").Value

            Frm.txt_filtro.Text = CDec(FormatNumber(Fila.Cells("PrecioComboDolares").Value, 2))
            Frm.Fila = DatosCombo.Tables(1).Rows.IndexOf(RowArticulo.First)
            Frm.BringToFront()
            Frm.txt_filtro.SelectAll()
            Frm.txt_filtro.Focus()
            Frm.ShowDialog()
            Frm.Dispose()
        ElseIf Fila.Cells("PrecioventaBolivares").Selected = True Then
            Dim RowArticulo() As DataRow
            RowArticulo = DatosCombo.Tables(1).Select(String.Format("NroLinea='{0}'", Fila.Cells("NroLinea").Value))

            Dim Frm As New Frm_Monto
            ' Bolivar sale price including tax.
            Frm.Caso = "PRECIO_PVP_COMBO"
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.TopMost = True
            Frm.Text = "Ingrese Precio"
            Frm.txt_filtro.MaxLength = 15
            Frm.Lbl_nombre.Text = "Precio"
            Frm.Lbl_Codigo.Text = Fila.Cells("CodProducto").Value
            Frm.Lbl_Descripcion.Text = Fila.Cells("NombreProducto").Value

            Frm.txt_filtro.Text = CDec(FormatNumber(Fila.Cells("PrecioventaBolivares").Value, 2))
            Frm.Fila = DatosCombo.Tables(1).Rows.IndexOf(RowArticulo.First)
            Frm.BringToFront()
            Frm.txt_filtro.SelectAll()
            Frm.txt_filtro.Focus()
            Frm.ShowDialog()
            Frm.Dispose()
        ElseIf Fila.Cells("PrecioventaDolares").Selected = True Then
            Dim RowArticulo() As DataRow
            RowArticulo = DatosCombo.Tables(1).Select(String.Format("NroLinea='{0}'", Fila.Cells("NroLinea").Value))

            Dim Frm As New Frm_Monto
            ' Dollar sale price including tax.
            Frm.Caso = "PRECIO_USD_PVP_COMBO"
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.TopMost = True
            Frm.Text = "Ingrese Precio"
            Frm.txt_filtro.MaxLength = 15
            Frm.Lbl_nombre.Text = "Precio"
            Frm.Lbl_Codigo.Text = Fila.Cells("CodProducto").Value
            Frm.Lbl_Descripcion.Text = Fila.Cells("NombreProducto").Value

            Frm.txt_filtro.Text = CDec(FormatNumber(Fila.Cells("PrecioventaDolares").Value, 2))
            Frm.Fila = DatosCombo.Tables(1).Rows.IndexOf(RowArticulo.First)
            Frm.BringToFront()
            Frm.txt_filtro.SelectAll()
            Frm.txt_filtro.Focus()
            Frm.ShowDialog()
            Frm.Dispose()

        ElseIf Fila.Cells("SubTotalBolivares").Selected = True Then
            Dim RowArticulo() As DataRow
            RowArticulo = DatosCombo.Tables(1).Select(String.Format("NroLinea='{0}'", Fila.Cells("NroLinea").Value))

            Dim Frm As New Frm_Monto
            ' Bolivar line subtotal before tax.
            Frm.Caso = "SUBTOTAL_LINEA_COMBO"
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.TopMost = True
            Frm.Text = "Ingrese Precio"
            Frm.txt_filtro.MaxLength = 15
            Frm.Lbl_nombre.Text = "Precio"
            Frm.Lbl_Codigo.Text = Fila.Cells("CodProducto").Value
            Frm.Lbl_Descripcion.Text = Fila.Cells("NombreProducto").Value

            Frm.txt_filtro.Text = CDec(FormatNumber(Fila.Cells("SubTotalBolivares").Value, 2))
            Frm.Fila = DatosCombo.Tables(1).Rows.IndexOf(RowArticulo.First)
            Frm.BringToFront()
            Frm.txt_filtro.SelectAll()
            Frm.txt_filtro.Focus()
            Frm.ShowDialog()
            Frm.Dispose()

        ElseIf Fila.Cells("SubTotalDolares").Selected = True Then
            Dim RowArticulo() As DataRow
            RowArticulo = DatosCombo.Tables(1).Select(String.Format("NroLinea='{0}'", Fila.Cells("NroLinea").Value))

            Dim Frm As New Frm_Monto
            ' Dollar line subtotal before tax.
            Frm.Caso = "SUBTOTAL_LINEA_USD_COMBO"
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.TopMost = True
            Frm.Text = "Ingrese Precio"
            Frm.txt_filtro.MaxLength = 15
            Frm.Lbl_nombre.Text = "Precio"
            Frm.Lbl_Codigo.Text = Fila.Cells("CodProducto").Value
            Frm.Lbl_Descripcion.Text = Fila.Cells("NombreProducto").Value

            Frm.txt_filtro.Text = CDec(FormatNumber(Fila.Cells("SubTotalDolares").Value, 2))
            Frm.Fila = DatosCombo.Tables(1).Rows.IndexOf(RowArticulo.First)
            Frm.BringToFront()
            Frm.txt_filtro.SelectAll()
            Frm.txt_filtro.Focus()
            Frm.ShowDialog()
            Frm.Dispose()

        ElseIf Fila.Cells("TotalBs").Selected = True Then
            Dim RowArticulo() As DataRow
            RowArticulo = DatosCombo.Tables(1).Select(String.Format("NroLinea='{0}'", Fila.Cells("NroLinea").Value))

            Dim Frm As New Frm_Monto
            ' Bolivar line total including tax.
            Frm.Caso = "TOTAL_LINEA_COMBO"
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.TopMost = True
            Frm.Text = "Ingrese Precio"
            Frm.txt_filtro.MaxLength = 15
            Frm.Lbl_nombre.Text = "Precio"
            Frm.Lbl_Codigo.Text = Fila.Cells("CodProducto").Value
            Frm.Lbl_Descripcion.Text = Fila.Cells("NombreProducto").Value

            Frm.txt_filtro.Text = CDec(FormatNumber(Fila.Cells("TotalBs").Value, 2))
            Frm.Fila = DatosCombo.Tables(1).Rows.IndexOf(RowArticulo.First)
            Frm.BringToFront()
            Frm.txt_filtro.SelectAll()
            Frm.txt_filtro.Focus()
            Frm.ShowDialog()
            Frm.Dispose()
        ElseIf Fila.Cells("TotalUsd").Selected = True Then
            Dim RowArticulo() As DataRow
            RowArticulo = DatosCombo.Tables(1).Select(String.Format("NroLinea='{0}'", Fila.Cells("NroLinea").Value))

            Dim Frm As New Frm_Monto
            ' Dollar line total including tax.
            Frm.Caso = "TOTAL_LINEA_USD_COMBO"
            Frm.StartPosition = FormStartPosition.CenterScreen
            Frm.TopMost = True
            Frm.Text = "Ingrese Precio"
            Frm.txt_filtro.MaxLength = 15
            Frm.Lbl_nombre.Text = "Precio"
            Frm.Lbl_Codigo.Text = Fila.Cells("CodProducto").Value
            Frm.Lbl_Descripcion.Text = Fila.Cells("NombreProducto").Value

            Frm.txt_filtro.Text = CDec(FormatNumber(Fila.Cells("TotalUsd").Value, 2))
            Frm.Fila = DatosCombo.Tables(1).Rows.IndexOf(RowArticulo.First)
            Frm.BringToFront()
            Frm.txt_filtro.SelectAll()
            Frm.txt_filtro.Focus()
            Frm.ShowDialog()
            Frm.Dispose()
        End If
    End Sub

#End Region

#Region "MENSAJES"
    ''' <summary>
    ''' Hides the message band when the delay set by MensajeLocal runs out, and stops the timer so
    ''' it fires only once per message.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Shows a message in the band: warnings in red for 10 seconds, successes in green for 5. A
    ''' type that matches neither case shows nothing. The parameter shares the band's name, so
    ''' Me.Mensaje is needed to reach the control.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia  'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito  'Satisfactorio
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Reapplies the column layout so the name column switches between fixed and fill width as the
    ''' form's size changes. Any exception from DarFormato is swallowed here.
    ''' </summary>
    Private Sub Frm_Combos_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Loaded = True Then
            Try
                DarFormato()
            Catch ex As Exception
            End Try
        End If

    End Sub
End Class
