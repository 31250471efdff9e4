''' <summary>
''' Lists expense transactions from the web service Globales.Ws, filtered by date range, motive,
''' value holder, approving user and currency, and shows each transaction's lines in a second grid.
''' On load the four filter combos are filled and both grids are bound to queries with a fixed
''' 1999-01-01 range and empty filters before DarFormato and DarFormatoLinea run, since those
''' methods address columns by name. Btn_Aceptar replaces datosListado with the filtered header
''' query. Each selection change in grdDatos then loads that document's lines, using the currency
''' text saved in TipoMoneda by the last Aceptar. Btn_Imprimir passes a copy of datosListado to
''' ReportsLaunch through Globales, and Btn_Salir restores the load-time filters and data.
''' </summary>
Public Class Frm_ListadoDeEgresos

    ''' <summary>
    ''' Header rows bound to grdDatos. Every query replaces this object, and Btn_Imprimir copies it
    ''' for the report.
    ''' </summary>
    Dim datosListado As New DataSet
    ''' <summary>
    ''' Line rows bound to Grd_linea, reloaded on every selection change in grdDatos.
    ''' </summary>
    Dim datosLine As New DataSet
    ''' <summary>
    ''' Filled in Load before LlenarComboTipoMoneda reads its DescripcionMoneda column, so that call
    ''' must come after the fetch.
    ''' </summary>
    Dim DatosTipoMoneda As New DataSet
    Dim fechadesde As Date
    Dim fechahasta As Date
    Dim sFechaDesde As String
    Dim sFechaHasta As String
    Dim fecha1 As Date
    Dim fecha2 As Date
    ''' <summary>
    ''' Currency filter text captured by Btn_Aceptar and reused by grdDatos_SelectionChanged. It
    ''' stays empty until the first Aceptar, so earlier line queries get an empty currency.
    ''' </summary>
    Dim TipoMoneda As String

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' An empty header grid means there is nothing to send to the report form.
        If grdDatos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        Globales.Show_Progress(Globales.msg_loading, 30)

        Globales.Data_Reporte = Nothing
        Globales.Reporte = "Listado de Egresos"
        ' A copy is required because Btn_Aceptar clears the tables of datosListado before
        ' replacing it. Sharing the object would empty the report's data.
        Globales.Data_Reporte = datosListado.Copy

        ' An instance that is already open is closed and shown again, so the report form opens
        ' anew after Reporte and Data_Reporte were just set.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Any failure while closing the progress splash is ignored, so printing never stops here.
        Try
            Globales.CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    Private Sub Frm_ListadoDeEgresos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(grdDatos)
        FormatearGrid(Grd_linea)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' Only the end date is capped at today. The start date can exceed it, which Btn_Aceptar
        ' rejects.
        DateHasta.MaxDate = Date.Today

        ' With FiltroSENIAT on, neither picker can go earlier than the configured filter date.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        DatosTipoMoneda = Globales.Ws.GetMonedasTiendaAll()

        llenarcomboMotivos()
        llenarcomboTenedoresDeValor()
        llenarcomboUsuarios()
        LlenarComboTipoMoneda()
        Cbo_Motivo.SelectedIndex = 0
        Cbo_NomTenedorV.SelectedIndex = 0
        cbo_AutorizadoPor.SelectedIndex = 0
        Cbo_TipoMoneda.SelectedIndex = 0

        ''''''''''''''''''''''''''''''''Datos iniciales'''''''''''''''''''''
        '''''''''''''''''''''datos principal''''''''''''''''''''''''
        datosListado = Globales.Ws.GetListadoReporteEgresos("1999-01-01", "1999-01-01", "", "", "", "")
        ' Both grids are bound to placeholder queries so their named columns exist before
        ' DarFormato and DarFormatoLinea set visibility and headers.
        grdDatos.DataSource = datosListado.Tables(0)
        DarFormato()
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '''''''''''''''''''''''''' datos de linea'''''''''''''''''''''''''
        datosLine = Globales.Ws.GetListadoReporteEgresosLine("", "")
        Grd_linea.DataSource = datosLine.Tables(0)
        DarFormatoLinea()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        PosicionarCursorEnGrilla()

    End Sub
    Private Sub llenarcomboMotivos()
        'buscar los motivos
        Dim dts As DataSet
        dts = New DataSet
        dts = Globales.Ws.GetMotivosEgresosRealizados
        Cbo_Motivo.Items.Add("TODOS")
        For i = 0 To dts.Tables(0).Rows.Count - 1
            Cbo_Motivo.Items.Add(dts.Tables(0).Rows(i)(0))
        Next
        Cbo_Motivo.SelectedIndex = 0
    End Sub

    Private Sub llenarcomboTenedoresDeValor()
        'buscar los Tenedores
        Dim dts As DataSet
        dts = New DataSet
        dts = Globales.Ws.GetTenedoresdeValorEgresosRealizados
        Dim data As DataSet = New DataSet
        data.Tables.Add()
        data.Tables(0).Columns.Add("valor", GetType(String))
        data.Tables(0).Columns.Add("indice", GetType(String))
        data.GetChanges()

        data.Tables(0).Rows.Add("TODOS", "TODOS")
        For i = 0 To dts.Tables(0).Rows.Count - 1
            data.Tables(0).Rows.Add(dts.Tables(0).Rows(i)(0), dts.Tables(0).Rows(i)(1))
        Next
        Cbo_NomTenedorV.DataSource = data.Tables(0)
        Cbo_NomTenedorV.DisplayMember = Trim(data.Tables(0).Columns("valor").ColumnName)
        Cbo_NomTenedorV.ValueMember = Trim(data.Tables(0).Columns("indice").ColumnName)
    End Sub

    Private Sub llenarcomboUsuarios()
        'buscar los usuarios
        Dim dts As DataSet
        dts = New DataSet
        dts = Globales.Ws.GetUsuariosEgresosRealizados
        cbo_AutorizadoPor.Items.Add("TODOS")
        For i = 0 To dts.Tables(0).Rows.Count - 1
            cbo_AutorizadoPor.Items.Add(dts.Tables(0).Rows(i)(0))
        Next
        cbo_AutorizadoPor.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Llena la combo tipo moneda.
    ''' </summary>
    Private Sub LlenarComboTipoMoneda()
        Cbo_TipoMoneda.Items.Add("TODAS")
        For i = 0 To DatosTipoMoneda.Tables(0).Rows.Count - 1
            ' A currency described as PESOS in any letter case is left out unless VisibleCOP is
            ' set. Every other currency is always listed.
            If Not ConfigPOS.Interfaces.VisibleCOP And UCase(DatosTipoMoneda.Tables(0).Rows(i).Item("DescripcionMoneda")) = "PESOS" Then Continue For
            Cbo_TipoMoneda.Items.Add(DatosTipoMoneda.Tables(0).Rows(i).Item("DescripcionMoneda"))
        Next
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        ' Equal dates pass, so a single-day range is valid.
        If fecha1 > fecha2 Then
            MsgBox("La fecha inicial no puede ser mayor a la fecha final", MsgBoxStyle.Critical) ' indica que el valor Inicial es Mayo al valor Final'
            Exit Sub
        End If
        If datosListado.Tables.Count > 0 Then
            datosListado.Tables.Clear()
        End If
        Dim tenedorvalor As String
        ' This is the indice value of the chosen row, not the displayed name.
        tenedorvalor = Cbo_NomTenedorV.SelectedValue
        ' Saved for the line queries made when the grid selection changes.
        TipoMoneda = Cbo_TipoMoneda.Text

        datosListado = Globales.Ws.GetListadoReporteEgresos(fecha1, fecha2, Cbo_Motivo.Text, tenedorvalor, cbo_AutorizadoPor.Text, Cbo_TipoMoneda.Text)
        grdDatos.DataSource = datosListado.Tables(0)
        DarFormato()
        PosicionarCursorEnGrilla()

    End Sub

    ''' <summary>
    ''' Shows the red banner and returns False when the start date is after the end date. Otherwise
    ''' it stores both dates as yyyy-MM-dd strings in sFechaDesde and sFechaHasta and returns True.
    ''' </summary>
    Private Function ValidarFechaMayor() As Boolean

        DateDesde.Focus()
        DateHasta.Focus()

        If DateDesde.Value > DateHasta.Value Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", 16) ' indica que el valor Inicial es Mayo al valor Final'
            Return False
        Else
            sFechaDesde = DateDesde.Value.ToString("yyyy-MM-dd")
            sFechaHasta = DateHasta.Value.ToString("yyyy-MM-dd")
            Return True
        End If

    End Function

    ''' <summary>
    ''' Hides every column and then shows and relabels ten named ones. A result table without any of
    ''' these names makes Columns(name) return Nothing, and the call throws.
    ''' </summary>
    Public Sub DarFormato()
        '''''''''''''''''''''''''''# De grdDatos #'''''''''''''''''''''''''''''''
        For i As Integer = 0 To grdDatos.ColumnCount - 1
            grdDatos.Columns(i).Visible = False
        Next

        grdDatos.Columns("NroTransaccion").Visible = True
        grdDatos.Columns("Motivo").Visible = True
        grdDatos.Columns("FechaTransaccion").Visible = True
        grdDatos.Columns("RIF").Visible = True
        grdDatos.Columns("NomReceptor").Visible = True
        grdDatos.Columns("Direccion").Visible = True
        grdDatos.Columns("Telefono").Visible = True
        grdDatos.Columns("Comentario").Visible = True
        grdDatos.Columns("AprobadoPor").Visible = True
        grdDatos.Columns("NomTenedorV").Visible = True

        grdDatos.Columns("NroTransaccion").HeaderText = "Nro.Doc"
        grdDatos.Columns("Motivo").HeaderText = "Motivo"
        grdDatos.Columns("FechaTransaccion").HeaderText = "Fecha"
        grdDatos.Columns("RIF").HeaderText = "RIF/Cédula"
        grdDatos.Columns("NomReceptor").HeaderText = "Nombre"
        grdDatos.Columns("Direccion").HeaderText = "Dirección"
        grdDatos.Columns("Telefono").HeaderText = "Telefono"
        grdDatos.Columns("Comentario").HeaderText = "Comentario"
        grdDatos.Columns("AprobadoPor").HeaderText = "Aprobado por"
        grdDatos.Columns("NomTenedorV").HeaderText = "Tenedor de Valor"

        grdDatos.Columns("FechaTransaccion").DefaultCellStyle.Format = "d"
        ' Moves the date to the second visible position, whatever its position in the result
        ' table.
        grdDatos.Columns("FechaTransaccion").DisplayIndex = 1
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    ''' <summary>
    ''' Same hide-then-show approach for the line grid. Monto fills the remaining width, and both
    ''' numeric columns show two decimals right-aligned.
    ''' </summary>
    Public Sub DarFormatoLinea()
        '''''''''''''''''''''''''''''''''# grdLine#''''''''''''''''''''''''''''''''
        For i As Integer = 0 To Grd_linea.ColumnCount - 1
            Grd_linea.Columns(i).Visible = False
        Next
        Grd_linea.Columns("NroTransaccion").Visible = True
        Grd_linea.Columns("Monto").Visible = True
        Grd_linea.Columns("TipoMoneda").Visible = True
        Grd_linea.Columns("TasaUSD").Visible = True

        Grd_linea.Columns("NroTransaccion").HeaderText = "Nro.Doc"
        Grd_linea.Columns("Monto").HeaderText = "Monto"
        Grd_linea.Columns("TipoMoneda").HeaderText = "Moneda"
        Grd_linea.Columns("TasaUSD").HeaderText = "Tasa Usd"

        Grd_linea.Columns("Monto").DefaultCellStyle.Format = "N2"
        Grd_linea.Columns("TasaUSD").DefaultCellStyle.Format = "N2"

        Grd_linea.Columns("TasaUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("Monto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    End Sub
    ''' <summary>
    ''' Gives the header grid keyboard focus so arrow keys move the selection, and each move
    ''' triggers a line reload.
    ''' </summary>
    Private Sub PosicionarCursorEnGrilla()
        grdDatos.Focus()
        grdDatos.Select()

    End Sub

    ''' <summary>
    ''' Enter jumps to the start date. DateDesde then passes to DateHasta, and DateHasta runs the
    ''' query. Setting Handled stops the key from being processed further.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If

    End Sub

    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If

    End Sub

    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter on the end date runs the same query as clicking Aceptar.
            Btn_Aceptar.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Shows the banner in red for 10 seconds for Advertencia, or in green for 5 seconds for Exito.
    ''' Any other Tipo changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia      ' Mensaje de Error

                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()

            Case Globales.TipoMensaje.Exito      'Mensaje de Confirmación

                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()

        End Select
    End Sub
    Private Sub cbo_nombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each selection change queries the service for that document's lines. Any failure is
    ''' swallowed and empties the line grid.
    ''' </summary>
    Private Sub grdDatos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDatos.SelectionChanged
        Try
            If datosListado.Tables.Count > 0 Then
                If datosListado.Tables(0).Rows.Count > 0 Then
                    ' If no cell is current, this line throws, and the catch clears the line grid.
                    Dim FilaActual As Integer = grdDatos.CurrentCell.RowIndex
                    ' Clearing the old tables first leaves nothing of the previous document if the
                    ' new query fails.
                    If datosLine.Tables.Count > 0 Then
                        datosLine.Tables.Clear()
                    End If
                    ''''''''''''''''''''''''''''''''''''''''cargar datos al grid de line'''''''''''''''
                    datosLine = Globales.Ws.GetListadoReporteEgresosLine(grdDatos.Rows(FilaActual).Cells("NroTransaccion").Value, TipoMoneda)
                    Grd_linea.DataSource = datosLine.Tables(0)
                    ''''''''''''''''''''''''''''''''''''''''''''''''diseño del grid''''''''''''''
                    DarFormatoLinea()
                Else
                    ' With no header rows, a placeholder query keeps the line grid's columns for
                    ' DarFormatoLinea.
                    datosLine = Globales.Ws.GetListadoReporteEgresosLine("", "")
                    Grd_linea.DataSource = datosLine.Tables(0)
                    DarFormatoLinea()
                End If

            End If
        Catch ex As Exception
            ' Only the rows are removed, so the bound table keeps its columns and formatting.
            Dim tablaLinea As DataTable = TryCast(Grd_linea.DataSource, DataTable)
            If tablaLinea IsNot Nothing Then
                tablaLinea.Rows.Clear()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handler does not close the form. It restores every filter and both
    ''' grids to their load-time state, using the same placeholder queries as Load.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Cbo_Motivo.SelectedIndex = 0
        Cbo_NomTenedorV.SelectedIndex = 0
        cbo_AutorizadoPor.SelectedIndex = 0
        Cbo_TipoMoneda.SelectedIndex = 0
        datosListado.Tables.Clear()
        datosLine.Clear()
        datosListado = Globales.Ws.GetListadoReporteEgresos("1999-01-01", "1999-01-01", "", "", "", "")
        grdDatos.DataSource = datosListado.Tables(0)
        DarFormato()
        datosLine = Globales.Ws.GetListadoReporteEgresosLine("", "")
        Grd_linea.DataSource = datosLine.Tables(0)
        DarFormatoLinea()
    End Sub
End Class
