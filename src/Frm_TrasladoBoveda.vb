''' <summary>
''' Builds and reviews transfers of cash from a vault holder at the origin branch to a destination
''' branch, keeping per-currency amounts in the LINE table and the document header in the HDR table
''' of the shared DatosEgreso DataSet. Load fills the combos and binds the grid to DatosEgreso.
''' Picking a holder loads that holder's balances into four currency labels. Btn_Agregar_Click
''' checks each amount against those labels and merges it into one line per currency, then totalizar
''' recomputes monto. Btn_Guardar_Click writes monto and the form fields into the header and numbers
''' the lines. BuscarMovimiento swaps in a stored document and locks the form read-only, and
''' Btn_Anular_Click turns that loaded document into a negated reversal.
''' </summary>
Public Class Frm_TrasladoBoveda

    ''' <summary>
    ''' Shared by every handler: BuscarMovimiento and Btn_Anular_Click read the header from the
    ''' first table and amounts from the LINE table (the second one in Anular). It is replaced
    ''' wholesale on load, clear and search, which is why Data_Auditoria.DataSource is reassigned
    ''' after each replacement.
    ''' </summary>
    Private DatosEgreso As New DataSet
    ''' <summary>
    ''' Motive list; Btn_Guardar_Click finds the CodCtaSAP account by matching Cbo_Motivo.Text
    ''' against its TipoEgreso column.
    ''' </summary>
    Private TipoEgreso As New DataSet
    ''' <summary>
    ''' Currency rows used to fill Cbo_moneda and Cbo_moneda1 in the same order, so the two combos
    ''' stay index-aligned.
    ''' </summary>
    Private TipoMoneda As New DataSet
    Private SucursalOrigen As New DataSet
    Private Sucursales As New DataSet
    ''' <summary>
    ''' Sum of the grid's Monto column, refreshed only by totalizar, and copied into the header
    ''' Monto field on save.
    ''' </summary>
    Private monto As Decimal
    Private Correlativo As String
    ''' <summary>
    ''' Balance rows for the selected holder, reloaded each time Cbo_NomTenedorV changes.
    ''' </summary>
    Private DatosSaldo As New DataSet

    ''' <summary>
    ''' Escape and F2 go through PerformClick, so the shortcuts run the same validation as the
    ''' buttons.
    ''' </summary>
    Private Sub Frm_MovimientosBoveda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case (e.KeyCode)
            Case Keys.Escape
                Btn_Cancelar.PerformClick()
            Case Keys.F2
                Btn_Guardar.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' New documents take their NroTransaccion from Txt_codigo, both for LINE rows in
    ''' Btn_Agregar_Click and for the HDR row on save. Btn_Anular_Click calls this before copying
    ''' Txt_codigo.Text into the reversal.
    ''' </summary>
    Private Sub Correlativos()
        Txt_codigo.Text = ""
    End Sub

    ''' <summary>
    ''' llenarcombo must run before LimpiarControles, because LimpiarControles sets
    ''' Cbo_SucOrigen.SelectedIndex = 0, which needs the origin list already bound.
    ''' </summary>
    Private Sub Frm_MovimientosBoveda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Correlativos()
        llenarcombo()
        cbo_TipoMovimiento.Items.Add("TRANSFERENCIA")
        ' Grid setup comes before binding. DarFormato has to follow the DataSource assignment
        ' because it addresses columns by name, and those exist only once the LINE table is bound.
        FormatearGrid(Data_Auditoria)

        DatosEgreso = Ws.GetMovimientosBovedaAll("0", CDate("1900-01-01"))
        Data_Auditoria.DataSource = DatosEgreso.Tables("LINE")
        DarFormato()

        TipoEgreso = Ws.GetTipoEgresoAll()
        ' Motives go in as plain strings, so a motive is identified later only by its text.
        For I = 0 To TipoEgreso.Tables(0).Rows.Count - 1
            Cbo_Motivo.Items.Add(TipoEgreso.Tables(0).Rows(I).Item("TipoEgreso"))
        Next

        TipoMoneda = Ws.GetMonedasTiendaAll()

        ' A skipped COP row is left out of both combos, so they stay aligned with each other but
        ' no longer with TipoMoneda row positions. For example, rows USD, COP, EUR with VisibleCOP
        ' off give combo items USD at 0 and EUR at 1.
        For I = 0 To TipoMoneda.Tables(0).Rows.Count - 1
            ''mostrar peso
            If Globales.ConfigPOS.Interfaces.VisibleCOP = False And Trim(UCase(TipoMoneda.Tables(0).Rows(I).Item("CodigoMoneda"))) = "COP" Then Continue For
            Cbo_moneda.Items.Add(TipoMoneda.Tables(0).Rows(I).Item("DescripcionMoneda"))
            Cbo_moneda1.Items.Add(TipoMoneda.Tables(0).Rows(I).Item("CodigoMoneda"))
        Next


        ''mostrar peso
        If Globales.ConfigPOS.Interfaces.VisibleCOP = False Then
            Label10.Visible = False
            Lbl_MontoPeso.Visible = False
        End If

        ' LimpiarControles re-enables Cbo_SucOrigen, so it is disabled afterwards to keep the
        ' origin fixed at the first branch.
        LimpiarControles()
        Cbo_SucOrigen.Enabled = False

        ' Cleared so that an authorisation granted earlier cannot carry into Btn_Anular_Click.
        Globales.Autorizado = False


    End Sub
    ''' <summary>
    ''' The holder code and name combos are filled row by row from columns 0 and 1, so their indexes
    ''' match. Cbo_NomTenedorV_SelectedIndexChanged relies on that match.
    ''' </summary>
    Private Sub llenarcombo()

        Dim Data_tenedor As New DataSet
        Dim DataSucursal As New DataSet
        Dim DataSucDestino As New DataSet

        Data_tenedor = Ws.GetCajaOperativaSelectAll1()
        DataSucursal = Ws.GetSucursalOrigenNumber()
        DataSucDestino = Ws.GetSucursalesDestino()

        For I = 0 To Data_tenedor.Tables(0).Rows.Count - 1
            Cbo_CodTenedorV.Items.Add(Data_tenedor.Tables(0).Rows(I).Item(0))
            Cbo_NomTenedorV.Items.Add(Data_tenedor.Tables(0).Rows(I).Item(1))
        Next

        Cbo_SucOrigen.DataSource = DataSucursal.Tables(0)
        Cbo_SucOrigen.DisplayMember = Trim(DataSucursal.Tables(0).Columns("NomSucursal").ColumnName)
        Cbo_SucOrigen.ValueMember = Trim(DataSucursal.Tables(0).Columns("CodSucursal").ColumnName)
        ' The origin is always the first row returned. If that table is empty, setting index 0
        ' throws.
        Cbo_SucOrigen.SelectedIndex = 0

        Cbo_SucDestino.DataSource = DataSucDestino.Tables(0)
        Cbo_SucDestino.DisplayMember = Trim(DataSucDestino.Tables(0).Columns("NomSucursal").ColumnName)
        Cbo_SucDestino.ValueMember = Trim(DataSucDestino.Tables(0).Columns("CodSucursal").ColumnName)
        ' No destination is preselected; Btn_Guardar_Click rejects a save while the index is still
        ' -1.
        Cbo_SucDestino.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Every column is hidden first and then only Monto and TipoMoneda are shown. The other header
    ''' texts take effect only if those columns are made visible elsewhere.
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

        ' N2 formats with the current culture's separators. Elsewhere the form writes amounts
        ' literally as "0,00".
        Data_Auditoria.Columns("Monto").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TipoMoneda").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        Data_Auditoria.Columns("TipoMoneda").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    ''' <summary>
    ''' Returns the form to the new-document state. The service reload below replaces DatosEgreso,
    ''' so any unsaved lines are discarded. Balances stay at zero until a holder is picked again.
    ''' </summary>
    Private Sub LimpiarControles()


        Correlativos()

        Cmb_supervisor.SelectedIndex = -1
        ' The comma literal matches the decimal-comma input enforced by Globales.DecimalPointComa
        ' on Txt_monto.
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
        Cbo_SucOrigen.Enabled = True
        Btn_Guardar.Enabled = True
        Btn_Imprimir.Enabled = False
        Btn_Anular.Enabled = False

        Txt_codigo.Enabled = True
        cbo_TipoMovimiento.Enabled = True
        Cbo_Motivo.Enabled = True
        Cbo_SucDestino.Enabled = True
        Cbo_NomTenedorV.Enabled = True
        ' If a holder was selected, this raises Cbo_NomTenedorV_SelectedIndexChanged, which
        ' queries balances again. The labels are zeroed below either way.
        Cbo_NomTenedorV.SelectedIndex = -1
        Cbo_SucDestino.SelectedIndex = -1
        Cbo_SucOrigen.SelectedIndex = 0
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

        ' Same call and arguments as Load; the grid is rebound and reformatted against the new
        ' table.
        DatosEgreso = Ws.GetMovimientosBovedaAll("0", CDate("1900-01-01"))
        Data_Auditoria.DataSource = DatosEgreso.Tables("LINE")
        DarFormato()

        Lbl_MontoBolivar.Text = "0,00"
        Lbl_MontoDolar.Text = "0,00"
        Lbl_MontoEuro.Text = "0,00"
        Lbl_MontoPeso.Text = "0,00"

        Globales.Autorizado = False

    End Sub

    ''' <summary>
    ''' Adds the raw Monto of every grid row, with no exchange-rate conversion. For example, lines
    ''' of 100 USD and 50 EUR give monto = 150.
    ''' </summary>
    Private Sub totalizar()
        Dim Subtotal As Decimal = 0

        For i = 0 To Data_Auditoria.RowCount - 1
            Subtotal = Subtotal + Data_Auditoria.Rows(i).Cells("Monto").Value
        Next
        monto = Subtotal
    End Sub

    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows a warning and stops: blank amount,
    ''' no currency, non-numeric, not above zero, then movement type, motive and holder.
    ''' </summary>
    Private Sub Btn_Agregar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Agregar.Click

        If Txt_monto.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Exit Sub
        ElseIf Cbo_moneda.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar un tipo de moneda", Globales.TipoMensaje.Advertencia)
            Cbo_moneda.Focus()
            Exit Sub
        ElseIf Not IsNumeric(Txt_monto.Text) Then
            MensajeLocal("Debe ingresar un monto válido", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Exit Sub
        ElseIf CDec(Txt_monto.Text) <= 0 Then
            MensajeLocal("Debe ingresar un valor mayor a cero", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Exit Sub
        End If

        If cbo_TipoMovimiento.Text.Trim.Length = 0 Then
            MensajeLocal("Debe seleccionar el tipo de movimiento", Globales.TipoMensaje.Advertencia)
            cbo_TipoMovimiento.Focus()
            Exit Sub
        End If

        If Cbo_Motivo.Text.Trim.Length = 0 Then
            MensajeLocal("Debe seleccionar el tipo de egreso", Globales.TipoMensaje.Advertencia)
            Cbo_Motivo.Focus()
            Exit Sub
        End If

        If Cbo_CodTenedorV.Text.Trim.Length = 0 Then
            MensajeLocal("Debe Seleccionar un tenedor de valor", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Exit Sub
        End If

        ' Despite its name, this holds the amount already added to the grid for the chosen
        ' currency, not the holder's balance.
        Dim MontoDisponible As Decimal = 0

        'LINEA SELECCIONADA
        Dim drilinesel = DatosEgreso.Tables("LINE").[Select]("TipoMoneda='" & Cbo_moneda.Text & "'")

        'VALIDAR QUE EL MONTO SE MENOR AL DISPONIBLE
        If drilinesel.Length > 0 Then
            MontoDisponible = drilinesel.First()("Monto")
        End If

        ' The new amount plus what is already in the grid for that currency must not exceed the
        ' label balance. For example, balance 500 USD with 300 already added rejects 250, because
        ' 550 > 500. The currency is chosen by its code in Cbo_moneda1; a code other than USD, Bs,
        ' EUR or COP passes without a balance check.
        If (CDec(Txt_monto.Text) + MontoDisponible) > CDec(Lbl_MontoDolar.Text) And Cbo_moneda1.Text = "USD" Then
            MensajeLocal("Debe ingresar un monto menor al saldo disponible", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Exit Sub

        ElseIf (CDec(Txt_monto.Text) + MontoDisponible) > CDec(Lbl_MontoBolivar.Text) And Cbo_moneda1.Text = "Bs" Then
            MensajeLocal("Debe ingresar un monto menor al saldo disponible", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Exit Sub

        ElseIf (CDec(Txt_monto.Text) + MontoDisponible) > CDec(Lbl_MontoEuro.Text) And Cbo_moneda1.Text = "EUR" Then
            MensajeLocal("Debe ingresar un monto menor al saldo disponible", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Exit Sub

        ElseIf (CDec(Txt_monto.Text) + MontoDisponible) > CDec(Lbl_MontoPeso.Text) And Cbo_moneda1.Text = "COP" Then
            MensajeLocal("Debe ingresar un monto menor al saldo disponible", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
            Exit Sub
        End If

        ' Once a line exists, the header choices are locked so that all lines share them.
        ' Btn_Eliminar_Click unlocks them when the grid empties.
        cbo_TipoMovimiento.Enabled = False
        Cbo_Motivo.Enabled = False
        Cbo_SucDestino.Enabled = False
        Cbo_NomTenedorV.Enabled = False

        'Buscar si existe el codigo del tipo de moneda
        If DatosEgreso.Tables("LINE").Rows.Count > 0 Then

            Dim Existe As Integer = 0
            Dim Resto As Integer = 0

            For i = 0 To DatosEgreso.Tables("LINE").Rows.Count - 1
                If DatosEgreso.Tables("LINE").Rows(i)("TipoMoneda") = Cbo_moneda.Text Then
                    Existe = Existe + 1
                    Exit For
                Else
                    Resto = Resto + 1
                End If
            Next

            If Existe > 0 Then
                DatosEgreso.Tables("LINE").Rows(Resto)("Monto") += CDec(Txt_monto.Text)
            Else
                ' Values are positional in the LINE column order. NroLinea starts at 0 and is
                ' renumbered on save. The currency code comes from Cbo_moneda1 and the destination
                ' code from Cbo_CodSucDestino.
                DatosEgreso.Tables("LINE").Rows.Add(Txt_codigo.Text, 0, Txt_monto.Text, Cbo_moneda.Text, Date.Today, Cbo_CodTenedorV.Text, Cbo_NomTenedorV.Text, Cbo_CodSucDestino.Text, Cbo_SucDestino.Text, "", Globales.ConfigPOS.TasaCambio.TasaUsd, Globales.ConfigPOS.TasaCambio.TasaEuro, Cbo_moneda1.Text, Globales.ConfigPOS.TasaCambio.TasaPesos)
            End If
        Else
            DatosEgreso.Tables("LINE").Rows.Add(Txt_codigo.Text, 0, Txt_monto.Text, Cbo_moneda.Text, Date.Today, Cbo_CodTenedorV.Text, Cbo_NomTenedorV.Text, Cbo_CodSucDestino.Text, Cbo_SucDestino.Text, "", Globales.ConfigPOS.TasaCambio.TasaUsd, Globales.ConfigPOS.TasaCambio.TasaEuro, Cbo_moneda1.Text, Globales.ConfigPOS.TasaCambio.TasaPesos)
        End If

        ' After AcceptChanges the added or merged rows count as Unchanged rather than Added or
        ' Modified.
        DatosEgreso.AcceptChanges()
        totalizar()

        Txt_monto.Text = "0,00"
        Cbo_moneda.SelectedIndex = -1
        Txt_monto.Focus()
        Txt_monto.SelectAll()

    End Sub

    ''' <summary>
    ''' The line whose CodTipoMoneda matches the grid's current row is removed. The search runs from
    ''' the end, so RemoveAt does not shift rows that are still to be checked.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Eliminar.Click
        Btn_Eliminar.Enabled = True
        If Data_Auditoria.Rows.Count > 0 Then
            Dim codigo As Object = Data_Auditoria.CurrentRow.Cells("CodTipoMoneda").Value

            For i As Integer = DatosEgreso.Tables("LINE").Rows.Count - 1 To 0 Step -1
                Try
                    ' The RowState test skips Deleted rows, whose fields cannot be read. The empty
                    ' Catch lets a row that fails the comparison be passed over instead of
                    ' stopping the loop.
                    If DatosEgreso.Tables("LINE").Rows(i).RowState <> DataRowState.Deleted AndAlso DatosEgreso.Tables("LINE").Rows(i)("CodTipoMoneda") = codigo Then
                        ' RemoveAt drops the row outright instead of marking it Deleted, so
                        ' nothing of it remains in the table.
                        DatosEgreso.Tables("LINE").Rows.RemoveAt(i)
                        Exit For
                    End If
                Catch
                End Try
            Next

            DatosEgreso.GetChanges()
            ' Header choices unlock only when the last line is gone.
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

        ' The grid is rebound and monto recomputed so the total matches the remaining lines.
        Data_Auditoria.DataSource = DatosEgreso.Tables("LINE")
        totalizar()
        Btn_Eliminar.Enabled = True
    End Sub

    ''' <summary>
    ''' Hides the message banner shown by MensajeLocal once its interval has elapsed, and stops the
    ''' timer until the next message.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Btn_Busqueda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Busqueda.Click

        ' The search form opens non-modally, with Caso telling it which document kind to search
        ' for.
        Dim BuscarDoc As Frm_Busqueda = New Frm_Busqueda
        BuscarDoc.StartPosition = FormStartPosition.CenterScreen
        BuscarDoc.Caso = "BUSCAR_TRASLADOBOVEDA"
        BuscarDoc.Text = "Buscar documento"
        BuscarDoc.Lbl_Buscar.Text = "nro. documento"
        BuscarDoc.Show()
        BuscarDoc.Txt_Filtro.Focus()

    End Sub

    ''' <summary>
    ''' Replaces DatosEgreso with the stored document for Ndoc and fecha. The header is read from
    ''' the first table's first row, and the lines from LINE.
    ''' </summary>
    Public Sub BuscarMovimiento(ByVal Ndoc As String, ByVal fecha As Date)

        DatosEgreso.Clear()
        DatosEgreso = Ws.GetTrasladoBovedaAll(Ndoc, fecha)

        ' Two not-found cases end the same way: no tables at all, or a header table with no rows.
        ' Both clear the form.
        If DatosEgreso.Tables.Count > 0 Then

            If DatosEgreso.Tables(0).Rows.Count > 0 Then

                Txt_codigo.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("NroTransaccion"))
                cbo_TipoMovimiento.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("TipoTransaccion"))
                Cbo_Motivo.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("Motivo"))

                ' Text is assigned to data-bound combos; an item is selected only if the stored
                ' display text matches one.
                Cbo_SucOrigen.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("SucursalOrigen"))
                Cbo_CodSucOrigen.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("CodSucursalOrigen"))

                Cbo_SucDestino.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("SucursalDestino"))
                Cbo_CodSucDestino.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("CodSucursalDestino"))

                Cbo_NomTenedorV.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("NomTenedorV"))

                '*************ESTO ES ASI YA QUE EL RIF ESTA GUARDADO CON GUION, este guion va separar las entradas
                Dim Rif As String = Trim(DatosEgreso.Tables(0).Rows(0).Item("RIF"))
                ' The RIF is stored as prefix, separator, then number. For example, "V-12345678"
                ' gives PrefijoRif "V" and NumeroRif "12345678". A value shorter than two characters makes
                ' Substring throw.
                Dim largo As Integer = Rif.Length
                Dim PrefijoRif As String = Rif.Substring(0, 1)
                Dim NumeroRif As String = Rif.Substring(2, largo - 2)
                Cbo_Prefijo.Text = Trim(PrefijoRif)
                txt_cedula.Text = Trim(NumeroRif)
                '**************

                txt_nombre.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("NomReceptor"))
                txt_direccion.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("Direccion"))
                txt_telefono.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("Telefono"))
                Txt_comentario.Text = Trim(DatosEgreso.Tables(0).Rows(0).Item("Comentario"))


                Data_Auditoria.DataSource = DatosEgreso.Tables("LINE")
                DarFormato()

                Btn_Guardar.Enabled = False

                ' "N" marks an active document. Any other value, such as the "C" written by
                ' Btn_Anular_Click, disables both printing and voiding.
                If UCase(DatosEgreso.Tables(0).Rows(0).Item("Anulado")) = "N" Then
                    Btn_Imprimir.Enabled = True
                    Btn_Anular.Enabled = True
                Else
                    Btn_Imprimir.Enabled = False
                    Btn_Anular.Enabled = False
                End If


                ' All inputs are locked so a loaded document is read-only. LimpiarControles is
                ' what unlocks them.
                Txt_codigo.Enabled = False
                cbo_TipoMovimiento.Enabled = False
                Cbo_NomTenedorV.Enabled = False

                Cbo_Motivo.Enabled = False
                Cbo_SucDestino.Enabled = False
                Btn_Eliminar.Enabled = False
                Btn_Agregar.Enabled = False
                Txt_monto.Enabled = False
                Cbo_moneda.Enabled = False
                Cbo_Prefijo.Enabled = False
                txt_cedula.Enabled = False
                txt_nombre.Enabled = False
                txt_direccion.Enabled = False
                txt_telefono.Enabled = False
                Txt_comentario.Enabled = False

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

        Globales.Autorizado = False

    End Sub

    ''' <summary>
    ''' Enter moves on to the currency and opens its list. Globales.SoloNum receives every key,
    ''' Enter included.
    ''' </summary>
    Private Sub Txt_monto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_monto.KeyDown
        If e.KeyCode = Keys.Enter Then
            Cbo_moneda.Focus()
            Cbo_moneda.DroppedDown = True
        End If
        Globales.SoloNum(sender, e)
    End Sub

    ''' <summary>
    ''' Enter walks the receiver fields in order: cédula, name, address, phone, comment.
    ''' </summary>
    Private Sub txt_cedula_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_cedula.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_nombre.Focus()
            txt_nombre.SelectAll()
        End If
    End Sub

    Private Sub txt_nombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_nombre.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_direccion.Focus()
            txt_direccion.SelectAll()

        End If
    End Sub
    Private Sub txt_direccion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_direccion.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_telefono.Focus()
            txt_telefono.SelectAll()
        End If
    End Sub

    Private Sub txt_telefono_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_telefono.KeyDown
        If e.KeyCode = Keys.Enter Then
            Txt_comentario.Focus()
            Txt_comentario.SelectAll()

        End If
    End Sub

    Private Sub Cbo_TipoMovimiento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Cbo_Motivo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Cbo_SucOrigen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_SucOrigen.SelectedIndexChanged

    End Sub
    Private Sub Cbo_SucDestino_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Cbo_CodSucDestino is read for the destination code of new LINE rows, so its index
        ' follows the name combo.
        Cbo_CodSucDestino.SelectedIndex = Cbo_SucDestino.SelectedIndex

        Txt_monto.Focus()
        Txt_monto.SelectAll()
    End Sub
    ''' <summary>
    ''' After a prefix is picked, focus jumps to the cédula number that completes the RIF.
    ''' </summary>
    Private Sub Cbo_Prefijo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_Prefijo.SelectedIndexChanged
        txt_cedula.Focus()
        txt_cedula.SelectAll()
    End Sub
    Private Sub Cbo_TipoMovimiento_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        cbo_TipoMovimiento.Focus()
    End Sub
    Private Sub Cbo_Motivo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Cbo_Motivo.Focus()
    End Sub
    Private Sub Cbo_SucDestino_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Cbo_SucDestino.Focus()
    End Sub
    Private Sub Cbo_SucDestino_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Cbo_SucDestino.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Cbo_SucDestino.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub


    ''' <summary>
    ''' Shows a red banner for warnings and a green one for success. Any other Tipo shows nothing.
    ''' The parameter shadows the Mensaje control, hence the Me. qualifier. Restarting Timer1 gives
    ''' each new message its own 5000 ms.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                'error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                'Exito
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
    ''' Validates the header, then writes the single HDR row and numbers the LINE rows. The checks
    ''' stop at the first failure.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click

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

        If Data_Auditoria.Rows.Count() = 0 Then
            MensajeLocal("Debe agregar un monto", Globales.TipoMensaje.Advertencia)
            Txt_monto.Focus()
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

        ' The check compares SelectedValue, the CodSucursal codes, so two branches with the same
        ' code count as equal even if their names differ.
        If Cbo_SucDestino.SelectedValue = Cbo_SucOrigen.SelectedValue Then
            MensajeLocal("La sucursal destino no puede ser igual a la sucursal origen", Globales.TipoMensaje.Advertencia)
            Cbo_SucDestino.Enabled = True
            Cbo_SucDestino.Focus()
            Cbo_Motivo.Focus()
            Exit Sub
        End If

        If Cbo_SucDestino.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar una sucursal destino", Globales.TipoMensaje.Advertencia)
            Cbo_SucDestino.DroppedDown = True
            Cbo_SucDestino.Focus()
            Exit Sub
        End If

        ' The default "-1" is kept when the motive text matches no TipoEgreso row.
        Dim cuenta As String = "-1"

        For I = 0 To TipoEgreso.Tables(0).Rows.Count - 1
            If Cbo_Motivo.Text = TipoEgreso.Tables(0).Rows(I).Item("TipoEgreso") Then
                cuenta = TipoEgreso.Tables(0).Rows(I).Item("CodCtaSAP")
                Exit For
            End If
        Next

        ' Builds the prefix-dash-number form that BuscarMovimiento splits apart. For example, "V"
        ' and "12345678" give "V-12345678".
        Dim Rif As String = Cbo_Prefijo.Text & "-" & txt_cedula.Text

        ' 1900-01-01 is written as FechaAnulacion for a document that has not been voided.
        Dim ReviFecha As Date = New Date(1900, 1, 1, 0, 0, 0)

        ' A header is added only when none exists; otherwise row 0 is overwritten field by field,
        ' so the table never holds more than one header. The positional Add follows the same
        ' column order as the named assignments below.
        If DatosEgreso.Tables("HDR").Rows.Count = 0 Then

            DatosEgreso.Tables("HDR").Rows.Add(Txt_codigo.Text, cbo_TipoMovimiento.Text, Cbo_Motivo.Text, Date.Today, monto, Rif, txt_nombre.Text, txt_direccion.Text, txt_telefono.Text, Txt_comentario.Text, Cbo_SucOrigen.Text, Cbo_SucOrigen.SelectedValue, Cbo_SucDestino.Text, Cbo_SucDestino.SelectedValue, Globales.Usuario, Globales.Usuario, cuenta, Globales.ConfigPOS.TasaCambio.TasaUsd, Globales.ConfigPOS.TasaCambio.TasaEuro, Cbo_CodTenedorV.Text, Cbo_NomTenedorV.Text, Globales.ConfigPOS.TasaCambio.TasaPesos, "N", "", Date.Now.TimeOfDay, ReviFecha)

        Else

            DatosEgreso.Tables("HDR").Rows(0)("NroTransaccion") = Txt_codigo.Text
            DatosEgreso.Tables("HDR").Rows(0)("TipoTransaccion") = cbo_TipoMovimiento.Text
            DatosEgreso.Tables("HDR").Rows(0)("Motivo") = Cbo_Motivo.Text
            DatosEgreso.Tables("HDR").Rows(0)("FechaTransaccion") = Date.Today
            DatosEgreso.Tables("HDR").Rows(0)("Monto") = monto
            DatosEgreso.Tables("HDR").Rows(0)("RIF") = Rif
            DatosEgreso.Tables("HDR").Rows(0)("NomReceptor") = txt_nombre.Text
            DatosEgreso.Tables("HDR").Rows(0)("Direccion") = txt_direccion.Text
            DatosEgreso.Tables("HDR").Rows(0)("Telefono") = txt_telefono.Text
            DatosEgreso.Tables("HDR").Rows(0)("Comentario") = Txt_comentario.Text
            DatosEgreso.Tables("HDR").Rows(0)("SucursalOrigen") = Cbo_SucOrigen.Text
            DatosEgreso.Tables("HDR").Rows(0)("CodSucursalOrigen") = Cbo_SucOrigen.SelectedValue
            DatosEgreso.Tables("HDR").Rows(0)("SucursalDestino") = Cbo_SucDestino.Text
            DatosEgreso.Tables("HDR").Rows(0)("CodSucursalDestino") = Cbo_SucDestino.SelectedValue
            DatosEgreso.Tables("HDR").Rows(0)("Usuario") = Globales.Usuario
            DatosEgreso.Tables("HDR").Rows(0)("AprobadoPor") = Globales.Usuario
            DatosEgreso.Tables("HDR").Rows(0)("CodCtaSAP") = cuenta
            DatosEgreso.Tables("HDR").Rows(0)("TasaUSD") = Globales.ConfigPOS.TasaCambio.TasaUsd
            DatosEgreso.Tables("HDR").Rows(0)("TasaEUR") = Globales.ConfigPOS.TasaCambio.TasaEuro
            DatosEgreso.Tables("HDR").Rows(0)("CodTenedorV") = Cbo_CodTenedorV.Text
            DatosEgreso.Tables("HDR").Rows(0)("NomTenedorV") = Cbo_NomTenedorV.Text
            DatosEgreso.Tables("HDR").Rows(0)("TasaCOP") = Globales.ConfigPOS.TasaCambio.TasaPesos
            DatosEgreso.Tables("HDR").Rows(0)("Anulado") = "N"
            DatosEgreso.Tables("HDR").Rows(0)("NReferencia") = ""
            DatosEgreso.Tables("HDR").Rows(0)("HoraEmision") = Date.Now.TimeOfDay
            DatosEgreso.Tables("HDR").Rows(0)("FechaAnulacion") = ReviFecha

        End If

        ' Lines are renumbered from 0 in table order, closing any gaps left by removals, and each
        ' line gets the header's account. For example, after removing the middle one of three
        ' lines, the two left become 0 and 1.
        Dim R As Integer = 0
        For I = 0 To DatosEgreso.Tables("LINE").Rows.Count - 1
            DatosEgreso.Tables("LINE").Rows(I)("NroLinea") = R
            DatosEgreso.Tables("LINE").Rows(I)("CodCtaSAP") = cuenta
            R = R + 1
        Next

    End Sub
    Private Sub Btn_Imprimir_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        If Data_Auditoria.Rows.Count() = 0 Then

            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Globales.Show_Progress(msg_loading, 30)
        Globales.Data_Reporte = Nothing
        ' Copy duplicates structure and data, so the report keeps its snapshot after
        ' LimpiarControles below replaces DatosEgreso.
        Globales.Data_Reporte = DatosEgreso.Copy

        Reporte = "Recibo_traslado_boveda"
        ' An already created viewer is closed and shown again, so it opens afresh with the new
        ' report name.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Each splash close has its exception swallowed, so a failure there does not stop the form
        ' clearing.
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

    Private Sub Cbo_SucDestino_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_SucDestino.SelectedIndexChanged


    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click

        LimpiarControles()

    End Sub

    Private Sub txt_nombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_nombre.TextChanged

    End Sub

    Private Sub Txt_monto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_monto.Click

    End Sub

    ''' <summary>
    ''' The code combo is aligned by index, and its text is the key for the balance query. The
    ''' service result is expected to contain at least one table.
    ''' </summary>
    Private Sub Cbo_NomTenedorV_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_NomTenedorV.SelectedIndexChanged

        Cbo_CodTenedorV.SelectedIndex = Cbo_NomTenedorV.SelectedIndex

        DatosSaldo = Ws.GetBuscarSaldoDisponible(Cbo_CodTenedorV.Text)

        Lbl_MontoBolivar.Text = "0,00"
        Lbl_MontoDolar.Text = "0,00"
        Lbl_MontoEuro.Text = "0,00"
        Lbl_MontoPeso.Text = "0,00"

        ' Only currencies returned by the service update their label. A currency with no row shows
        ' 0,00.
        If DatosSaldo.Tables(0).Rows.Count > 0 Then
            For i = 0 To DatosSaldo.Tables(0).Rows.Count - 1
                ' Rows are matched on the exact code strings USD, EUR, COP and Bs, the same codes
                ' Btn_Agregar_Click checks through Cbo_moneda1.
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

    Private Sub Cbo_moneda_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_moneda.SelectedIndexChanged
        ' Cbo_moneda1 supplies the code matching the chosen description. That code drives the
        ' balance check and is stored in new LINE rows.
        Cbo_moneda1.SelectedIndex = Cbo_moneda.SelectedIndex
    End Sub

    Private Sub Frm_MovimientosBoveda_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs each time the form is activated, not only on first show.
        cbo_TipoMovimiento.Focus()
    End Sub

    Private Sub Cbo_moneda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_moneda.Click

    End Sub

    Private Sub Txt_monto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_monto.KeyPress
        ' Every key typed into the amount box goes through Globales.DecimalPointComa.
        Globales.DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' The authorisation form is shown modally, and Autorizado is read after it closes. Resetting
    ''' it to False makes each authorisation good for one void only.
    ''' </summary>
    Private Sub Btn_Anular_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Anular.Click

        Frm_Autorizacion.Caso = "Anular Traslado"
        Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
        Frm_Autorizacion.ShowDialog()
        Frm_Autorizacion.TopMost = True

        If Autorizado = True Then


            Autorizado = False
            Correlativos()

            ' The reversal keeps the original number in NReferencia, marks the document "C", takes
            ' its new number from Txt_codigo, and negates every amount. For example, a header
            ' Monto of 150 becomes -150.
            DatosEgreso.Tables(0).Rows(0)("NReferencia") = DatosEgreso.Tables(0).Rows(0)("NroTransaccion")
            DatosEgreso.Tables(0).Rows(0)("Comentario") = String.Format("Anulación de Doc. {0} ", DatosEgreso.Tables(0).Rows(0)("NroTransaccion"))
            DatosEgreso.Tables(0).Rows(0)("Anulado") = "C"
            DatosEgreso.Tables(0).Rows(0)("NroTransaccion") = Txt_codigo.Text
            DatosEgreso.Tables(0).Rows(0)("Monto") = DatosEgreso.Tables(0).Rows(0)("Monto") * -1
            For i = 0 To DatosEgreso.Tables(1).Rows.Count - 1
                DatosEgreso.Tables(1).Rows(i)("NroTransaccion") = Txt_codigo.Text
                DatosEgreso.Tables(1).Rows(i)("Monto") = DatosEgreso.Tables(1).Rows(i)("Monto") * -1
            Next
            DatosEgreso.AcceptChanges()
            ' Disabling the button prevents a second negation, which would turn -150 back into
            ' 150.
            Btn_Anular.Enabled = False

        End If

    End Sub
End Class
