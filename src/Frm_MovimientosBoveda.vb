' Records cash withdrawals from a vault holder. The form loads catalogs and an empty movement
' through Ws calls, and lets the user add amounts per currency, each checked against the selected
' holder's balances. On save it writes the supplier, then the header and lines, and then prints a
' receipt. DatosEgreso is the shared state: its LINE table backs the Data_Auditoria grid and its
' HDR row is written from the form fields at save time, so every path that replaces DatosEgreso
' must rebind the grid and call DarFormato. Paired combos (name and code, description and code)
' are kept in step by copying SelectedIndex, so their lists must be filled in the same order.
' Loading a document locks the form, and voiding posts a negated copy of it under a new number.
Imports NORVALOR_ComponentesVisuales
Public Class Frm_MovimientosBoveda

    ''' <summary>
    ''' Movement being edited (HDR and LINE tables). Load, LimpiarControles, BuscarMovimiento and
    ''' the void rollback each replace it as a whole.
    ''' </summary>
    Dim DatosEgreso As New DataSet
    ''' <summary>
    ''' Expense-type catalog; besides filling Cbo_Motivo, its rows map the chosen reason text to
    ''' CodCtaSAP at save time.
    ''' </summary>
    Dim TipoEgreso As New DataSet
    Dim TipoMoneda As New DataSet
    Dim SucursalOrigen As New DataSet
    Dim Sucursales As New DataSet
    ''' <summary>
    ''' Grid total set by totalizar and written into the header Monto on save; it only reflects the
    ''' grid after totalizar has run following an add or delete.
    ''' </summary>
    Dim monto As Decimal
    Dim Correlativo As String
    ''' <summary>
    ''' Per-currency balances of the selected holder, reloaded on every holder change and copied
    ''' into the four balance labels.
    ''' </summary>
    Dim DatosSaldo As New DataSet
    Dim DatosProveedor As New DataSet
    ''' <summary>
    ''' "A" when the last supplier lookup found nothing, "U" when it found a row; passed to
    ''' InsertOrUpdateTransaccionPOS after a supplier save that returned "0".
    ''' </summary>
    Dim AccionProveedor As String = "A"

    ''' <summary>
    ''' Shortcuts go through PerformClick, so Escape and F2 run exactly the same checks as clicking
    ''' Cancelar or Guardar.
    ''' </summary>
    Private Sub Frm_MovimientosBoveda_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Btn_Cancelar.PerformClick()
            Case Keys.F2
                Btn_Guardar.PerformClick()
        End Select
    End Sub
    ''' <summary>
    ''' A new document keeps an empty number; the save call returns the real number, which is then
    ''' written back into this box.
    ''' </summary>
    Private Sub Correlativos()
        Txt_codigo.Text = ""
    End Sub
    ''' <summary>
    ''' Order matters: the holder combos are filled before any holder can be chosen, and
    ''' LimpiarControles at the end reloads the grid and resets the balance labels.
    ''' </summary>
    Private Sub Frm_MovimientosBoveda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Correlativos()
        llenarcombo()
        cbo_TipoMovimiento.Items.Add("RETIRO DE CAJA")
        FormatearGrid(Data_Auditoria)

        ' The dataset returned for document 0 is the one Btn_Agregar_Click later adds lines to and
        ' Btn_Guardar_Click sends.
        DatosEgreso = Ws.GetMovimientosBovedaAll(0, "1900-01-01")
        Data_Auditoria.DataSource = DatosEgreso.Tables("LINE")
        DarFormato()

        TipoEgreso = Ws.GetTipoEgresoAll()

        ' The reason combo holds only the TipoEgreso text; Btn_Guardar_Click maps it back by exact
        ' text match, so the text is what links a choice to its account code.
        For i = 0 To TipoEgreso.Tables(0).Rows.Count - 1
            Cbo_Motivo.Items.Add(TipoEgreso.Tables(0).Rows(i).Item("TipoEgreso"))
        Next

        TipoMoneda = Ws.GetMonedasTiendaAll()

        ' Both currency combos are filled in one pass with the same skip rule, so index n in each
        ' refers to the same catalog row. For example, a catalog of Bs, USD and COP with
        ' VisibleCOP off gives two items in each combo.
        For i = 0 To TipoMoneda.Tables(0).Rows.Count - 1
            If (Not ConfigPOS.Interfaces.VisibleCOP) And Trim(UCase(TipoMoneda.Tables(0).Rows(i).Item("CodigoMoneda"))) = "COP" Then
            Else
                Cbo_moneda.Items.Add(TipoMoneda.Tables(0).Rows(i).Item("DescripcionMoneda"))
                Cbo_moneda1.Items.Add(TipoMoneda.Tables(0).Rows(i).Item("CodigoMoneda"))
            End If
        Next

        ' With COP hidden, its balance label is hidden too, since that currency cannot be picked.
        If Not ConfigPOS.Interfaces.VisibleCOP Then
            Label10.Visible = False
            Lbl_MontoPeso.Visible = False
        End If

        LimpiarControles()
        ' The origin branch is never user-editable here; only BuscarMovimiento fills it.
        Cbo_SucOrigen.Enabled = False
        Autorizado = False
    End Sub

    ''' <summary>
    ''' Codes come from column 0 and names from column 1 of the same rows, in the same order, which
    ''' lets Cbo_NomTenedorV_SelectedIndexChanged copy the index across.
    ''' </summary>
    Private Sub llenarcombo()
        Dim dts As New DataSet
        dts = Ws.GetCajaOperativaSelectAll1()
        For i = 0 To dts.Tables(0).Rows.Count - 1
            Me.Cbo_CodTenedorV.Items.Add(dts.Tables(0).Rows(i).Item(0))
            Me.Cbo_NomTenedorV.Items.Add(dts.Tables(0).Rows(i).Item(1))
        Next

    End Sub

    ''' <summary>
    ''' Hides every column, then shows only amount and currency. Headers are still set on hidden
    ''' columns, and any of these names missing from the bound table makes the lookup fail.
    ''' </summary>
    Private Sub DarFormato()
        For i = 0 To Data_Auditoria.ColumnCount - 1
            Data_Auditoria.Columns(i).Visible = False
        Next

        Data_Auditoria.Columns("Monto").Visible = True
        Data_Auditoria.Columns("TipoMoneda").Visible = True

        Data_Auditoria.Columns("NroTransaccion").HeaderText = "NroTransaccion"
        Data_Auditoria.Columns("NroLinea").HeaderText = "NroLinea"
        Data_Auditoria.Columns("Monto").HeaderText = "Monto"
        Data_Auditoria.Columns("TipoMoneda").HeaderText = "Moneda"
        Data_Auditoria.Columns("FechaTransaccion").HeaderText = "Fecha"
        ' Two decimals, right-aligned, for amounts in the grid.
        Data_Auditoria.Columns("Monto").DefaultCellStyle.Format = "N2"

        Data_Auditoria.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TipoMoneda").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Data_Auditoria.Columns("TipoMoneda").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    ''' <summary>
    ''' Returns the form to the new-document state: it re-enables everything BuscarMovimiento locks,
    ''' reloads an empty movement, zeroes the balances and clears Autorizado. It is used after save,
    ''' print, cancel and a failed search.
    ''' </summary>
    Private Sub LimpiarControles()
        Correlativos()

        Btn_BusRif.Enabled = True
        Btn_limpiarProveedor.Enabled = True
        Cmb_supervisor.SelectedIndex = -1
        Txt_monto.Text = "0,00"
        Cbo_Motivo.SelectedIndex = -1
        Cbo_moneda.SelectedIndex = -1
        Cbo_Prefijo.SelectedIndex = -1
        cbo_TipoMovimiento.SelectedIndex = -1


        txt_cedula.Text = ""
        txt_nombre.Text = ""
        txt_direccion.Text = ""
        txt_telefono.Text = ""
        Txt_comentario.Text = ""

        Txt_CodProveedor.BackColor = Color.White
        Txt_CodProveedor.ReadOnly = False
        Txt_CodProveedor.Enabled = True
        Txt_CodProveedor.Text = ""
        Cbo_SucOrigen.Enabled = False
        Btn_Guardar.Enabled = True

        Btn_Imprimir.Enabled = False
        Btn_Anular.Enabled = False

        Txt_codigo.Enabled = True
        cbo_TipoMovimiento.Enabled = True
        Cbo_Motivo.Enabled = True
        Cbo_SucDestino.Enabled = True

        Cbo_NomTenedorV.Enabled = True
        Cbo_NomTenedorV.SelectedIndex = -1

        Btn_Eliminar.Enabled = True
        Btn_Agregar.Enabled = True

        Txt_monto.Enabled = True
        Cbo_moneda.Enabled = True
        Cbo_Prefijo.Enabled = True

        txt_cedula.Enabled = True
        txt_nombre.Enabled = True
        txt_direccion.Enabled = True
        txt_telefono.Enabled = True
        Txt_comentario.Enabled = True

        FormatearGrid(Data_Auditoria)

        ' Replacing DatosEgreso here drops every line added so far and any loaded document.
        DatosEgreso = Ws.GetMovimientosBovedaAll(0, "1900-01-01")
        Data_Auditoria.DataSource = DatosEgreso.Tables("LINE")
        DarFormato()

        ' Balances go back to zero, and the holder selection was cleared above, so
        ' Btn_Agregar_Click refuses any positive amount in these currencies until a holder is
        ' chosen again.
        Lbl_MontoBolivar.Text = "0,00"
        Lbl_MontoDolar.Text = "0,00"
        Lbl_MontoEuro.Text = "0,00"
        Lbl_MontoPeso.Text = "0,00"
        Autorizado = False
    End Sub

    ''' <summary>
    ''' Adds up the Monto cell of every grid row into the monto field. For example, rows of 100 and
    ''' 25.5 give 125.5.
    ''' </summary>
    Private Sub totalizar()
        Dim total As Decimal = 0
        For i = 0 To Data_Auditoria.RowCount - 1
            total += Data_Auditoria.Rows(i).Cells("Monto").Value
        Next

        Me.monto = total
    End Sub

    ''' <summary>
    ''' Clears the form by the same reset used by Cancelar.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs)
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Validates the amount, currency, movement type, reason and holder, then checks the balance.
    ''' It then either adds to the existing line for that currency or appends a new one, and
    ''' recomputes the total.
    ''' </summary>
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        If Txt_monto.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Return
        End If

        If Cbo_moneda.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar un tipo de moneda", Globales.TipoMensaje.Advertencia)
            Cbo_moneda.Focus()
            Return
        End If

        ' IsNumeric guards the later CDec calls; zero and negative amounts are refused, so each
        ' line only ever grows.
        If IsNumeric(Txt_monto.Text) = False Then
            MensajeLocal("Debe ingresar un monto válido", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Return
        Else
            If CDec(Txt_monto.Text) <= 0 Then
                MensajeLocal("Debe ingresar un valor mayor a cero", Globales.TipoMensaje.Advertencia)
                Txt_monto.Focus()
                Return
            End If

        End If

        If cbo_TipoMovimiento.Text.Trim.Length = 0 Then
            MensajeLocal("Debe seleccionar el tipo de movimiento", Globales.TipoMensaje.Advertencia)
            cbo_TipoMovimiento.Focus()
            Return
        End If

        If Cbo_Motivo.Text.Trim.Length = 0 Then
            MensajeLocal("Debe seleccionar el tipo de egreso", Globales.TipoMensaje.Advertencia)
            Cbo_Motivo.Focus()
            Return
        End If


        ' A holder is required because the balance labels checked below are only filled when a
        ' holder is selected.
        If Cbo_CodTenedorV.Text.Trim.Length = 0 Then
            MensajeLocal("Debe Seleccionar un tenedor de valor", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Return
        End If

        Dim MontoSaldo As Decimal = 0


        ' MontoSaldo is what the first LINE row for this currency already holds, so the balance
        ' check counts earlier additions too.
        Dim rowsMoneda() As DataRow
        rowsMoneda = DatosEgreso.Tables("LINE").Select("TipoMoneda='" & Cbo_moneda.Text & "'")


        If rowsMoneda.Length > 0 Then
            MontoSaldo = rowsMoneda.First()("Monto")
        End If


        ' The currency code comes from Cbo_moneda1, mirrored from Cbo_moneda. Example: USD balance
        ' "100,00", grid already has USD 30; entering 80 gives 110 > 100 and is refused, while 70
        ' gives exactly 100 and passes. A code other than USD, Bs, EUR or COP matches none of
        ' these four checks.
        If (CDec(Txt_monto.Text) + MontoSaldo) > CDec(Lbl_MontoDolar.Text) And Cbo_moneda1.Text = "USD" Then
            MensajeLocal("Debe ingresar un monto menor al saldo disponible", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Return
        End If

        If (CDec(Txt_monto.Text) + MontoSaldo) > CDec(Lbl_MontoBolivar.Text) And Cbo_moneda1.Text = "Bs" Then
            MensajeLocal("Debe ingresar un monto menor al saldo disponible", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Return
        End If

        If (CDec(Txt_monto.Text) + MontoSaldo) > CDec(Lbl_MontoEuro.Text) And Cbo_moneda1.Text = "EUR" Then
            MensajeLocal("Debe ingresar un monto menor al saldo disponible", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Return
        End If

        If (CDec(Txt_monto.Text) + MontoSaldo) > CDec(Lbl_MontoPeso.Text) And (Cbo_moneda1.Text = "COP") Then
            MensajeLocal("Debe ingresar un monto menor al saldo disponible", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Return
        End If


        ' Once a line exists, the movement type, reason, destination and holder are locked;
        ' Btn_Eliminar_Click unlocks them when the grid becomes empty.
        cbo_TipoMovimiento.Enabled = False
        Cbo_Motivo.Enabled = False
        Cbo_SucDestino.Enabled = False
        Cbo_NomTenedorV.Enabled = False

        ' Looks for the first row whose currency description matches. contador counts the rows
        ' passed before it, so it ends as that row's index. Example: rows Bs, USD, then adding USD
        ' 5 stops at i = 1 with contador = 1 and adds 5 to that row.
        If DatosEgreso.Tables("LINE").Rows.Count > 0 Then
            Dim Coincidencias As Integer = 0
            Dim contador As Integer = 0
            For i = 0 To DatosEgreso.Tables("LINE").Rows.Count - 1
                If (DatosEgreso.Tables("LINE").Rows(i).Item("TipoMoneda") = Cbo_moneda.Text) Then
                    Coincidencias += 1
                    Exit For
                Else
                    contador += 1
                End If
            Next

            If (Coincidencias > 0) Then
                DatosEgreso.Tables("LINE").Rows(contador).Item("Monto") += CDec(Txt_monto.Text)
            Else
                ' Values are positional and must follow the LINE table's column order. NroLinea
                ' starts at 0 and is renumbered at save; the document number is the current
                ' Txt_codigo, empty for a new movement.
                DatosEgreso.Tables("LINE").Rows.Add(Txt_codigo.Text, 0, Txt_monto.Text, Cbo_moneda.Text, Date.Today, Cbo_CodTenedorV.Text, Cbo_NomTenedorV.Text, Cbo_CodSucDestino.Text, Cbo_SucDestino.Text, "", ConfigPOS.TasaCambio.TasaUsd, ConfigPOS.TasaCambio.TasaEuro, Cbo_moneda1.Text, ConfigPOS.TasaCambio.TasaPesos)
            End If

        Else
            DatosEgreso.Tables("LINE").Rows.Add(Txt_codigo.Text, 0, Txt_monto.Text, Cbo_moneda.Text, Date.Today, Cbo_CodTenedorV.Text, Cbo_NomTenedorV.Text, Cbo_CodSucDestino.Text, Cbo_SucDestino.Text, "", ConfigPOS.TasaCambio.TasaUsd, ConfigPOS.TasaCambio.TasaEuro, Cbo_moneda1.Text, ConfigPOS.TasaCambio.TasaPesos)
        End If


        ' Marks the LINE rows as Unchanged.
        DatosEgreso.AcceptChanges()
        totalizar()

        Txt_monto.Text = "0,00"
        Cbo_moneda.SelectedIndex = -1
        Txt_monto.Focus()
        Txt_monto.SelectAll()

    End Sub

    ''' <summary>
    ''' Removes one LINE row whose CodTipoMoneda equals the one in the grid's current row. The scan
    ''' runs from the end, so with duplicates the last one in table order is removed. It needs a
    ''' current row in the grid.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Btn_Eliminar.Enabled = True
        Dim quitar_moneda As Object

        If (Data_Auditoria.Rows.Count > 0) Then
            quitar_moneda = Data_Auditoria.CurrentRow.Cells("CodTipoMoneda").Value

            For i = DatosEgreso.Tables("LINE").Rows.Count - 1 To 0 Step -1
                Try
                    ' Reading Item on a Deleted row throws, hence the RowState test first; any
                    ' other per-row exception is swallowed and the scan moves on.
                    If DatosEgreso.Tables("LINE").Rows(i).RowState <> DataRowState.Deleted AndAlso DatosEgreso.Tables("LINE").Rows(i).Item("CodTipoMoneda") = quitar_moneda Then
                        'quitar fila
                        DatosEgreso.Tables("LINE").Rows.RemoveAt(i)
                        Exit For
                    End If
                Catch ex As Exception : End Try
            Next

            DatosEgreso.GetChanges()

            ' With no lines left, the header fields locked by Btn_Agregar_Click become editable
            ' again.
            If Data_Auditoria.RowCount = 0 Then
                cbo_TipoMovimiento.Enabled = True
                Cbo_Motivo.Enabled = True
                Cbo_SucDestino.Enabled = True
                Cbo_NomTenedorV.Enabled = True
            End If
        Else
            MensajeLocal("No existe ninguna información para eliminar", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
        End If

        ' Rebinding and totalizar keep the grid and monto in step with the LINE table after the
        ' removal.
        Data_Auditoria.DataSource = DatosEgreso.Tables("LINE")
        totalizar()
        Btn_Eliminar.Enabled = True
    End Sub
    ''' <summary>
    ''' Hides the banner once the interval set by MensajeLocal elapses, then stops so it fires only
    ''' once per message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' The search form is shown non-modally, so this handler returns at once and any effect of the
    ''' search on this form happens later.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim busqueda As New Frm_Busqueda
        busqueda.StartPosition = FormStartPosition.CenterScreen
        busqueda.Caso = "BUSCAR_MOVIMIENTOSBOVEDA"
        busqueda.Text = "Buscar documento"
        busqueda.Lbl_Buscar.Text = "nro. documento"
        busqueda.Show()
        busqueda.Txt_Filtro.Focus()
    End Sub
    ''' <summary>
    ''' Loads a saved movement by number and date. It fills the header fields from row 0 of the
    ''' first table, binds its LINE table and locks every input, so saving is off and only print or
    ''' void stay possible.
    ''' </summary>
    Public Sub BuscarMovimiento(Ndoc As String, fecha As Date)

        ' The old dataset is emptied before the variable is pointed at the newly returned one.
        DatosEgreso.Clear()

        DatosEgreso = Ws.GetMovimientosBovedaAll(Ndoc, fecha)

        ' No tables, or a header table with no rows, both count as not found and reset the form.
        If DatosEgreso.Tables.Count > 0 Then

            If DatosEgreso.Tables(0).Rows.Count > 0 Then

                Txt_codigo.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("NroTransaccion"))
                cbo_TipoMovimiento.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("TipoTransaccion"))
                Cbo_Motivo.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("Motivo"))
                Cbo_SucOrigen.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("SucursalOrigen"))
                Cbo_CodSucOrigen.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("CodSucursalOrigen"))
                Cbo_SucDestino.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("SucursalDestino"))
                Cbo_CodSucDestino.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("CodSucursalDestino"))
                Cbo_NomTenedorV.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("NomTenedorV"))
                ' The stored RIF is split at fixed positions: "J-123" gives prefix "J" and number
                ' "123". It expects the separator at position 1 and at least two characters;
                ' anything shorter makes Substring throw.
                Dim RifCompleto As String = Trim(DatosEgreso.Tables(0).Rows(0).Item("RIF"))

                Dim tam As Integer = RifCompleto.Length()
                Dim nacionalidad As String = RifCompleto.Substring(0, 1)
                Dim cedula As String = RifCompleto.Substring(2, tam - 2)

                Txt_CodProveedor.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("Codproveedor"))
                Cbo_Prefijo.Text = Trim(nacionalidad)
                txt_cedula.Text = Trim(cedula)
                txt_nombre.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("NomReceptor"))
                txt_direccion.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("Direccion"))
                txt_telefono.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("Telefono"))
                Txt_comentario.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("Comentario"))
                Data_Auditoria.DataSource = DatosEgreso.Tables("LINE")
                DarFormato()
                Btn_Guardar.Enabled = False

                ' Print and void are enabled only for documents whose Anulado flag is "N" (any
                ' case); voided documents and their counter-documents stay view-only.
                If UCase(DatosEgreso.Tables(0).Rows(0).Item("Anulado")) = "N" Then
                    Btn_Imprimir.Enabled = True
                    Btn_Anular.Enabled = True
                End If

                Txt_codigo.Enabled = False
                cbo_TipoMovimiento.Enabled = False
                Cbo_NomTenedorV.Enabled = False
                Cbo_Motivo.Enabled = False
                Cbo_SucDestino.Enabled = False
                Btn_Eliminar.Enabled = False
                Btn_Agregar.Enabled = False
                Txt_monto.Enabled = False
                Cbo_moneda.Enabled = False
                Txt_CodProveedor.Enabled = False
                Cbo_Prefijo.Enabled = False
                txt_cedula.Enabled = False
                txt_nombre.Enabled = False
                txt_direccion.Enabled = False
                txt_telefono.Enabled = False
                Txt_comentario.Enabled = False
                Btn_BusRif.Enabled = False
                Btn_limpiarProveedor.Enabled = False
            Else
                MensajeLocal("Documento no encontrado", Globales.TipoMensaje.Advertencia)
                LimpiarControles()
                Correlativos()
            End If
        Else
            MensajeLocal("Documento no encontrado", Globales.TipoMensaje.Advertencia)
            LimpiarControles()
            Correlativos()
        End If
        ' A search never leaves an earlier authorization active.
        Autorizado = False
    End Sub

    ''' <summary>
    ''' Prints the current movement. The dataset is copied into Data_Reporte before LimpiarControles
    ''' replaces DatosEgreso, so the report keeps its own data. ReportsLaunch is closed and reopened
    ''' when it already exists, so it loads the new data.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs)
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", vbOKOnly + vbCritical)
            Return
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Data_Reporte = DatosEgreso.Copy
        Reporte = "Recibo_egreso_boveda"

        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            CerrarSplashRobusto()
        Catch
        End Try
        Try
            CerrarSplashRobusto()
        Catch
        End Try
        LimpiarControles()

    End Sub
    ''' <summary>
    ''' Enter moves straight to the currency list and opens it; SoloNum runs for every key,
    ''' including Enter.
    ''' </summary>
    Private Sub Txt_monto_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_monto.KeyDown
        If e.KeyCode = Keys.Enter Then
            Cbo_moneda.Focus()
            Cbo_moneda.DroppedDown = True
        End If
        SoloNum(sender, e)
    End Sub

    ''' <summary>
    ''' Leaving the box and pressing Enter both run the same lookup, and only for a non-blank code.
    ''' </summary>
    Private Sub Txt_CodProveedor_Leave(sender As Object, e As EventArgs) Handles Txt_CodProveedor.Leave
        If Len(Trim(Txt_CodProveedor.Text)) > 0 Then
            BuscarProvedor(Txt_CodProveedor.Text)
        End If
    End Sub

    Private Sub Txt_CodProveedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodProveedor.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Handled stops the Enter key from being processed further by the box.
            e.Handled = True
            If Len(Trim(Txt_CodProveedor.Text)) > 0 Then
                BuscarProvedor(Txt_CodProveedor.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' SoloNumEntero runs first. Then, with no prefix chosen, any key shows the warning and moves
    ''' focus to the prefix list, so a number can't be typed without a prefix.
    ''' </summary>
    Private Sub txt_cedula_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_cedula.KeyDown
        SoloNumEntero(sender, e)
        If Len(Trim(Cbo_Prefijo.Text)) = 0 Then
            MensajeLocal("Debe seleccionar un prefijo", Globales.TipoMensaje.Advertencia)
            Cbo_Prefijo.DroppedDown = True
            Cbo_Prefijo.Focus()
            Return
        End If
        If e.KeyCode = Keys.Enter Then
            txt_nombre.Focus()
            txt_nombre.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Enter walks the receiver fields in order: name, address, phone, then comment.
    ''' </summary>
    Private Sub txt_nombre_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_nombre.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_direccion.Focus()
            txt_direccion.SelectAll()
        End If
    End Sub

    Private Sub txt_direccion_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_direccion.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_telefono.Focus()
            txt_telefono.SelectAll()
        End If
    End Sub

    Private Sub txt_telefono_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_telefono.KeyDown
        If e.KeyCode = Keys.Enter Then
            Txt_comentario.Focus()
            Txt_comentario.SelectAll()
        End If
    End Sub
    Private Sub Cbo_TipoMovimiento_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub Cbo_Motivo_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Keeps the hidden code combo on the same index as the visible name combo.
    ''' </summary>
    Private Sub Cbo_SucOrigen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_SucOrigen.SelectedIndexChanged
        Cbo_CodSucOrigen.SelectedIndex = Cbo_SucOrigen.SelectedIndex
    End Sub

    ''' <summary>
    ''' Mirrors the destination code and sends focus to the amount box.
    ''' </summary>
    Private Sub Cbo_SucDestino_SelectedIndexChanged(sender As Object, e As EventArgs)
        Cbo_CodSucDestino.SelectedIndex = Cbo_SucDestino.SelectedIndex
        Txt_monto.Focus()
        Txt_monto.SelectAll()
    End Sub

    Private Sub Cbo_Prefijo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_Prefijo.SelectedIndexChanged
        txt_cedula.Focus()
        txt_cedula.SelectAll()
    End Sub

    Private Sub Cbo_TipoMovimiento_Click(sender As Object, e As EventArgs)
        cbo_TipoMovimiento.Focus()
    End Sub
    Private Sub Cbo_Motivo_Click(sender As Object, e As EventArgs)
        Cbo_Motivo.Focus()
    End Sub
    Private Sub Cbo_SucDestino_Click(sender As Object, e As EventArgs)
        Cbo_SucDestino.Focus()
    End Sub

    ''' <summary>
    ''' Autocomplete suggests from the combo's own items.
    ''' </summary>
    Private Sub Cbo_SucDestino_TextChanged(sender As Object, e As EventArgs)
        Cbo_SucDestino.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Cbo_SucDestino.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub

    ''' <summary>
    ''' Shows a banner: red for Advertencia, green for Exito, with white text, hidden after 5000 ms
    ''' by Timer1_Tick. Any other Tipo value leaves the banner as it was, and a new message restarts
    ''' the timer.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            'Error
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
                'Exitoso
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()


        End Select
    End Sub

    ''' <summary>
    ''' Validates the header and receiver, resolves the account code and fills the HDR row. It then
    ''' numbers the lines, saves the supplier, and only then sends the movement. On success it
    ''' stamps the returned number, prints and resets the form.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If cbo_TipoMovimiento.Text.Trim.Length = 0 Then
            MensajeLocal("Debe seleccionar el topo de movimiento", Globales.TipoMensaje.Advertencia)
            cbo_TipoMovimiento.Focus()
            Return
        End If

        If Cbo_Motivo.Text.Trim.Length = 0 Then
            MensajeLocal("Debe seleccionar el tipo de egreso", Globales.TipoMensaje.Advertencia)
            Cbo_Motivo.Focus()
            Return
        End If

        If Data_Auditoria.Rows.Count = 0 Then
            MensajeLocal("Debe agregar un monto", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Return
        End If

        If Txt_CodProveedor.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar un Proveedor", Globales.TipoMensaje.Advertencia)
            Txt_CodProveedor.Focus()
            Return
        End If

        If txt_cedula.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar cédula o Rif", Globales.TipoMensaje.Advertencia)
            txt_cedula.Focus()
            Return
        End If

        If txt_nombre.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar nombre del receptor", Globales.TipoMensaje.Advertencia)
            txt_nombre.Focus()
            Return
        End If

        If txt_telefono.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar el teléfono", Globales.TipoMensaje.Advertencia)
            txt_telefono.Focus()
            Return
        End If

        Dim CodigoCuentaSAP As String = "-1"
        Dim i As Integer

        ' Maps the reason text back to its account code; "-1" stays when no catalog row matches,
        ' for example when the combo holds typed text.
        For i = 0 To TipoEgreso.Tables(0).Rows.Count - 1
            If Cbo_Motivo.Text = TipoEgreso.Tables(0).Rows(i).Item("TipoEgreso") Then
                CodigoCuentaSAP = TipoEgreso.Tables(0).Rows(i).Item("CodCtaSAP")
                Exit For
            End If
        Next

        ' Builds the RIF as prefix, dash and number ("J" and "123" give "J-123"), the same shape
        ' BuscarMovimiento and BuscarProvedor split apart.
        Dim RIF = Cbo_Prefijo.Text & "-" & txt_cedula.Text

        ' This constant date is what FechaAnulacion receives below; the HoraEmision column itself
        ' gets the current time of day.
        Dim HoraEmision As Date = New Date(1900, 1, 1, 0, 0, 0)

        ' A new movement has no header row, so one is added with positional values in HDR column
        ' order; otherwise the existing row 0 is overwritten field by field with the same data.
        If DatosEgreso.Tables("HDR").Rows.Count = 0 Then
            DatosEgreso.Tables("HDR").Rows.Add(Txt_codigo.Text, cbo_TipoMovimiento.Text, Cbo_Motivo.Text, Date.Today, monto, RIF, txt_nombre.Text, txt_direccion.Text, txt_telefono.Text, Txt_comentario.Text, Cbo_SucOrigen.Text, Cbo_CodSucOrigen.Text, Cbo_SucDestino.Text, Cbo_CodSucDestino.Text, Usuario, Usuario, CodigoCuentaSAP, ConfigPOS.TasaCambio.TasaUsd, ConfigPOS.TasaCambio.TasaEuro, Cbo_CodTenedorV.Text, Cbo_NomTenedorV.Text, ConfigPOS.TasaCambio.TasaPesos, "N", "", Date.Now.TimeOfDay, HoraEmision, Txt_CodProveedor.Text)
        Else
            DatosEgreso.Tables("HDR").Rows(0).Item("NroTransaccion") = Txt_codigo.Text
            DatosEgreso.Tables("HDR").Rows(0).Item("TipoTransaccion") = cbo_TipoMovimiento.Text
            DatosEgreso.Tables("HDR").Rows(0).Item("Motivo") = Cbo_Motivo.Text
            DatosEgreso.Tables("HDR").Rows(0).Item("FechaTransaccion") = Date.Today
            DatosEgreso.Tables("HDR").Rows(0).Item("Monto") = monto
            DatosEgreso.Tables("HDR").Rows(0).Item("RIF") = RIF
            DatosEgreso.Tables("HDR").Rows(0).Item("NomReceptor") = txt_nombre.Text
            DatosEgreso.Tables("HDR").Rows(0).Item("Direccion") = txt_direccion.Text
            DatosEgreso.Tables("HDR").Rows(0).Item("Telefono") = txt_telefono.Text
            DatosEgreso.Tables("HDR").Rows(0).Item("Comentario") = Txt_comentario.Text
            DatosEgreso.Tables("HDR").Rows(0).Item("SucursalOrigen") = Cbo_SucOrigen.Text

            DatosEgreso.Tables("HDR").Rows(0).Item("CodSucursalOrigen") = Cbo_CodSucOrigen.Text
            DatosEgreso.Tables("HDR").Rows(0).Item("SucursalDestino") = Cbo_SucDestino.Text
            DatosEgreso.Tables("HDR").Rows(0).Item("CodSucursalDestino") = Cbo_CodSucDestino.Text

            DatosEgreso.Tables("HDR").Rows(0).Item("Usuario") = Usuario
            DatosEgreso.Tables("HDR").Rows(0).Item("AprobadoPor") = Usuario
            DatosEgreso.Tables("HDR").Rows(0).Item("CodCtaSAP") = CodigoCuentaSAP

            DatosEgreso.Tables("HDR").Rows(0).Item("TasaUSD") = ConfigPOS.TasaCambio.TasaUsd
            DatosEgreso.Tables("HDR").Rows(0).Item("TasaEUR") = ConfigPOS.TasaCambio.TasaEuro
            DatosEgreso.Tables("HDR").Rows(0).Item("CodTenedorV") = Cbo_CodTenedorV.Text
            DatosEgreso.Tables("HDR").Rows(0).Item("NomTenedorV") = Cbo_NomTenedorV.Text

            DatosEgreso.Tables("HDR").Rows(0).Item("TasaCOP") = ConfigPOS.TasaCambio.TasaPesos
            DatosEgreso.Tables("HDR").Rows(0).Item("Anulado") = "N"
            DatosEgreso.Tables("HDR").Rows(0).Item("NReferencia") = ""
            DatosEgreso.Tables("HDR").Rows(0).Item("HoraEmision") = Date.Now.TimeOfDay
            DatosEgreso.Tables("HDR").Rows(0).Item("FechaAnulacion") = HoraEmision
            DatosEgreso.Tables("HDR").Rows(0).Item("CodProveedor") = Txt_CodProveedor.Text

        End If

        ' Line numbers are reassigned from zero in table order, so three lines become 0, 1 and 2,
        ' and each line takes the header's account code.
        Dim renglon As Integer = 0
        For i = 0 To DatosEgreso.Tables("LINE").Rows.Count - 1
            DatosEgreso.Tables("LINE").Rows(i).Item("NroLinea") = renglon
            DatosEgreso.Tables("LINE").Rows(i).Item("CodCtaSAP") = CodigoCuentaSAP
            renglon += 1
        Next

        ' The supplier is saved first; anything but "0" stops here, before the movement is sent.
        Dim RespuestaActProv As String = CrearActualizarProveedor(RIF)

        If (RespuestaActProv <> "0") Then
            MensajeLocal("Error al actualizar proveedor", Globales.TipoMensaje.Advertencia)
            MsgBox(RespuestaActProv)
            Return
        End If

        Dim respuesta As String()

        ' respuesta(0) = "200" is treated as success, with respuesta(1) holding the new document
        ' number; otherwise respuesta(1) is shown as the error text.
        respuesta = Ws.CreateUpdate_MovimientoBoveda(DatosEgreso, Usuario, Nom_Usuario)

        If respuesta(0) = "200" Then
            If Data_Auditoria.Rows.Count = 0 Then
                MensajeLocal("No existe información para imprimir", Globales.TipoMensaje.Advertencia)
                Return
            End If
            Txt_codigo.Text = respuesta(1)


            ' The returned number is copied into the header and every line so the printed receipt
            ' carries it.
            DatosEgreso.Tables("HDR").Rows(0).Item("NroTransaccion") = Txt_codigo.Text

            For j = 0 To DatosEgreso.Tables("LINE").Rows.Count - 1
                DatosEgreso.Tables(1).Rows(j).Item("NroTransaccion") = Txt_codigo.Text
            Next

            DatosEgreso.AcceptChanges()

            ' Same print steps as Btn_Imprimir_Click_1, working on a copy of the saved movement.
            Show_Progress(msg_loading, 30)
            Data_Reporte = Nothing
            Data_Reporte = DatosEgreso.Copy
            Reporte = "Recibo_egreso_boveda"

            If Not ReportsLaunch.Created Then
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            End If

            Try
                CerrarSplashRobusto()
            Catch
            End Try
            Try
                CerrarSplashRobusto()
            Catch
            End Try

            ' Clears the form for the next movement only after the report data has been copied.
            LimpiarControles()
            Correlativos()
            MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
        Else
            MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
            MsgBox(respuesta(1))
        End If

    End Sub

    ''' <summary>
    ''' Handler bound to the print button; same steps as Btn_Imprimir_Click, and it also clears the
    ''' form afterwards.
    ''' </summary>
    Private Sub Btn_Imprimir_Click_1(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", vbOKOnly + vbCritical)
            Return
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Data_Reporte = DatosEgreso.Copy
        Reporte = "Recibo_egreso_boveda"

        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            CerrarSplashRobusto()
        Catch
        End Try
        Try
            CerrarSplashRobusto()
        Catch
        End Try
        LimpiarControles()
    End Sub

    Private Sub Cbo_CodSucDestino_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_CodSucDestino.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Keeps the destination code combo on the same index as the name combo.
    ''' </summary>
    Private Sub Cbo_SucDestino_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles Cbo_SucDestino.SelectedIndexChanged
        Cbo_CodSucDestino.SelectedIndex = Cbo_SucDestino.SelectedIndex
    End Sub

    ''' <summary>
    ''' Cancel discards the lines, supplier fields and any loaded document.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub txt_nombre_TextChanged(sender As Object, e As EventArgs) Handles txt_nombre.TextChanged

    End Sub

    Private Sub Txt_monto_Click(sender As Object, e As EventArgs) Handles Txt_monto.Click

    End Sub

    ''' <summary>
    ''' Mirrors the holder code, then loads that holder's balances. Each label is reset to "0,00"
    ''' first, so a currency missing from the result stays zero. Codes are compared exactly ("USD",
    ''' "EUR", "COP", "Bs"), and each saldo is shown with two decimals.
    ''' </summary>
    Private Sub Cbo_NomTenedorV_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_NomTenedorV.SelectedIndexChanged
        Cbo_CodTenedorV.SelectedIndex = Cbo_NomTenedorV.SelectedIndex

        ' Also fires when LimpiarControles sets the index to -1, so this lookup then runs with
        ' whatever text the code combo holds at that point.
        DatosSaldo = Ws.GetBuscarSaldoDisponible(Cbo_CodTenedorV.Text)

        Lbl_MontoBolivar.Text = "0,00"
        Lbl_MontoDolar.Text = "0,00"
        Lbl_MontoEuro.Text = "0,00"
        Lbl_MontoPeso.Text = "0,00"

        If DatosSaldo.Tables(0).Rows.Count > 0 Then
            For i = 0 To DatosSaldo.Tables(0).Rows.Count - 1

                If DatosSaldo.Tables(0).Rows(i).Item("CodigoMoneda") = "USD" Then
                    Lbl_MontoDolar.Text = FormatNumber(DatosSaldo.Tables(0).Rows(i).Item("Saldo"), 2)
                End If

                If DatosSaldo.Tables(0).Rows(i).Item("CodigoMoneda") = "EUR" Then
                    Lbl_MontoEuro.Text = FormatNumber(DatosSaldo.Tables(0).Rows(i).Item("Saldo"), 2)
                End If

                If DatosSaldo.Tables(0).Rows(i).Item("CodigoMoneda") = "COP" Then
                    Lbl_MontoPeso.Text = FormatNumber(DatosSaldo.Tables(0).Rows(i).Item("Saldo"), 2)
                End If

                If DatosSaldo.Tables(0).Rows(i).Item("CodigoMoneda") = "Bs" Then
                    Lbl_MontoBolivar.Text = FormatNumber(DatosSaldo.Tables(0).Rows(i).Item("Saldo"), 2)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Keeps the hidden currency-code combo on the same index; Btn_Agregar_Click reads the code
    ''' from it.
    ''' </summary>
    Private Sub Cbo_moneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_moneda.SelectedIndexChanged
        Cbo_moneda1.SelectedIndex = Cbo_moneda.SelectedIndex
    End Sub

    Private Sub Frm_MovimientosBoveda_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        cbo_TipoMovimiento.Focus()
    End Sub

    Private Sub Cbo_moneda_Click(sender As Object, e As EventArgs) Handles Cbo_moneda.Click

    End Sub

    ''' <summary>
    ''' Every keypress in the amount box is passed to DecimalPointComa.
    ''' </summary>
    Private Sub Txt_monto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_monto.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' After authorization, turns the loaded movement into a counter-document: it references the
    ''' old number, is flagged "C", has an empty number and negated amounts, and is sent as a new
    ''' movement. On failure the original is restored.
    ''' </summary>
    Private Sub Btn_Anular_Click(sender As Object, e As EventArgs) Handles Btn_Anular.Click

        Frm_Autorizacion.Caso = "Anular Egreso"
        Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
        ' ShowDialog blocks, so Autorizado is read only after the authorization form has closed.
        Frm_Autorizacion.ShowDialog()
        Frm_Autorizacion.TopMost = True
        If Autorizado Then
            Autorizado = False
            ' DataSet.Copy keeps structure and data for the rollback below.
            Dim Original As DataSet = DatosEgreso.Copy
            Correlativos()
            ' NReferencia keeps the voided number. NroTransaccion becomes the empty text left by
            ' Correlativos, and the header Monto flips sign, e.g. 150 becomes -150.
            DatosEgreso.Tables(0).Rows(0).Item("NReferencia") = DatosEgreso.Tables(0).Rows(0).Item("NroTransaccion")
            DatosEgreso.Tables(0).Rows(0).Item("Comentario") = String.Format("Anulación de Doc. {0} ", DatosEgreso.Tables(0).Rows(0).Item("NroTransaccion"))
            DatosEgreso.Tables(0).Rows(0).Item("Anulado") = "C"
            DatosEgreso.Tables(0).Rows(0).Item("NroTransaccion") = Txt_codigo.Text
            DatosEgreso.Tables(0).Rows(0).Item("Monto") = DatosEgreso.Tables(0).Rows(0).Item("Monto") * (-1)

            ' Every line amount is negated too, so the lines still add up to the header.
            For j = 0 To DatosEgreso.Tables(1).Rows.Count - 1
                DatosEgreso.Tables(1).Rows(j).Item("NroTransaccion") = Txt_codigo.Text
                DatosEgreso.Tables(1).Rows(j).Item("Monto") = DatosEgreso.Tables(1).Rows(j).Item("Monto") * (-1)
            Next

            DatosEgreso.AcceptChanges()

            Dim respuesta As String()

            respuesta = Ws.CreateUpdate_MovimientoBoveda(DatosEgreso, Usuario, Nom_Usuario)

            ' On success the returned number is stamped and the form reset. On failure the saved
            ' copy replaces the edited dataset and the grid and number box show the original
            ' again.
            If respuesta(0) = "200" Then
                Txt_codigo.Text = respuesta(1)
                DatosEgreso.Tables("HDR").Rows(0).Item("NroTransaccion") = Txt_codigo.Text
                For j = 0 To DatosEgreso.Tables("LINE").Rows.Count - 1
                    DatosEgreso.Tables(1).Rows(j).Item("NroTransaccion") = Txt_codigo.Text
                Next
                DatosEgreso.AcceptChanges()
                LimpiarControles()
                Correlativos()
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            Else
                DatosEgreso = Original
                Data_Auditoria.DataSource = DatosEgreso.Tables("LINE")
                DarFormato()
                Txt_codigo.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("NroTransaccion"))
                MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
                MsgBox(respuesta(1))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the first character as the prefix and every digit as the number, so "J-12.3" gives
    ''' "J" and "123". An empty or null rif gives two empty strings.
    ''' </summary>
    Private Sub ProcesarRIF(rif As String, ByRef prefijo As String, ByRef rifnumerico As String)
        If String.IsNullOrEmpty(rif) Then
            prefijo = ""
            rifnumerico = ""
            Return
        End If

        prefijo = rif.Substring(0, 1)
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In rif
            If Char.IsDigit(c) Then
                sb.Append(c)
            End If
        Next
        rifnumerico = sb.ToString()
    End Sub

    ''' <summary>
    ''' Looks up a supplier by code and copies its fields into the receiver boxes, treating DBNull
    ''' as empty. It sets AccionProveedor to "U" when found and "A" when not.
    ''' </summary>
    Public Sub BuscarProvedor(Codigo As String)

        DatosProveedor = Ws.GetProveedorByCodigo(Codigo)


        If DatosProveedor.Tables(0).Rows.Count > 0 Then

            If IsDBNull(DatosProveedor.Tables(0).Rows(0).Item("Id_proveedor")) Then
                Txt_CodProveedor.Text = ""
            Else
                Txt_CodProveedor.Text = DatosProveedor.Tables(0).Rows(0).Item("Id_proveedor")
            End If

            If IsDBNull(DatosProveedor.Tables(0).Rows(0).Item("NombreProveedor")) Then
                txt_nombre.Text = ""
            Else
                txt_nombre.Text = DatosProveedor.Tables(0).Rows(0).Item("NombreProveedor")
            End If

            If IsDBNull(DatosProveedor.Tables(0).Rows(0).Item("Rif")) Then
                txt_cedula.Text = ""
                Cbo_Prefijo.SelectedIndex = -1
            Else
                ' Same fixed-position split as in BuscarMovimiento; here the prefix is also
                ' upper-cased.
                Dim RifCompleto As String = Trim(DatosProveedor.Tables(0).Rows(0).Item("Rif"))

                Dim tam As Integer = RifCompleto.Length()
                Dim nacionalidad As String = RifCompleto.Substring(0, 1)
                Dim cedula As String = RifCompleto.Substring(2, tam - 2)
                txt_cedula.Text = Trim(cedula)
                Cbo_Prefijo.Text = Trim(nacionalidad).ToUpper

            End If

            If IsDBNull(DatosProveedor.Tables(0).Rows(0).Item("Telefono")) Then
                txt_telefono.Text = ""
            Else
                txt_telefono.Text = DatosProveedor.Tables(0).Rows(0).Item("Telefono")
            End If

            If IsDBNull(DatosProveedor.Tables(0).Rows(0).Item("Direccion")) Then
                txt_direccion.Text = ""
            Else
                txt_direccion.Text = DatosProveedor.Tables(0).Rows(0).Item("Direccion")
            End If

            ' A found supplier locks the code box (grey, read-only) so the code can't drift from
            ' the loaded row; Btn_limpiarProveedor_Click unlocks it.
            AccionProveedor = "U"
            txt_nombre.Focus()
            Txt_CodProveedor.ReadOnly = True
            Txt_CodProveedor.BackColor = Color.Silver
        Else
            ' Not found: the receiver fields are left as they are, and focus moves to the prefix
            ' list so a new supplier can be entered.
            AccionProveedor = "A"
            Cbo_Prefijo.DroppedDown = True
            Cbo_Prefijo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Writes the receiver fields into the supplier dataset, updating the loaded row or adding a
    ''' new one with default values. It sends that dataset and returns the save call's answer, which
    ''' Btn_Guardar_Click treats as success only when it is "0".
    ''' </summary>
    Private Function CrearActualizarProveedor(rif As String) As String

        ' DatosProveedor lacks a GENERAL table when it has not been filled (it starts as an empty
        ' DataSet), so it is fetched here by the current code and AccionProveedor is set from the
        ' result.
        If Not DatosProveedor.Tables.Contains("GENERAL") Then
            DatosProveedor = Ws.GetProveedorByCodigo(Txt_CodProveedor.Text)
            If DatosProveedor.Tables("GENERAL").Rows.Count > 0 Then AccionProveedor = "U" Else AccionProveedor = "A"
        End If

        ' An existing supplier only has its name, RIF, address and phone replaced; other stored
        ' fields are kept.
        If DatosProveedor.Tables("GENERAL").Rows.Count > 0 Then
            DatosProveedor.Tables("GENERAL").Rows(0).Item("NombreProveedor") = txt_nombre.Text
            DatosProveedor.Tables("GENERAL").Rows(0).Item("Rif") = rif
            DatosProveedor.Tables("GENERAL").Rows(0).Item("Direccion") = txt_direccion.Text
            DatosProveedor.Tables("GENERAL").Rows(0).Item("Telefono") = Trim(txt_telefono.Text)
        Else
            Dim row As DataRow
            ' A new supplier row gets the typed code and fields, with empty text, False or 0 for
            ' everything the form does not collect.
            row = DatosProveedor.Tables("GENERAL").NewRow

            row("Id_Proveedor") = Txt_CodProveedor.Text
            row("NombreProveedor") = txt_nombre.Text
            row("Bloqueado") = False
            row("Rif") = rif
            row("TipoProveedor") = ""
            row("Direccion") = txt_direccion.Text
            row("Pais") = ""
            row("Estado") = ""
            row("Ciudad") = ""
            row("Longitud") = ""
            row("Latitud") = ""
            row("CodigoPostal") = ""
            row("PersonaContacto") = ""
            row("Telefono") = Trim(txt_telefono.Text)
            row("Telefono2") = ""
            row("Correo") = ""
            row("RetencionIVA") = False
            row("CodigoRetIVA") = ""
            row("TipoContribuyente") = ""
            row("RetencionISLR") = False
            row("RetencionRRMM") = False
            row("CuentaBanco") = ""
            row("CodCondicionCredito") = ""
            row("DiasCredito") = 0
            row("LimiteCredito") = 0


            DatosProveedor.Tables("GENERAL").Rows.Add(row)

        End If

        Dim RespuestaCrearAct As String = Ws.CreateOrUpdate_Proveedor(DatosProveedor)
        ' Runs only when the supplier save returned "0".
        If RespuestaCrearAct = "0" Then
            Ws.InsertOrUpdateTransaccionPOS("2001", AccionProveedor, 1, "Id_Proveedor", Txt_CodProveedor.Text)
        End If

        Return RespuestaCrearAct
    End Function

    ''' <summary>
    ''' Opens the supplier search non-modally with case BUSCAR_PROVEEDOR_BENEFICIARIO.
    ''' </summary>
    Private Sub Btn_BusCodigo_Click(sender As Object, e As EventArgs) Handles Btn_BusRif.Click
        Dim busqueda As New Frm_Busqueda
        With busqueda
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_PROVEEDOR_BENEFICIARIO"
            .Text = "Buscar Provedor"
            .Lbl_Buscar.Text = "Codigo/Descripción"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Clears and unlocks the supplier code and receiver fields so a different supplier can be
    ''' looked up or typed.
    ''' </summary>
    Private Sub Btn_limpiarProveedor_Click(sender As Object, e As EventArgs) Handles Btn_limpiarProveedor.Click
        Txt_CodProveedor.Text = ""
        Txt_CodProveedor.BackColor = Color.White
        Txt_CodProveedor.ReadOnly = False
        Cbo_Prefijo.Enabled = True
        txt_cedula.Enabled = True
        txt_nombre.Enabled = True
        txt_direccion.Enabled = True
        txt_telefono.Enabled = True
        Txt_comentario.Enabled = True
        txt_cedula.Text = ""
        txt_nombre.Text = ""
        txt_direccion.Text = ""
        txt_telefono.Text = ""
        Txt_comentario.Text = ""
        Cbo_Prefijo.SelectedIndex = -1
    End Sub

End Class
