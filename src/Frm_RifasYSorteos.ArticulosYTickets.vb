' Handles the event logic of the draw (sorteo) editor: duplicating a loaded draw, keyboard
' shortcuts, keeping the weekday, loyalty and birthday filter controls consistent, and editing two
' in-memory grids. For type 02 draws, pressing Enter on an article code resolves it through the Ws
' price lookup. The add button then validates the article, rejects duplicates and appends it to
' the DataTable bound to Grd_ArticulosSorteoTipo02. For type 04 draws, an amount/ticket tier is
' appended to the DataTable behind Grd_TicketsSorteoTipo04 only if both values exceed those of the
' last row. Both grids number their rows in NroLinea, which deletion uses as a row position before
' renumbering from 1. Searches go to Frm_Busqueda, which is told what to list through its Caso
' string.
Imports BELRINIA.Mensajeria
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D

Imports Newtonsoft.Json

Imports DevComponents

Partial Public Class Frm_RifasYSorteos
    Inherits System.Windows.Forms.Form

#Region "SORTEO"

    ''' <summary>
    ''' Asks for confirmation first; choosing No leaves the form untouched.
    ''' </summary>
    Private Sub Btn_duplicar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_duplicar.Click

        Dim msj As DialogResult = MessageBox.Show("¿Desea duplicar el sorteo seleccionado?", Globales.msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If msj = DialogResult.Yes Then

            ' Runs before the reassignment loop, so the detail rows receive whatever Txt_Codigo
            ' holds once Correlativos returns.
            Correlativos()

            Try
                Txt_Descripcion.Text = ""
                Txt_MensajeSorteo.Text = ""

                ' Column 0 of every row in tables 1 and 2 of DatosSorteo is overwritten with the
                ' current code, which ties the copied detail rows to the code in Txt_Codigo. Any
                ' exception raised here, including a missing table index, is caught and ignored.
                If DatosSorteo.Tables.Count > 0 Then
                    If DatosSorteo.Tables(1).Rows.Count > 0 Then
                        For Fila = 0 To DatosSorteo.Tables(1).Rows.Count - 1
                            DatosSorteo.Tables(1).Rows(Fila).Item(0) = Txt_Codigo.Text
                        Next
                    End If
                    If DatosSorteo.Tables(2).Rows.Count > 0 Then
                        For Fila = 0 To DatosSorteo.Tables(2).Rows.Count - 1
                            DatosSorteo.Tables(2).Rows(Fila).Item(0) = Txt_Codigo.Text
                        Next
                    End If
                End If

                DatosSorteo.GetChanges()
                ' Reached only if the loops finish without an exception, so a failed duplication
                ' leaves the button enabled for another try.
                Btn_duplicar.Enabled = False
            Catch ex As Exception

            End Try


        End If

    End Sub

    ''' <summary>
    ''' Opens a modal search whose list depends on the Caso string. This handler reads nothing back
    ''' after the dialog closes.
    ''' </summary>
    Private Sub Btn_BuscarTipoCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BuscarTipoCliente.Click
        Dim Busqueda As New Frm_Busqueda
        With Busqueda
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "TIPO_CLIENTE_SELECTOR_SORTEO"
            .Text = "Buscar Tipo Cliente"
            .Lbl_Buscar.Text = "Id. Tipo/Descripción"
            .Txt_Filtro.Focus()
            .ShowDialog()
        End With
    End Sub

    Private Sub Btn_EliminarTipoCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_EliminarTipoCliente.Click
        Txt_TipoCliente.Text = ""
    End Sub

    Private Sub Btn_BuscarFidelizaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BuscarFidelizaciones.Click
        Dim Busqueda As New Frm_Busqueda
        With Busqueda
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO"
            .Text = "Buscar Fidelizacion"
            .Lbl_Buscar.Text = "Id. Fidelizacion/Nombre"
            .Txt_Filtro.Focus()
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts on the navigator: F2 save, F3 search draw, F4 duplicate and F5 cancel,
    ''' each by clicking the matching button. Escape closes the form and then disposes it.
    ''' </summary>
    Private Sub BindingNavigator1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BindingNavigator1.KeyDown
        Dim tecla As System.Windows.Forms.KeyEventArgs = e
        Select Case tecla.KeyCode

            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_BuscarSorteo.PerformClick()
            Case Keys.F4
                Btn_duplicar.PerformClick()
            Case Keys.F5
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
                MyBase.Dispose()
        End Select
    End Sub

    Private Sub Txt_Decimales_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_TotalUsdSorteoTipo01.KeyDown, Txt_TotalUsdSorteoTipo06.KeyDown, Txt_TotalUsdSorteoTipo07.KeyDown, Txt_CantidadMinArtSorteoTipo07.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_Enteros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_NumeroDeGanadores.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    ''' <summary>
    ''' Enter jumps to the "days after" box, so both ends of the birthday interval can be typed
    ''' without the mouse.
    ''' </summary>
    Private Sub Txt_DiasAntesCumple_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_DiasAntesCumple.KeyDown
        SoloNumEntero(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            Txt_DiasDespuesCumple.Focus()
            Txt_DiasDespuesCumple.SelectAll()
        End If
    End Sub

    Private Sub Txt_DiasDespuesCumple_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_DiasDespuesCumple.KeyDown
        SoloNumEntero(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Decimal-entry fields send each keystroke to DecimalPointComa. Txt_CantidadSorteoTipo02 is
    ''' listed here, but its KeyDown goes to Txt_Cantidad_KeyDown instead of the shared decimal
    ''' handler.
    ''' </summary>
    Private Sub Txt_Decimales_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_TotalUsdSorteoTipo01.KeyPress, Txt_CantidadSorteoTipo02.KeyPress, Txt_TotalUsdSorteoTipo06.KeyPress, Txt_TotalUsdSorteoTipo07.KeyPress, Txt_CantidadMinArtSorteoTipo07.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Only checking propagates: unchecking "all days" leaves the individual days as they are.
    ''' </summary>
    Private Sub Chk_diasTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_diasTodos.CheckedChanged
        If Chk_diasTodos.Checked = True Then
            Chk_lunes.Checked = True
            Chk_martes.Checked = True
            Chk_miercoles.Checked = True
            Chk_jueves.Checked = True
            Chk_viernes.Checked = True
            Chk_sabado.Checked = True
            Chk_domingo.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by the seven weekday boxes and read through the late-bound sender. Unchecking any day
    ''' clears "all days", which does not re-check the days, because the handler above acts only on
    ''' True.
    ''' </summary>
    Private Sub Chk_lunes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_domingo.CheckedChanged, Chk_sabado.CheckedChanged, Chk_viernes.CheckedChanged, Chk_jueves.CheckedChanged, Chk_miercoles.CheckedChanged, Chk_martes.CheckedChanged, Chk_lunes.CheckedChanged
        If Not sender.Checked Then
            Chk_diasTodos.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking loyalty enables the two scope options, but the search button stays disabled until
    ''' "selected loyalties" is chosen. Unchecking resets the scope to "all" and discards any chosen
    ''' loyalties.
    ''' </summary>
    Private Sub Chk_Fidelizacion_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Chk_Fidelizacion.CheckedChanged
        If Chk_Fidelizacion.Checked = True Then
            Rb_TodasFidelizaciones.Enabled = True
            Rb_FidelizacionesSeleccionadas.Enabled = True
            Btn_BuscarFidelizaciones.Enabled = False
        Else
            Rb_TodasFidelizaciones.Checked = True
            Rb_TodasFidelizaciones.Enabled = False
            Rb_FidelizacionesSeleccionadas.Enabled = False
            Txt_Fidelizaciones.Text = ""
            Btn_BuscarFidelizaciones.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enables the search button only while specific loyalties are selected. Leaving this option
    ''' forces "all" and clears the list, so a stale selection is never kept.
    ''' </summary>
    Private Sub Rb_FidelizacionesSeleccionadas_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Rb_FidelizacionesSeleccionadas.CheckedChanged
        If Rb_FidelizacionesSeleccionadas.Checked = True Then
            Btn_BuscarFidelizaciones.Enabled = True
        Else
            Rb_TodasFidelizaciones.Checked = True
            Txt_Fidelizaciones.Text = ""
            Btn_BuscarFidelizaciones.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Unchecking birthday resets the mode to "birthday only" before disabling the options, so the
    ''' interval option can't stay selected while hidden.
    ''' </summary>
    Private Sub Chk_Cumpleanos_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Chk_Cumpleanos.CheckedChanged
        If Chk_Cumpleanos.Checked = True Then
            RB_SoloDiaCumple.Enabled = True
            RB_SemanaCumple.Enabled = True
            RB_MesCumple.Enabled = True
            RB_IntervaloDiasCumple.Enabled = True
        Else
            RB_SoloDiaCumple.Checked = True
            RB_SoloDiaCumple.Enabled = False
            RB_SemanaCumple.Enabled = False
            RB_MesCumple.Enabled = False
            RB_IntervaloDiasCumple.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The before/after day boxes are editable only in interval mode. Leaving interval mode resets
    ''' both to 1.
    ''' </summary>
    Private Sub RB_IntervaloDiasCumple_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RB_IntervaloDiasCumple.CheckedChanged
        If RB_IntervaloDiasCumple.Checked = True Then
            Txt_DiasAntesCumple.Enabled = True
            Txt_DiasDespuesCumple.Enabled = True
        Else
            Txt_DiasAntesCumple.Enabled = False
            Txt_DiasDespuesCumple.Enabled = False
            Txt_DiasAntesCumple.Text = "1"
            Txt_DiasDespuesCumple.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Covers changes of Enabled that leave Checked alone, such as the disabling done by
    ''' Chk_Cumpleanos. The boxes stay editable only while the option is both enabled and checked;
    ''' otherwise they revert to 1, matching the CheckedChanged rule.
    ''' </summary>
    Private Sub RB_IntervaloDiasCumple_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RB_IntervaloDiasCumple.EnabledChanged
        If RB_IntervaloDiasCumple.Enabled = True AndAlso RB_IntervaloDiasCumple.Checked = True Then
            Txt_DiasAntesCumple.Enabled = True
            Txt_DiasDespuesCumple.Enabled = True
        Else
            Txt_DiasAntesCumple.Enabled = False
            Txt_DiasDespuesCumple.Enabled = False
            Txt_DiasAntesCumple.Text = "1"
            Txt_DiasDespuesCumple.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a selection the user commits, not when code sets the
    ''' combo, so the visible group boxes change only on user choice.
    ''' </summary>
    Private Sub Cbo_TipoSorteo_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_TipoSorteo.SelectionChangeCommitted
        AsignaGruBxVisibleSorteo()
    End Sub

    ''' <summary>
    ''' Checks run in order: quantity (blank becomes 0, then it must be positive), the
    ''' optional/required choice, a resolved article, then uniqueness. The first failure shows a
    ''' warning, focuses the field and stops.
    ''' </summary>
    Private Sub Btn_AgregarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AgregarArticuloSorteoTipo02.Click
        If Len(Trim(Txt_CantidadSorteoTipo02.Text)) = 0 Then
            Txt_CantidadSorteoTipo02.Text = 0
        End If

        If CDec(Txt_CantidadSorteoTipo02.Text) <= 0 Then
            MensajeLocal("La cantidad debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Txt_CantidadSorteoTipo02.Focus()
            Txt_CantidadSorteoTipo02.SelectAll()
            Exit Sub
        End If

        If Len(Cbo_ArtOpcionalSorteoTipo02.Text) <= 0 Then
            MensajeLocal("Debe seleccionar una opcion", Globales.TipoMensaje.Advertencia)
            Cbo_ArtOpcionalSorteoTipo02.Focus()
            Exit Sub
        End If

        ' Requiring the description as well as the code means the code must have been resolved,
        ' for example by the Enter lookup in Txt_CodArticulo_KeyDown, before it can be added.
        If Len(Trim(Txt_CodArticuloSorteoTipo02.Text)) = 0 OrElse Len(Trim(Txt_DescripcionArticuloSorteoTipo02.Text)) = 0 Then
            MensajeLocal("Debe ingresar un articulo valido", Globales.TipoMensaje.Advertencia)
            Txt_CodArticuloSorteoTipo02.Focus()
            Exit Sub
        End If

        ' The grid's DataSource is used as the DataTable, so the check and the add below work on
        ' the bound rows themselves.
        Dim Dt As New DataTable
        Dt = Grd_ArticulosSorteoTipo02.DataSource
        If ExisteCodigoSorteoTipo02(Txt_CodArticuloSorteoTipo02.Text, Dt) Then
            MensajeLocal("El articulo ya se encuentra agregado.", Globales.TipoMensaje.Advertencia)
            Txt_CodArticuloSorteoTipo02.Text = ""
            Txt_DescripcionArticuloSorteoTipo02.Text = ""
            Txt_CantidadSorteoTipo02.Text = FormatNumber(0, 2)
            Txt_CodArticuloSorteoTipo02.Focus()
            Txt_CodArticuloSorteoTipo02.SelectAll()
            Exit Sub
        End If

        CargarDatosArticuloGridSorteoTipo02(Txt_CodArticuloSorteoTipo02.Text, Txt_DescripcionArticuloSorteoTipo02.Text,
                                       CDec(Txt_CantidadSorteoTipo02.Text), Cbo_ArtOpcionalSorteoTipo02.Text)
    End Sub

    ''' <summary>
    ''' Returns True when a row with the same CodArticulo already exists in Dt.
    ''' </summary>
    Function ExisteCodigoSorteoTipo02(ByVal Codigo As String, ByVal Dt As DataTable) As Boolean
        ExisteCodigoSorteoTipo02 = False
        Try
            ' Single quotes are doubled for the Select filter syntax, and a null code is treated
            ' as "". For example, O'B becomes the filter CodArticulo='O''B'.
            If Dt.Select(String.Format("CodArticulo='{0}'", If(Codigo, "").Replace("'", "''"))).Length > 0 Then
                ExisteCodigoSorteoTipo02 = True
            Else
                ExisteCodigoSorteoTipo02 = False
            End If
        Catch ex As Exception
            ' Any failure, such as a Nothing table, counts as "already exists", so the caller
            ' refuses the add instead of proceeding.
            ExisteCodigoSorteoTipo02 = True
        End Try
    End Function

    ''' <summary>
    ''' Appends one article row to the bound table, refreshes column formatting and clears the entry
    ''' fields for the next article. Codigo comes from Txt_Codigo, not from a parameter.
    ''' </summary>
    Sub CargarDatosArticuloGridSorteoTipo02(ByVal CodArticulo As String, ByVal Descripcion As String, ByVal Cantidad As Decimal, ByVal NoOpcional As String)
        Dim Dt As New DataTable
        Dt = Grd_ArticulosSorteoTipo02.DataSource
        Dim Dr As DataRow

        Dr = Dt.NewRow
        Dr.Item("Codigo") = Txt_Codigo.Text
        ' Line numbers are 1-based and contiguous: with 3 rows already present, the new row gets
        ' NroLinea 4. Deletion depends on this.
        Dr.Item("NroLinea") = Dt.Rows.Count + 1
        Dr.Item("CodArticulo") = CodArticulo
        Dr.Item("NomArticulo") = Descripcion
        Dr.Item("Cantidad") = Cantidad
        ' NoOpcional stores True only when the combo text equals "Si" ignoring case, while
        ' SrtNoOpcional keeps the displayed text.
        Dr.Item("NoOpcional") = (UCase(NoOpcional) = UCase("Si"))
        Dr.Item("SrtNoOpcional") = NoOpcional
        Dt.Rows.Add(Dr)
        Dt.AcceptChanges()

        DarFormatoArticulos()

        Txt_CodArticuloSorteoTipo02.Text = ""
        Txt_DescripcionArticuloSorteoTipo02.Text = ""
        Txt_CantidadSorteoTipo02.Text = FormatNumber(0, 2)
        Txt_CodArticuloSorteoTipo02.Focus()
        Txt_CodArticuloSorteoTipo02.SelectAll()
    End Sub

    ''' <summary>
    ''' Deletes the grid's current row and renumbers the remaining rows. Errors, such as having no
    ''' current row, are ignored silently.
    ''' </summary>
    Private Sub Btn_EliminaSegunUndsPorcDesc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_EliminaArticuloSorteoTipo02.Click
        Dim Dt As New DataTable
        Dt = Grd_ArticulosSorteoTipo02.DataSource
        If Dt.Rows.Count > 0 Then
            Try
                If Grd_ArticulosSorteoTipo02.Rows.Count = 0 Then Exit Sub
                Dim Indice As Integer = Grd_ArticulosSorteoTipo02.CurrentRow.Cells("NroLinea").Value - 1
                Dt.Rows.RemoveAt(Indice)
                Dt.AcceptChanges()

                Dim Correl As Integer = 0
                For Each Dr As DataRow In Dt.Rows
                    Correl = Correl + 1
                    Dr.Item("NroLinea") = Correl
                Next

                Dt.AcceptChanges()

                Grd_ArticulosSorteoTipo02.Refresh()
            Catch
            End Try
        Else
            MensajeLocal("No exiten datos para eliminar.", Globales.TipoMensaje.Advertencia)
        End If

        DarFormatoArticulos()
    End Sub

    Private Sub Txt_Cantidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_CantidadSorteoTipo02.KeyDown
        SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Cbo_ArtOpcionalSorteoTipo02.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other searches, this one opens non-modally with Show, so this handler returns
    ''' while the search window is still open; focus is set after showing it.
    ''' </summary>
    Private Sub Btn_BuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BuscarArticuloSorteoTipo02.Click
        Dim Busqueda As New Frm_Busqueda
        With Busqueda
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR ARTICULO SORTEO TIPO 02"
            .Text = "Buscar Ariculo"
            .Lbl_Buscar.Text = "Codigo/Nombre"
            .Show()
            .Txt_Filtro.Focus()
        End With

    End Sub

    ''' <summary>
    ''' Acts only when the code box has text. Every key then gets Handled = True.
    ''' </summary>
    Private Sub Txt_CodArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_CodArticuloSorteoTipo02.KeyDown
        If Txt_CodArticuloSorteoTipo02.TextLength > 0 Then
            e.Handled = True
            ' The * key opens the article search and clears the box without waiting for the search
            ' window.
            If e.KeyCode = Keys.Multiply Then
                Btn_BuscarArticuloSorteoTipo02.PerformClick()
                Txt_CodArticuloSorteoTipo02.Text = ""
                Exit Sub
            End If
            If e.KeyCode = Keys.Enter Then
                e.Handled = True

                Dim ds As New DataSet
                ' Looks the article up by code against the price list configured in ConfigPOS.
                ' Only the first returned row is used, and its code replaces what was typed.
                ds = Ws.GetArticuloConsultaPrecioByListaPrecio(Txt_CodArticuloSorteoTipo02.Text, ConfigPOS.ListaPrecio.CodListaPrecioSap)

                If ds.Tables.Count > 0 Then
                    If ds.Tables(0).Rows.Count > 0 Then
                        Txt_CodArticuloSorteoTipo02.Text = ds.Tables(0).Rows(0).Item("CodArticulo")
                        Txt_DescripcionArticuloSorteoTipo02.Text = ds.Tables(0).Rows(0).Item("NomArticulo")

                        Txt_CantidadSorteoTipo02.Focus()
                        Txt_CantidadSorteoTipo02.SelectAll()
                    Else
                        MensajeLocal("Artículo no encontrado", Globales.TipoMensaje.Advertencia)
                    End If
                Else
                    MensajeLocal("Artículo no encontrado", Globales.TipoMensaje.Advertencia)
                End If
                ' When nothing is found, the typed code is cleared so an unresolved code can't be
                ' added.
                If ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then Txt_CodArticuloSorteoTipo02.Text = ""

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the bulk-load dialog modally for type "02" draws. This handler does nothing with the
    ''' form after it closes.
    ''' </summary>
    Private Sub Btn_CargaMasivaSorteoTipo02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CargaMasivaSorteoTipo02.Click

        Dim FrmObjeto As New Frm_CargaMasivaRifasYSorteo
        With FrmObjeto
            .StartPosition = FormStartPosition.CenterScreen
            .TipoSorteo = "02"
            .ShowDialog()
        End With

    End Sub

    'SORTEO TIPO 04
    Private Sub Btn_AgregarApertirDeObtenTickets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AgregarSorteoTipo04.Click
        ' Blank fields become 0 so the CDec conversions below don't run on empty text, and a zero
        ' amount or quantity is then rejected.
        If Len(Trim(Txt_APartirDeUsdSorteoTipo04.Text)) = 0 Then
            Txt_APartirDeUsdSorteoTipo04.Text = 0
        End If

        If Len(Trim(Txt_CantidadTicketsSorteoTipo04.Text)) = 0 Then
            Txt_CantidadTicketsSorteoTipo04.Text = 0
        End If

        If CDec(Txt_APartirDeUsdSorteoTipo04.Text) = 0 Then
            MensajeLocal("El monto debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Txt_APartirDeUsdSorteoTipo04.Focus()
            Txt_APartirDeUsdSorteoTipo04.SelectAll()
            Exit Sub
        End If

        If CDec(Txt_CantidadTicketsSorteoTipo04.Text) = 0 Then
            MensajeLocal("La cantidad debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Txt_CantidadTicketsSorteoTipo04.Focus()
            Txt_CantidadTicketsSorteoTipo04.SelectAll()
            Exit Sub
        End If

        ' Rejects negative amounts and amounts below 0.000001, which the equality check with zero
        ' above lets through.
        If Convert.ToDouble(CDec(Txt_APartirDeUsdSorteoTipo04.Text)) < 0.000001 Then
            MensajeLocal("Debe ingresar un monto válido", Globales.TipoMensaje.Advertencia)
            Txt_APartirDeUsdSorteoTipo04.Focus()
            Txt_APartirDeUsdSorteoTipo04.SelectAll()
            Exit Sub
        End If

        ' Tiers must rise strictly, measured against the last grid row. For example, if the last
        ' tier is 50.00 USD for 2 tickets, then 100 USD for 3 is accepted, while 50 USD or 2
        ' tickets is refused.
        If Grd_TicketsSorteoTipo04.RowCount > 0 Then
            If CDec(Txt_APartirDeUsdSorteoTipo04.Text) <= CDec(Grd_TicketsSorteoTipo04.Rows(Grd_TicketsSorteoTipo04.RowCount - 1).Cells("Monto").Value) Then
                MensajeLocal("El monto no puede ser menor o igual al anterior", Globales.TipoMensaje.Advertencia)
                Txt_APartirDeUsdSorteoTipo04.Focus()
                Txt_APartirDeUsdSorteoTipo04.SelectAll()
                Exit Sub
            End If
        End If

        ' The ticket count is compared with the previous tier only when it is positive.
        If CDec(Txt_CantidadTicketsSorteoTipo04.Text) > 0 Then
            If Grd_TicketsSorteoTipo04.RowCount > 0 Then
                If CDec(Txt_CantidadTicketsSorteoTipo04.Text) <= CDec(Grd_TicketsSorteoTipo04.Rows(Grd_TicketsSorteoTipo04.RowCount - 1).Cells("CantidadTickets").Value) Then
                    MensajeLocal("La cantidad no puede ser menor o igual al anterior", Globales.TipoMensaje.Advertencia)
                    Txt_CantidadTicketsSorteoTipo04.Focus()
                    Txt_CantidadTicketsSorteoTipo04.SelectAll()
                    Exit Sub
                End If
            End If
        End If

        ' Writes straight into the bound DataTable with the next 1-based NroLinea and accepts
        ' changes, so the row counts as unchanged data rather than a pending insert.
        Dim Dt As New DataTable
        Dt = Grd_TicketsSorteoTipo04.DataSource
        Dim Dr As DataRow

        Dr = Dt.NewRow
        Dr.Item("Codigo") = Txt_Codigo.Text
        Dr.Item("NroLinea") = Dt.Rows.Count + 1
        Dr.Item("Monto") = Txt_APartirDeUsdSorteoTipo04.Text
        Dr.Item("CantidadTickets") = Txt_CantidadTicketsSorteoTipo04.Text
        Dt.Rows.Add(Dr)
        Dt.AcceptChanges()

        DarFormatoApartirDeObtenTickets()

        Txt_APartirDeUsdSorteoTipo04.Text = FormatNumber(0, 2)
        Txt_CantidadTicketsSorteoTipo04.Text = FormatNumber(0, 0)
        Txt_APartirDeUsdSorteoTipo04.Focus()
        Txt_APartirDeUsdSorteoTipo04.SelectAll()
    End Sub

    ''' <summary>
    ''' Same delete-and-renumber scheme as the article grid: NroLinea minus 1 locates the row, and
    ''' the survivors are renumbered from 1.
    ''' </summary>
    Private Sub Btn_EliminaApertirDeObtenTickets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_EliminaSorteoTipo04.Click
        Dim Dt As New DataTable
        Dt = Grd_TicketsSorteoTipo04.DataSource
        If Dt.Rows.Count > 0 Then
            Try
                If Grd_TicketsSorteoTipo04.Rows.Count = 0 Then Exit Sub
                Dim Indice As Integer = Grd_TicketsSorteoTipo04.CurrentRow.Cells("NroLinea").Value - 1
                Dt.Rows.RemoveAt(Indice)
                Dt.AcceptChanges()

                Dim Correl As Integer = 0
                For Each Dr As DataRow In Dt.Rows
                    Correl = Correl + 1
                    Dr.Item("NroLinea") = Correl
                Next

                Dt.AcceptChanges()

                Grd_TicketsSorteoTipo04.Refresh()
            Catch
            End Try
        Else
            MensajeLocal("No exiten datos para eliminar.", Globales.TipoMensaje.Advertencia)
        End If

        DarFormatoApartirDeObtenTickets()
    End Sub

    ''' <summary>
    ''' Hides every column and turns off sorting, then shows only the ticket count and amount with
    ''' right alignment. Because sorting stays off, the last grid row remains the most recently
    ''' added tier, which the rising-tier checks compare against.
    ''' </summary>
    Private Sub DarFormatoApartirDeObtenTickets()
        For i = 0 To Me.Grd_TicketsSorteoTipo04.ColumnCount - 1
            Me.Grd_TicketsSorteoTipo04.Columns(i).Visible = False
            Me.Grd_TicketsSorteoTipo04.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Me.Grd_TicketsSorteoTipo04.Columns("CantidadTickets").Visible = True
        Me.Grd_TicketsSorteoTipo04.Columns("Monto").Visible = True

        Me.Grd_TicketsSorteoTipo04.Columns("CantidadTickets").HeaderText = "Cantidad"
        Me.Grd_TicketsSorteoTipo04.Columns("Monto").HeaderText = "A partir de Usd"

        Me.Grd_TicketsSorteoTipo04.Columns("CantidadTickets").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Grd_TicketsSorteoTipo04.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Me.Grd_TicketsSorteoTipo04.Columns("CantidadTickets").DefaultCellStyle.Format = "N0"
        Me.Grd_TicketsSorteoTipo04.Columns("Monto").DefaultCellStyle.Format = "N2"

        Me.Grd_TicketsSorteoTipo04.Columns("CantidadTickets").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Grd_TicketsSorteoTipo04.Columns("Monto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    ''' <summary>
    ''' On Enter, a blank amount becomes 0 and a positive amount is checked against the last tier
    ''' before focus moves to the ticket count. An amount that is not higher keeps focus here.
    ''' </summary>
    Private Sub Txt_APartirDeUsd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_APartirDeUsdSorteoTipo04.KeyDown
        SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            If Len(Trim(sender.Text)) = 0 Then
                sender.Text = 0
            End If

            If CDec(sender.Text) > 0 Then
                If Grd_TicketsSorteoTipo04.RowCount > 0 Then
                    If CDec(sender.Text) <= CDec(Grd_TicketsSorteoTipo04.Rows(Grd_TicketsSorteoTipo04.RowCount - 1).Cells("Monto").Value) Then
                        MensajeLocal("El monto no puede ser menor o igual al anterior", Globales.TipoMensaje.Advertencia)
                        sender.Focus()
                        sender.SelectAll()
                        Exit Sub
                    End If
                End If
            End If

            Txt_CantidadTicketsSorteoTipo04.Focus()
            Txt_CantidadTicketsSorteoTipo04.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, the ticket count gets the same rising-tier check, then the add button is clicked,
    ''' which repeats every validation before a row is written.
    ''' </summary>
    Private Sub Txt_CantidadTickets_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_CantidadTicketsSorteoTipo04.KeyDown
        SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            If Len(Trim(sender.Text)) = 0 Then
                sender.Text = 0
            End If

            If CDec(sender.Text) > 0 Then
                If Grd_TicketsSorteoTipo04.RowCount > 0 Then
                    If CDec(sender.Text) <= CDec(Grd_TicketsSorteoTipo04.Rows(Grd_TicketsSorteoTipo04.RowCount - 1).Cells("CantidadTickets").Value) Then
                        MensajeLocal("La cantidad no puede ser menor o igual al anterior", Globales.TipoMensaje.Advertencia)
                        sender.Focus()
                        sender.SelectAll()
                        Exit Sub
                    End If
                End If
            End If

            Btn_AgregarSorteoTipo04.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Opens the payment method search modally. The selection is handled by Frm_Busqueda according
    ''' to the Caso string.
    ''' </summary>
    Private Sub Btn_BurcarFormaPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BurcarFormaPagoGrpBx_SorteoTipo05.Click
        Dim Busqueda As New Frm_Busqueda
        With Busqueda
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_FORMAPAGO_SELECTOR_SORTEO"
            .Text = "Buscar Forma de Pago"
            .Lbl_Buscar.Text = "Id. Forma de Pago/Nombre"
            .Txt_Filtro.Focus()
            .ShowDialog()
        End With
    End Sub

#End Region

End Class
