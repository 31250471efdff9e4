' Loads a sales book for a chosen date range from the web service object Ws, shows selected
' columns of it in Data_Auditoria, and hands a copy of the loaded data to the shared report form
' for printing. Btn_Aceptar_Click fills the shared DataSet datos and binds its first table.
' Btn_Imprimir_Click relies on that load having happened first, because it copies datos into
' Data_Reporte and sets Reporte before showing ReportsLaunch. Btn_Salir_Click resets both dates
' and empties the data. Warnings appear on a coloured panel that Timer1 hides again.
Imports System.Security
Imports ClosedXML.Excel
Imports System.Threading
Public Class Frm_LibroVentasCalendario
    Dim datos As New DataSet
    Dim fechadesde As DateTime
    Dim fechahasta As DateTime
    Dim fecha1 As DateTime
    Dim fecha2 As DateTime
    Public tasaactualiva As Decimal

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' Printing is gated on the grid's row count, not on datos, so a search that returned no
        ' rows blocks printing.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
        Else
            Show_Progress(msg_loading, 30)

            Data_Reporte = Nothing
            Reporte = "Libro ventas por Calendario" 'Grid a Imprimir
            ' The report receives a copy, so later clearing of datos by Btn_Salir_Click or
            ' Btn_Aceptar_Click leaves Data_Reporte unchanged.
            Data_Reporte = datos.Copy

            ' An already created report form is closed and shown again rather than only being
            ' brought to the front.
            If ReportsLaunch.Created Then
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Show()
            End If
            Try
                ' Any exception raised while closing the progress display is swallowed, so
                ' printing still completes.
                CerrarSplashRobusto()
            Catch : End Try
        End If
    End Sub

    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' The end date cannot go past today.
        DateHasta.MaxDate = Date.Today

        'FILTRO SENIAT
        If ConfigPOS.FiltroSENIAT = True Then
            ' With the SENIAT filter on, neither picker accepts dates before the configured date;
            ' Convert.ToDateTime throws if that setting cannot be parsed as a date.
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        ' The current timeout is saved so the Finally block can restore it after the longer
        ' timeout used for this query.
        Dim timeoutActual = Ws.Timeout
        If datos.Tables.Count > 0 Then datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        fechadesde = fecha1
        fechahasta = fecha2

        ' For example, a start of the 10th and an end of the 5th shows the warning and makes no
        ' service call.
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
        Else
            Show_Progress("Cargando libro de ventas", 30)
            Try
                Ws.Timeout = 2000000

                datos = Ws.GetLibrodeVentasGeneralByParametros(DateDesde.Value, DateHasta.Value)

                Dim ListadoIm As DataSet = Ws.GetImpuestosSAPB1All
                ' Every tax row is scanned. If several rows are coded "IVA", the last one wins. If
                ' none is, tasaactualiva keeps its previous value, which starts at 0.
                For index = 0 To ListadoIm.Tables("table").Rows.Count - 1
                    If ListadoIm.Tables("table").Rows(index).Item("CodigoImpuesto") = "IVA" Then
                        tasaactualiva = ListadoIm.Tables("table").Rows(index).Item("PorcImpuesto")
                    End If
                Next

                Data_Auditoria.DataSource = datos.Tables(0)

                ' All columns are hidden first and then seven are shown by name; a missing column
                ' name throws and ends up in the MsgBox below.
                For i = 0 To Data_Auditoria.ColumnCount - 1
                    Data_Auditoria.Columns(i).Visible = False
                Next
                Data_Auditoria.Columns.Item("FECHA").Visible = True
                Data_Auditoria.Columns.Item("NUMDOC").Visible = True
                Data_Auditoria.Columns.Item("NomCliente").Visible = True
                Data_Auditoria.Columns.Item("TIPODOC").Visible = True
                Data_Auditoria.Columns.Item("IMPRESORA").Visible = True
                Data_Auditoria.Columns.Item("MinNumFact").Visible = True
                Data_Auditoria.Columns.Item("MaxNumFact").Visible = True

                Data_Auditoria.Columns("FECHA").HeaderText = "Fecha Doc."
                Data_Auditoria.Columns("NUMDOC").HeaderText = "Nro. Documento"
                Data_Auditoria.Columns("NomCliente").HeaderText = "Nombre cliente"
                Data_Auditoria.Columns("TIPODOC").HeaderText = "Tipo documento"
                Data_Auditoria.Columns("IMPRESORA").HeaderText = "Nro. maquina fiscal"
                Data_Auditoria.Columns("MinNumFact").HeaderText = "Desde"
                Data_Auditoria.Columns("MaxNumFact").HeaderText = "Hasta"
                Data_Auditoria.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Catch ex As Exception
                MsgBox(ex.ToString)
            Finally
                Ws.Timeout = timeoutActual
            End Try
            Try
                CerrarSplashRobusto()
            Catch : End Try
        End If
    End Sub
    ''' <summary>
    ''' Sums cells by fixed position (7 base, 8 tax, 9 total) over every grid row, hidden or not, so
    ''' it depends on the column order of the service's table.
    ''' </summary>
    Private Sub Totalizar()
        Dim total As Decimal = 0
        Dim bi As Decimal = 0
        Dim impuesto As Decimal = 0
        For index = 0 To Data_Auditoria.RowCount - 1
            total = total + RemCurSymbol(CStr(Data_Auditoria.Rows(index).Cells(9).Value))
            bi = bi + RemCurSymbol(CStr(Data_Auditoria.Rows(index).Cells(7).Value))
            impuesto = impuesto + RemCurSymbol(CStr(Data_Auditoria.Rows(index).Cells(8).Value))
        Next
        txt_bi.Text = FormatCurrency(bi, 2)
        txt_total.Text = FormatCurrency(total, 2)
        TextBox1.Text = FormatCurrency(impuesto, 2)
    End Sub

    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Pressing Enter on the end date runs the search, just as Enter on the start date moves focus
    ''' here.
    ''' </summary>
    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Advertencia shows a red panel for 10 seconds and Exito a green one for 5; any other Tipo
    ''' value does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'ERROR / SQL
                Me.Mensaje.Visible = True 'MostrarMensajes 
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'OK
                Me.Mensaje.Visible = True 'MostrarMensajes 
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
    ''' <summary>
    ''' The timer acts as a one-shot: the first tick hides the panel and stops it until the next
    ''' message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
End Class
