''' <summary>
''' Builds a cash voucher ("vale") out of one line per currency, checks each amount against the
''' selected holder's available balance, and sends the whole DataSet to the web service. On load,
''' Correlativos fetches the next voucher number, llenarcombo fills the paired holder combos, and
''' Datos is loaded and its LINE table bound to the grid. Picking a holder fills the balance labels,
''' Btn_Agregar merges or adds lines, and totalizar keeps the monto and montoUSD fields current.
''' Btn_Guardar fills HDR, numbers the lines, saves, subtracts balances and launches the receipt;
''' BuscarVales instead shows a stored voucher with saving disabled.
''' </summary>
Public Class Frm_Vales

    ''' <summary>
    ''' Shared by every handler: the HDR and LINE tables used by Agregar, Eliminar and Guardar live
    ''' here. BuscarVales replaces it with the service's line data for an existing voucher.
    ''' </summary>
    Dim Datos As New DataSet
    Dim TipoEgreso As New DataSet
    Dim TipoMoneda As New DataSet
    Dim SucursalOrigen As New DataSet
    Dim Sucursales As New DataSet
    ''' <summary>
    ''' Voucher total in bolivars and in dollars, set only by totalizar. Guardar writes them into
    ''' the HDR row, so they reflect the lines as of the last add or delete.
    ''' </summary>
    Dim monto As Decimal
    Dim montoUSD As Decimal
    Dim CodTransaccion As Integer
    ''' <summary>
    ''' Last voucher number fetched from the service; it is also shown in Txt_codigo, which is what
    ''' Guardar actually saves.
    ''' </summary>
    Dim Correlativo As String
    ''' <summary>
    ''' F2 saves and Escape clears by firing the buttons' own click handlers, so the keyboard runs
    ''' the same validation as the mouse.
    ''' </summary>
    Private Sub Frm_Vales_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.Escape
                Btn_Cancelar.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Called on load, after every clear and after a successful save, so Txt_codigo always shows
    ''' the number the service hands out next.
    ''' </summary>
    Private Sub Correlativos()
        Correlativo = Globales.Ws.GetValesCorrelativo
        Me.Txt_codigo.Text = Correlativo

    End Sub
    ''' <summary>
    ''' Adds codes and names at the same indexes in two combos. Cbo_NomTenedorV_SelectedIndexChanged
    ''' relies on this to pick the matching code by index, so both lists must stay in the same
    ''' order.
    ''' </summary>
    Private Sub llenarcombo()
        Dim dtcaja = New DataSet
        dtcaja = Globales.Ws.GetCajaOperativaSelectAll1()
        For i As Integer = 0 To dtcaja.Tables(0).Rows.Count - 1

            Me.Cbo_CodTenedorV.Items.Add(dtcaja.Tables(0).Rows(i).Item(0))
            Me.Cbo_NomTenedorV.Items.Add(dtcaja.Tables(0).Rows(i).Item(1))

        Next

    End Sub
    Private Sub Frm_Vales_Load(sender As Object, e As EventArgs) Handles Me.Load
        Correlativos()
        llenarcombo()
        'Cargando las transacciones correspondientes a vales
        Globales.FormatearGrid(Me.Data_Auditoria)
        ' Loads the voucher DataSet structure with parameters 0 and 1900-01-01; the grid is bound
        ' to its LINE table, which Agregar later appends to.
        Datos = Globales.Ws.GetValesAll(0, "1900-01-01")
        Me.Data_Auditoria.DataSource = Me.Datos.Tables("LINE")
        DarFormato()

        'Cargando los tipos de moneda
        TipoMoneda = Globales.Ws.GetMonedasTiendaAll()
        ' Description and code combos are filled in the same row order;
        ' Cbo_moneda_SelectedIndexChanged copies the index across, so the code used in the balance
        ' checks matches the chosen description.
        For i As Integer = 0 To TipoMoneda.Tables(0).Rows.Count - 1
            Me.Cbo_moneda.Items.Add(TipoMoneda.Tables(0).Rows(i).Item("DescripcionMoneda"))
            Me.Cbo_moneda1.Items.Add(TipoMoneda.Tables(0).Rows(i).Item("CodigoMoneda"))
        Next
    End Sub

    ''' <summary>
    ''' Needs every named column to exist in the bound table; a missing name makes the Columns
    ''' lookup fail. Only Monto and TipoMoneda stay visible.
    ''' </summary>
    Private Sub DarFormato()
        Me.Data_Auditoria.Columns("NroVale").HeaderText = "Nro. de Vale"
        Me.Data_Auditoria.Columns("CodTransaccion").HeaderText = "CodTransaccion"
        Me.Data_Auditoria.Columns("NroLinea").HeaderText = "NroLinea"
        Me.Data_Auditoria.Columns("Monto").HeaderText = "Monto"
        Me.Data_Auditoria.Columns("TipoMoneda").HeaderText = "Moneda"
        Me.Data_Auditoria.Columns("FechaTransaccion").HeaderText = "Fecha"

        Me.Data_Auditoria.Columns("NroVale").Visible = False
        Me.Data_Auditoria.Columns("CodTransaccion").Visible = False
        Me.Data_Auditoria.Columns("NroLinea").Visible = False
        Me.Data_Auditoria.Columns("Monto").Visible = True
        Me.Data_Auditoria.Columns("TipoMoneda").Visible = True
        Me.Data_Auditoria.Columns("FechaTransaccion").Visible = False
        Me.Data_Auditoria.Columns("CodCtaSAP").Visible = False
        Me.Data_Auditoria.Columns("EnviadoASAP").Visible = False
        Me.Data_Auditoria.Columns("TasaUSD").Visible = False
        Me.Data_Auditoria.Columns("TasaEUR").Visible = False
        Me.Data_Auditoria.Columns("CodTipoMoneda").Visible = False
        Me.Data_Auditoria.Columns("CodBovedaPrincipal").Visible = False
        Me.Data_Auditoria.Columns("NomBovedaPrincipal").Visible = False

        'Formateando columnas de moneda 
        Me.Data_Auditoria.Columns("Monto").DefaultCellStyle.Format = "N2"
        Me.Data_Auditoria.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.Data_Auditoria.Columns("TipoMoneda").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        'Dando el tamano de las columnas 
        Me.Data_Auditoria.Columns("TipoMoneda").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
    ''' <summary>
    ''' Returns the form to a blank new voucher: inputs are cleared, the DataSet reloads as on load,
    ''' a new number is fetched and saving is enabled again.
    ''' </summary>
    Private Sub LimpiarControles()
        CodTransaccion = "0"
        Me.Cmb_supervisor.SelectedIndex = -1
        ' Clearing the holder may run its SelectedIndexChanged handler, but the balance labels are
        ' reset to 0,00 further down, so any balance it loads is overwritten. Until a holder is
        ' chosen again, every positive amount fails the balance checks.
        Me.Cbo_NomTenedorV.SelectedIndex = -1
        Me.Txt_monto.Text = "0,00"
        Me.Cbo_moneda.SelectedIndex = -1
        Me.Cbo_Prefijo.SelectedIndex = -1
        Me.txt_cedula.Text = ""
        Me.txt_nombre.Text = ""
        Me.txt_direccion.Text = ""
        Me.txt_telefono.Text = ""
        Me.Txt_comentario.Text = ""
        Globales.FormatearGrid(Me.Data_Auditoria)
        Datos = Globales.Ws.GetValesAll(0, "1900-01-01")
        Me.Data_Auditoria.DataSource = Me.Datos.Tables("LINE")
        DarFormato()
        Correlativos()
        Me.Btn_Guardar.Enabled = True
        Me.Lbl_MontoBolivar.Text = "0,00"
        Me.Lbl_MontoDolar.Text = "0,00"
        Me.Lbl_MontoEuro.Text = "0,00"
        Me.Lbl_MontoPeso.Text = "0,00"
    End Sub

    ''' <summary>
    ''' Shows a red strip for warnings or a green one for success, restarted for five seconds;
    ''' Timer1_Tick hides it. Any other Tipo value leaves the strip unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'SEVERIDAD - ERROR
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito 'SEVERIDAD - INFORMACION
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Converts every grid row to bolivars and dollars using the configured rates. For example,
    ''' with TasaUsd 36 and TasaEuro 40, 10 EUROS adds 400 Bs and 400/36 ≈ 11.111111 USD. With
    ''' TasaPesos 4000, 4000 PESOS adds 4000×36/4000 = 36 Bs and 1 USD. Any currency not matched,
    ''' such as bolivars, counts as is, so 360 adds 360 Bs and 10 USD.
    ''' </summary>
    Private Sub totalizar()
        Dim TotalBs As Decimal = 0.0
        Dim TotalUsd As Decimal = 0.0

        For i = 0 To Me.Data_Auditoria.RowCount - 1

            ' Rows are matched on the description text (DOLARES, EUROS, PESOS), not on the
            ' currency code.
            If Me.Data_Auditoria.Rows(i).Cells("TipoMoneda").Value = "DOLARES" Then
                TotalBs = TotalBs + (Me.Data_Auditoria.Rows(i).Cells("Monto").Value * Globales.ConfigPOS.TasaCambio.TasaUsd)
                TotalUsd = TotalUsd + Me.Data_Auditoria.Rows(i).Cells("Monto").Value
            ElseIf Me.Data_Auditoria.Rows(i).Cells("TipoMoneda").Value = "EUROS" Then
                TotalBs = TotalBs + (Me.Data_Auditoria.Rows(i).Cells("Monto").Value * Globales.ConfigPOS.TasaCambio.TasaEuro)
                TotalUsd = TotalUsd + (Me.Data_Auditoria.Rows(i).Cells("Monto").Value * Globales.ConfigPOS.TasaCambio.TasaEuro) / (Globales.ConfigPOS.TasaCambio.TasaUsd)
            ElseIf Me.Data_Auditoria.Rows(i).Cells("TipoMoneda").Value = "PESOS" Then
                TotalBs = TotalBs + (Me.Data_Auditoria.Rows(i).Cells("Monto").Value * Globales.ConfigPOS.TasaCambio.TasaUsd / Globales.ConfigPOS.TasaCambio.TasaPesos)
                TotalUsd = TotalUsd + (Me.Data_Auditoria.Rows(i).Cells("Monto").Value / Globales.ConfigPOS.TasaCambio.TasaPesos)
            Else
                TotalBs = TotalBs + Me.Data_Auditoria.Rows(i).Cells("Monto").Value
                TotalUsd = TotalUsd + (Me.Data_Auditoria.Rows(i).Cells("Monto").Value / (Globales.ConfigPOS.TasaCambio.TasaUsd))
            End If
        Next
        monto = TotalBs
        ' FormatNumber returns a string rounded to six decimals, which is converted back to
        ' Decimal on assignment.
        montoUSD = FormatNumber(TotalUsd, 6)
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs)
        Call LimpiarControles()
    End Sub

    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        ' Checks run in order: currency chosen, amount present, amount numeric, then amount no
        ' greater than the holder's balance in that currency.
        If Me.Cbo_moneda.Text.Trim.Length = 0 Then
            MensajeLocal("Debe seleccionar el tipo de moneda", Globales.TipoMensaje.Advertencia)
            Me.Cbo_moneda.Focus()
            Exit Sub
        End If

        If Me.Txt_monto.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar el monto", Globales.TipoMensaje.Advertencia)
            Me.Txt_monto.Focus()
            Exit Sub
        End If

        If IsNumeric(Me.Txt_monto.Text) = False Then
            MensajeLocal("Debe ingresar un monto válido", Globales.TipoMensaje.Advertencia)
            Me.Txt_monto.Focus()
            Exit Sub
        End If


        ' The balance limits come from the labels filled when a holder is selected, and
        ' Cbo_moneda1 supplies the currency code. For example, 80 USD against a Lbl_MontoDolar of
        ' 70,00 is rejected.
        If CType(Me.Txt_monto.Text, Decimal) > CType(Me.Lbl_MontoDolar.Text, Decimal) And Me.Cbo_moneda1.Text = "USD" Then
            MensajeLocal("Debe ingresar un monto menor", Globales.TipoMensaje.Advertencia)
            Me.Txt_monto.Focus()
            Exit Sub
        End If


        If CType(Me.Txt_monto.Text, Decimal) > CType(Me.Lbl_MontoBolivar.Text, Decimal) And Me.Cbo_moneda1.Text = "Bs" Then
            MensajeLocal("Debe ingresar un monto menor", Globales.TipoMensaje.Advertencia)
            Me.Txt_monto.Focus()
            Exit Sub
        End If

        If CType(Me.Txt_monto.Text, Decimal) > CType(Me.Lbl_MontoEuro.Text, Decimal) And Me.Cbo_moneda1.Text = "EUR" Then
            MensajeLocal("Debe ingresar un monto menor", Globales.TipoMensaje.Advertencia)
            Me.Txt_monto.Focus()
            Exit Sub
        End If

        If CType(Me.Txt_monto.Text, Decimal) > CType(Me.Lbl_MontoPeso.Text, Decimal) And Me.Cbo_moneda1.Text = "COP" Then
            MensajeLocal("Debe ingresar un monto menor", Globales.TipoMensaje.Advertencia)
            Me.Txt_monto.Focus()
            Exit Sub
        End If

        ' Only one line is kept per currency. PosicionLinea counts the rows before the first row
        ' with the same description, so it is that row's index when a match is found.
        If Datos.Tables("LINE").Rows.Count > 0 Then
            Dim ActualizarLinea As Integer = 0
            Dim PosicionLinea As Integer = 0
            For i As Integer = 0 To Datos.Tables("LINE").Rows.Count - 1
                If Datos.Tables("LINE").Rows(i).Item("TipoMoneda") = Me.Cbo_moneda.Text Then
                    ActualizarLinea += 1
                    Exit For
                End If
                PosicionLinea += 1
            Next

            If ActualizarLinea > 0 Then
                ' Adding to an existing line rechecks the combined amount. For example, with 50
                ' USD already listed, adding 30 against a 70 balance gives 80 and is refused,
                ' leaving the line unchanged.
                Dim NuevoMonto As Decimal = CDec(Datos.Tables("LINE").Rows(PosicionLinea).Item("Monto")) + CDec(Me.Txt_monto.Text)
                If (Me.Cbo_moneda1.Text = "USD" AndAlso NuevoMonto > CType(Me.Lbl_MontoDolar.Text, Decimal)) OrElse
                   (Me.Cbo_moneda1.Text = "Bs" AndAlso NuevoMonto > CType(Me.Lbl_MontoBolivar.Text, Decimal)) OrElse
                   (Me.Cbo_moneda1.Text = "EUR" AndAlso NuevoMonto > CType(Me.Lbl_MontoEuro.Text, Decimal)) OrElse
                   (Me.Cbo_moneda1.Text = "COP" AndAlso NuevoMonto > CType(Me.Lbl_MontoPeso.Text, Decimal)) Then
                    MensajeLocal("Debe ingresar un monto menor", Globales.TipoMensaje.Advertencia)
                    Me.Txt_monto.Focus()
                    Exit Sub
                End If
                Datos.Tables("LINE").Rows(PosicionLinea).Item("Monto") = NuevoMonto

            Else
                ' Values follow the LINE column order: voucher number, transaction code, line
                ' number 0 (renumbered on save), amount, currency description, date, blank SAP
                ' account, not sent, both rates, currency code, and the holder's code and name.
                Datos.Tables("LINE").Rows.Add(Me.Txt_codigo.Text, CodTransaccion, 0, Me.Txt_monto.Text, Me.Cbo_moneda.Text,
                                              DateTime.Today, "", False, ConfigPOS.TasaCambio.TasaUsd, ConfigPOS.TasaCambio.TasaEuro, Cbo_moneda1.Text, Cbo_CodTenedorV.Text, Cbo_NomTenedorV.Text)
            End If
        Else
            Datos.Tables("LINE").Rows.Add(Me.Txt_codigo.Text, CodTransaccion, 0, Me.Txt_monto.Text, Me.Cbo_moneda.Text,
                                              DateTime.Today, "", False, ConfigPOS.TasaCambio.TasaUsd, ConfigPOS.TasaCambio.TasaEuro, Cbo_moneda1.Text, Cbo_CodTenedorV.Text, Cbo_NomTenedorV.Text)
        End If
        ' Marks all rows unchanged, so later code sees no pending edits from adding lines.
        Datos.AcceptChanges()

        ' Totals are recomputed after every add so that monto and montoUSD match the grid before
        ' saving.
        Call totalizar()
        Me.Txt_monto.Text = "0,00"
        Me.Cbo_moneda.SelectedIndex = -1
        Me.Txt_monto.Focus()
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Me.Btn_Eliminar.Enabled = True
        If Data_Auditoria.Rows.Count > 0 Then
            ' Assumes the grid has a current row whenever it has rows; the selected DataRow is
            ' taken from the bound DataRowView.
            Dim FilaSeleccionada = CType(Me.Data_Auditoria.CurrentRow.DataBoundItem, DataRowView).Row
            ' The row is looked for in the table the grid shows (LINE), which is not Tables(0) for a new voucher.
            Dim Lineas As DataTable = FilaSeleccionada.Table
            ' Walks backwards and compares by reference, so only the selected DataRow is removed,
            ' even when other rows hold equal values. Errors on individual rows are ignored and
            ' the loop moves on.
            For i As Integer = Lineas.Rows.Count - 1 To 0 Step -1
                Try
                    If (Lineas.Rows(i).RowState <> DataRowState.Deleted) Then
                        If Lineas.Rows(i) Is FilaSeleccionada Then
                            Lineas.Rows(i).Delete()
                            Lineas.Rows.Remove(Lineas.Rows(i))
                            Exit For
                        End If
                    End If
                Catch ex As Exception

                End Try
            Next
            Me.Datos.GetChanges()
            ' Rebinding to the same table refreshes the grid before totalizar sums what is left.
            Me.Data_Auditoria.DataSource = Lineas
        Else
            MensajeLocal("No existe información para eliminar", Globales.TipoMensaje.Advertencia)
            Me.Txt_monto.Focus()
            Exit Sub
        End If
        Call totalizar()
        Me.Btn_Eliminar.Enabled = True

    End Sub

    ''' <summary>
    ''' Hides the message strip that MensajeLocal showed and stops the timer until the next message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Picking a document prefix moves straight to the ID number field; Enter then moves through
    ''' name, address, phone and the holder combo in turn.
    ''' </summary>
    Private Sub Cbo_Prefijo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_Prefijo.SelectedIndexChanged
        Me.txt_cedula.Focus()
        Me.txt_cedula.SelectAll()
    End Sub

    Private Sub txt_cedula_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_cedula.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txt_nombre.Focus()
            Me.txt_nombre.SelectAll()
        End If
    End Sub

    Private Sub txt_nombre_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_nombre.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txt_direccion.Focus()
            Me.txt_direccion.SelectAll()
        End If
    End Sub

    Private Sub txt_direccion_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_direccion.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txt_telefono.Focus()
            Me.txt_telefono.SelectAll()
        End If
    End Sub

    Private Sub txt_telefono_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_telefono.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.Cbo_NomTenedorV.Focus()
            Me.Cbo_NomTenedorV.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Enter is marked handled, which keeps the key from being processed further, and moves focus
    ''' to the currency combo.
    ''' </summary>
    Private Sub Txt_monto_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_monto.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.Cbo_moneda.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the search form without blocking, with its Caso set to BUSCARVALES.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim NewBusqueda = New Frm_Busqueda With {
                .StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen,
                .Caso = "BUSCARVALES"
            }
        NewBusqueda.Text = "Buscar vales"
        NewBusqueda.Lbl_Buscar.Text = "Código/Nombre"
        NewBusqueda.Show()
        NewBusqueda.Txt_Filtro.Focus()
    End Sub
    Dim DatosBusqueda As New DataSet
    Dim DatosSaldo As New DataSet
    ''' <summary>
    ''' Fills the header fields from the first header row and binds the grid to the stored lines.
    ''' Saving is disabled, so a loaded voucher is view-only until the form is cleared.
    ''' </summary>
    Public Sub BuscarVales(ByVal NroVale As String)
        Me.DatosBusqueda = Globales.Ws.GetValesHDRSelect(NroVale)
        If DatosBusqueda.Tables(0).Rows.Count > 0 Then
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("NroVale")) = True Then
                Me.Txt_codigo.Text = ""
            Else
                Me.Txt_codigo.Text = DatosBusqueda.Tables(0).Rows(0).Item("NroVale")
            End If
            ' Rif is expected as prefix, separator, then number, the format Guardar writes. For
            ' example, V-12345678 gives prefix V and number 12345678. Fewer than two characters
            ' makes Substring throw.
            Dim Documento = Trim(DatosBusqueda.Tables(0).Rows(0).Item("Rif"))
            Dim Longitud = Documento.Length 'Longitud de la cadena rif
            Dim Prefijo = Documento.Substring(0, 1)  'Letra del RIF
            Dim Numero = Documento.Substring(2, (Longitud - 2)) 'Numero del RIF

            Me.Cbo_Prefijo.Text = Trim(Prefijo)
            Me.txt_cedula.Text = Trim(Numero)
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("NomReceptor")) = True Then
                Me.txt_nombre.Text = ""
            Else
                Me.txt_nombre.Text = DatosBusqueda.Tables(0).Rows(0).Item("NomReceptor")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("Direccion")) = True Then
                Me.txt_direccion.Text = ""
            Else
                Me.txt_direccion.Text = DatosBusqueda.Tables(0).Rows(0).Item("Direccion")
            End If


            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("Telefono")) = True Then
                Me.txt_telefono.Text = ""
            Else
                Me.txt_telefono.Text = DatosBusqueda.Tables(0).Rows(0).Item("Telefono")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("Comentario")) = True Then
                Me.Txt_comentario.Text = ""
            Else
                Me.Txt_comentario.Text = DatosBusqueda.Tables(0).Rows(0).Item("Comentario")
            End If
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("NomTenedorV")) = True Then
                Me.Cbo_NomTenedorV.Text = ""
            Else
                Me.Cbo_NomTenedorV.Text = DatosBusqueda.Tables(0).Rows(0).Item("NomTenedorV")
            End If

            ' Replaces the shared DataSet, and the grid now shows its first table rather than the
            ' LINE table.
            Datos = Globales.Ws.GetValesLineSelect(NroVale)

            Me.Data_Auditoria.DataSource = Me.Datos.Tables(0)

            DarFormato()
            Btn_Guardar.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Validates code, ID, name, phone and that at least one line exists. The address and comment
    ''' may be empty.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Me.Txt_codigo.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar un código", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Me.txt_cedula.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar una cédula o Rif", Globales.TipoMensaje.Advertencia)
            Me.txt_cedula.Focus()
            Exit Sub
        End If

        If Me.txt_nombre.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar un beneficiario", Globales.TipoMensaje.Advertencia)
            Me.txt_nombre.Focus()
            Exit Sub
        End If
        If Me.txt_telefono.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar un telefono", Globales.TipoMensaje.Advertencia)
            Me.txt_telefono.Focus()
            Exit Sub
        End If
        If Me.Data_Auditoria.Rows.Count = 0 Then
            MensajeLocal("Debe ingresar un monto para el vale", Globales.TipoMensaje.Advertencia)
            Me.Txt_monto.Focus()
            Exit Sub
        End If

        ' Rebuilt as prefix, dash and number, the same shape BuscarVales splits apart.
        Dim RIF = Me.Cbo_Prefijo.Text + "-" + Me.txt_cedula.Text
        ' HDR is cleared first, so repeated attempts still send exactly one header row, which
        ' carries the totals last computed by totalizar.
        Datos.Tables("HDR").Rows.Clear()
        Datos.Tables("HDR").Rows.Add(Me.Txt_codigo.Text, 0, "VALE", "", DateTime.Today, monto, montoUSD, RIF, Me.txt_nombre.Text,
                                     Me.txt_direccion.Text, Me.txt_telefono.Text, Me.Txt_comentario.Text, Globales.Usuario, Globales.Usuario,
                                     "", 0, 0, "", ConfigPOS.TasaCambio.TasaUsd, ConfigPOS.TasaCambio.TasaEuro, Cbo_CodTenedorV.Text, Cbo_NomTenedorV.Text)
        Dim Linea As Integer = 0 'para las coordenadas de las lineas
        ' Lines are renumbered 0, 1, 2… in table order, so gaps left by deletions do not reach the
        ' service, and each SAP account is blanked.
        For i As Integer = 0 To Datos.Tables("LINE").Rows.Count - 1
            Datos.Tables("LINE").Rows(i).Item("NroLinea") = Linea
            Datos.Tables("LINE").Rows(i).Item("CodCtaSAP") = ""
            Linea += 1
        Next
        ' Only a return of "0" counts as success; any other value shows an error and leaves the
        ' form as it is so the user can retry.
        If Globales.Ws.Create_Vales(Datos) = "0" Then

            'Guardando los saldos disponibles
            For i As Integer = 0 To Datos.Tables(1).Rows.Count - 1
                Globales.Ws.CreateUpdateSaldoDisponibleResta(Datos.Tables(1).Rows(i).Item("CodBovedaPrincipal"), Datos.Tables(1).Rows(i).Item("NomBovedaPrincipal"),
                                                               Datos.Tables(1).Rows(i).Item("CodTipoMoneda"), Datos.Tables(1).Rows(i).Item("TipoMoneda"), 0, CType(Datos.Tables(1).Rows(i).Item("Monto"), Decimal),
                                                             DateTime.Today, DateTime.Today, Globales.Usuario, True)
            Next
            Try
                ' Failures while closing the splash are ignored so they cannot stop the receipt
                ' from being printed.
                CerrarSplashRobusto()
            Catch ex As Exception

            End Try
            Globales.Data_Reporte = Nothing
            Globales.Reporte = "Recibo_vale"
            ' The report gets a copy, so clearing and reloading Datos afterwards does not change
            ' what the receipt shows.
            Globales.Data_Reporte = Datos.Copy
            ' An already open report window is closed and shown again so it loads the new data; it
            ' is kept on top.
            If ReportsLaunch.Created Then
                ReportsLaunch.Close()
                ReportsLaunch.Show()
                ReportsLaunch.TopMost = True
            Else
                ReportsLaunch.Show()
                ReportsLaunch.TopMost = True
            End If

            MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            Call LimpiarControles()
            Correlativos()
        Else
            MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub Mensaje_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Mensaje.ItemClicked

    End Sub

    ''' <summary>
    ''' The code combo follows the name combo by index, then that holder's balances are fetched.
    ''' Only currencies present in the result update their label; the others keep their previous
    ''' text.
    ''' </summary>
    Private Sub Cbo_NomTenedorV_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_NomTenedorV.SelectedIndexChanged

        Me.Cbo_CodTenedorV.SelectedIndex = Me.Cbo_NomTenedorV.SelectedIndex
        Me.DatosSaldo = Globales.Ws.GetBuscarSaldoDisponible(Me.Cbo_CodTenedorV.Text)

        If (DatosSaldo.Tables(0).Rows.Count() > 0) Then
            For i As Integer = 0 To Me.DatosSaldo.Tables(0).Rows.Count() - 1
                ' Codes are matched exactly (USD, EUR, COP, Bs), the same codes Btn_Agregar checks
                ' against.
                If Me.DatosSaldo.Tables(0).Rows(i)("CodigoMoneda") = "USD" Then
                    Me.Lbl_MontoDolar.Text = FormatNumber(Me.DatosSaldo.Tables(0).Rows(i)("Saldo"), 2)
                End If

                If Me.DatosSaldo.Tables(0).Rows(i)("CodigoMoneda") = "EUR" Then
                    Me.Lbl_MontoEuro.Text = FormatNumber(Me.DatosSaldo.Tables(0).Rows(i)("Saldo"), 2)
                End If

                If Me.DatosSaldo.Tables(0).Rows(i)("CodigoMoneda") = "COP" Then
                    Me.Lbl_MontoPeso.Text = FormatNumber(Me.DatosSaldo.Tables(0).Rows(i)("Saldo"), 2)
                End If
                If Me.DatosSaldo.Tables(0).Rows(i)("CodigoMoneda") = "Bs" Then
                    Me.Lbl_MontoBolivar.Text = FormatNumber(Me.DatosSaldo.Tables(0).Rows(i)("Saldo"), 2)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Keeps the hidden currency code combo on the same row as the chosen description.
    ''' </summary>
    Private Sub Cbo_moneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_moneda.SelectedIndexChanged
        Cbo_moneda1.SelectedIndex = Cbo_moneda.SelectedIndex
    End Sub

    Private Sub txt_direccion_TextChanged(sender As Object, e As EventArgs) Handles txt_direccion.TextChanged

    End Sub

    Private Sub txt_telefono_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles txt_telefono.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Each keypress in the amount box is passed to DecimalPointComa; the box uses comma-decimal
    ''' text such as 0,00.
    ''' </summary>
    Private Sub Txt_monto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_monto.KeyPress
        DecimalPointComa(sender, e)
    End Sub
End Class
