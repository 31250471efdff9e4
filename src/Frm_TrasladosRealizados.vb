''' <summary>
''' Shows a report of merchandise transfers for the current branch, filtered by date range, document
''' number and item code, with a quantity total and a print option. On load, the branch is read from
''' the web service parametrization and a placeholder query is run so the grid receives the result
''' columns; those rows are then cleared, leaving an empty, formatted grid. Each Accept runs
''' Consultar, which replaces ds_Datos and recomputes the total; ActualizarGrid then binds the
''' result's second table and reapplies the column layout. Printing hands a copy of ds_Datos to the
''' shared report viewer.
''' </summary>
Public Class Frm_TrasladosRealizados
    Dim ds_Datos As New DataSet
    Dim str_NomSucursal As String
    ''' <summary>
    ''' Public so it can be set from outside, but DatosSucursal overwrites it on load when the
    ''' parametrization returns a row; if no row comes back it stays Nothing and Accept refuses to
    ''' query.
    ''' </summary>
    Public str_CodSucursal As String

#Region "FORMULARIO"
    Private Sub Frm_TrasladosRealizados_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Capping both pickers at today keeps either date from being set in the future.
        DateDesde.MaxDate = Date.Today()
        DateHasta.MaxDate = Date.Today()

        DatosSucursal()
        ' The "XXXX" code and fixed dates are only there to get a result with the column layout;
        ' DarFormato needs named columns such as CodArticulo and NomMarca to exist on the grid.
        Consultar("XXXX", CDate("2000-01-01"), CDate("2000-01-01"), "", "", True)
        ' Clears the placeholder rows while keeping the tables, so the grid stays bound and
        ' formatted but empty.
        LimpiarControles()
        DarFormato()

        FormatearGrid(grd_Datos)
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        'VALIDAR QUE EXSITA LA PARAMETRIZACION DE LA LA SUCURSAL.
        If String.IsNullOrEmpty(str_CodSucursal) Then
            MsgBox("Debe definir un código de sucursal en las parametrizaciones")
            Return
        End If
        ' Date order is checked only for a specific range; with "all dates" the picker values are
        ' still sent, but FiltrarFecha is False.
        If Rb_FechaEspec.Checked Then
            Dim FechaInicial As DateTime = DateDesde.Value
            Dim FechaFinal As DateTime = DateHasta.Value
            If FechaInicial > FechaFinal Then

                ' The string "1" is implicitly converted to the Integer Tipo parameter;
                ' MensajeLocal shows a banner only when that value matches Advertencia or Exito.
                MensajeLocal("La Fecha Inicial no puede ser Mayor a la Fecha Final", "1")
                Exit Sub
            End If
        End If
        Consultar(str_CodSucursal, DateDesde.Value, DateHasta.Value, Txt_NDocumento.Text, Txt_CodArticulo.Text, Rb_FechaEspec.Checked)
        ActualizarGrid()
        If ds_Datos.Tables.Contains("Table") Then
            ' Rows are counted on Tables(1), the same table that ActualizarGrid binds and
            ' Totalizar sums.
            If ds_Datos.Tables(1).Rows.Count = 0 Then
                MsgBox("No existen registros en el rango de fechas seleccionado", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        ' Only resets the filters and empties the grid; the form itself stays open.
        LimpiarControles()
    End Sub

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If grd_Datos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        Else
            Imprimir()
        End If
    End Sub

    Private Sub Rb_FechaEspec_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaEspec.CheckedChanged
        If Rb_FechaEspec.Checked Then
            DateDesde.Enabled = True
            DateHasta.Enabled = True
            DateDesde.Value = Date.Today()
            DateHasta.Value = Date.Today()
        End If

    End Sub

    Private Sub Rb_FechaTodas_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaTodas.CheckedChanged
        If Rb_FechaTodas.Checked Then
            DateDesde.Enabled = False
            DateHasta.Enabled = False
            ' Both pickers are reset to today even though they are disabled, so switching back to
            ' a specific range starts from today.
            DateDesde.Value = Date.Today()
            DateHasta.Value = Date.Today()
        End If
    End Sub

    Private Sub btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_BuscarDoc.Click
        BuscarDocumento()
    End Sub

    Private Sub btn_BuscarArt_Click(sender As Object, e As EventArgs) Handles Btn_BuscarArt.Click
        BuscarArticulo()
    End Sub

    Private Sub Btn_Limpiar_Articulo_Click(sender As Object, e As EventArgs) Handles Btn_Limpiar_Articulo.Click
        Txt_CodArticulo.Text = ""
        Lbl_NomArticulo.Text = ""
    End Sub

    Private Sub Btn_Limpiar_NroDoc_Click(sender As Object, e As EventArgs) Handles Btn_Limpiar_NroDoc.Click
        Txt_NDocumento.Text = ""
    End Sub

#End Region



    ''' <summary>
    ''' The red warning stays for 10000 ms and the green success banner for 5000 ms; any other Tipo
    ''' value changes nothing on screen.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)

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
    ''' Stopping the timer on its first tick makes each banner a one-shot display.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

#Region "FUNCIONES"
    Private Sub Consultar(CodSucursal As String, FechaDesde As Date, FechaHasta As Date, NumDoc As String, CodArticulo As String, FiltrarFecha As Boolean)
        ds_Datos = Ws.GetReporteTrasladosMercancia(CodSucursal, FechaDesde, FechaHasta, NumDoc, CodArticulo, FiltrarFecha)
        ' The total is recalculated on every query, so it always matches the dataset that was just
        ' fetched.
        Totalizar()

    End Sub

    Private Sub LimpiarControles()
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ds_Datos.Clear()
        ActualizarGrid()
        Txt_NDocumento.Text = ""
        Txt_CodArticulo.Text = ""
        Lbl_NomArticulo.Text = ""
        ' FormatNumber(0, 2) shows "0.00" here, while Totalizar writes the raw Decimal without
        ' this formatting.
        Txt_TotalArticulos.Text = FormatNumber(0, 2)
    End Sub



    Private Sub Imprimir()
        Try

            Globales.Show_Progress(Globales.msg_loading, 30)
            Data_Reporte = Nothing
            Reporte = "Reporte_Traslados_Realizados"
            ' A copy is handed to the report, so later queries that replace ds_Datos do not change
            ' data already passed to it.
            Data_Reporte = ds_Datos.Copy
            If Not ReportsLaunch.Created Then
                ReportsLaunch.Show()
            Else
                ' If the viewer already exists, it is closed and shown again so it reloads using
                ' the new Reporte and Data_Reporte values.
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            End If
        Catch ex As Exception
            ' Errors from closing the splash are swallowed, so the original exception is the one
            ' rethrown.
            Try
                Globales.CerrarSplashRobusto()
            Catch
            End Try
            Throw New Exception("Error in LlenarGrupos: " & ex.Message)
        End Try
        Try
            Globales.CerrarSplashRobusto()
        Catch
        End Try

        Exit Sub
    End Sub

    Private Sub DatosSucursal()
        Dim ds_Sucursales As New DataSet
        ds_Sucursales = Ws.GetParametrizacionesSucursalAll()
        If ds_Sucursales.Tables.Count > 0 Then
            If ds_Sucursales.Tables(0).Rows.Count > 0 Then
                ' Only the first parametrization row is used, even if more branches are returned.
                str_CodSucursal = ds_Sucursales.Tables(0).Rows(0).Item("CodigoSucursal")
                str_NomSucursal = ds_Sucursales.Tables(0).Rows(0).Item("NombreSucursal")
            End If
        End If
    End Sub

    Private Sub ActualizarGrid()
        If ds_Datos.Tables.Contains("Table") Then
            grd_Datos.DataSource = ds_Datos.Tables(1)
            DarFormato()
        End If
    End Sub

    Private Sub DarFormato()
        If grd_Datos.Columns.Count > 0 Then
            ' Hides every column first, so only the columns listed below appear; NomMarca appears
            ' only when ReporteInvPorMarca is set.
            For i = 0 To grd_Datos.Columns.Count - 1
                grd_Datos.Columns(i).Visible = False
            Next
        End If

        grd_Datos.Columns("CodArticulo").Visible = True
        grd_Datos.Columns("NombreArticulo").Visible = True
        grd_Datos.Columns("Cantidad").Visible = True
        grd_Datos.Columns("NumDoc").Visible = True

        If Globales.ConfigPOS.Interfaces.ReporteInvPorMarca = True Then
            grd_Datos.Columns("NomMarca").Visible = True
        End If

        grd_Datos.Columns("CodArticulo").HeaderText = "Cod. Artículo"
        grd_Datos.Columns("NombreArticulo").HeaderText = "Descripción"
        grd_Datos.Columns("Cantidad").HeaderText = "Cantidad"
        grd_Datos.Columns("NumDoc").HeaderText = "N° Doc."
        ' NomMarca's header and position are set even when the column stays hidden, so the column
        ' has to exist in every result.
        grd_Datos.Columns("NomMarca").HeaderText = "Marca"

        grd_Datos.Columns("NumDoc").DisplayIndex = 0
        grd_Datos.Columns("CodArticulo").DisplayIndex = 1
        grd_Datos.Columns("NombreArticulo").DisplayIndex = 2
        grd_Datos.Columns("NomMarca").DisplayIndex = 3
        grd_Datos.Columns("Cantidad").DisplayIndex = 4
        ' Costo is placed and right-aligned, but it is not made visible here.
        grd_Datos.Columns("Costo").DisplayIndex = 5

        grd_Datos.Columns("CodArticulo").Width = 100
        grd_Datos.Columns("Cantidad").Width = 75
        grd_Datos.Columns("NumDoc").Width = 100

        grd_Datos.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        grd_Datos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        grd_Datos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grd_Datos.Columns("Costo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub


    Private Sub BuscarDocumento()
        Dim buscar As New Frm_Busqueda
        With buscar
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_TRASLADO_REALIZADO_REPORTE"
            .Text = "Buscar Traslado"
            .Lbl_Buscar.Text = "Nro.Documento"
            ' Show opens the search form without blocking, so this method returns immediately and
            ' does not read a result itself.
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub


    Private Sub BuscarArticulo()
        Dim buscar As New Frm_Busqueda
        With buscar
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_ARTICULO_TRASLADO_REALIZADO_REPORTE"
            .Text = "Buscar Articulo"
            .Lbl_Buscar.Text = "Código/Descripción"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    Private Sub Totalizar()
        Dim totalCantidad As Decimal = 0
        ' Sums the Decimal Cantidad field over every row; for example, rows with 2.5 and 3 give
        ' 5.5, and an empty table gives 0.
        totalCantidad = ds_Datos.Tables(1).AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("Cantidad"))
        Txt_TotalArticulos.Text = totalCantidad
    End Sub

#End Region

End Class
