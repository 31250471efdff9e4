''' <summary>
''' Lists purchases by supplier. A web-service query filtered by date range, status and an optional
''' supplier fills ds_Datos, which then drives both the grid and the two total boxes. On load, the
''' form runs one query only to obtain the result table's columns, because DarFormato looks grid
''' columns up by name. It then empties that table and binds it. A supplier is chosen through a
''' search dialog that hands back its selection in the shared Ds_GBusqueda, and printing passes a
''' copy of ds_Datos to the report form through shared variables.
''' </summary>
Public Class frm_Listado_Compras_Proveedores
    ''' <summary>
    ''' Holds the last query result. Totalizar, ActualizarGrid and DarFormato expect a table named
    ''' "Table" with the columns referenced in DarFormato.
    ''' </summary>
    Dim ds_Datos As New DataSet
    Dim str_NomSucursal As String
    Dim ds_Proveedor As New DataSet
    ''' <summary>
    ''' Supplier code sent to the query. It is an empty string whenever no supplier is selected or
    ''' after clearing.
    ''' </summary>
    Public str_CodSucursal, codproveedor As String

    Private Sub frm_Listado_Recepciones_Mercancia_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        'Inicializar
        DateDesde.MaxDate = Date.Today
        DateHasta.MaxDate = Date.Today

        Call LLenarComboEstatus()

        ' Fixed dates with the date filter on. The result matters only for its table structure, so
        ' the grid has named columns before DarFormato runs.
        Call Consultar(CDate("2000-01-01"), CDate("2000-01-01"), "", "", True)

        ' Removes the rows fetched above but keeps the table, then binds it so the grid shows
        ' headers with no data.
        Call LimpiarControles()

        Call DarFormato()

        Call FormatearGrid(grd_Datos)
    End Sub

    Private Sub Btn_Aceptar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Aceptar.Click
        ' Date order is checked only in specific-date mode. In the all-dates mode the pickers are
        ' disabled and FiltrarFecha is passed as False.
        If Rb_FechaEspec.Checked Then
            Dim DateDesde As Date = Me.DateDesde.Value
            Dim DateHasta As Date = Me.DateHasta.Value

            If DateDesde > DateHasta Then
                Call MensajeLocal("La Fecha Inicial no puede ser Mayor a la Fecha Final", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If
        Consultar(Me.DateDesde.Value, Me.DateHasta.Value, Me.cbo_Estatus.SelectedValue, Me.codproveedor, Me.Rb_FechaEspec.Checked)
        ActualizarGrid()

        ' The grid is already rebound at this point, so an empty result shows an empty grid
        ' together with the message.
        If (ds_Datos.Tables.Contains("Table")) Then
            If ds_Datos.Tables("Table").Rows.Count = 0 Then
                MsgBox("No existen registros en el rango de fechas seleccionado", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
    End Sub

    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click
        LimpiarControles()
    End Sub

    Private Sub Btn_Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Imprimir.Click
        ' Counts rows bound in the grid, so printing is refused when the last query returned
        ' nothing or the controls were cleared.
        If Me.grd_Datos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Imprimir()
    End Sub

    Private Sub Rb_FechaEspec_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rb_FechaEspec.CheckedChanged
        If Rb_FechaEspec.Checked Then
            DateDesde.Enabled = True
            DateHasta.Enabled = True
            ' Both radio handlers reset the pickers to today, so switching modes never carries an
            ' old range into the next query.
            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today
        End If
    End Sub

    Private Sub Rb_FechaTodas_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rb_FechaTodas.CheckedChanged
        If Rb_FechaTodas.Checked Then
            DateDesde.Enabled = False
            DateHasta.Enabled = False
            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today
        End If
    End Sub

    Private Sub Btn_BuscarArt_Click(sender As System.Object, e As System.EventArgs) Handles Btn_BuscarArt.Click
        ' BuscarProveedor leaves the chosen supplier in ds_Proveedor, and only its first row is
        ' assigned.
        BuscarProveedor()
        If ds_Proveedor.Tables.Count > 0 Then
            If ds_Proveedor.Tables(0).Rows.Count > 0 Then
                AsignarProveedor()
            End If
        End If
    End Sub

    Private Sub Btn_Limpiar_Articulo_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Limpiar_Articulo.Click
        txt_NombreProveedor.Text = ""
        ' With the code empty, the next Consultar sends "" as the supplier.
        codproveedor = ""
    End Sub

#Region "Funciones"
    ''' <summary>
    ''' Advertencia shows a red banner for 10 seconds and Exito a green one for 5. Any other Tipo
    ''' changes nothing. Timer1_Tick hides the banner on the first tick and stops the timer.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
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

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Consultar(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal estatus As String, ByVal proveedor As String, ByVal FiltrarFecha As Boolean)
        ' The whole DataSet is replaced, so the grid keeps showing the old table until
        ' ActualizarGrid rebinds it.
        ds_Datos = Ws.GetReporteComprasProveedores(FechaDesde, FechaHasta, estatus, proveedor, FiltrarFecha)
        Call Totalizar()
    End Sub

    Private Sub LLenarComboEstatus()
        Dim ds As New DataSet
        Dim t As New DataTable("Estatus")
        t.Columns.Add("IdEstatus", GetType(String))
        t.Columns.Add("Descripcion", GetType(String))
        t.Rows.Add("TODOS", "TODOS")
        t.Rows.Add("N", "Procesadas")
        t.Rows.Add("Y", "Anuladas")
        ds.Tables.Add(t)

        cbo_Estatus.DataSource = ds.Tables(0)
        cbo_Estatus.DisplayMember = Trim(ds.Tables(0).Columns("Descripcion").ColumnName)
        cbo_Estatus.ValueMember = Trim(ds.Tables(0).Columns("IdEstatus").ColumnName)
        cbo_Estatus.SelectedIndex = 0
    End Sub

    Private Sub LimpiarControles()
        DateDesde.Value = Date.Today()
        DateHasta.Value = Date.Today()
        cbo_Estatus.SelectedIndex = 0

        ' DataSet.Clear drops rows but keeps tables and columns, so ActualizarGrid can still bind
        ' "Table" and DarFormato finds its columns.
        ds_Datos.Clear()
        ActualizarGrid()

        txt_NombreProveedor.Text = ""
        codproveedor = ""

        Lbl_NomArticulo.Text = ""

        ' The totals are reset directly because Clear does not run Totalizar. They show 0 with two
        ' decimals.
        Txt_TotalArticulos.Text = FormatNumber(0, 2)
        Txt_TotalBs.Text = FormatNumber(0, 2)
    End Sub

    Private Sub Imprimir()
        Try
            Show_Progress(msg_loading, 30)
            ' Data_Reporte receives a copy, so later queries that replace ds_Datos do not alter
            ' the data handed to the report.
            Data_Reporte = Nothing
            Reporte = "Reporte_Compras_Por_Proveedor"
            Data_Reporte = ds_Datos.Copy
            ' If the report form already exists, it is closed and shown again instead of just
            ' being brought forward.
            If Not ReportsLaunch.Created Then
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            End If
        Catch ex As Exception
            ' Any failure is rethrown with the original message appended. The splash-closing block
            ' below is then skipped.
            Throw New Exception("Error in LlenarGrupos: " & ex.Message)
        End Try

        Try
            ' Errors while closing the progress splash are ignored so they cannot interrupt
            ' printing.
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ActualizarGrid()
        ' Rebinding happens only when the result holds a table named "Table". Otherwise the grid
        ' keeps its previous source.
        If ds_Datos.Tables.Contains("Table") Then
            grd_Datos.DataSource = ds_Datos.Tables("Table")
            Call DarFormato()
        End If
    End Sub

    Private Sub DarFormato()
        If grd_Datos.Columns.Count > 0 Then
            ' Every column is hidden first, so only the ten columns listed below stay visible,
            ' whatever else the service returns.
            For i As Integer = 0 To grd_Datos.Columns.Count - 1
                grd_Datos.Columns(i).Visible = False
            Next
        End If

        grd_Datos.Columns("NombreProvedor").Visible = True
        grd_Datos.Columns("Referencia").Visible = True
        grd_Datos.Columns("Referencia2").Visible = True
        grd_Datos.Columns("FechaContabilizacion").Visible = True
        grd_Datos.Columns("FechaRecepcion").Visible = True
        grd_Datos.Columns("FechaVencimiento").Visible = True
        grd_Datos.Columns("total").Visible = True
        grd_Datos.Columns("TotalUsd").Visible = True
        grd_Datos.Columns("Tasa").Visible = True
        grd_Datos.Columns("NomUsuario").Visible = True

        grd_Datos.Columns("NombreProvedor").HeaderText = "Proveedor"
        grd_Datos.Columns("Referencia").HeaderText = "Num. Factura"
        grd_Datos.Columns("Referencia2").HeaderText = "Num. Control"
        grd_Datos.Columns("FechaContabilizacion").HeaderText = "Fecha de Emisión"
        grd_Datos.Columns("FechaRecepcion").HeaderText = "Fecha de Recepcion"
        grd_Datos.Columns("FechaVencimiento").HeaderText = "Fecha de Vencimiento"
        grd_Datos.Columns("total").HeaderText = "Total Bs"
        grd_Datos.Columns("TotalUsd").HeaderText = "Total USD"
        grd_Datos.Columns("Tasa").HeaderText = "Tasa"
        grd_Datos.Columns("NomUsuario").HeaderText = "Usuario"

        grd_Datos.Columns("NombreProvedor").Width = 200
        grd_Datos.Columns("Referencia").Width = 100
        grd_Datos.Columns("Referencia2").Width = 100
        grd_Datos.Columns("FechaContabilizacion").Width = 100
        grd_Datos.Columns("FechaVencimiento").Width = 100
        grd_Datos.Columns("Referencia2").Width = 100
        grd_Datos.Columns("total").Width = 75
        grd_Datos.Columns("TotalUsd").Width = 75
        grd_Datos.Columns("Tasa").Width = 75

        ' Dates use the short date pattern, and the money and rate columns use two decimals.
        grd_Datos.Columns("FechaContabilizacion").DefaultCellStyle.Format = "d"
        grd_Datos.Columns("FechaRecepcion").DefaultCellStyle.Format = "d"
        grd_Datos.Columns("FechaVencimiento").DefaultCellStyle.Format = "d"
        grd_Datos.Columns("total").DefaultCellStyle.Format = "N2"
        grd_Datos.Columns("TotalUsd").DefaultCellStyle.Format = "N2"
        grd_Datos.Columns("Tasa").DefaultCellStyle.Format = "N2"

        ' Proveedor and Usuario share the leftover width. FechaRecepcion and NomUsuario get no
        ' fixed width here.
        grd_Datos.Columns("NombreProvedor").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        grd_Datos.Columns("NomUsuario").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        grd_Datos.Columns("total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grd_Datos.Columns("TotalUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grd_Datos.Columns("Tasa").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    Private Sub BuscarProveedor()
        ' ds_Proveedor is first filled by a lookup with an empty code. If the dialog returns no
        ' rows, that result stays and its first row may still be assigned by the caller.
        ds_Proveedor = ws.GetProveedorByCodigo("")

        Dim BuscarProveedor As New Frm_Busqueda
        With BuscarProveedor
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "PROVEEDOR"
            .Text = "Buscar Proveedor"
            .Lbl_Buscar.Text = "Codigo/Nombre"
            .ShowDialog()
        End With

        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ' The dialog reports its selection through the shared Ds_GBusqueda. Copying it
                ' lets the Reset below clear the shared set without losing the selection.
                ds_Proveedor = Ds_GBusqueda.Copy
            End If
        End If

        ' DataSet.Reset removes all tables from the shared set, so the next search starts without
        ' a stale selection.
        Ds_GBusqueda.Reset()
    End Sub

    Private Sub AsignarProveedor()
        ' The code is cleared first, so with no rows the query runs without a supplier, while the
        ' name box keeps its previous text.
        codproveedor = ""
        If ds_Proveedor.Tables.Count > 0 Then
            If ds_Proveedor.Tables(0).Rows.Count > 0 Then
                codproveedor = ds_Proveedor.Tables(0).Rows(0).Item("Id_Proveedor")
                txt_NombreProveedor.Text = ds_Proveedor.Tables(0).Rows(0).Item("NombreProveedor")
            End If
        End If
    End Sub

    Private Sub Totalizar()
        Dim TotalArticulos As Decimal = 0
        Dim TotalBs As Decimal = 0
        ' TotalArticulos sums the TotalUsd column and TotalBs sums total. For example, rows with
        ' total 100.00 and 250.50 give Txt_TotalBs 350.50.
        TotalArticulos = (From s In ds_Datos.Tables("Table") Select s.Field(Of Decimal)("TotalUsd")).Sum()
        TotalBs = (From s In ds_Datos.Tables("Table") Select s.Field(Of Decimal)("total")).Sum()

        Txt_TotalArticulos.Text = FormatNumber(TotalArticulos, 2)
        Txt_TotalBs.Text = FormatNumber(TotalBs, 2)
    End Sub

#End Region
End Class
