' Records cash income into a vault as a document with one header and one amount line per currency,
' entered against a chosen reason and value holder. The shared DatosIngreso DataSet holds the
' header and lines and backs the grid. Btn_Agregar_Click adds or merges lines, totalizar keeps the
' running total in monto, and Btn_Guardar_Click fills the header, saves the receiver as a
' supplier, sends everything to the web service and prints a receipt. BuscarMovimiento loads a
' saved document read-only, and Btn_Anular_Click resends it as a negated reversal after
' authorization. Several pairs of combos (name and code) are filled in the same order and kept in
' step by copying SelectedIndex.
Imports System.Data

Public Class Frm_MovimientosBovedaIngresos

    ''' <summary>
    ''' The code reads the header table both as Tables(0) and as "HDR", and the lines both as
    ''' Tables(1) and as "LINE", so it depends on the service returning the header first and the
    ''' lines second.
    ''' </summary>
    Dim DatosIngreso As New DataSet
    ''' <summary>
    ''' Reason list loaded once at startup. Btn_Guardar_Click searches it again by reason text to
    ''' find the account code for the document.
    ''' </summary>
    Dim TipoIngreso As New DataSet
    Dim TipoMoneda As New DataSet
    Dim SucursalOrigen As New DataSet
    Dim Sucursales As New DataSet
    ''' <summary>
    ''' Total of the grid's Monto column, refreshed by totalizar after each add or delete and
    ''' written into the header's Monto on save.
    ''' </summary>
    Dim monto As Decimal
    Dim Correlativo As String
    ''' <summary>
    ''' Balances by currency for the holder selected in Cbo_NomTenedorV, reloaded on every selection
    ''' change.
    ''' </summary>
    Dim DatosSaldo As New DataSet
    ''' <summary>
    ''' Result of the last supplier lookup. CrearActualizarProveedor edits this same DataSet and
    ''' sends it back, so a lookup followed by a save updates the looked-up supplier.
    ''' </summary>
    Dim DatosProveedor As New DataSet
    ''' <summary>
    ''' Action code passed to the POS transaction log after a supplier save. Nothing in this class
    ''' assigns it, so every call sends "A".
    ''' </summary>
    Dim AccionProveedor As String = "A"


    ''' <summary>
    ''' Keyboard shortcuts: F2 clicks save and Escape clicks cancel. A form gets these keys while a
    ''' child control has focus only if its KeyPreview property is on.
    ''' </summary>
    Private Sub Frm_MovimientosBovedaIngresos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 : Btn_Guardar.PerformClick()
            Case Keys.Escape : Btn_Cancelar.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' New documents go to the service with an empty number. The number the service assigns comes
    ''' back in Respuesta(1), and the save and void handlers write it into the header and lines.
    ''' </summary>
    Private Sub Correlativos()

        Txt_codigo.Text = ""

    End Sub

    ''' <summary>
    ''' Startup order matters here. The holder combos and the grid must exist before
    ''' LimpiarControles resets their selections. The currency combos are filled before any
    ''' SelectedIndexChanged handler copies their indexes.
    ''' </summary>
    Private Sub Frm_MovimientosBovedaIngresos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Correlativos()
        llenarcombo()
        ' Only one movement type is offered, so validation of cbo_TipoMovimiento passes only after
        ' the user picks this item.
        cbo_TipoMovimiento.Items.Add("INGRESO DE CAJA")
        FormatearGrid(Data_Auditoria)
        ' Document 0 with a 1900-01-01 date returns the DataSet whose LINE table the grid is bound
        ' to and whose layout Btn_Agregar_Click fills by position.
        DatosIngreso = Ws.GetMovimientosBovedaIngresosAll(0, "1900-01-01")
        Data_Auditoria.DataSource = DatosIngreso.Tables("LINE")
        DarFormato()

        TipoIngreso = Ws.GetTipoIngresoAll()
        For i = 0 To TipoIngreso.Tables(0).Rows.Count - 1
            Cbo_Motivo.Items.Add(TipoIngreso.Tables(0).Rows(i)("TipoIngreso"))
        Next

        ' Description and code are added to the two currency combos in the same pass and in the
        ' same order. This keeps item i of Cbo_moneda matched to item i of Cbo_moneda1.
        TipoMoneda = Ws.GetMonedasTiendaAll()
        For i = 0 To TipoMoneda.Tables(0).Rows.Count - 1
            ' True when COP is configured as hidden. COP is then left out of both combos together,
            ' so the index pairing still holds.
            Dim esCOP As Boolean = Not ConfigPOS.Interfaces.VisibleCOP

            If esCOP And Trim(UCase(TipoMoneda.Tables(0).Rows(i)("CodigoMoneda"))) = "COP" Then
                ' NO agregar al combo
            Else
                Cbo_moneda.Items.Add(TipoMoneda.Tables(0).Rows(i)("DescripcionMoneda"))
                Cbo_moneda1.Items.Add(TipoMoneda.Tables(0).Rows(i)("CodigoMoneda"))
            End If
        Next

        ' Control visual adicional
        If Not ConfigPOS.Interfaces.VisibleCOP Then
            Label10.Visible = False
            Lbl_MontoPeso.Visible = False
        End If

        ' LimpiarControles asks the service for the empty grid source again and reformats the
        ' grid, on top of the same steps above.
        LimpiarControles()
        Cbo_SucOrigen.Enabled = False
        Autorizado = False
    End Sub
    ''' <summary>
    ''' Fills the holder code and name combos from columns 0 and 1 of the same rows.
    ''' Cbo_NomTenedorV_SelectedIndexChanged relies on the two lists having matching indexes.
    ''' </summary>
    Private Sub llenarcombo()
        Dim Dato As New DataSet

        ''TENEDORES DE VALORES AHORA SON CAJERAS OPERATIVAS
        Dato = Ws.GetCajaOperativaSelectAll1()


        For i = 0 To Dato.Tables(0).Rows.Count - 1
            Cbo_CodTenedorV.Items.Add(Dato.Tables(0).Rows(i).Item(0))
            Cbo_NomTenedorV.Items.Add(Dato.Tables(0).Rows(i).Item(1))
        Next

    End Sub


    ''' <summary>
    ''' Must run after every DataSource assignment, because the grid rebuilds its columns from the
    ''' bound table. Indexing a column name the table lacks returns Nothing and throws here.
    ''' </summary>
    Private Sub DarFormato()
        Dim i As Integer

        ' Every column is hidden first, so only Monto and TipoMoneda end up visible. Headers on
        ' the other columns are set but not shown.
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

        ' "N2" shows two decimals with the current culture's separators. For example, 1234.5
        ' displays as 1.234,50 where the comma is the decimal mark.
        Data_Auditoria.Columns("Monto").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TipoMoneda").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Data_Auditoria.Columns("TipoMoneda").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


    End Sub
    ''' <summary>
    ''' Returns the form to the new-document state. It blanks the number, re-enables every entry
    ''' control, disables print and void, and replaces DatosIngreso with a fresh service result.
    ''' That drops any lines and any header row built so far.
    ''' </summary>
    Private Sub LimpiarControles()
        Correlativos()
        Btn_BusRif.Enabled = True
        Btn_limpiarProveedor.Enabled = True
        Cmb_supervisor.SelectedIndex = -1
        ' The amount uses a comma as decimal separator, the same form Txt_monto_KeyPress enforces
        ' through DecimalPointComa.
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
        Globales.FormatearGrid(Data_Auditoria)
        DatosIngreso = Globales.Ws.GetMovimientosBovedaIngresosAll(0, "1900-01-01")
        Data_Auditoria.DataSource = DatosIngreso.Tables("LINE")
        DarFormato()

        Lbl_MontoBolivar.Text = "0,00"
        Lbl_MontoDolar.Text = "0,00"
        Lbl_MontoEuro.Text = "0,00"
        Lbl_MontoPeso.Text = "0,00"
        Globales.Autorizado = False
    End Sub

    ''' <summary>
    ''' Adds the Monto cell of each grid row as a plain number, with no exchange rate applied. For
    ''' example, lines of 125,50 and 40,00 give monto = 165,50 even if they are in different
    ''' currencies.
    ''' </summary>
    Private Sub totalizar()
        Dim salida As Decimal = 0

        For i = 0 To Data_Auditoria.RowCount - 1
            salida += Data_Auditoria.Rows(i).Cells("Monto").Value
        Next
        monto = salida
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs)

        LimpiarControles()


    End Sub


    ''' <summary>
    ''' Checks run in this order: amount present, currency present, amount numeric and above zero,
    ''' then movement type, reason and holder. The first failure shows a banner and exits without
    ''' touching the lines.
    ''' </summary>
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        'validar 
        If Txt_monto.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Exit Sub
        Else

            If Cbo_moneda.Text.Trim.Length = 0 Then
                MensajeLocal("Debe ingresar un tipo de moneda", Globales.TipoMensaje.Advertencia)
                Cbo_moneda.Focus()
                Exit Sub
            Else
                If IsNumeric(Txt_monto.Text) Then
                    ' CDec parses with the current culture, matching the comma decimal that the
                    ' amount box accepts.
                    If CDec(Txt_monto.Text) <= 0 Then
                        MensajeLocal("Debe ingresar un valor mayor a cero", Globales.TipoMensaje.Advertencia)
                        Txt_monto.Focus()
                        Exit Sub
                    End If
                Else
                    MensajeLocal("Debe ingresar un monto válido", Globales.TipoMensaje.Advertencia)
                    Txt_monto.Focus()
                    Exit Sub
                End If
            End If
        End If
        If cbo_TipoMovimiento.Text.Trim.Length = 0 Then
            MensajeLocal("Debe seleccionar el tipo de movimiento", Globales.TipoMensaje.Advertencia)
            cbo_TipoMovimiento.Focus()
            Exit Sub
        Else
            If Cbo_Motivo.Text.Trim.Length = 0 Then
                MensajeLocal("Debe seleccionar el tipo de egreso", Globales.TipoMensaje.Advertencia)
                Cbo_Motivo.Focus()
                Exit Sub

            Else
                If Cbo_CodTenedorV.Text.Trim.Length = 0 Then
                    MensajeLocal("Debe Seleccionar un tenedor de valor", Globales.TipoMensaje.Advertencia)
                    Txt_monto.Focus()
                    Exit Sub
                End If
            End If
        End If


        ' After the first line is added, the header choices are locked so every line shares one
        ' movement type, reason, destination and holder. Btn_Eliminar_Click unlocks them only when
        ' the grid is empty again.
        cbo_TipoMovimiento.Enabled = False
        Cbo_Motivo.Enabled = False
        Cbo_SucDestino.Enabled = False
        Cbo_NomTenedorV.Enabled = False

        ' Keeps one line per currency. A second amount in a currency already listed is added to
        ' that line: 100,00 then 25,50 in the same currency gives one line of 125,50. Posicion
        ' counts the rows before the match. When Coincidencias stays 0 a new row is appended.
        If DatosIngreso.Tables("LINE").Rows.Count > 0 Then
            Dim Coincidencias = 0
            Dim Posicion = 0
            For i = 0 To DatosIngreso.Tables("LINE").Rows.Count - 1
                ' Matching is on the currency description text shown in Cbo_moneda, not on its
                ' code.
                If DatosIngreso.Tables("LINE").Rows(i)("TipoMoneda") = Cbo_moneda.Text Then
                    Coincidencias = Coincidencias + 1
                    Exit For
                End If
                Posicion = Posicion + 1
            Next
            If Coincidencias > 0 Then
                ' Both sides go through CDec before adding, so a stored 100,00 plus a typed 25,50
                ' becomes 125,50 rather than a joined string.
                DatosIngreso.Tables("LINE").Rows(Posicion)("Monto") = CDec(DatosIngreso.Tables("LINE").Rows(Posicion)("Monto")) + CDec(Txt_monto.Text)
            Else
                ' Values are added by position, so their order must follow the LINE table's column
                ' order. NroLinea starts at 0 here and is renumbered on save. The current USD, EUR
                ' and COP rates are taken into the line at this moment.
                DatosIngreso.Tables("LINE").Rows.Add(Txt_codigo.Text, 0, Txt_monto.Text, Cbo_moneda.Text, Date.Today, Cbo_CodTenedorV.Text, Cbo_NomTenedorV.Text, Cbo_CodSucDestino.Text, Cbo_SucDestino.Text, "", ConfigPOS.TasaCambio.TasaUsd, ConfigPOS.TasaCambio.TasaEuro, Cbo_moneda1.Text, ConfigPOS.TasaCambio.TasaPesos)
            End If
        Else
            DatosIngreso.Tables("LINE").Rows.Add(Txt_codigo.Text, 0, Txt_monto.Text, Cbo_moneda.Text, Date.Today, Cbo_CodTenedorV.Text, Cbo_NomTenedorV.Text, Cbo_CodSucDestino.Text, Cbo_SucDestino.Text, "", ConfigPOS.TasaCambio.TasaUsd, ConfigPOS.TasaCambio.TasaEuro, Cbo_moneda1.Text, ConfigPOS.TasaCambio.TasaPesos)
        End If

        ' Marks the new or changed rows as Unchanged, so lines added here carry no Added or
        ' Modified state.
        DatosIngreso.AcceptChanges()
        totalizar()
        Txt_monto.Text = "0,00"
        Cbo_moneda.SelectedIndex = -1
        Txt_monto.Focus()
        Txt_monto.SelectAll()

    End Sub


    ''' <summary>
    ''' Removes the line whose currency code matches the selected grid row. Since Btn_Agregar_Click
    ''' keeps one line per currency, this is the selected line.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Btn_Eliminar.Enabled = True
        If Data_Auditoria.Rows.Count > 0 Then
            ' CurrentRow is read only inside the row-count check, so at least one row exists when
            ' it is used.
            Dim CodMoneda As Object = Data_Auditoria.CurrentRow.Cells("CodTipoMoneda").Value

            ' The loop walks backwards and stops at the first match. RemoveAt takes the row out of
            ' the table at once instead of marking it Deleted, so later indexes are not disturbed.
            For i = DatosIngreso.Tables("LINE").Rows.Count - 1 To 0 Step -1
                Try
                    ' Reading a field of a row in Deleted state throws, so such rows are skipped
                    ' before comparing.
                    If Not DatosIngreso.Tables("LINE").Rows(i).RowState = DataRowState.Deleted Then
                        If DatosIngreso.Tables("LINE").Rows(i)("CodTipoMoneda") = CodMoneda Then
                            DatosIngreso.Tables("LINE").Rows.RemoveAt(i)
                            Exit For
                        End If
                    End If
                Catch ex As Exception
                    MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
                End Try
            Next
            DatosIngreso.GetChanges()


            ' With no lines left, the header choices that Btn_Agregar_Click locked are opened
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
        ' Rebinding and totalizar run in both branches, so monto always follows what the grid now
        ' shows.
        Data_Auditoria.DataSource = DatosIngreso.Tables("LINE")
        totalizar()
        Btn_Eliminar.Enabled = True
    End Sub


    ''' <summary>
    ''' Hides the message banner that MensajeLocal showed, one timer interval after it appeared, and
    ''' stops the timer so the banner is not hidden again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Opens the document search non-modally with a case key. Show returns at once, so nothing is
    ''' read back in this handler.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim Carga As New Frm_Busqueda
        With Carga
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_MOVIMIENTOSBOVEDAINGRESOS"
            .Text = "Buscar documento"
            .Lbl_Buscar.Text = "nro. documento"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub


    ''' <summary>
    ''' Loads a saved document by number and date into DatosIngreso. It fills the header fields from
    ''' row 0 of the first table and binds the lines to the grid. It then locks every entry control,
    ''' so a loaded document can only be printed or voided. When no row comes back, it resets to a
    ''' new document.
    ''' </summary>
    Sub BuscarMovimiento(ByVal Ndoc As String, ByVal fecha As Date)

        ' Clears the DataSet the grid is currently bound to before the variable is pointed at the
        ' service's new DataSet.
        DatosIngreso.Clear()
        DatosIngreso = Ws.GetMovimientosBovedaIngresosAll(Ndoc, fecha)
        If DatosIngreso.Tables.Count > 0 Then
            If DatosIngreso.Tables(0).Rows.Count > 0 Then
                Txt_codigo.Text = Trim(DatosIngreso.Tables(0).Rows(0)("NroTransaccion"))
                cbo_TipoMovimiento.Text = Trim(DatosIngreso.Tables(0).Rows(0)("TipoTransaccion"))
                Cbo_Motivo.Text = Trim(DatosIngreso.Tables(0).Rows(0)("Motivo"))
                Cbo_SucOrigen.Text = Trim(DatosIngreso.Tables(0).Rows(0)("SucursalOrigen"))
                Cbo_CodSucOrigen.Text = Trim(DatosIngreso.Tables(0).Rows(0)("CodSucursalOrigen"))
                Cbo_SucDestino.Text = Trim(DatosIngreso.Tables(0).Rows(0)("SucursalDestino"))
                Cbo_CodSucDestino.Text = Trim(DatosIngreso.Tables(0).Rows(0)("CodSucursalDestino"))
                Cbo_NomTenedorV.Text = Trim(DatosIngreso.Tables(0).Rows(0)("NomTenedorV"))

                ' The stored RIF is expected as one prefix character, one separator, then the
                ' number. For example, "J-12345678" gives prefix "J" and number "12345678".
                ' Substring(2, …) throws when the value is shorter than two characters.
                Dim dato As String = Trim(DatosIngreso.Tables(0).Rows(0)("RIF"))
                Dim longitud As Integer = dato.Length
                Dim prefijo As String = dato.Substring(0, 1)
                Dim rif As String = dato.Substring(2, longitud - 2)
                Txt_CodProveedor.Text = Trim(DatosIngreso.Tables(0).Rows(0)("Codproveedor"))
                Cbo_Prefijo.Text = Trim(prefijo)
                txt_cedula.Text = Trim(rif)

                txt_nombre.Text = Trim(DatosIngreso.Tables(0).Rows(0)("NomReceptor"))
                txt_direccion.Text = Trim(DatosIngreso.Tables(0).Rows(0)("Direccion"))
                txt_telefono.Text = Trim(DatosIngreso.Tables(0).Rows(0)("Telefono"))
                Txt_comentario.Text = Trim(DatosIngreso.Tables(0).Rows(0)("Comentario"))

                Data_Auditoria.DataSource = DatosIngreso.Tables("LINE")


                DarFormato()

                ' Saving is disabled for a loaded document. Only printing and voiding stay
                ' possible, and only while Anulado is "N".
                Btn_Guardar.Enabled = False
                ' Btn_Anular_Click sends reversal documents with Anulado "C", so a reversal loaded
                ' here offers neither print nor void.
                If UCase(DatosIngreso.Tables(0).Rows(0)("Anulado")) = "N" Then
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
        ' The authorization flag is cleared after every load, found or not, so a leftover approval
        ' cannot carry over to a later void.
        Globales.Autorizado = False
    End Sub

    ''' <summary>
    ''' Runs the same print sequence as Btn_Imprimir_Click_1 but names the "Recibo_egreso_boveda"
    ''' report, and clears the form afterwards.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs)
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        ' The report receives a copy, so LimpiarControles replacing DatosIngreso below does not
        ' change the data being printed.
        Data_Reporte = DatosIngreso.Copy
        Reporte = "Recibo_egreso_boveda"

        ' An already created report form is closed and shown again, so it is rebuilt with the new
        ' Data_Reporte and Reporte values rather than reused.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        ' Each splash close is wrapped on its own, so an exception from either call does not stop
        ' the form from being cleared.
        Try
            CerrarSplashRobusto()
        Catch ex As Exception

        End Try
        Try
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
        LimpiarControles()


    End Sub

    ''' <summary>
    ''' Enter moves to the currency list and opens it, so an amount can be typed and then its
    ''' currency chosen without the mouse. SoloNum runs for every key, Enter included.
    ''' </summary>
    Private Sub Txt_monto_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_monto.KeyDown
        If e.KeyCode = Keys.Enter Then
            Cbo_moneda.Focus()
            Cbo_moneda.DroppedDown = True
        End If
        SoloNum(sender, e)
    End Sub


    ''' <summary>
    ''' Looks up the supplier whenever the code box loses focus with non-blank text. After an Enter
    ''' lookup, leaving the box runs the lookup a second time.
    ''' </summary>
    Private Sub Txt_CodProveedor_Leave(sender As Object, e As EventArgs) Handles Txt_CodProveedor.Leave
        If Len(Trim(Txt_CodProveedor.Text)) > 0 Then
            BuscarProvedor(Txt_CodProveedor.Text)
        End If
    End Sub

    ''' <summary>
    ''' Enter is marked handled so the box does not act on it further, and then the same lookup as
    ''' on leave runs.
    ''' </summary>
    Private Sub Txt_CodProveedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodProveedor.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(Txt_CodProveedor.Text)) > 0 Then
                BuscarProvedor(Txt_CodProveedor.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A prefix must be chosen before the number. While none is chosen, each key opens the prefix
    ''' list and moves focus there. The key itself is not suppressed by this check.
    ''' </summary>
    Private Sub txt_cedula_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_cedula.KeyDown
        SoloNumEntero(sender, e)
        If Len(Trim(Cbo_Prefijo.Text)) = 0 Then
            MensajeLocal("Debe seleccionar un prefijo", Globales.TipoMensaje.Advertencia)
            Cbo_Prefijo.DroppedDown = True
            Cbo_Prefijo.Focus()
            Exit Sub
        End If

        If e.KeyCode = Keys.Enter Then
            txt_nombre.Focus()
            txt_nombre.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves through name, address, phone and comment in turn, selecting the next field's
    ''' text so typing replaces it.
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
    ''' Keeps the branch code combo on the same index as the branch name combo, the same pairing
    ''' used for holders and currencies.
    ''' </summary>
    Private Sub Cbo_SucOrigen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_SucOrigen.SelectedIndexChanged
        Cbo_CodSucOrigen.SelectedIndex = Cbo_SucOrigen.SelectedIndex

    End Sub

    ''' <summary>
    ''' Syncs the destination code by index and sends the cursor to the amount box.
    ''' </summary>
    Private Sub Cbo_SucDestino_SelectedIndexChanged(sender As Object, e As EventArgs)
        Cbo_CodSucDestino.SelectedIndex = Cbo_SucDestino.SelectedIndex
        Txt_monto.Focus()
        Txt_monto.SelectAll()
    End Sub

    ''' <summary>
    ''' Choosing a prefix sends focus to the ID number with its text selected, ready to be
    ''' overwritten.
    ''' </summary>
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

    Private Sub Cbo_SucDestino_TextChanged(sender As Object, e As EventArgs)
        Cbo_SucDestino.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Cbo_SucDestino.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub

    ''' <summary>
    ''' Shows the banner red for Advertencia and green for Exito, and starts Timer1 so Timer1_Tick
    ''' hides it after 5000 ms. Any other Tipo value leaves the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia ''ERROR
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito ''CORRECTO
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
    ''' Validates header, lines and receiver, then builds or refreshes the single HDR row and
    ''' numbers the lines. It saves the receiver as a supplier first, and only when that returns "0"
    ''' sends the document. On success it stamps the assigned number everywhere, prints the receipt
    ''' and resets the form.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If cbo_TipoMovimiento.Text.Trim.Length = 0 Then
            MensajeLocal("Debe seleccionar el topo de movimiento", Globales.TipoMensaje.Advertencia)
            cbo_TipoMovimiento.Focus()
            Exit Sub
        End If
        If Cbo_Motivo.Text.Trim.Length = 0 Then
            MensajeLocal("Debe seleccionar el tipo de egreso", Globales.TipoMensaje.Advertencia)
            Cbo_Motivo.Focus()
            Exit Sub
        End If
        If Data_Auditoria.Rows.Count = 0 Then
            MensajeLocal("Debe agregar un monto", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Exit Sub
        End If

        'vALIDACION DATOS DE PROVEEDOR, ACREEDOR o RECEPTOR
        If Txt_CodProveedor.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar un acreedor", Globales.TipoMensaje.Advertencia)
            Txt_CodProveedor.Focus()
            Exit Sub
        End If
        If txt_cedula.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar cédula o Rif", Globales.TipoMensaje.Advertencia)
            txt_cedula.Focus()
            Exit Sub
        End If

        If txt_nombre.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar nombre del receptor", Globales.TipoMensaje.Advertencia)
            txt_nombre.Focus()
            Exit Sub
        End If

        If txt_telefono.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar el teléfono", Globales.TipoMensaje.Advertencia)
            txt_telefono.Focus()
            Exit Sub
        End If

        ' Stays "-1" when no reason in TipoIngreso has the exact text of Cbo_Motivo, and that
        ' value is then written into the header and every line.
        Dim Tipocuenta As String = "-1"
        For i = 0 To TipoIngreso.Tables(0).Rows.Count - 1
            If Cbo_Motivo.Text = TipoIngreso.Tables(0).Rows(i)("TipoIngreso") Then
                Tipocuenta = TipoIngreso.Tables(0).Rows(i)("CodCtaSAP")
                Exit For
            End If
        Next
        ' Builds the "prefix-number" form that BuscarMovimiento and BuscarProvedor later split at
        ' position 2. For example, "V" and "12345678" give "V-12345678".
        Dim Rifreceptor As String = Cbo_Prefijo.Text + "-" + txt_cedula.Text
        ' 1900-01-01 00:00 goes in as FechaAnulacion for a document that is not voided.
        Dim FC As New DateTime(1900, 1, 1, 0, 0, 0)

        ' A save that fails after this point leaves the header row in place. A retry then takes
        ' the Else branch and overwrites that row instead of adding a second header.
        If DatosIngreso.Tables("HDR").Rows.Count = 0 Then
            ' Values are added by position and must follow the HDR table's column order. The
            ' current user goes into both the user and approver columns, and "N" marks the
            ' document as not voided.
            DatosIngreso.Tables("HDR").Rows.Add(Txt_codigo.Text, cbo_TipoMovimiento.Text, Cbo_Motivo.Text, Date.Today, monto, Rifreceptor, txt_nombre.Text, txt_direccion.Text, txt_telefono.Text, Txt_comentario.Text, Cbo_SucOrigen.Text, Cbo_CodSucOrigen.Text, Cbo_SucDestino.Text, Cbo_CodSucDestino.Text, Usuario, Usuario, Tipocuenta, ConfigPOS.TasaCambio.TasaUsd, ConfigPOS.TasaCambio.TasaEuro, Cbo_CodTenedorV.Text, Cbo_NomTenedorV.Text, ConfigPOS.TasaCambio.TasaPesos, "N", "", Date.Now.TimeOfDay, FC, Txt_CodProveedor.Text)
        Else
            DatosIngreso.Tables("HDR").Rows(0).Item("NroTransaccion") = Txt_codigo.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("TipoTransaccion") = cbo_TipoMovimiento.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("Motivo") = Cbo_Motivo.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("FechaTransaccion") = Date.Today
            DatosIngreso.Tables("HDR").Rows(0).Item("Monto") = monto
            DatosIngreso.Tables("HDR").Rows(0).Item("RIF") = Rifreceptor
            DatosIngreso.Tables("HDR").Rows(0).Item("NomReceptor") = txt_nombre.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("Direccion") = txt_direccion.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("Telefono") = txt_telefono.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("Comentario") = Txt_comentario.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("SucursalOrigen") = Cbo_SucOrigen.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("CodSucursalOrigen") = Cbo_CodSucOrigen.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("SucursalDestino") = Cbo_SucDestino.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("CodSucursalDestino") = Cbo_CodSucDestino.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("Usuario") = Usuario
            DatosIngreso.Tables("HDR").Rows(0).Item("AprobadoPor") = Usuario
            DatosIngreso.Tables("HDR").Rows(0).Item("CodCtaSAP") = Tipocuenta
            DatosIngreso.Tables("HDR").Rows(0).Item("TasaUSD") = ConfigPOS.TasaCambio.TasaUsd
            DatosIngreso.Tables("HDR").Rows(0).Item("TasaEUR") = ConfigPOS.TasaCambio.TasaEuro
            DatosIngreso.Tables("HDR").Rows(0).Item("CodTenedorV") = Cbo_CodTenedorV.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("NomTenedorV") = Cbo_NomTenedorV.Text
            DatosIngreso.Tables("HDR").Rows(0).Item("TasaCOP") = ConfigPOS.TasaCambio.TasaPesos
            DatosIngreso.Tables("HDR").Rows(0).Item("Anulado") = "N"
            DatosIngreso.Tables("HDR").Rows(0).Item("NReferencia") = ""
            DatosIngreso.Tables("HDR").Rows(0).Item("HoraEmision") = Date.Now.TimeOfDay
            DatosIngreso.Tables("HDR").Rows(0).Item("FechaAnulacion") = FC
            DatosIngreso.Tables("HDR").Rows(0).Item("CodProveedor") = Txt_CodProveedor.Text
        End If
        ' Lines are renumbered from zero in table order. For example, three lines get NroLinea 0,
        ' 1 and 2, and each gets the reason's account code.
        Dim j As Integer = 0
        For i = 0 To DatosIngreso.Tables("LINE").Rows.Count - 1
            DatosIngreso.Tables("LINE").Rows(i).Item("NroLinea") = j
            DatosIngreso.Tables("LINE").Rows(i).Item("CodCtaSAP") = Tipocuenta
            j = j + 1
        Next
        ' The supplier is saved before the movement. If that save does not return "0", the
        ' movement is never sent and the header and line changes above stay in memory.
        Dim RESP As String = CrearActualizarProveedor(Rifreceptor)
        If RESP <> "0" Then
            MensajeLocal("Error al actualizar proveedor", Globales.TipoMensaje.Advertencia)
            MsgBox(RESP)
            Exit Sub
        End If
        ' Respuesta(0) = "200" means success, and Respuesta(1) is then the new document number. On any other
        ' code, Respuesta(1) holds the error text shown below.
        Dim Respuesta() As String = Globales.Ws.CreateUpdate_MovimientoBovedaIngresos(DatosIngreso, Usuario, Nom_Usuario)


        If Respuesta(0) = "200" Then
            If Data_Auditoria.Rows.Count = 0 Then
                MensajeLocal("No existe información para imprimir", Globales.TipoMensaje.Advertencia)
                Exit Sub
            Else
                Me.Txt_codigo.Text = Respuesta(1)
                ' Header and lines both receive the number assigned by the service before the copy
                ' is made, so the receipt shows the real document number.
                DatosIngreso.Tables("HDR").Rows(0).Item("NroTransaccion") = Me.Txt_codigo.Text
                For i = 0 To DatosIngreso.Tables("LINE").Rows.Count - 1
                    ' Tables(1) is indexed with the LINE row count, which relies on LINE being the
                    ' second table.
                    DatosIngreso.Tables(1).Rows(i).Item("NroTransaccion") = Me.Txt_codigo.Text
                Next
                DatosIngreso.AcceptChanges()

                Show_Progress(msg_loading, 30)
                Data_Reporte = Nothing
                Data_Reporte = DatosIngreso.Copy
                Reporte = "Recibo_ingreso_boveda"

                If Not ReportsLaunch.Created Then
                    ReportsLaunch.Show()
                Else
                    ReportsLaunch.Close()
                    ReportsLaunch.Show()
                End If
                Try
                    CerrarSplashRobusto()
                Catch ex As Exception

                End Try
                Try
                    CerrarSplashRobusto()
                Catch ex As Exception
                End Try
                LimpiarControles()
                Correlativos()
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            End If
        Else
            MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
            MsgBox(Respuesta(1))
        End If
    End Sub

    ''' <summary>
    ''' Reprints a loaded document as "Recibo_ingreso_boveda" from a copy of DatosIngreso, then
    ''' resets the form to a new document.
    ''' </summary>
    Private Sub Btn_Imprimir_Click_1(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Data_Reporte = DatosIngreso.Copy
        Reporte = "Recibo_ingreso_boveda"

        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        Try
            CerrarSplashRobusto()
        Catch ex As Exception

        End Try
        Try
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
        LimpiarControles()

    End Sub

    Private Sub Cbo_CodSucDestino_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_CodSucDestino.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Keeps the destination code combo on the same index as the destination name combo.
    ''' </summary>
    Private Sub Cbo_SucDestino_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles Cbo_SucDestino.SelectedIndexChanged
        Cbo_CodSucDestino.SelectedIndex = Cbo_SucDestino.SelectedIndex

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub txt_nombre_TextChanged(sender As Object, e As EventArgs) Handles txt_nombre.TextChanged

    End Sub

    Private Sub Txt_monto_Click(sender As Object, e As EventArgs) Handles Txt_monto.Click

    End Sub


    ''' <summary>
    ''' Selecting a holder syncs the code combo by index first, because the balance query is made
    ''' with Cbo_CodTenedorV's text.
    ''' </summary>
    Private Sub Cbo_NomTenedorV_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_NomTenedorV.SelectedIndexChanged
        Cbo_CodTenedorV.SelectedIndex = Cbo_NomTenedorV.SelectedIndex

        DatosSaldo = Globales.Ws.GetBuscarSaldoDisponible(Cbo_CodTenedorV.Text)
        ' Every label is reset to 0,00 first, so only currencies present in the result show a
        ' balance.
        Lbl_MontoBolivar.Text = "0,00"
        Lbl_MontoDolar.Text = "0,00"
        Lbl_MontoEuro.Text = "0,00"
        Lbl_MontoPeso.Text = "0,00"
        If DatosSaldo.Tables(0).Rows.Count > 0 Then
            For i = 0 To DatosSaldo.Tables(0).Rows.Count - 1
                ' Currency codes are compared exactly as "USD", "EUR", "COP" and "Bs". A row with
                ' any other code leaves every label unchanged.
                If DatosSaldo.Tables(0).Rows(i)("CodigoMoneda") = "USD" Then
                    Lbl_MontoDolar.Text = FormatNumber(DatosSaldo.Tables(0).Rows(i)("Saldo"), 2)
                End If
                If DatosSaldo.Tables(0).Rows(i)("CodigoMoneda") = "EUR" Then
                    Lbl_MontoEuro.Text = FormatNumber(DatosSaldo.Tables(0).Rows(i)("Saldo"), 2)
                End If
                If DatosSaldo.Tables(0).Rows(i)("CodigoMoneda") = "COP" Then
                    Lbl_MontoPeso.Text = FormatNumber(DatosSaldo.Tables(0).Rows(i)("Saldo"), 2)
                End If
                If DatosSaldo.Tables(0).Rows(i)("CodigoMoneda") = "Bs" Then
                    Lbl_MontoBolivar.Text = FormatNumber(DatosSaldo.Tables(0).Rows(i)("Saldo"), 2)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Works only because Load fills both currency combos in the same order and skips COP in both
    ''' at once.
    ''' </summary>
    Private Sub Cbo_moneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_moneda.SelectedIndexChanged
        Cbo_moneda1.SelectedIndex = Cbo_moneda.SelectedIndex
    End Sub

    ''' <summary>
    ''' Runs each time the form becomes active, so returning from a search or report window puts
    ''' focus back on the movement type.
    ''' </summary>
    Private Sub Frm_MovimientosBovedaIngresos_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        cbo_TipoMovimiento.Focus()
    End Sub

    Private Sub Cbo_moneda_Click(sender As Object, e As EventArgs) Handles Cbo_moneda.Click

    End Sub

    Private Sub Txt_monto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_monto.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Shows the authorization dialog modally and then reads the global Autorizado flag. When
    ''' approved, it turns the loaded document into a reversal: a new number, a reference to the
    ''' original, "C" as status and every amount negated. It then sends that reversal. On failure,
    ''' the copy taken before editing is restored so the original document is shown again.
    ''' </summary>
    Private Sub Btn_Anular_Click(sender As Object, e As EventArgs) Handles Btn_Anular.Click

        Frm_Autorizacion.Caso = "Anular Ingreso"
        Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
        Frm_Autorizacion.ShowDialog()
        Frm_Autorizacion.TopMost = True

        If Autorizado Then
            Autorizado = False
            ' This copy is the rollback point if the service rejects the reversal.
            Dim Original As DataSet = DatosIngreso.Copy
            Correlativos()

            ' NReferencia and Comentario read the original number before the next lines overwrite
            ' NroTransaccion with the blank number. Moving that overwrite up would lose the
            ' reference.
            DatosIngreso.Tables(0).Rows(0).Item("NReferencia") = DatosIngreso.Tables(0).Rows(0).Item("NroTransaccion")
            DatosIngreso.Tables(0).Rows(0).Item("Comentario") = (String.Format("Anulación de Doc. {0} ", DatosIngreso.Tables(0).Rows(0).Item("NroTransaccion")))
            DatosIngreso.Tables(0).Rows(0).Item("Anulado") = "C"
            DatosIngreso.Tables(0).Rows(0).Item("NroTransaccion") = Txt_codigo.Text
            ' Header and line amounts change sign together. For example, a 125,50 line becomes
            ' -125,50, so the reversal cancels the original total.
            DatosIngreso.Tables(0).Rows(0).Item("Monto") = (DatosIngreso.Tables(0).Rows(0).Item("Monto")) * (-1)

            For i = 0 To DatosIngreso.Tables(1).Rows.Count - 1
                DatosIngreso.Tables(1).Rows(i).Item("NroTransaccion") = Txt_codigo.Text
                DatosIngreso.Tables(1).Rows(i).Item("Monto") = (DatosIngreso.Tables(1).Rows(i).Item("Monto")) * (-1)
            Next

            DatosIngreso.AcceptChanges()


            Dim resp() As String
            resp = Ws.CreateUpdate_MovimientoBovedaIngresos(DatosIngreso, Globales.Usuario, Globales.Nom_Usuario)
            If resp(0) = "200" Then
                Me.Txt_codigo.Text = resp(1)
                DatosIngreso.Tables("HDR").Rows(0).Item("NroTransaccion") = Me.Txt_codigo.Text
                For i = 0 To DatosIngreso.Tables("LINE").Rows.Count - 1
                    DatosIngreso.Tables(1).Rows(i).Item("NroTransaccion") = Me.Txt_codigo.Text
                Next
                DatosIngreso.AcceptChanges()

                LimpiarControles()
                Correlativos()
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            Else
                DatosIngreso = Original
                Data_Auditoria.DataSource = DatosIngreso.Tables("LINE")
                DarFormato()
                ' Reads the number back from the restored copy, since Correlativos blanked the box
                ' before the edits.
                Txt_codigo.Text = Trim(DatosIngreso.Tables(0).Rows(0)("NroTransaccion"))
                MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
                MsgBox(resp(1))
            End If

        End If
    End Sub

    ''' <summary>
    ''' Splits a RIF into its first character and all digits found anywhere in it. For example,
    ''' "J-12345678-9" gives "J" and "123456789". A null or empty input gives two empty strings.
    ''' </summary>
    Private Sub ProcesarRIF(ByVal rif As String, ByRef prefijo As String, ByRef rifnumerico As String)
        If String.IsNullOrEmpty(rif) Then
            prefijo = ""
            rifnumerico = ""
            Exit Sub
        End If

        ' Tomar la primera letra completa como prefijo
        prefijo = rif.Substring(0, 1)

        ' Extraer solo los números del resto
        Dim builder As New Text.StringBuilder()
        For Each c In rif
            If Char.IsDigit(c) Then builder.Append(c)
        Next
        rifnumerico = builder.ToString()
    End Sub
    ''' <summary>
    ''' Looks up a supplier by code and fills the receiver fields from the first row, turning DBNull
    ''' into blanks. On a match it locks the code box (read-only, silver) until
    ''' Btn_limpiarProveedor_Click. With no match it opens the prefix list so the receiver can be
    ''' typed in, and CrearActualizarProveedor later adds that receiver as a new supplier.
    ''' </summary>
    Sub BuscarProvedor(ByVal Codigo As String)
        DatosProveedor = Globales.Ws.GetProveedorByCodigo(Codigo)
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

                Dim dato As String = Trim(DatosProveedor.Tables(0).Rows(0).Item("Rif"))
                Dim longitud As Integer = dato.Length
                Dim prefijo As String = dato.Substring(0, 1)
                ' Uses the same split as BuscarMovimiento. For example, "j-9876543" gives prefix
                ' "J" after ToUpper and number "9876543". A RIF shorter than two characters throws
                ' here.
                Dim rif As String = dato.Substring(2, longitud - 2)
                txt_cedula.Text = Trim(rif)
                Cbo_Prefijo.Text = Trim(prefijo).ToUpper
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
            txt_nombre.Focus()
            Txt_CodProveedor.ReadOnly = True
            Txt_CodProveedor.BackColor = Color.Silver

        Else
            Cbo_Prefijo.DroppedDown = True
            Cbo_Prefijo.Focus()
        End If

    End Sub
    ''' <summary>
    ''' DatosProveedor normally holds a "GENERAL" table from GetProveedorByCodigo, since leaving
    ''' the code field runs the lookup; if it does not, the lookup is run here. An existing row is
    ''' overwritten with the typed data. Otherwise a new row is made from the typed code, with blank
    ''' or zero defaults.
    ''' </summary>
    Private Function CrearActualizarProveedor(ByVal rif As String) As String
        If Not DatosProveedor.Tables.Contains("GENERAL") Then
            DatosProveedor = Globales.Ws.GetProveedorByCodigo(Txt_CodProveedor.Text)
        End If

        ''validar si existe el proveedor
        If DatosProveedor.Tables("GENERAL").Rows.Count > 0 Then
            ' Only name, RIF, address and phone are replaced. Every other column of the looked-up
            ' supplier is sent back as it came.
            DatosProveedor.Tables("GENERAL").Rows(0).Item("NombreProveedor") = txt_nombre.Text
            DatosProveedor.Tables("GENERAL").Rows(0).Item("Rif") = rif
            DatosProveedor.Tables("GENERAL").Rows(0).Item("Direccion") = txt_direccion.Text
            DatosProveedor.Tables("GENERAL").Rows(0).Item("Telefono") = Trim(txt_telefono.Text)
        Else
            ' The new supplier takes the typed code as its ID, with empty text, False flags and
            ' zero credit for the columns this form does not collect.
            Dim fila As DataRow = DatosProveedor.Tables("GENERAL").NewRow
            fila("Id_Proveedor") = Txt_CodProveedor.Text
            fila("NombreProveedor") = txt_nombre.Text
            fila("Bloqueado") = False
            fila("Rif") = rif
            fila("TipoProveedor") = ""
            fila("Direccion") = txt_direccion.Text
            fila("Pais") = ""
            fila("Estado") = ""
            fila("Ciudad") = ""
            fila("Longitud") = ""
            fila("Latitud") = ""
            fila("CodigoPostal") = ""
            fila("PersonaContacto") = ""
            fila("Telefono") = Trim(txt_telefono.Text)
            fila("Telefono2") = ""
            fila("Correo") = ""
            fila("RetencionIVA") = False
            fila("CodigoRetIVA") = ""
            fila("TipoContribuyente") = ""
            fila("RetencionISLR") = False
            fila("RetencionRRMM") = False
            fila("CuentaBanco") = ""
            fila("CodCondicionCredito") = ""
            fila("DiasCredito") = 0
            fila("LimiteCredito") = 0
            DatosProveedor.Tables("GENERAL").Rows.Add(fila)
        End If

        Dim resp As String = Globales.Ws.CreateOrUpdate_Proveedor(DatosProveedor)

        ' The log entry is written only when the supplier save returned "0". The caller checks
        ' resp afterwards.
        If resp = "0" Then
            Globales.Ws.InsertOrUpdateTransaccionPOS("2001", Me.AccionProveedor, 1, "Id_Proveedor", Txt_CodProveedor.Text)
        End If
        Return resp
    End Function

    ''' <summary>
    ''' Opens the supplier search non-modally with its case key. Show returns at once, so nothing is
    ''' read back in this handler.
    ''' </summary>
    Private Sub Btn_BusCodigo_Click(sender As Object, e As EventArgs) Handles Btn_BusRif.Click
        Dim Carga As New Frm_Busqueda
        With Carga
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_ACREEDOR_RENEFICIARIO"
            .Text = "Buscar Provedor"
            .Lbl_Buscar.Text = "Codigo/Descripción"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Reverses the lock BuscarProvedor puts on the code box and clears every receiver field,
    ''' comment included, so another supplier can be looked up or typed in.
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
