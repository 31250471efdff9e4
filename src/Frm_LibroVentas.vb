' Lets the user pick a date range, and a branch in consolidated mode, then loads a sales book
' DataSet from the web service into a grid and passes a copy of it to a report form. On load, the
' form fills the branch combo and sets date limits. Btn_Aceptar then validates the inputs,
' replaces the datos field and shows a fixed set of columns. Btn_Imprimir works only after a query
' has filled the grid, because it checks the grid's rows before copying datos. MensajeLocal shows
' a coloured banner, and Timer1 hides it after a delay.
Imports DevComponents.DotNetBar.Validator

Public Class Frm_LibroVentas
    ''' <summary>
    ''' Holds the result of the last query; Btn_Aceptar replaces it, Btn_Imprimir copies it and
    ''' Btn_Salir empties it.
    ''' </summary>
    Dim datos As New DataSet
    Dim fechadesde, fechahasta As Date
    ''' <summary>
    ''' Stays empty unless consolidated mode assigns it from the combo, and it is passed as-is to
    ''' the service; once set it keeps its value for later queries.
    ''' </summary>
    Public CodSucursal As String = "" ' Sucursal de Venta
    Public NomSucursal As String = "" ' Sucursal de Venta
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' Printing is gated on the bound grid rather than on datos, so a query must have been run
        ' and bound first.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
        Else
            Show_Progress(msg_loading, 30)
            Data_Reporte = Nothing
            If ConfigPOS.FormatoFacturacion = "1" Then
                Reporte = "Libro ventas"
            Else
                Reporte = "Libro ventas FormaLibre"
            End If
            ' Copy gives the report its own DataSet, so clearing or replacing datos afterwards
            ' does not change what the report holds.
            Data_Reporte = datos.Copy
            ' An open report form is closed and shown again; after Close, My.Forms creates a new
            ' default instance that picks up the new report name and data.
            If Not My.Forms.ReportsLaunch.Created Then
                My.Forms.ReportsLaunch.Show()
            Else
                My.Forms.ReportsLaunch.Close()
                My.Forms.ReportsLaunch.Show()
            End If
            ' Failures while closing the splash are ignored so they cannot interrupt printing.
            Try
                CerrarSplashRobusto()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without consolidated mode the branch selector is hidden and CodSucursal keeps its
        ' initial value.
        If ConfigPOS.ReporteConsolidado = False Then
            Cbo_Sucursal.Visible = False
            Label12.Visible = False
        End If
        LlenarComboSucursales()
        FormatearGrid(Data_Auditoria)
        DateDesde.Value = Today
        DateHasta.Value = Today
        ' Only the end date is capped at today; a start date later than the end is rejected in
        ' Btn_Aceptar instead.
        DateHasta.MaxDate = Today
        If ConfigPOS.FiltroSENIAT = True Then
            ' Convert.ToDateTime throws if the configured date text cannot be parsed.
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
    End Sub
    Private Sub LlenarComboSucursales()
        Dim DtSucursales As DataSet = New DataSet
        DtSucursales = Ws.GetSucursalesAll
        Cbo_Sucursal.DataSource = DtSucursales.Tables(0)
        Cbo_Sucursal.DisplayMember = Trim(DtSucursales.Tables(0).Columns("NomSucursal").ColumnName)
        Cbo_Sucursal.ValueMember = Trim(DtSucursales.Tables(0).Columns("BPLId").ColumnName)
        ' Selecting index 0 requires the service to return at least one branch row.
        Cbo_Sucursal.SelectedIndex = 0
    End Sub
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Today
        DateHasta.Value = Today
        ' This button resets the screen instead of closing the form.
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If
        Data_Auditoria.DataSource = Nothing

        fechadesde = DateDesde.Value
        fechahasta = DateHasta.Value

        ' A positive result means the start is later than the end, for example the 10th to the 5th
        ' is refused, while equal dates pass and query a single day.
        If Date.Compare(fechadesde, fechahasta) > 0 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If ConfigPOS.ReporteConsolidado = True Then 'Sucursales
            If Cbo_Sucursal.SelectedIndex < 0 Then
                MensajeLocal("Debe seleccionar una sucursal", Globales.TipoMensaje.Advertencia)
                Return
            Else
                CodSucursal = Cbo_Sucursal.SelectedValue
                NomSucursal = Cbo_Sucursal.Text
            End If
        End If

        Show_Progress("Cargando libro de ventas", 30)

        Try
            datos = Ws.GetLibrodeVentas(DateDesde.Value, DateHasta.Value, ConfigPOS.FormatoFacturacion, CodSucursal)
            Data_Auditoria.DataSource = datos.Tables(0)
            Dim i As Integer
            ' Every column is hidden first and a fixed list is then shown, so extra columns from
            ' the service stay hidden; a missing named column throws and is caught below.
            For i = 0 To Data_Auditoria.ColumnCount - 1
                Data_Auditoria.Columns(i).Visible = False
            Next

            If ConfigPOS.FormatoFacturacion = "1" Then 'libre            
                Data_Auditoria.Columns("Fecha").Visible = True
                Data_Auditoria.Columns("NumDoc").Visible = True
                Data_Auditoria.Columns("NomCliente").Visible = True
                Data_Auditoria.Columns("TipoDoc").Visible = True
                Data_Auditoria.Columns("Impresora").Visible = True
                Data_Auditoria.Columns("MinNumFact").Visible = True
                Data_Auditoria.Columns("MaxNumFact").Visible = True
                Data_Auditoria.Columns("NroControl").Visible = True

                Data_Auditoria.Columns("Fecha").HeaderText = "Fecha Doc."
                Data_Auditoria.Columns("NumDoc").HeaderText = "Nro. Documento"
                Data_Auditoria.Columns("NomCliente").HeaderText = "Nombre cliente"
                Data_Auditoria.Columns("TipoDoc").HeaderText = "Tipo documento"
                Data_Auditoria.Columns("Impresora").HeaderText = "Nro. maquina fiscal"
                Data_Auditoria.Columns("MinNumFact").HeaderText = "Desde"
                Data_Auditoria.Columns("MaxNumFact").HeaderText = "Hasta"
                Data_Auditoria.Columns("NroControl").HeaderText = "Nro. Control"
                Data_Auditoria.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                Data_Auditoria.Columns("Fecha").Visible = True
                Data_Auditoria.Columns("NumDoc").Visible = True
                Data_Auditoria.Columns("NomCliente").Visible = True
                Data_Auditoria.Columns("TipoDoc").Visible = True

                Data_Auditoria.Columns("NroControl").Visible = True

                Data_Auditoria.Columns("Fecha").HeaderText = "Fecha Doc."
                Data_Auditoria.Columns("NumDoc").HeaderText = "Nro. Documento"
                Data_Auditoria.Columns("NomCliente").HeaderText = "Nombre cliente"

                Data_Auditoria.Columns("TipoDoc").HeaderText = "Tipo documento"

                Data_Auditoria.Columns("NroControl").HeaderText = "Nro. Control"

                Data_Auditoria.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If

        Catch ex As Exception
            ' Any failure in the query or the column setup is shown as the full exception text,
            ' and the grid may be left partly configured.
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly)
        End Try

        ' Placed outside the first Try so the splash is closed after both success and failure.
        Try
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown

        ' Enter moves to the end date, and Enter there runs the query, so the whole search works
        ' from the keyboard.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If

    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If

    End Sub
    ''' <summary>
    ''' Tipo is matched against Globales.TipoMensaje; warnings stay red for 10 seconds, success
    ''' stays green for 5, and any other value does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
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
    ''' <summary>
    ''' Stopping here makes the timer fire once per message, hiding the banner a single time.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Timer1.Stop()
    End Sub

End Class
