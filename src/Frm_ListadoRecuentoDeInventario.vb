' Shows an inventory recount listing for a chosen date range in a grid, in either a detailed or a
' summarized layout, and passes that listing to a report window. The form-level DataSet datos
' holds the current listing. Load, Btn_Salir_Click and Btn_Aceptar_Click each refill datos from
' Ws, bind its first table to Data_Auditoria and then call DarFormato. DarFormato must run after
' binding, because it looks up grid columns by name. Btn_Imprimir_Click reads the same datos, so
' the report always matches the last fetch rather than the current filter controls.
Imports System.Data.OleDb
Imports System.Data
Imports BELRINIA.Globales

Public Class Frm_ListadoRecuentoDeInventario

    ''' <summary>
    ''' Current listing shared by loading, filtering, formatting and printing; each fetch replaces
    ''' it with the DataSet returned by Ws.
    ''' </summary>
    Dim datos As New DataSet
    ''' <summary>
    ''' The picker values are copied into fecha1 and fecha2, then into fechadesde and fechahasta;
    ''' the last two are what is sent to Ws.
    ''' </summary>
    Dim fechadesde, fechahasta, fecha1, fecha2 As Date
    Public Moneda As String = ""
    ''' <summary>
    ''' Mode code sent to Ws, taken from Cbo_CondicionPago: "0" for the detailed layout, "1" for the
    ''' summarized one.
    ''' </summary>
    Dim TipoCondicionPago As String
    Dim CodVendedor As String

    Private Sub Btn_Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Imprimir.Click
        ' Checking the grid's rows guards against printing an empty listing, because the report
        ' copies datos and not the grid.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Globales.Data_Reporte = Nothing

        Globales.Reporte = "Reporte Recuento de Inventario"
        ' The report gets a copy of datos, so a later Btn_Aceptar_Click that clears or replaces
        ' datos does not change data the report already holds.
        Globales.Data_Reporte = datos.Copy

        ' If the report form already exists, it is closed and shown again, so it reopens with the
        ' current Globales.Reporte and Globales.Data_Reporte.
        If ReportsLaunch.Created = False Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        ' Any error while closing the splash is caught and ignored, so the report window stays
        ' open either way.
        Try
            Call CerrarSplashRobusto()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The operator label and combo are hidden, but the combo is still filled and its selection
        ' is still sent in each filtered fetch.
        Label9.Visible = False
        Cbo_Vendedores.Visible = False
        FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        ' Capping both pickers at today blocks future dates; both start at today, so the default
        ' range is a single day.
        DateDesde.MaxDate = Date.Today
        DateHasta.MaxDate = Date.Today

        LlenarComboCondicionPago()
        LlenarComboVendedor()
        ' The first fetch uses the same fixed date for both bounds, mode "0" and an empty operator
        ' code. This binds a table with the detailed columns before the user filters, because
        ' DarFormato, which runs next with mode "0" selected, looks those columns up by name.
        datos = Ws.GetListadoRecuentoDeInventario(CDate("01-01-1900"), CDate("01-01-1900"), "0", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub

    ''' <summary>
    ''' The combo is filled with a local two-row table and not from Ws, so the mode values stay
    ''' fixed at "0" (Detallado) and "1" (Resumido).
    ''' </summary>
    Private Sub LlenarComboCondicionPago()
        Dim ds As New DataSet
        ds.Tables.Add()
        ds.Tables(0).Columns.Add("Display", GetType(String))
        ds.Tables(0).Columns.Add("Value", GetType(String))
        ds.Tables(0).Rows.Add("Detallado", "0")
        ds.Tables(0).Rows.Add("Resumido", "1")

        Cbo_CondicionPago.DataSource = ds.Tables(0)
        Cbo_CondicionPago.DisplayMember = Trim(ds.Tables(0).Columns("Display").ColumnName)
        Cbo_CondicionPago.ValueMember = Trim(ds.Tables(0).Columns("Value").ColumnName)
        ' Index 0 selects "Detallado", which matches the mode of the initial fetch, so DarFormato
        ' picks the detailed layout on load.
        Cbo_CondicionPago.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboVendedor()
        Dim ds As New DataSet

        ds = Ws.GetOperadoresRecuentoInventario_SelectAll()

        Dim row As DataRow = ds.Tables(0).NewRow()
        row("Codoperador") = "TODOS"
        row("Operador") = "TODOS"
        ds.Tables(0).Rows.InsertAt(row, 0)


        Cbo_Vendedores.DataSource = ds.Tables(0)
        Cbo_Vendedores.DisplayMember = Trim(ds.Tables(0).Columns("Operador").ColumnName)
        Cbo_Vendedores.ValueMember = Trim(ds.Tables(0).Columns("Codoperador").ColumnName)
        Cbo_Vendedores.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Despite its name, this resets the filters to today and Detallado, then reloads the same
    ''' initial listing as Load. It does not close the form.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Cbo_CondicionPago.SelectedIndex = 0
        datos = Ws.GetListadoRecuentoDeInventario(CDate("01-01-1900"), CDate("01-01-1900"), "0", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Aceptar.Click
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        fechadesde = fecha1
        fechahasta = fecha2
        ' The range is checked before datos is touched; an inverted range shows the red banner and
        ' the previous listing stays in the grid.
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If datos.Tables.Count > 0 Then
            ' This clears the shared dataset after the range check, so a rejected range keeps
            ' the tables of datos.
            datos.Tables.Clear()
        End If
        ' SelectedValue is Nothing when no item is selected, so "0" (detailed) and an empty
        ' operator code act as fallbacks.
        TipoCondicionPago = If(IsNothing(Cbo_CondicionPago.SelectedValue), "0", Cbo_CondicionPago.SelectedValue)
        CodVendedor = If(IsNothing(Cbo_Vendedores.SelectedValue), "", Cbo_Vendedores.SelectedValue)
        ' FormatearGrid runs before rebinding, so the new table is bound to a grid prepared the
        ' same way as on load.
        FormatearGrid(Data_Auditoria)
        datos = Ws.GetListadoRecuentoDeInventario(fechadesde, fechahasta, TipoCondicionPago, CodVendedor)
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Chooses the layout from the mode currently selected in Cbo_CondicionPago, which should match
    ''' the mode used for the last fetch. Each named column must exist in the bound table, because
    ''' Columns("name") is looked up directly.
    ''' </summary>
    Private Sub DarFormato()
        If Cbo_CondicionPago.SelectedValue = 0 Then

            ' All columns are hidden first, so any column Ws returns that is not listed below
            ' stays hidden.
            For I As Integer = 0 To Data_Auditoria.ColumnCount - 1
                Data_Auditoria.Columns(I).Visible = False
            Next
            Data_Auditoria.Columns("Fecha").Visible = True
            Data_Auditoria.Columns("DocNum").Visible = True
            Data_Auditoria.Columns("Operador").Visible = True
            Data_Auditoria.Columns("NombreAlmacen").Visible = True
            Data_Auditoria.Columns("CodArticulo").Visible = True
            Data_Auditoria.Columns("SKU").Visible = True
            Data_Auditoria.Columns("CodeBar").Visible = True
            Data_Auditoria.Columns("Existencia").Visible = True
            Data_Auditoria.Columns("Cantidad").Visible = True
            Data_Auditoria.Columns("Diferencia").Visible = True
            Data_Auditoria.Columns("TDiferencia").Visible = True

            ' DisplayIndex sets the on-screen order independently of the table's column order;
            ' CodeBar is placed before SKU here even though SKU is made visible first.
            Data_Auditoria.Columns("Fecha").DisplayIndex = 0
            Data_Auditoria.Columns("DocNum").DisplayIndex = 1
            Data_Auditoria.Columns("Operador").DisplayIndex = 2
            Data_Auditoria.Columns("NombreAlmacen").DisplayIndex = 3
            Data_Auditoria.Columns("CodArticulo").DisplayIndex = 4
            Data_Auditoria.Columns("CodeBar").DisplayIndex = 5
            Data_Auditoria.Columns("SKU").DisplayIndex = 6
            Data_Auditoria.Columns("Existencia").DisplayIndex = 7
            Data_Auditoria.Columns("Cantidad").DisplayIndex = 8
            Data_Auditoria.Columns("Diferencia").DisplayIndex = 9
            Data_Auditoria.Columns("TDiferencia").DisplayIndex = 10

            Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
            Data_Auditoria.Columns("DocNum").HeaderText = "N° Conteo"
            Data_Auditoria.Columns("Operador").HeaderText = "Operador"
            Data_Auditoria.Columns("NombreAlmacen").HeaderText = "Almacen"
            Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod. Articulo"
            Data_Auditoria.Columns("CodeBar").HeaderText = "Cod. Barra"
            Data_Auditoria.Columns("SKU").HeaderText = "Descripcion"
            Data_Auditoria.Columns("Existencia").HeaderText = "Existencia Act."
            Data_Auditoria.Columns("Cantidad").HeaderText = "Cant. Contada"
            Data_Auditoria.Columns("Diferencia").HeaderText = "Cant. Diferencia"
            Data_Auditoria.Columns("TDiferencia").HeaderText = "T. Diferencia"

            Data_Auditoria.Columns("Operador").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("DocNum").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("Fecha").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("TDiferencia").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("Existencia").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("Diferencia").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("TDiferencia").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Data_Auditoria.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Diferencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' N3 shows three decimals, so a counted quantity of 12.5 appears as 12.500, with
            ' separators from the current culture; "d" shows Fecha as a short date.
            Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N3"
            Data_Auditoria.Columns("Existencia").DefaultCellStyle.Format = "N3"
            Data_Auditoria.Columns("Diferencia").DefaultCellStyle.Format = "N3"
            Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"

        Else
            ' The summarized layout leaves out Fecha, DocNum and Operador and adds the averaged
            ' quantity and effectiveness columns. It sets no DisplayIndex, so columns keep the
            ' order given by the table or by an earlier detailed layout.
            For I As Integer = 0 To Data_Auditoria.ColumnCount - 1
                Data_Auditoria.Columns(I).Visible = False
            Next

            Data_Auditoria.Columns("NombreAlmacen").Visible = True
            Data_Auditoria.Columns("CodArticulo").Visible = True
            Data_Auditoria.Columns("CodeBar").Visible = True
            Data_Auditoria.Columns("SKU").Visible = True
            Data_Auditoria.Columns("Existencia").Visible = True
            Data_Auditoria.Columns("cantidad_Promediada").Visible = True
            Data_Auditoria.Columns("Diferencia").Visible = True
            Data_Auditoria.Columns("TDiferencia").Visible = True
            Data_Auditoria.Columns("Efectividad_Consistencia").Visible = True

            Data_Auditoria.Columns("NombreAlmacen").HeaderText = "Almacen"
            Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod. Articulo"
            Data_Auditoria.Columns("CodeBar").HeaderText = "Cod. Barra"
            Data_Auditoria.Columns("SKU").HeaderText = "Descripcion"
            Data_Auditoria.Columns("Existencia").HeaderText = "Existencia Act."
            Data_Auditoria.Columns("cantidad_Promediada").HeaderText = "Cant. Promediada"
            Data_Auditoria.Columns("Diferencia").HeaderText = "Diferencia"
            Data_Auditoria.Columns("TDiferencia").HeaderText = "T. Diferencia"
            Data_Auditoria.Columns("Efectividad_Consistencia").HeaderText = "% Efectividad"


            Data_Auditoria.Columns("NombreAlmacen").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("CodeBar").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Data_Auditoria.Columns("TDiferencia").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


            Data_Auditoria.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("cantidad_Promediada").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Diferencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Efectividad_Consistencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            Data_Auditoria.Columns("cantidad_Promediada").DefaultCellStyle.Format = "N3"
            Data_Auditoria.Columns("Existencia").DefaultCellStyle.Format = "N3"
            Data_Auditoria.Columns("Diferencia").DefaultCellStyle.Format = "N3"

        End If
    End Sub

    ''' <summary>
    ''' Enter is marked handled and focus moves to DateDesde, the start of the Enter chain
    ''' DateDesde, DateHasta, Btn_Aceptar.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub DateDesde_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If

    End Sub
    Private Sub DateHasta_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter in the end date runs the same filter as clicking Btn_Aceptar.
            Btn_Aceptar.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Tipo is compared against Globales.TipoMensaje values. Advertencia shows a red banner for
    ''' 10000 ms, Exito a green one for 5000 ms, and any other value changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)


        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                'This property allows us to establish the interval of time in that the timer is established, it's in milliseconds
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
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
    ''' The first tick hides the banner and stops the timer, so each MensajeLocal call hides its
    ''' message once, after its interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Like cbo_caja_KeyDown, Enter is marked handled and focus moves to DateDesde.
    ''' </summary>
    Private Sub cbo_nombre_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If

    End Sub

End Class
