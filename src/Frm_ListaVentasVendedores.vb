' Lists one seller's sales transactions, or all sellers', for a date range and currency. The rows
' come from the web service Ws; the form shows them in a grid with currency formatting, puts their
' totals in text boxes, and can pass a copy to the report viewer. Each query runs Consultar,
' DarFormato and Totalizar in that order. Consultar rebinds the grid and replaces Datos,
' DarFormato needs the bound columns, and Totalizar reads tables 0 and 1 of Datos. FechaDesde,
' FechaHasta and str_Moneda are shared state and must be set before Consultar runs.
Imports System.Globalization

Public Class Frm_ListaVentasVendedores
    ''' <summary>
    ''' Replaced whole by each Consultar call. Table 0 holds the transaction rows and table 1 holds
    ''' the withholding totals.
    ''' </summary>
    Public Datos As New DataSet
    ''' <summary>
    ''' Set to 1990-01-01 on load and on Btn_Salir. They take the picker values only when
    ''' Btn_Aceptar is clicked.
    ''' </summary>
    Private FechaDesde As Date
    Private FechaHasta As Date
    Private Estatus As Boolean
    Public str_Periodo As String
    Public str_Moneda As String
    Private Loaded As Boolean = False


    ''' <summary>
    ''' Refuses to print when the grid is empty, so the report never gets an empty result set.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click


        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", vbCritical)
            Exit Sub
        End If

        ' Built from the dates of the last query, not from the picker text.
        str_Periodo = "Desde " & FechaDesde.ToShortDateString() & " Hasta " & FechaHasta.ToShortDateString()


        Call Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing


        Reporte = "Listado Transacciones Vendedores"

        ' Copy gives the report its own DataSet, so later queries that clear or replace Datos do
        ' not change the data being printed.
        Data_Reporte = Datos.Copy()
        ' An already open viewer is closed and shown again so that it reloads with the new
        ' Data_Reporte.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            Call CerrarSplashRobusto()
        Catch
        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Set before the grid is bound. A Resize during load may therefore call DarFormato
            ' before any columns exist, and that handler swallows the resulting error.
            Loaded = True

            FormatearGrid(Data_Auditoria)

            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today
            ' Keeps the end date from being set in the future.
            DateHasta.MaxDate = Date.Today
            cbo_EstatusFact.Enabled = False

            Call LlenarComboVendedor()

            Call LlenarComboMoneda()

            cbo_EstatusFact.Items.Add("Todos")
            cbo_EstatusFact.Items.Add("Abierta")
            cbo_EstatusFact.Items.Add("Cerrada")

            ' Both dates start equal, so the first query covers only this fixed day and not today.
            FechaDesde = CDate("1990-01-01")
            FechaHasta = CDate("1990-01-01")

            str_Moneda = cmb_Moneda.Text

            Call Consultar()
            Call DarFormato()
            Call Totalizar()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LlenarComboMoneda()

        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0
    End Sub
    Private Sub LlenarComboVendedor()

        Dim Consulta As New DataSet

        Consulta = Ws.GetSapVendedoresAll

        ' Every listed column is given a placeholder value, so the added row carries a value in
        ' each of them.
        Dim Fila As DataRow = Consulta.Tables(0).NewRow 'Agrega fila
        Fila.Item("CodigoVendedor") = "Todos"
        Fila.Item("NombreVendedor") = "Todos"
        Fila.Item("Activo") = True
        Fila.Item("FechaCreacion") = CDate("1900-01-01")
        Fila.Item("FechaModificacion") = CDate("1900-01-01")
        Fila.Item("Usuario") = ""
        Fila.Item("PorcComision") = 0
        ' Inserted at index 0 because both this method and Btn_Salir select index 0 to mean all
        ' sellers.
        Consulta.Tables(0).Rows.InsertAt(Fila, 0)

        cbo_vendedor.DataSource = Consulta.Tables(0)
        cbo_vendedor.DisplayMember = Trim(Consulta.Tables(0).Columns.Item("NombreVendedor").ColumnName)
        cbo_vendedor.ValueMember = Trim(Consulta.Tables(0).Columns.Item("CodigoVendedor").ColumnName)
        cbo_vendedor.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Does not close the form. It resets the pickers, the dates, the currency and the seller to
    ''' their load-time values and then queries again.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        FechaDesde = CDate("1990-01-01")
        FechaHasta = CDate("1990-01-01")

        str_Moneda = cmb_Moneda.Text

        cbo_vendedor.SelectedIndex = 0

        Datos.Clear()
        Call Consultar()
        Call DarFormato()
        Call Totalizar()

    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Try

            ' Copied before validation because ValidarConsultar compares these fields, not the
            ' pickers.
            FechaDesde = DateDesde.Value
            FechaHasta = DateHasta.Value

            If ValidarConsultar() = "0" Then
                ' Updated only after validation passes, so a rejected query keeps formatting with
                ' the previous currency.
                str_Moneda = cmb_Moneda.Text
                Call Consultar()
                Call DarFormato()
                Data_Auditoria.Focus()
                Data_Auditoria.Select()

                Call Totalizar()


            Else
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns "0" when the query may run, and "1" after showing a red warning. Only the first
    ''' failing check is reported. For example, Desde 10th and Hasta 5th stops at the date check,
    ''' whatever the seller or currency.
    ''' </summary>
    Private Function ValidarConsultar() As String

        If FechaDesde > FechaHasta Then
            Call MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf cbo_vendedor.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar un vendedor", Globales.TipoMensaje.Advertencia)
            cbo_vendedor.DroppedDown = True
            cbo_vendedor.Focus()
            Return "1"
        ElseIf cmb_Moneda.Text = "" Then
            MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
            cmb_Moneda.DroppedDown = True
            cmb_Moneda.Focus()
            Return "1"
        Else
            Return "0"
        End If


    End Function
    Private Sub Consultar()

        ' Datos is replaced on the next line anyway. Clearing first removes the old tables from
        ' the object the grid may still be bound to.
        If Datos.Tables.Count > 0 Then Datos.Tables.Clear()

        Dim SalaCod As String
        If IsNothing(cbo_vendedor.SelectedValue) Then
            SalaCod = "Todos"
        Else
            SalaCod = cbo_vendedor.SelectedValue
        End If
        Datos = Ws.GetReporteVentasPorVendedores(FechaDesde, FechaHasta, SalaCod, str_Moneda)

        ' If the service returns no tables, the grid keeps its previous data source.
        If Datos.Tables.Count > 0 Then Data_Auditoria.DataSource = Datos.Tables(0)

    End Sub
    ''' <summary>
    ''' Every column named here must exist in table 0 after Consultar. Indexing a missing name
    ''' returns Nothing and the property access throws.
    ''' </summary>
    Private Sub DarFormato()


        Data_Auditoria.Columns("NDoc").HeaderText = "Num. Documento"
        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"

        Data_Auditoria.Columns("NombreVendedorSAP").HeaderText = "Nombre vendedor"
        Data_Auditoria.Columns("Subtotal").HeaderText = "Subtotal"
        Data_Auditoria.Columns("DescuentoArt").HeaderText = "Descuento Art."
        Data_Auditoria.Columns("DescuentoFidel").HeaderText = "Dcto. Fidel."
        Data_Auditoria.Columns("MontoDescuento").HeaderText = "Total Descuento"
        Data_Auditoria.Columns("BaseImponible").HeaderText = "Base Imponible"
        Data_Auditoria.Columns("MontoImpuesto").HeaderText = "Impuesto"
        Data_Auditoria.Columns("Total").HeaderText = "Total"

        Data_Auditoria.Columns("NombreVendedorSAP").Width = 200
        Data_Auditoria.Columns("Retencion").Visible = False
        Data_Auditoria.Columns("Subtotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("DescuentoArt").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("DescuentoFidel").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("MontoDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        ' Dollar amounts use the en-US culture. Any other currency uses VenezuelaFormat. With
        ' Format "c" below, this provider decides the currency symbol and the separators.
        Data_Auditoria.Columns("Subtotal").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("DescuentoArt").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("DescuentoFidel").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("MontoDescuento").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Data_Auditoria.Columns("Total").DefaultCellStyle.FormatProvider = If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Data_Auditoria.Columns("Subtotal").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("DescuentoArt").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("DescuentoFidel").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("MontoDescuento").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("BaseImponible").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"
        Data_Auditoria.Columns("Total").DefaultCellStyle.Format = "c"

        ' Reset to a fixed 200 before measuring, so a Fill width from an earlier call does not
        ' inflate the sum.
        Data_Auditoria.Columns("NombreVendedorSAP").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Data_Auditoria.Columns("NombreVendedorSAP").Width = 200



        'Auto ajustar


        Dim ColumnsWidth As Integer = (From Col As DataGridViewColumn In Data_Auditoria.Columns.OfType(Of DataGridViewColumn)() Where Col.Visible Select Col.Width).Sum()

        ' For example, a 1000-pixel grid with 900 pixels of columns lets the seller name column
        ' fill the extra 100. If the columns are wider than the grid, the column stays at 200 and
        ' the grid scrolls.
        If Data_Auditoria.Width > ColumnsWidth Then
            Data_Auditoria.Columns("NombreVendedorSAP").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            Data_Auditoria.Columns("NombreVendedorSAP").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("NombreVendedorSAP").Width = 200

        End If


    End Sub

    ''' <summary>
    ''' Sums the amount columns of table 0 and the withholdings of table 1, and shows each total in
    ''' the selected currency format.
    ''' </summary>
    Private Sub Totalizar()

        Dim SubTotal As Decimal = 0
        Dim Descuento As Decimal = 0
        Dim BI As Decimal = 0
        Dim Impuesto As Decimal = 0
        Dim Retencion As Decimal = 0
        Dim TotalVentas As Decimal = 0
        Dim TotalCobrado As Decimal = 0

        ' An empty table sums to 0. A DBNull cell makes Field(Of Decimal) throw instead.
        SubTotal = Datos.Tables.Item(0).AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("Subtotal"))
        ' The single MontoDescuento column is summed, not DescuentoArt plus DescuentoFidel.
        Descuento = Datos.Tables.Item(0).AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoDescuento"))
        BI = Datos.Tables.Item(0).AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("BaseImponible"))
        Impuesto = Datos.Tables.Item(0).AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoImpuesto"))
        ' Needs a second table with a TotalRetenciones column. Without it, Item(1) throws.
        Retencion = Datos.Tables.Item(1).AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalRetenciones"))
        TotalVentas = Datos.Tables.Item(0).AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("Total"))

        txt_SubTotal.Text = SubTotal.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_Descuento.Text = Descuento.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_bi.Text = BI.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_impuesto.Text = Impuesto.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_Ret.Text = Retencion.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_TotalVentas.Text = TotalVentas.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        ' Amount actually collected: for example, sales of 1,000.00 with 30.00 withheld gives
        ' 970.00.
        TotalCobrado = TotalVentas - Retencion
        Txt_TotalCobrado.Text = TotalCobrado.ToString("C2", If(str_Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))

    End Sub


    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Handled stops the picker's own Enter handling, so the key only moves focus to the
            ' end date.
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Shows Mensaje with the text for a limited time: red for 10 seconds on Advertencia, green for
    ''' 5 seconds on Exito. Any other type shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia ' error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito ' info
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
    ''' <summary>
    ''' Stopping here makes each message one-shot. The next MensajeLocal call starts the timer
    ''' again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Opens the search form without blocking this one. It has no Handles clause, so it runs only
    ''' if wired up elsewhere.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs)
        Dim NewBus As New Frm_Busqueda With {.StartPosition = FormStartPosition.CenterScreen, .Caso = "BUSCARPRODUCTO", .Text = "Buscar producto"}
        NewBus.Lbl_Buscar.Text = "Código/Nombre"
        ' Focus is set after Show because the filter box can take focus only once its form is
        ' visible.
        NewBus.Show()
        NewBus.Txt_Filtro.Focus()
    End Sub

    Private Sub cbo_EstatusFact_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_EstatusFact.SelectedIndexChanged
        If cbo_EstatusFact.Text = "Abierta" Then
            Estatus = False
        End If
        If cbo_EstatusFact.Text = "Cerrada" Then
            Estatus = True
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter on the end date runs the same validated query as the Aceptar button.
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Formatting is redone so that the fill-or-fixed choice for the seller column follows the new
    ''' grid width. Errors, such as columns that are not bound yet, are ignored.
    ''' </summary>
    Private Sub Frm_ListaVentasVendedores_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
            If Loaded Then
                Call DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
