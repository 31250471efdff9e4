' Manages the draw (sorteo) editor: it shows only the input panel for the selected draw type, then
' checks and saves the draw header. AsignaGruBxVisibleSorteo makes the group box for type code
' "01" to "07" visible and resets and disables the inputs of every other type, so unused fields
' hold "", zero or index 0 when saving. Btn_Guardar_Click checks the common fields, then the
' fields of the selected type. It then writes everything into the first row of the first table of
' the DatosSorteo dataset and sends that dataset to Ws.CreateUpdateSorteo. The dataset's table
' structure must already be loaded before saving. A successful save and Cancel both end by calling
' LimpiarControles and then Correlativos.
Option Strict Off
Option Explicit On

Imports KLK_ComponentesVisuales

Partial Public Class Frm_RifasYSorteos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the per-type panels from the combo's selected code. If the code is not in the list,
    ''' the per-type boxes are left as they were and the default box is shown on top of them. Types
    ''' 02, 04, 06 and 07 clear their entry fields even when their own type is chosen, while types
    ''' 01, 03 and 05 keep the value already typed. Article grid rows are only enabled or disabled
    ''' here, never removed.
    ''' </summary>
    Private Sub AsignaGruBxVisibleSorteo()
        ' A missing or unknown selection fails the Contains test and drops to the Else branch at
        ' the end.
        Dim ListaTipoSorteo As String() = {"01", "02", "03", "04", "05", "06", "07"}
        If ListaTipoSorteo.Contains(CStr(Cbo_TipoSorteo.SelectedValue)) Then
            Grp_Bx_Default.Visible = False
            ' With Option Strict Off, the Object from SelectedValue is compared to the string
            ' late-bound, so "01" matches only the exact two-character code.
            If Cbo_TipoSorteo.SelectedValue = "01" Then
                GrpBx_SorteoTipo01.Visible = True
                Txt_TotalUsdSorteoTipo01.Enabled = True
            Else
                GrpBx_SorteoTipo01.Visible = False
                ' FormatNumber(0, 2) writes zero with two decimals in the current culture. Save
                ' later stores or checks this text, so a deselected type contributes zero.
                Txt_TotalUsdSorteoTipo01.Text = FormatNumber(0, 2)
                Txt_TotalUsdSorteoTipo01.Enabled = False
            End If

            If Cbo_TipoSorteo.SelectedValue = "02" Then
                GrpBx_SorteoTipo02.Visible = True

                'Articulos
                Txt_CodArticuloSorteoTipo02.Text = ""
                Txt_DescripcionArticuloSorteoTipo02.Text = ""
                Txt_CantidadSorteoTipo02.Text = FormatNumber(0, 2)
                ' SelectedIndex = 0 needs the combo to already hold at least one item, or setting
                ' it throws.
                Cbo_ArtOpcionalSorteoTipo02.SelectedIndex = 0

                Txt_CodArticuloSorteoTipo02.Enabled = True
                Txt_CantidadSorteoTipo02.Enabled = True
                Cbo_ArtOpcionalSorteoTipo02.Enabled = True
                Grd_ArticulosSorteoTipo02.Enabled = True
                TlStpSorteoTipo02.Enabled = True
                Btn_AgregarArticuloSorteoTipo02.Enabled = True
                Btn_EliminaArticuloSorteoTipo02.Enabled = True
            Else
                GrpBx_SorteoTipo02.Visible = False

                'Articulos
                Txt_CodArticuloSorteoTipo02.Text = ""
                Txt_DescripcionArticuloSorteoTipo02.Text = ""
                Txt_CantidadSorteoTipo02.Text = FormatNumber(0, 2)
                Cbo_ArtOpcionalSorteoTipo02.SelectedIndex = 0

                Txt_CodArticuloSorteoTipo02.Enabled = False
                Txt_CantidadSorteoTipo02.Enabled = False
                Cbo_ArtOpcionalSorteoTipo02.Enabled = False
                Grd_ArticulosSorteoTipo02.Enabled = False
                TlStpSorteoTipo02.Enabled = False
                Btn_AgregarArticuloSorteoTipo02.Enabled = False
                Btn_EliminaArticuloSorteoTipo02.Enabled = False
            End If

            If Cbo_TipoSorteo.SelectedValue = "03" Then
                GrpBx_SorteoTipo03.Visible = True
                Txt_PorCadaUsdSorteoTipo03.Enabled = True
            Else
                GrpBx_SorteoTipo03.Visible = False
                Txt_PorCadaUsdSorteoTipo03.Text = FormatNumber(0, 2)
                Txt_PorCadaUsdSorteoTipo03.Enabled = False
            End If

            If Cbo_TipoSorteo.SelectedValue = "04" Then
                GrpBx_SorteoTipo04.Visible = True

                ' Both branches reset the amount and ticket count, so switching to type 04 always
                ' starts from zero. The grid of tickets keeps its rows.
                Txt_APartirDeUsdSorteoTipo04.Text = FormatNumber(0, 2)
                ' The integer 0 is converted implicitly to the text "0" because Option Strict is
                ' Off.
                Txt_CantidadTicketsSorteoTipo04.Text = 0

                Txt_APartirDeUsdSorteoTipo04.Enabled = True
                Txt_CantidadTicketsSorteoTipo04.Enabled = True
                Grd_TicketsSorteoTipo04.Enabled = True
                TlStpSorteoTipo04.Enabled = True
            Else
                GrpBx_SorteoTipo04.Visible = False

                Txt_APartirDeUsdSorteoTipo04.Text = FormatNumber(0, 2)
                Txt_CantidadTicketsSorteoTipo04.Text = 0

                Txt_APartirDeUsdSorteoTipo04.Enabled = False
                Txt_CantidadTicketsSorteoTipo04.Enabled = False
                Grd_TicketsSorteoTipo04.Enabled = False
                TlStpSorteoTipo04.Enabled = False
            End If

            If Cbo_TipoSorteo.SelectedValue = "05" Then
                GrpBx_SorteoTipo05.Visible = True

                'FormasPago
                Btn_BurcarFormaPagoGrpBx_SorteoTipo05.Enabled = True
            Else
                GrpBx_SorteoTipo05.Visible = False

                'FormasPago
                Txt_FormasPagoGrpBx_SorteoTipo05.Text = ""
                Btn_BurcarFormaPagoGrpBx_SorteoTipo05.Enabled = False

            End If

            If Cbo_TipoSorteo.SelectedValue = "06" Then
                GrpBx_SorteoTipo06.Visible = True
                ' The total is kept when type 06 is chosen and zeroed only when leaving it.
                Txt_TotalUsdSorteoTipo06.Enabled = True

                'Articulos
                Txt_CodArticuloSorteoTipo06.Text = ""
                Txt_DescArtSorteoTipo06.Text = ""
                Txt_CantidadSorteoTipo06.Text = FormatNumber(0, 2)
                Cbo_ArtOpcionalSorteoTipo06.SelectedIndex = 0

                Txt_CodArticuloSorteoTipo06.Enabled = True
                Txt_CantidadSorteoTipo06.Enabled = True
                Cbo_ArtOpcionalSorteoTipo06.Enabled = True
                Grd_ArticulosSorteoTipo06.Enabled = True
                TlStpSorteoTipo06.Enabled = True
                Btn_AgregarArtSorteoTipo06.Enabled = True
                Btn_EliminaArtSorteoTipo06.Enabled = True
            Else
                GrpBx_SorteoTipo06.Visible = False

                Txt_TotalUsdSorteoTipo06.Text = FormatNumber(0, 2)
                Txt_TotalUsdSorteoTipo06.Enabled = False

                'Articulos
                Txt_CodArticuloSorteoTipo06.Text = ""
                Txt_DescArtSorteoTipo06.Text = ""
                Txt_CantidadSorteoTipo06.Text = FormatNumber(0, 2)
                Cbo_ArtOpcionalSorteoTipo06.SelectedIndex = 0

                Txt_CodArticuloSorteoTipo06.Enabled = False
                Txt_CantidadSorteoTipo06.Enabled = False
                Cbo_ArtOpcionalSorteoTipo06.Enabled = False
                Grd_ArticulosSorteoTipo06.Enabled = False
                TlStpSorteoTipo06.Enabled = False
                Btn_AgregarArtSorteoTipo06.Enabled = False
                Btn_EliminaArtSorteoTipo06.Enabled = False
            End If

            If Cbo_TipoSorteo.SelectedValue = "07" Then
                GrpBx_SorteoTipo07.Visible = True

                Txt_TotalUsdSorteoTipo07.Enabled = True
                ' The minimum article quantity is specific to type 07. Save stores it in
                ' CantArtMinimoCompra only for this type.
                Txt_CantidadMinArtSorteoTipo07.Enabled = True

                'Articulos
                Txt_CodArticuloSorteoTipo07.Text = ""
                Txt_DescArtSorteoTipo07.Text = ""
                Cbo_ArtOpcionalSorteoTipo07.SelectedIndex = 0

                Txt_CodArticuloSorteoTipo07.Enabled = True
                Cbo_ArtOpcionalSorteoTipo07.Enabled = True
                Grd_ArticulosSorteoTipo07.Enabled = True
                TlStpSorteoTipo07.Enabled = True
                Btn_AgregarArtSorteoTipo07.Enabled = True
                Btn_EliminaArtSorteoTipo07.Enabled = True
            Else
                GrpBx_SorteoTipo07.Visible = False

                Txt_TotalUsdSorteoTipo07.Text = FormatNumber(0, 2)
                Txt_TotalUsdSorteoTipo07.Enabled = False

                ' The quantity is reset with two decimals, like the amounts, so the CDec in Save
                ' reads it back as 0.
                Txt_CantidadMinArtSorteoTipo07.Text = FormatNumber(0, 2)
                Txt_CantidadMinArtSorteoTipo07.Enabled = False

                'Articulos
                Txt_CodArticuloSorteoTipo07.Text = ""
                Txt_DescArtSorteoTipo07.Text = ""
                Cbo_ArtOpcionalSorteoTipo07.SelectedIndex = 0

                Txt_CodArticuloSorteoTipo07.Enabled = False
                Cbo_ArtOpcionalSorteoTipo07.Enabled = False
                Grd_ArticulosSorteoTipo07.Enabled = False
                TlStpSorteoTipo07.Enabled = False
                Btn_AgregarArtSorteoTipo07.Enabled = False
                Btn_EliminaArtSorteoTipo07.Enabled = False
            End If
        Else
            Grp_Bx_Default.Visible = True
            ' BringToFront puts the default box above any per-type box still visible from an
            ' earlier selection.
            Grp_Bx_Default.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Hides the status label and stops itself, so each tick hides the message once until the timer
    ''' is started again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failure, showing a warning and usually
    ''' focusing the offending field. DatosSorteo is not touched until every check passes. Any
    ''' exception, such as CDec on non-numeric text, lands in the Catch and shows only the generic
    ''' save-error message.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' Both stay 0 for types that do not set them, and that 0 is what gets stored. Types 01, 06
        ' and 07 set the amount; only 07 sets the quantity.
        Dim mtMontoMinCompra As Decimal = 0
        Dim mtCantidadMinimaArt As Decimal = 0

        Try
            'Validaciones para Guardar Encabezado de rifa/Sorteo

            If Txt_Descripcion.Text = "" Then
                MensajeLocal("Debe ingresar un nombre", Globales.TipoMensaje.Advertencia)
                Txt_Descripcion.Focus()
                Exit Sub
            End If

            ' At least one weekday must be checked. Or evaluates every operand, which is harmless
            ' here because they are plain booleans.
            If Not (Chk_lunes.Checked Or Chk_martes.Checked Or Chk_miercoles.Checked Or Chk_jueves.Checked Or Chk_viernes.Checked Or Chk_sabado.Checked Or Chk_domingo.Checked) Then
                MensajeLocal("Debe seleccionar los días del sorteo", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' This tests the combo's visible text. A text that maps to no known code is caught
            ' later by the final Else of the type checks.
            If Len(Trim(Cbo_TipoSorteo.Text)) = 0 Then
                MensajeLocal("Debe seleccionar una modalidad de sorteo", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' The length test runs before CDec, so empty text gets its own message instead of a
            ' conversion error.
            If Len(Txt_NumeroDeGanadores.Text) = 0 Then
                MensajeLocal("Debe ingresar un numero de ganadores", Globales.TipoMensaje.Advertencia)
                Txt_NumeroDeGanadores.Focus()
                Exit Sub
            End If

            ' The check rejects only a value equal to zero. For example, "0.00" converts to 0 and
            ' is refused, while "3" passes.
            If CDec(Txt_NumeroDeGanadores.Text) = 0 Then
                MensajeLocal("El numero de ganadores debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Txt_NumeroDeGanadores.Focus()
                Exit Sub
            End If

            'Validaciones para guardar el grid o detalle que se cargan según su tipode Venta elegida

            'Case 01 Por Monto de Compra

            If Cbo_TipoSorteo.SelectedValue = "01" Then
                ' For type 01 the typed total becomes MontoMinimoCompra. For example, "250.00" is
                ' stored as 250.
                If Len(Txt_TotalUsdSorteoTipo01.Text) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_TotalUsdSorteoTipo01.Focus()
                    Txt_TotalUsdSorteoTipo01.SelectAll()
                    Exit Sub
                End If
                If CDec(Txt_TotalUsdSorteoTipo01.Text) = 0 Then
                    MensajeLocal("El monto debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Txt_TotalUsdSorteoTipo01.Focus()
                    Txt_TotalUsdSorteoTipo01.SelectAll()
                    Exit Sub
                End If
                mtMontoMinCompra = CDec(Txt_TotalUsdSorteoTipo01.Text)

                'Case 02 Lista de Articulos participantes

            ElseIf Cbo_TipoSorteo.SelectedValue = "02" Then
                ' Type 02 is saved only when its article grid holds at least one row. The grid
                ' rows themselves are not copied into DatosSorteo in this method.
                If Grd_ArticulosSorteoTipo02.RowCount = 0 Then
                    MensajeLocal("Debe seleccionar uno o mas articulos", Globales.TipoMensaje.Advertencia)
                    Txt_CodArticuloSorteoTipo02.Focus()
                    Txt_CodArticuloSorteoTipo02.SelectAll()
                    Exit Sub
                End If

                'Case 03 Por Cada "X" de Compra

            ElseIf Cbo_TipoSorteo.SelectedValue = "03" Then
                ' The type 03 amount is checked here but not copied to mtMontoMinCompra. Its text
                ' goes to PorCadaMontoCompra, which is written for every type and holds the zero
                ' set by AsignaGruBxVisibleSorteo when another type is chosen.
                If Len(Txt_PorCadaUsdSorteoTipo03.Text) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_PorCadaUsdSorteoTipo03.Focus()
                    Txt_PorCadaUsdSorteoTipo03.SelectAll()
                    Exit Sub
                End If
                If CDec(Txt_PorCadaUsdSorteoTipo03.Text) = 0 Then
                    MensajeLocal("El monto debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Txt_PorCadaUsdSorteoTipo03.Focus()
                    Txt_PorCadaUsdSorteoTipo03.SelectAll()
                    Exit Sub
                End If

                'Case 04 Por Numero de Clientes

            ElseIf Cbo_TipoSorteo.SelectedValue = "04" Then
                ' For type 04 only the presence of at least one ticket row is required.
                If Grd_TicketsSorteoTipo04.RowCount = 0 Then
                    MensajeLocal("Debe ingresar un registro", Globales.TipoMensaje.Advertencia)
                    Txt_APartirDeUsdSorteoTipo04.Focus()
                    Txt_APartirDeUsdSorteoTipo04.SelectAll()
                    Exit Sub
                End If

                'Case 05 Por Forma de Pago

            ElseIf Cbo_TipoSorteo.SelectedValue = "05" Then
                ' The payment-form text saved in ListaFormasDePago must be non-empty for type 05.
                If Len(Txt_FormasPagoGrpBx_SorteoTipo05.Text) = 0 Then
                    MensajeLocal("Debe seleccionar una forma de pago", Globales.TipoMensaje.Advertencia)
                    Txt_FormasPagoGrpBx_SorteoTipo05.Focus()
                    Txt_FormasPagoGrpBx_SorteoTipo05.SelectAll()
                    Exit Sub
                End If

                'Case 06 Por Monto y Articulos Participantes

            ElseIf Cbo_TipoSorteo.SelectedValue = "06" Then
                ' Type 06 needs both a non-zero total and at least one article row, checked in
                ' that order.
                If Len(Txt_TotalUsdSorteoTipo06.Text) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_TotalUsdSorteoTipo06.Focus()
                    Txt_TotalUsdSorteoTipo06.SelectAll()
                    Exit Sub
                End If

                If CDec(Txt_TotalUsdSorteoTipo06.Text) = 0 Then
                    MensajeLocal("El monto debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Txt_TotalUsdSorteoTipo06.Focus()
                    Txt_TotalUsdSorteoTipo06.SelectAll()
                    Exit Sub
                End If

                If Grd_ArticulosSorteoTipo06.RowCount = 0 Then
                    MensajeLocal("Debe seleccionar uno o mas articulos", Globales.TipoMensaje.Advertencia)
                    Txt_CodArticuloSorteoTipo06.Focus()
                    Txt_CodArticuloSorteoTipo06.SelectAll()
                    Exit Sub
                End If
                mtMontoMinCompra = CDec(Txt_TotalUsdSorteoTipo06.Text)

                'Case 07 Por Monto y Articulos
                'que debe incluir un un monto M y un conjunto de articulos N 
            ElseIf Cbo_TipoSorteo.SelectedValue = "07" Then
                ' Type 07 trims before testing, so a field holding only spaces gets the "enter an
                ' amount" message instead of a conversion error.
                If Len(Txt_TotalUsdSorteoTipo07.Text.Trim) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_TotalUsdSorteoTipo07.Focus()
                    Txt_TotalUsdSorteoTipo07.SelectAll()
                    Exit Sub
                End If

                If CDec(Txt_TotalUsdSorteoTipo07.Text.Trim) = 0 Then
                    MensajeLocal("El monto debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Txt_TotalUsdSorteoTipo07.Focus()
                    Txt_TotalUsdSorteoTipo07.SelectAll()
                    Exit Sub
                End If

                If Len(Txt_CantidadMinArtSorteoTipo07.Text.Trim) = 0 Then
                    MensajeLocal("Debe ingresar una cantidad", Globales.TipoMensaje.Advertencia)
                    Txt_CantidadMinArtSorteoTipo07.Focus()
                    Txt_CantidadMinArtSorteoTipo07.SelectAll()
                    Exit Sub
                End If

                If CDec(Txt_CantidadMinArtSorteoTipo07.Text.Trim) = 0 Then
                    MensajeLocal("La cantidad debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Txt_CantidadMinArtSorteoTipo07.Focus()
                    Txt_CantidadMinArtSorteoTipo07.SelectAll()
                    Exit Sub
                End If

                If Grd_ArticulosSorteoTipo07.RowCount = 0 Then
                    MensajeLocal("Debe seleccionar uno o mas articulos", Globales.TipoMensaje.Advertencia)
                    Txt_CodArticuloSorteoTipo07.Focus()
                    Txt_CodArticuloSorteoTipo07.SelectAll()
                    Exit Sub
                End If
                ' For example, a total of "150.00" and a quantity of "3.00" give 150 and 3, stored
                ' in MontoMinimoCompra and CantArtMinimoCompra.
                mtMontoMinCompra = CDec(Txt_TotalUsdSorteoTipo07.Text)
                mtCantidadMinimaArt = CDec(Txt_CantidadMinArtSorteoTipo07.Text)
            Else
                ' Reached for any selected value other than "01" to "07", including no selection.
                MensajeLocal("Tipo de sorteo no encontrado", Globales.TipoMensaje.Advertencia)
                Cbo_TipoSorteo.Focus()
                Exit Sub
            End If

            'Tipo de Cumpleaños

            Dim TYPE_CumpleañosPeriodo As String = "D" 'Valor por Defecto

            ' "S" Semanal, Cumpleaños del Cliente el Dia de Vigencia del Sorteo, Cumpleaños del Cliente el Dia de Vigencia del Sorteo hasta el dia que vence el cupón
            ' "M" Mensual, Cumpleaños del cliente el dia del Sorteo y el resto de días del Mes en que ese cumple
            ' "I" Por Intervalo, ValidezIntervalo, se valida el intervalo dado por fecha y los cumpleaños dentro de este intervalo.

            'RB_SoloDiaCumple, RB_SemanaCumple, RB_MesCumple, RB_IntervaloDiasCumple
            If RB_SoloDiaCumple.Checked Then
                TYPE_CumpleañosPeriodo = "D"
            ElseIf RB_SemanaCumple.Checked Then
                TYPE_CumpleañosPeriodo = "S"
            ElseIf RB_MesCumple.Checked Then
                TYPE_CumpleañosPeriodo = "M"
            ElseIf RB_IntervaloDiasCumple.Checked Then
                TYPE_CumpleañosPeriodo = "I"
            End If

            ''Agrego Hora a las Fechas
            Dim HoraInicio As DateTime = Dt_HoraInicio.Value
            Dim FechaDesde As DateTime = Dt_FechaDesde.Value
            ' Only the time-of-day part of the hour picker is added to the date picker's value.
            ' For example, a date at midnight plus an 08:30 hour gives 08:30 on that date.
            Dim FechaHoraDesde As DateTime = FechaDesde.Add(HoraInicio.TimeOfDay)

            Dim HoraFin As DateTime = Dt_HoraFin.Value
            Dim FechaHasta As DateTime = Dt_FechaHasta.Value
            Dim FechaHoraHasta As DateTime = FechaHasta.Add(HoraFin.TimeOfDay)

            ' Dates are compared first; times matter only when both fall on the same day. For
            ' example, on the same day a 18:00 start with a 09:00 end is refused, while a 09:00
            ' end on the next day is accepted.
            If FechaHoraHasta.Date < FechaHoraDesde.Date Then
                MensajeLocal("la fecha de inicio no puede ser mayor a la fecha de fin", Globales.TipoMensaje.Advertencia)
                Exit Sub
            ElseIf FechaHoraHasta.Date = FechaHoraDesde.Date Then
                If FechaHoraHasta.TimeOfDay < FechaHoraDesde.TimeOfDay Then
                    MensajeLocal("la hora de inicio no puede ser mayor a la hora de fin", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If

            ' DatosSorteo must already carry its table structure. If row 0 exists it is edited in
            ' place, as for an existing draw; otherwise a new row is built from the table schema.
            ' Only row 0 is ever written.
            If DatosSorteo.Tables.Count > 0 Then
                If DatosSorteo.Tables(0).Rows.Count > 0 Then
                    DatosSorteo.Tables(0).Rows(0).Item("Codigo") = Txt_Codigo.Text
                    DatosSorteo.Tables(0).Rows(0).Item("Descripcion") = Txt_Descripcion.Text
                    DatosSorteo.Tables(0).Rows(0).Item("Mensaje") = Txt_MensajeSorteo.Text
                    DatosSorteo.Tables(0).Rows(0).Item("Bloqueado") = Chk_estatus.Checked

                    ' The start and end dates go in as the pickers' displayed text and are
                    ' converted by the column type. HoraInicio and HoraFin receive the full
                    ' combined date and time.
                    DatosSorteo.Tables(0).Rows(0).Item("FechaInicio") = Dt_FechaDesde.Text
                    DatosSorteo.Tables(0).Rows(0).Item("FechaFin") = Dt_FechaHasta.Text
                    DatosSorteo.Tables(0).Rows(0).Item("HoraInicio") = FechaHoraDesde
                    DatosSorteo.Tables(0).Rows(0).Item("HoraFin") = FechaHoraHasta

                    DatosSorteo.Tables(0).Rows(0).Item("Lunes") = Chk_lunes.Checked
                    DatosSorteo.Tables(0).Rows(0).Item("Martes") = Chk_martes.Checked
                    DatosSorteo.Tables(0).Rows(0).Item("Miercoles") = Chk_miercoles.Checked
                    DatosSorteo.Tables(0).Rows(0).Item("Jueves") = Chk_jueves.Checked
                    DatosSorteo.Tables(0).Rows(0).Item("Viernes") = Chk_viernes.Checked
                    DatosSorteo.Tables(0).Rows(0).Item("Sabado") = Chk_sabado.Checked
                    DatosSorteo.Tables(0).Rows(0).Item("Domingo") = Chk_domingo.Checked

                    DatosSorteo.Tables(0).Rows(0).Item("Tipo") = Cbo_TipoSorteo.SelectedValue
                    DatosSorteo.Tables(0).Rows(0).Item("MontoMinimoCompra") = mtMontoMinCompra
                    ' Written for every type, so for types other than 03 this holds the zero text
                    ' left by AsignaGruBxVisibleSorteo.
                    DatosSorteo.Tables(0).Rows(0).Item("PorCadaMontoCompra") = Txt_PorCadaUsdSorteoTipo03.Text

                    DatosSorteo.Tables(0).Rows(0).Item("NroDeGanadores") = Txt_NumeroDeGanadores.Text
                    ' Both dates are set to today, with no time, on every save, including saves
                    ' that edit the existing row.
                    DatosSorteo.Tables(0).Rows(0).Item("FechaCreacion") = Date.Today
                    DatosSorteo.Tables(0).Rows(0).Item("FechaModificacion") = Date.Today
                    DatosSorteo.Tables(0).Rows(0).Item("Usuario") = Usuario

                    DatosSorteo.Tables(0).Rows(0).Item("SoloClientesFidelizados") = Chk_Fidelizacion.Checked
                    DatosSorteo.Tables(0).Rows(0).Item("SoloFidelizacionListadas") = Rb_FidelizacionesSeleccionadas.Checked
                    DatosSorteo.Tables(0).Rows(0).Item("ListaCodFidelizacion") = Txt_Fidelizaciones.Text
                    DatosSorteo.Tables(0).Rows(0).Item("ListaTipoCliente") = Txt_TipoCliente.Text
                    DatosSorteo.Tables(0).Rows(0).Item("ListaFormasDePago") = Txt_FormasPagoGrpBx_SorteoTipo05.Text
                    DatosSorteo.Tables(0).Rows(0).Item("PorCumpleano") = Chk_Cumpleanos.Checked
                    DatosSorteo.Tables(0).Rows(0).Item("PeriodoValidesCumpleano") = TYPE_CumpleañosPeriodo
                    ' The days-before and days-after texts are stored as typed; this method does
                    ' not check them.
                    DatosSorteo.Tables(0).Rows(0).Item("IntervaloDiasAntesCumpleano") = Txt_DiasAntesCumple.Text
                    DatosSorteo.Tables(0).Rows(0).Item("IntervaloDiasDespuesCumpleano") = Txt_DiasDespuesCumple.Text
                    DatosSorteo.Tables(0).Rows(0).Item("CantArtMinimoCompra") = mtCantidadMinimaArt

                Else
                    ' NewRow only shapes the row from the table's columns. It becomes part of the
                    ' table only through Rows.Add below.
                    Dim nwrowSorteo As DataRow
                    nwrowSorteo = DatosSorteo.Tables(0).NewRow
                    nwrowSorteo.Item("Codigo") = Txt_Codigo.Text
                    nwrowSorteo.Item("Descripcion") = Txt_Descripcion.Text
                    nwrowSorteo.Item("Mensaje") = Txt_MensajeSorteo.Text
                    nwrowSorteo.Item("Bloqueado") = Chk_estatus.Checked

                    nwrowSorteo.Item("FechaInicio") = Dt_FechaDesde.Text
                    nwrowSorteo.Item("FechaFin") = Dt_FechaHasta.Text
                    nwrowSorteo.Item("HoraInicio") = FechaHoraDesde
                    nwrowSorteo.Item("HoraFin") = FechaHoraHasta

                    nwrowSorteo.Item("Lunes") = Chk_lunes.Checked
                    nwrowSorteo.Item("Martes") = Chk_martes.Checked
                    nwrowSorteo.Item("Miercoles") = Chk_miercoles.Checked
                    nwrowSorteo.Item("Jueves") = Chk_jueves.Checked
                    nwrowSorteo.Item("Viernes") = Chk_viernes.Checked
                    nwrowSorteo.Item("Sabado") = Chk_sabado.Checked
                    nwrowSorteo.Item("Domingo") = Chk_domingo.Checked

                    nwrowSorteo.Item("Tipo") = Cbo_TipoSorteo.SelectedValue
                    nwrowSorteo.Item("MontoMinimoCompra") = mtMontoMinCompra

                    nwrowSorteo.Item("PorCadaMontoCompra") = Txt_PorCadaUsdSorteoTipo03.Text
                    nwrowSorteo.Item("NroDeGanadores") = Txt_NumeroDeGanadores.Text
                    nwrowSorteo.Item("FechaCreacion") = Date.Today
                    nwrowSorteo.Item("FechaModificacion") = Date.Today
                    nwrowSorteo.Item("Usuario") = Usuario

                    nwrowSorteo.Item("SoloClientesFidelizados") = Chk_Fidelizacion.Checked
                    nwrowSorteo.Item("SoloFidelizacionListadas") = Rb_FidelizacionesSeleccionadas.Checked
                    nwrowSorteo.Item("ListaCodFidelizacion") = Txt_Fidelizaciones.Text
                    nwrowSorteo.Item("ListaTipoCliente") = Txt_TipoCliente.Text
                    nwrowSorteo.Item("ListaFormasDePago") = Txt_FormasPagoGrpBx_SorteoTipo05.Text
                    nwrowSorteo.Item("PorCumpleano") = Chk_Cumpleanos.Checked
                    nwrowSorteo.Item("PeriodoValidesCumpleano") = TYPE_CumpleañosPeriodo
                    nwrowSorteo.Item("IntervaloDiasAntesCumpleano") = Txt_DiasAntesCumple.Text
                    nwrowSorteo.Item("IntervaloDiasDespuesCumpleano") = Txt_DiasDespuesCumple.Text
                    nwrowSorteo.Item("CantArtMinimoCompra") = mtCantidadMinimaArt

                    ' After this the table holds one row, so a later save on the same dataset
                    ' takes the edit branch above.
                    DatosSorteo.Tables(0).Rows.Add(nwrowSorteo)
                End If
            Else
                MensajeLocal("Error: No se ha cargado Estructura", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' The web service's result "0" is treated as success. Any other value keeps the form
            ' filled so the user can retry, though row 0 of DatosSorteo already holds the new
            ' values.
            If Ws.CreateUpdateSorteo(DatosSorteo) = "0" Then
                ' The audit entry is written only after the service reports success, tagged with
                ' the form caption and the draw code.
                CreateAuditoria(Usuario, Me.Text, "Guardo/Actualizó Sorteo: " & Txt_Codigo.Text, Date.Now, "Agregar/Actualizar", Usuario)
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                LimpiarControles()
                ' The same clear-then-Correlativos sequence used by Cancel, so both paths leave
                ' the form in the same state.
                Correlativos()
            Else
                MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
            End If

        Catch ex As Exception
            ' The exception detail is discarded. Conversion errors from CDec and failures of the
            ' web service call both show this same message.
            MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)

        End Try
    End Sub

    ''' <summary>
    ''' Resets the form without saving, in the same order as after a successful save.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
        Correlativos()
    End Sub

    ''' <summary>
    ''' Opens the search form non-modally with Show, so this handler returns at once. Caso tells the
    ''' search form which lookup to run.
    ''' </summary>
    Private Sub Btn_BuscarSorteo_Click(sender As Object, e As EventArgs) Handles Btn_BuscarSorteo.Click
        Dim f As New Frm_Busqueda
        With f
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCARSORTEO"
            .Text = "Buscar Sorteo"
            .Lbl_Buscar.Text = "Id. Sorteo/Nombre"
            .Show()
            ' Focus is set after Show because the filter box can take focus only once its form is
            ' visible.
            .Txt_Filtro.Focus()
        End With
    End Sub

End Class
