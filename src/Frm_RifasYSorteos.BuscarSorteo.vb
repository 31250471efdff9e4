' Fills the raffle-and-draw editing form from a single record fetched by code through the
' `Globales.Ws` service. The first table of the result drives the header fields, the weekday
' checkboxes, the birthday and loyalty filters, and the type-specific panels. The second table
' feeds three article grids and the third feeds the ticket grid. Those grids are bound to
' `DatosSorteo`, a copy of the fetched `DatosBusqueda`, so the form-level fields share the same
' data afterward. The type code, "01" to "07", decides which panel is shown and which amount
' fields keep database values rather than being reset to zero.
Imports System.Data.SqlClient
Imports NORVALOR_ComponentesVisuales
Imports NORVALORCorreos
Imports TellaRel
Imports System.Drawing.Imaging
Imports ClosedXML
Imports InterconectadosLib

Imports Impresoras.Tickets
Imports System.Media
Imports System.Deployment.Application
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports System.IO.Ports


Partial Public Class Frm_RifasYSorteos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads the draw with this code into every control. When the first result table has no rows,
    ''' the method changes nothing, including the duplicate button.
    ''' </summary>
    Sub BuscarSorteo(Codigo As String)

        ' The result is kept in the form field `DatosBusqueda`. Only row 0 of table 0 is ever
        ' read, so any further rows for the same code are ignored.
        DatosBusqueda = Globales.Ws.GetSorteoSelectByCodigo(Codigo)
        ' An empty table 0 skips the whole body. The form keeps whatever the previous search
        ' loaded.
        If DatosBusqueda.Tables(0).Rows.Count > 0 Then

            ' Each column below follows the same pattern: a DBNull value becomes a neutral
            ' default, and any other value is assigned directly, relying on VB's implicit
            ' conversion to the control's property type.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Codigo")) Then
                Txt_Codigo.Text = ""
            Else
                Txt_Codigo.Text = DatosBusqueda.Tables(0).Rows(0)("Codigo")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Descripcion")) Then
                Txt_Descripcion.Text = ""
            Else
                Txt_Descripcion.Text = DatosBusqueda.Tables(0).Rows(0)("Descripcion")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Mensaje")) Then
                Txt_MensajeSorteo.Text = ""
            Else
                Txt_MensajeSorteo.Text = DatosBusqueda.Tables(0).Rows(0)("Mensaje")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Bloqueado")) Then
                Chk_estatus.Checked = False
            Else
                Chk_estatus.Checked = DatosBusqueda.Tables(0).Rows(0)("Bloqueado")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("NroDeGanadores")) Then
                ' With no stored winner count the field shows one winner, since `FormatNumber(1,
                ' 0)` yields "1".
                Txt_NumeroDeGanadores.Text = FormatNumber(1, 0)
            Else
                Txt_NumeroDeGanadores.Text = DatosBusqueda.Tables(0).Rows(0)("NroDeGanadores")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("FechaInicio")) Then
                Dt_FechaDesde.Text = ""
            Else
                Dt_FechaDesde.Value = DatosBusqueda.Tables(0).Rows(0)("FechaInicio")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("FechaFin")) Then
                Dt_FechaHasta.Text = ""
            Else
                Dt_FechaHasta.Value = DatosBusqueda.Tables(0).Rows(0)("FechaFin")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("HoraInicio")) Then
                ' Missing times fall back to the current moment, because a `DateTimePicker` value
                ' cannot be empty.
                Dt_HoraInicio.Value = Date.Now
            Else
                Dt_HoraInicio.Value = DatosBusqueda.Tables(0).Rows(0)("HoraInicio")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("HoraFin")) Then
                Dt_HoraFin.Value = Date.Now
            Else
                Dt_HoraFin.Value = DatosBusqueda.Tables(0).Rows(0)("HoraFin")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Lunes")) Then
                Chk_lunes.Checked = False
            Else
                Chk_lunes.Checked = DatosBusqueda.Tables(0).Rows(0)("Lunes")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Martes")) Then
                Chk_martes.Checked = False
            Else
                Chk_martes.Checked = DatosBusqueda.Tables(0).Rows(0)("Martes")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Miercoles")) Then
                Chk_miercoles.Checked = False
            Else
                Chk_miercoles.Checked = DatosBusqueda.Tables(0).Rows(0)("Miercoles")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Jueves")) Then
                Chk_jueves.Checked = False
            Else
                Chk_jueves.Checked = DatosBusqueda.Tables(0).Rows(0)("Jueves")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Viernes")) Then
                Chk_viernes.Checked = False
            Else
                Chk_viernes.Checked = DatosBusqueda.Tables(0).Rows(0)("Viernes")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Sabado")) Then
                Chk_sabado.Checked = False
            Else
                Chk_sabado.Checked = DatosBusqueda.Tables(0).Rows(0)("Sabado")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Domingo")) Then
                Chk_domingo.Checked = False
            Else
                Chk_domingo.Checked = DatosBusqueda.Tables(0).Rows(0)("Domingo")
            End If

            ' A missing type hides no typed panel. It brings the default panel forward and clears
            ' the combo selection with index -1.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Tipo")) Then
                Grp_Bx_Default.Visible = True
                Grp_Bx_Default.BringToFront()
                Cbo_TipoSorteo.SelectedIndex = -1
            Else
                ' The combo is positioned by value. The check below then uses the upper-cased code
                ' against the `TipoSorteo` collection to decide whether the default panel must
                ' cover the typed panels.
                Cbo_TipoSorteo.SelectedValue = DatosBusqueda.Tables(0).Rows(0)("Tipo")
                If TipoSorteo.Contains(UCase(DatosBusqueda.Tables(0).Rows(0)("Tipo"))) = False Then
                    Grp_Bx_Default.Visible = True
                    Grp_Bx_Default.BringToFront()
                Else
                    Grp_Bx_Default.Visible = False
                End If

            End If

            ' `DataSet.Copy` duplicates structure and rows, so grid edits made through
            ' `DatosSorteo` do not alter `DatosBusqueda`. The later null checks still read
            ' `DatosBusqueda`, which holds the same values at this point.
            DatosSorteo = DatosBusqueda.Copy

            ' When the type is null, no grid is rebound and the grids keep their earlier data
            ' source. The type-01 amount is then set to the integer 0, which shows as "0" rather
            ' than the "0.00" used elsewhere.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Tipo")) Then
                Txt_TotalUsdSorteoTipo01.Text = 0

            Else

                ' All three article grids bind to the same `DataTable` (table 1), so a row change
                ' made in one is visible in the others. Each formatting routine runs right after
                ' its own binding so it applies to the new columns.
                Globales.FormatearGrid(Grd_ArticulosSorteoTipo02)
                Grd_ArticulosSorteoTipo02.DataSource = DatosSorteo.Tables(1)
                DarFormatoArticulos()

                Globales.FormatearGrid(Grd_ArticulosSorteoTipo06)
                Grd_ArticulosSorteoTipo06.DataSource = DatosSorteo.Tables(1)
                DarFormatoArticulosSorteoTipo06()

                Globales.FormatearGrid(Grd_ArticulosSorteoTipo07)
                Grd_ArticulosSorteoTipo07.DataSource = DatosSorteo.Tables(1)
                DarFormatoArticulosSorteoTipo07()

                ' The ticket grid takes table 2, the third table of the service result. A result
                ' with fewer tables would fail here.
                Globales.FormatearGrid(Grd_TicketsSorteoTipo04)
                Grd_TicketsSorteoTipo04.DataSource = DatosSorteo.Tables(2)
                DarFormatoApartirDeObtenTickets()

                ' The type-06 amount is reset once for every type, ahead of the branches. Only the
                ' "06" branch overwrites it with the stored minimum.
                Txt_TotalUsdSorteoTipo06.Text = FormatNumber(0, 2)
                ' Each branch zeroes the amount fields that belong to other types, so values from
                ' a previously loaded draw of a different type do not linger. It then shows only
                ' its own panel and brings it to the front.
                If DatosBusqueda.Tables(0).Rows(0)("Tipo") = "01" Then

                    Txt_PorCadaUsdSorteoTipo03.Text = FormatNumber(0, 2)
                    Txt_TotalUsdSorteoTipo07.Text = FormatNumber(0, 2)
                    Txt_CantidadMinArtSorteoTipo07.Text = FormatNumber(0, 2)

                    ' `MontoMinimoCompra` is shared by types 01, 06 and 07, and each places it in
                    ' its own textbox. For example, a stored 25 becomes "25.00" under the
                    ' machine's regional number format.
                    If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("MontoMinimoCompra")) Then
                        Txt_TotalUsdSorteoTipo01.Text = FormatNumber(0, 2)
                    Else
                        Txt_TotalUsdSorteoTipo01.Text = FormatNumber(DatosBusqueda.Tables(0).Rows(0)("MontoMinimoCompra"), 2)
                    End If

                    GrpBx_SorteoTipo01.Visible = True
                    GrpBx_SorteoTipo02.Visible = False
                    GrpBx_SorteoTipo03.Visible = False
                    GrpBx_SorteoTipo04.Visible = False
                    GrpBx_SorteoTipo05.Visible = False
                    GrpBx_SorteoTipo06.Visible = False
                    GrpBx_SorteoTipo07.Visible = False


                    Call GrpBx_SorteoTipo01.BringToFront()

                ElseIf DatosBusqueda.Tables(0).Rows(0)("Tipo") = "02" Then

                    Txt_TotalUsdSorteoTipo01.Text = FormatNumber(0, 2)
                    Txt_PorCadaUsdSorteoTipo03.Text = FormatNumber(0, 2)
                    Txt_TotalUsdSorteoTipo07.Text = FormatNumber(0, 2)
                    Txt_CantidadMinArtSorteoTipo07.Text = FormatNumber(0, 2)

                    GrpBx_SorteoTipo01.Visible = False
                    GrpBx_SorteoTipo02.Visible = True
                    GrpBx_SorteoTipo03.Visible = False
                    GrpBx_SorteoTipo04.Visible = False
                    GrpBx_SorteoTipo05.Visible = False
                    GrpBx_SorteoTipo06.Visible = False
                    GrpBx_SorteoTipo07.Visible = False

                    Call GrpBx_SorteoTipo02.BringToFront()

                ElseIf DatosBusqueda.Tables(0).Rows(0)("Tipo") = "03" Then

                    Txt_TotalUsdSorteoTipo01.Text = FormatNumber(0, 2)
                    Txt_TotalUsdSorteoTipo07.Text = FormatNumber(0, 2)
                    Txt_CantidadMinArtSorteoTipo07.Text = FormatNumber(0, 2)

                    ' Type 03 reads `PorCadaMontoCompra` instead of the minimum amount. It formats
                    ' the value the same way, with two decimals, and falls back to "0.00" when the
                    ' value is null.
                    If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("PorCadaMontoCompra")) Then
                        Txt_PorCadaUsdSorteoTipo03.Text = FormatNumber(0, 2)
                    Else
                        Txt_PorCadaUsdSorteoTipo03.Text = FormatNumber(DatosBusqueda.Tables(0).Rows(0)("PorCadaMontoCompra"), 2)
                    End If

                    GrpBx_SorteoTipo01.Visible = False
                    GrpBx_SorteoTipo02.Visible = False
                    GrpBx_SorteoTipo03.Visible = True
                    GrpBx_SorteoTipo04.Visible = False
                    GrpBx_SorteoTipo05.Visible = False
                    GrpBx_SorteoTipo06.Visible = False
                    GrpBx_SorteoTipo07.Visible = False

                    Call GrpBx_SorteoTipo03.BringToFront()

                ElseIf DatosBusqueda.Tables(0).Rows(0)("Tipo") = "04" Then

                    Txt_TotalUsdSorteoTipo01.Text = FormatNumber(0, 2)
                    Txt_PorCadaUsdSorteoTipo03.Text = FormatNumber(0, 2)
                    Txt_TotalUsdSorteoTipo07.Text = FormatNumber(0, 2)
                    Txt_CantidadMinArtSorteoTipo07.Text = FormatNumber(0, 2)

                    GrpBx_SorteoTipo01.Visible = False
                    GrpBx_SorteoTipo02.Visible = False
                    GrpBx_SorteoTipo03.Visible = False
                    GrpBx_SorteoTipo04.Visible = True
                    GrpBx_SorteoTipo05.Visible = False
                    GrpBx_SorteoTipo06.Visible = False
                    GrpBx_SorteoTipo07.Visible = False

                    Call GrpBx_SorteoTipo04.BringToFront()

                ElseIf DatosBusqueda.Tables(0).Rows(0)("Tipo") = "05" Then

                    Txt_TotalUsdSorteoTipo01.Text = FormatNumber(0, 2)
                    Txt_PorCadaUsdSorteoTipo03.Text = FormatNumber(0, 2)
                    Txt_TotalUsdSorteoTipo07.Text = FormatNumber(0, 2)
                    Txt_CantidadMinArtSorteoTipo07.Text = FormatNumber(0, 2)

                    ' Type 05 carries no amounts. Its only specific value is the payment-method
                    ' list, copied as text, with an empty string when null.
                    If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("ListaFormasDePago")) Then
                        Txt_FormasPagoGrpBx_SorteoTipo05.Text = ""
                    Else
                        Txt_FormasPagoGrpBx_SorteoTipo05.Text = DatosBusqueda.Tables(0).Rows(0)("ListaFormasDePago")

                    End If

                    GrpBx_SorteoTipo01.Visible = False
                    GrpBx_SorteoTipo02.Visible = False
                    GrpBx_SorteoTipo03.Visible = False
                    GrpBx_SorteoTipo04.Visible = False
                    GrpBx_SorteoTipo05.Visible = True
                    GrpBx_SorteoTipo06.Visible = False
                    GrpBx_SorteoTipo07.Visible = False

                    Call GrpBx_SorteoTipo05.BringToFront()

                ElseIf DatosBusqueda.Tables(0).Rows(0)("Tipo") = "06" Then

                    Txt_TotalUsdSorteoTipo01.Text = FormatNumber(0, 2)
                    Txt_PorCadaUsdSorteoTipo03.Text = FormatNumber(0, 2)
                    Txt_TotalUsdSorteoTipo07.Text = FormatNumber(0, 2)
                    Txt_CantidadMinArtSorteoTipo07.Text = FormatNumber(0, 2)

                    If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("MontoMinimoCompra")) Then
                        Txt_TotalUsdSorteoTipo06.Text = FormatNumber(0, 2)
                    Else
                        Txt_TotalUsdSorteoTipo06.Text = FormatNumber(DatosBusqueda.Tables(0).Rows(0)("MontoMinimoCompra"), 2)
                    End If

                    GrpBx_SorteoTipo01.Visible = False
                    GrpBx_SorteoTipo02.Visible = False
                    GrpBx_SorteoTipo03.Visible = False
                    GrpBx_SorteoTipo04.Visible = False
                    GrpBx_SorteoTipo05.Visible = False
                    GrpBx_SorteoTipo06.Visible = True
                    GrpBx_SorteoTipo07.Visible = False

                    Call GrpBx_SorteoTipo06.BringToFront()

                ElseIf DatosBusqueda.Tables(0).Rows(0)("Tipo") = "07" Then

                    ' Type 07 is the only branch that keeps both its amount and its minimum
                    ' article count. The other six branches zero these two fields.
                    Txt_TotalUsdSorteoTipo01.Text = FormatNumber(0, 2)
                    Txt_PorCadaUsdSorteoTipo03.Text = FormatNumber(0, 2)

                    If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("MontoMinimoCompra")) Then
                        Txt_TotalUsdSorteoTipo07.Text = FormatNumber(0, 2)
                    Else
                        Txt_TotalUsdSorteoTipo07.Text = FormatNumber(DatosBusqueda.Tables(0).Rows(0)("MontoMinimoCompra"), 2)
                    End If

                    If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("CantArtMinimoCompra")) Then
                        Txt_CantidadMinArtSorteoTipo07.Text = FormatNumber(0, 2)
                    Else
                        ' The article count is also shown with two decimals, so a stored 3 appears
                        ' as "3.00".
                        Txt_CantidadMinArtSorteoTipo07.Text = FormatNumber(DatosBusqueda.Tables(0).Rows(0)("CantArtMinimoCompra"), 2)
                    End If

                    GrpBx_SorteoTipo01.Visible = False
                    GrpBx_SorteoTipo02.Visible = False
                    GrpBx_SorteoTipo03.Visible = False
                    GrpBx_SorteoTipo04.Visible = False
                    GrpBx_SorteoTipo05.Visible = False
                    GrpBx_SorteoTipo06.Visible = False
                    GrpBx_SorteoTipo07.Visible = True

                    Call GrpBx_SorteoTipo07.BringToFront()

                Else
                    ' A code outside "01" to "07" only brings the default panel forward. The typed
                    ' panels keep the visibility they had before.
                    Grp_Bx_Default.Visible = True
                    Call Grp_Bx_Default.BringToFront()

                End If

            End If

            ' The loyalty and customer-type filters are read for every draw, independent of the
            ' type branch above.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("SoloClientesFidelizados")) Then
                Chk_Fidelizacion.Checked = False
            Else
                Chk_Fidelizacion.Checked = DatosBusqueda.Tables(0).Rows(0)("SoloClientesFidelizados")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("SoloFidelizacionListadas")) Then
                Rb_FidelizacionesSeleccionadas.Checked = False
            Else
                Rb_FidelizacionesSeleccionadas.Checked = DatosBusqueda.Tables(0).Rows(0)("SoloFidelizacionListadas")
            End If


            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("ListaCodFidelizacion")) Then
                Txt_Fidelizaciones.Text = ""
            Else
                Txt_Fidelizaciones.Text = DatosBusqueda.Tables(0).Rows(0)("ListaCodFidelizacion")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("ListaTipoCliente")) Then
                Txt_TipoCliente.Text = ""
            Else
                Txt_TipoCliente.Text = DatosBusqueda.Tables(0).Rows(0)("ListaTipoCliente")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("PorCumpleano")) Then
                Chk_Cumpleanos.Checked = False
            Else
                Chk_Cumpleanos.Checked = DatosBusqueda.Tables(0).Rows(0)("PorCumpleano")
            End If

            ' The birthday period is stored as one letter. Null, and any letter other than D, S, M
            ' or I, select the "day of birthday only" option.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("PeriodoValidesCumpleano")) Then
                RB_SoloDiaCumple.Checked = True
            Else
                ' `UCase` makes the letter case-insensitive, so a stored "s" still selects the
                ' week option.
                Select Case UCase(DatosSorteo.Tables(0).Rows(0)("PeriodoValidesCumpleano"))
                    Case "D"
                        RB_SoloDiaCumple.Checked = True

                    Case "S"
                        RB_SemanaCumple.Checked = True
                    Case "M"
                        RB_MesCumple.Checked = True
                    Case "I"
                        RB_IntervaloDiasCumple.Checked = True
                    Case Else
                        RB_SoloDiaCumple.Checked = True

                End Select
            End If

            ' The day offsets around the birthday default to "1" when null. Otherwise they are
            ' shown with no decimals, so a stored 3 becomes "3".
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("IntervaloDiasAntesCumpleano")) Then
                Txt_DiasAntesCumple.Text = "1"
            Else
                Txt_DiasAntesCumple.Text = FormatNumber(DatosBusqueda.Tables(0).Rows(0)("IntervaloDiasAntesCumpleano"), 0)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("IntervaloDiasDespuesCumpleano")) Then
                Txt_DiasDespuesCumple.Text = "1"
            Else
                Txt_DiasDespuesCumple.Text = FormatNumber(DatosBusqueda.Tables(0).Rows(0)("IntervaloDiasDespuesCumpleano"), 0)
            End If

            ' The "all days" box is checked only when all seven weekday boxes came back true. It
            ' is never unchecked here, so it keeps its earlier state otherwise.
            If Chk_lunes.Checked = True And
              Chk_martes.Checked = True And
              Chk_miercoles.Checked = True And
              Chk_jueves.Checked = True And
              Chk_viernes.Checked = True And
              Chk_sabado.Checked = True And
              Chk_domingo.Checked = True Then
                Chk_diasTodos.Checked = True
            End If

            ' Runs after every control has been filled from the record, including the panel
            ' choices made above.
            AsignaGruBxVisibleSorteo()

            ' Duplicating becomes available only after a draw has actually been loaded, since an
            ' empty result never reaches this line.
            Btn_duplicar.Enabled = True

        End If
    End Sub

End Class
