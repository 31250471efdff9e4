' Windows form that lists income transactions: a header grid shows the transactions that match a
' date range and filter combos, and a line grid shows the amounts of whichever header row is
' selected. Load fills the combos and binds both grids to empty-filter results so their columns
' can be formatted. Accept re-queries the header list and records the chosen currency. Selecting a
' header row then fetches its lines with that recorded currency. Print hands a copy of the current
' header data to the report window through shared variables.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports CrystalDecisions.CrystalReports.Engine

Public Class Frm_ListadoDeIngresos
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Header result set; replaced on every query and copied for printing.
    ''' </summary>
    Private datosListado As New DataSet
    Private datosLine As New DataSet
    Private DatosTipoMoneda As New DataSet

    ''' <summary>
    ''' fecha1 and fecha2 take the picker values in both Accept and Print, so they hold the last
    ''' range used by either.
    ''' </summary>
    Dim fechadesde, fechahasta As Date
    ''' <summary>
    ''' Filled by ValidarFechaMayor as yyyy-MM-dd text, e.g. 2024-03-05.
    ''' </summary>
    Dim sFechaDesde As String
    Dim sFechaHasta As String
    Dim fecha1 As Date
    Dim fecha2 As Date
    ''' <summary>
    ''' Currency text captured at Accept time; the line grid uses it, so changing the combo has no
    ''' effect until Accept runs again. It is Nothing until the first Accept.
    ''' </summary>
    Dim TipoMoneda As String

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        If grdDatos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Listado de Ingresos"
        ' Copy duplicates tables and rows, so a later Accept that clears datosListado does not
        ' empty the data handed to the report.
        Data_Reporte = datosListado.Copy()

        ' An already-created report window is closed and then shown again, so each print shows it
        ' with the Data_Reporte and Reporte values just set.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()

        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        ' Any error while closing the splash is ignored, so printing never fails at this step.
        Try
            CerrarSplashRobusto()
        Catch

        End Try
    End Sub
    Private Sub Frm_ListadoDeIngresos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(grdDatos)
        FormatearGrid(Grd_linea)

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' The end date cannot pass today; the start date has no such upper limit and is only
        ' checked against the end date on Accept.
        DateHasta.MaxDate = Date.Today


        ' With the filter flag on, neither picker can go before the configured date.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        ' Must run before LlenarComboTipoMoneda, which reads this data set.
        Me.DatosTipoMoneda = Ws.GetMonedasTiendaAll

        llenarcomboMotivos()
        llenarcomboTenedoresDeValor()
        llenarcomboUsuarios()
        LlenarComboTipoMoneda()


        Cbo_Motivo.SelectedIndex = 0
        Cbo_NomTenedorV.SelectedIndex = 0
        cbo_AutorizadoPor.SelectedIndex = 0

        ' DarFormato looks columns up by name, so this call with a fixed past day and empty
        ' filters must return a table that carries those columns even when it has no rows.
        datosListado = Ws.GetListadoReporteIngresos(CDate("1999-01-01"), CDate("1999-01-01"), "", "", "", "")
        grdDatos.DataSource = datosListado.Tables(0)
        DarFormato()

        ' Same reason for the line grid: an empty key still has to yield the named line columns.
        datosLine = Ws.GetListadoReporteIngresosLine("", "")
        Grd_linea.DataSource = datosLine.Tables(0)
        DarFormatoLinea()

        PosicionarCursorEnGrilla()
    End Sub
    Private Sub llenarcomboMotivos()
        Dim datos2 As New DataSet
        datos2 = Ws.GetMotivosIngresosRealizados()
        Cbo_Motivo.Items.Add("TODOS")

        ' Only the first column of each row becomes an item, so the combo text is what gets sent
        ' as the motive filter.
        For i As Integer = 0 To datos2.Tables(0).Rows.Count - 1
            Cbo_Motivo.Items.Add(datos2.Tables(0).Rows(i)(0))
        Next
        Cbo_Motivo.SelectedIndex = 0
    End Sub
    Private Sub llenarcomboTenedoresDeValor()
        Dim datos2 As New DataSet
        datos2 = Ws.GetTenedoresdeValorIngresosRealizados()

        Dim dt_tenedores_de_valor As New DataSet
        dt_tenedores_de_valor.Tables.Add()
        dt_tenedores_de_valor.Tables(0).Columns.Add("valor", GetType(String))
        dt_tenedores_de_valor.Tables(0).Columns.Add("indice", GetType(String))
        dt_tenedores_de_valor.GetChanges()

        dt_tenedores_de_valor.Tables(0).Rows.Add("TODOS", "TODOS")
        For i As Integer = 0 To datos2.Tables(0).Rows.Count - 1
            dt_tenedores_de_valor.Tables(0).Rows.Add(datos2.Tables(0).Rows(i)(0), datos2.Tables(0).Rows(i)(1))
        Next
        Cbo_NomTenedorV.DataSource = dt_tenedores_de_valor.Tables(0)
        Cbo_NomTenedorV.DisplayMember = Trim(dt_tenedores_de_valor.Tables(0).Columns("valor").ColumnName)
        Cbo_NomTenedorV.ValueMember = Trim(dt_tenedores_de_valor.Tables(0).Columns("indice").ColumnName)
    End Sub
    Private Sub llenarcomboUsuarios()
        Dim datos2 As New DataSet
        datos2 = Ws.GetUsuariosIngresosRealizados()
        cbo_AutorizadoPor.Items.Add("TODOS")
        For i As Integer = 0 To datos2.Tables(0).Rows.Count - 1
            cbo_AutorizadoPor.Items.Add(datos2.Tables(0).Rows(i)(0))
        Next
        cbo_AutorizadoPor.SelectedIndex = 0
    End Sub
    Private Sub LlenarComboTipoMoneda()
        Cbo_TipoMoneda.Items.Add("TODAS")
        For i As Integer = 0 To DatosTipoMoneda.Tables(0).Rows.Count - 1
            ' Every currency is added except one described as "PESOS" (any case) while VisibleCOP
            ' is false; e.g. with VisibleCOP false, "Pesos" is skipped and "Dolares" is added.
            If Not (Not ConfigPOS.Interfaces.VisibleCOP And UCase(DatosTipoMoneda.Tables(0).Rows(i)("DescripcionMoneda")) = "PESOS") Then
                Cbo_TipoMoneda.Items.Add(DatosTipoMoneda.Tables(0).Rows(i)("DescripcionMoneda"))
            End If
        Next
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        ' Equal dates pass, so a single-day range is allowed.
        If fecha1 > fecha2 Then
            MsgBox("La fecha inicial no puede ser mayor a la fecha final", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If datosListado.Tables.Count > 0 Then
            datosListado.Tables.Clear()
        End If
        TipoMoneda = Cbo_TipoMoneda.Text
        datosListado = Ws.GetListadoReporteIngresos(fecha1, fecha2, Cbo_Motivo.Text, Cbo_NomTenedorV.SelectedValue, cbo_AutorizadoPor.Text, Cbo_TipoMoneda.Text)
        grdDatos.DataSource = datosListado.Tables(0)
        DarFormato()
        PosicionarCursorEnGrilla()
    End Sub
    Private Function ValidarFechaMayor() As Boolean

        ' Focus moves through both pickers before their values are compared.
        DateDesde.Focus()
        DateHasta.Focus()

        If DateDesde.Value > DateHasta.Value Then

            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", 16)
            Return False
        End If
        sFechaDesde = DateDesde.Value.ToString("yyyy-MM-dd")
        sFechaHasta = DateHasta.Value.ToString("yyyy-MM-dd")
        Return True
    End Function
    ''' <summary>
    ''' Hides every column, then shows and titles only the listed ones, so extra columns from the
    ''' query stay hidden.
    ''' </summary>
    Sub DarFormato()

        For I As Integer = 0 To Me.grdDatos.ColumnCount - 1
            grdDatos.Columns.Item(I).Visible = False
        Next
        grdDatos.Columns.Item("NroTransaccion").Visible = True
        grdDatos.Columns.Item("Motivo").Visible = True
        grdDatos.Columns.Item("FechaTransaccion").Visible = True
        grdDatos.Columns.Item("RIF").Visible = True
        grdDatos.Columns.Item("NomReceptor").Visible = True
        grdDatos.Columns.Item("Direccion").Visible = True
        grdDatos.Columns.Item("Telefono").Visible = True
        grdDatos.Columns.Item("Comentario").Visible = True
        grdDatos.Columns.Item("AprobadoPor").Visible = True
        grdDatos.Columns.Item("NomTenedorV").Visible = True

        grdDatos.Columns.Item("NroTransaccion").HeaderText = "Nro.Doc"
        grdDatos.Columns.Item("Motivo").HeaderText = "Motivo"
        grdDatos.Columns.Item("FechaTransaccion").HeaderText = "Fecha"
        grdDatos.Columns.Item("RIF").HeaderText = "RIF/Cédula"
        grdDatos.Columns.Item("NomReceptor").HeaderText = "Nombre"
        grdDatos.Columns.Item("Direccion").HeaderText = "Dirección"
        grdDatos.Columns.Item("Telefono").HeaderText = "Telefono"
        grdDatos.Columns.Item("Comentario").HeaderText = "Comentario"
        grdDatos.Columns.Item("AprobadoPor").HeaderText = "Aprobado por"
        grdDatos.Columns.Item("NomTenedorV").HeaderText = "Tenedor de Valor"

        grdDatos.Columns("FechaTransaccion").DefaultCellStyle.Format = "d"
        ' Moves the date column to the second display position.
        grdDatos.Columns.Item("FechaTransaccion").DisplayIndex = 1
    End Sub
    Public Sub DarFormatoLinea()

        For I As Integer = 0 To Me.Grd_linea.ColumnCount - 1
            Grd_linea.Columns.Item(I).Visible = False
        Next
        Grd_linea.Columns.Item("NroTransaccion").Visible = True
        Grd_linea.Columns.Item("Monto").Visible = True
        Grd_linea.Columns.Item("TipoMoneda").Visible = True
        Grd_linea.Columns.Item("TasaUSD").Visible = True

        Grd_linea.Columns.Item("NroTransaccion").HeaderText = "Nro.Doc"
        Grd_linea.Columns.Item("Monto").HeaderText = "Monto"
        Grd_linea.Columns.Item("TipoMoneda").HeaderText = "Moneda"
        Grd_linea.Columns.Item("TasaUSD").HeaderText = "Tasa Usd"


        ' N2 shows two decimals with group separators in the current culture, e.g. 1234.5 as
        ' 1,234.50.
        Grd_linea.Columns("Monto").DefaultCellStyle.Format = "N2"
        Grd_linea.Columns("TasaUSD").DefaultCellStyle.Format = "N2"

        Grd_linea.Columns("TasaUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_linea.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Fill lets the amount column take the grid's spare width.
        Grd_linea.Columns("Monto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
    Private Sub PosicionarCursorEnGrilla()
        'COLOCA EL FOCO EN EL DATAGRID
        grdDatos.Focus()
        grdDatos.Select()
    End Sub
    ''' <summary>
    ''' Enter is marked handled so the key goes no further, and focus jumps to the start date.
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
            ' Chains keyboard entry into the query: Enter on the end date runs Accept as if
            ' clicked.
            Btn_Aceptar.PerformClick()
        End If
    End Sub
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        'Tipo 1 = Rojo,Advertencia 
        'Tipo 2 = Verde
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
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
    Private Sub cbo_nombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Reloads the line grid each time the header selection moves, keyed by the selected row's
    ''' NroTransaccion and the currency recorded at Accept.
    ''' </summary>
    Private Sub grdDatos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDatos.SelectionChanged
        Try
            If datosListado.Tables.Count > 0 Then
                If datosListado.Tables(0).Rows.Count > 0 Then
                    Dim IndiceFila As Integer

                    ' CurrentCell can be Nothing during rebinding. The Catch below absorbs the
                    ' error that follows and empties the line grid.
                    IndiceFila = grdDatos.CurrentCell.RowIndex

                    If datosLine.Tables.Count > 0 Then
                        datosLine.Tables.Clear()

                    End If

                    datosLine = Ws.GetListadoReporteIngresosLine(grdDatos.Rows(IndiceFila).Cells("NroTransaccion").Value, TipoMoneda)
                    Grd_linea.DataSource = datosLine.Tables(0)
                    DarFormatoLinea()
                Else
                    ' With no header rows, the line grid is rebound to the empty-key result so it
                    ' shows no stale lines.
                    datosLine = Ws.GetListadoReporteIngresosLine("", "")
                    Grd_linea.DataSource = datosLine.Tables(0)
                    DarFormatoLinea()
                End If
            End If
        Catch
            ' Clearing rows of the bound table keeps the line grid's columns and formatting while
            ' emptying it.
            Dim tablaLinea As DataTable = TryCast(Grd_linea.DataSource, DataTable)
            If tablaLinea IsNot Nothing Then
                tablaLinea.Rows.Clear()
            End If
        End Try
    End Sub
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        Cbo_Motivo.SelectedIndex = 0
        Cbo_NomTenedorV.SelectedIndex = 0
        cbo_AutorizadoPor.SelectedIndex = 0

        datosListado.Tables.Clear()
        ' DataSet.Clear removes rows but keeps the tables, unlike the Tables.Clear used for the
        ' header set.
        datosLine.Clear()
        datosListado = Ws.GetListadoReporteIngresos(CDate("1999-01-01"), CDate("1999-01-01"), "", "", "", "")
        grdDatos.DataSource = datosListado.Tables(0)
        DarFormato()

        datosLine = Ws.GetListadoReporteIngresosLine("", "")
        Grd_linea.DataSource = datosLine.Tables(0)
        DarFormatoLinea()
    End Sub
End Class
