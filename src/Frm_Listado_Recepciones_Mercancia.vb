''' <summary>
''' Lists goods receptions for the current branch and lets the user total and print them. On load
''' the form reads the branch code from the web service settings and runs an initial query so the
''' result tables exist. It then clears their rows, which leaves the grid bound with its columns
''' ready for formatting. Accept validates the inputs and replaces ds_Datos with a new query result.
''' That result's second table is bound to the grid and its quantities are summed. Print hands a
''' copy of ds_Datos to the shared report globals and opens the report form.
''' </summary>
Public Class frm_Listado_Recepciones_Mercancia

    Dim ds_Datos As New DataSet
    Dim str_NomSucursal As String
    Public str_CodSucursal As String

    Private Sub frm_Listado_Recepciones_Mercancia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Capping both pickers at today keeps future dates out of the range.
        DateDesde.MaxDate = Date.Today : DateHasta.MaxDate = Date.Today
        DatosSucursal()
        ' The fixed arguments only serve to fill ds_Datos with the result tables, so that
        ' LimpiarControles can bind them and DarFormato finds the columns it looks up by name.
        Consultar("XXXX", "2000-01-01", "2000-01-01", "", "", True)
        LimpiarControles()
        DarFormato()
        Globales.FormatearGrid(grd_Datos)
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        'VALIDACIONES
        If String.IsNullOrEmpty(str_CodSucursal) Then
            MsgBox("Debe definir un código de sucursal en las parametrizaciones")
            Exit Sub
        End If

        ' The range is checked only for a specific period; with all dates selected the pickers are
        ' disabled and their values are not compared.
        If Rb_FechaEspec.Checked = True Then
            Dim FechaD, FechaH As Date

            FechaD = DateDesde.Value
            FechaH = DateHasta.Value

            If FechaD > FechaH Then
                MensajeLocal("La Fecha Inicial no puede ser Mayor a la Fecha Final", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If

        ' Both picker values are always sent; the last argument tells the service whether to
        ' filter by them.
        Consultar(str_CodSucursal, DateDesde.Value, DateHasta.Value, Txt_NDocumento.Text, Txt_CodArticulo.Text, Rb_FechaEspec.Checked)
        ActualizarGrid()

        ' The empty-result message reads the second table, the same one ActualizarGrid binds.
        If ds_Datos.Tables.Contains("Table") Then
            If ds_Datos.Tables(1).Rows.Count = 0 Then MsgBox("No existen registros en el rango de fechas seleccionado", MsgBoxStyle.Critical)
        End If

    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        ' Exit resets the filters and grid rather than closing the form.
        LimpiarControles()
    End Sub

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' An empty grid blocks printing before any report state is touched.
        If grd_Datos.Rows.Count = 0 Then MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical) : Exit Sub
        Imprimir()
    End Sub

    Private Sub Rb_FechaEspec_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaEspec.CheckedChanged
        If Rb_FechaEspec.Checked Then
            DateDesde.Enabled = True : DateHasta.Enabled = True
            ' Choosing a specific period enables the pickers and restarts both at today, giving a
            ' one-day range.
            DateDesde.Value = Date.Today : DateHasta.Value = Date.Today
        End If
    End Sub

    Private Sub Rb_FechaTodas_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_FechaTodas.CheckedChanged
        If Rb_FechaTodas.Checked Then
            DateDesde.Enabled = False : DateHasta.Enabled = False
            DateDesde.Value = Date.Today : DateHasta.Value = Date.Today
        End If
    End Sub

    Private Sub Btn_BuscarDoc_Click(sender As Object, e As EventArgs) Handles Btn_BuscarDoc.Click
        BuscarDocumento()
    End Sub

    Private Sub Btn_BuscarArt_Click(sender As Object, e As EventArgs) Handles Btn_BuscarArt.Click
        BuscarArticulo()
    End Sub

    Private Sub Btn_Limpiar_Articulo_Click(sender As Object, e As EventArgs) Handles Btn_Limpiar_Articulo.Click
        Txt_CodArticulo.Text = "" : Lbl_NomArticulo.Text = ""
    End Sub

    Private Sub Btn_Limpiar_NroDoc_Click(sender As Object, e As EventArgs) Handles Btn_Limpiar_NroDoc.Click
        Txt_NDocumento.Text = ""
    End Sub

#Region "-------Código Agregado-------"
    ''' <summary>
    ''' Advertencia shows a red banner for 10000 ms and Exito a green one for 5000 ms. Any other
    ''' Tipo value changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia     ' Errores
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True : Timer1.Interval = 10000 : Timer1.Start()
            Case Globales.TipoMensaje.Exito     ' Información
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True : Timer1.Interval = 5000 : Timer1.Start()
        End Select
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping the timer makes each message hide after a single tick.
        Mensaje.Visible = False : Timer1.Stop()
    End Sub
#End Region

#Region "-------Métodos de la Forma-------"

    Private Sub Consultar(CodSucursal As String, FechaDesde As Date, FechaHasta As Date, NumDoc As String, CodArticulo As String,
                          FiltrarFecha As Boolean)
        ' The whole dataset is replaced on each call. Totalizar runs at once, so it needs a second
        ' table with a Cantidad column.
        Me.ds_Datos = Globales.Ws.GetReporteRecepcionMercancia(CodSucursal, FechaDesde, FechaHasta, NumDoc, CodArticulo, FiltrarFecha)
        Totalizar()
    End Sub

    Private Sub LimpiarControles()
        DateDesde.Value = Date.Today : DateHasta.Value = Date.Today
        ' DataSet.Clear removes rows but keeps tables and columns, so the rebinding still gives
        ' DarFormato its columns.
        ds_Datos.Clear() : ActualizarGrid()
        Txt_NDocumento.Text = "" : Txt_CodArticulo.Text = "" : Lbl_NomArticulo.Text = ""
        ' Resets the total text to zero with two decimals. Totalizar later writes the unformatted
        ' sum.
        Txt_TotalArticulos.Text = FormatNumber(0, 2)
    End Sub

    Private Sub Imprimir()
        Try
            Globales.Show_Progress(Globales.msg_loading, 30)
            Globales.Data_Reporte = Nothing
            Globales.Reporte = "Reporte_Recepcion_Mercancia"
            ' The copy keeps the report data independent of later queries that replace ds_Datos.
            Globales.Data_Reporte = Me.ds_Datos.Copy()
            ' If the report form already exists, it is closed and shown again so it opens with the
            ' new Data_Reporte.
            If Not ReportsLaunch.Created Then
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Close() : ReportsLaunch.Show()
            End If
        Catch ex As Exception
            Try
                Globales.CerrarSplashRobusto()
            Catch
            End Try
            MsgBox("Error in LlenarGrupos: " + ex.Message, MsgBoxStyle.Critical)
        End Try
        ' The splash is closed after both success and failure, and any error while closing it is
        ' ignored.
        Try
            Globales.CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    Private Sub DatosSucursal()
        Dim DsSucursal As New DataSet
        DsSucursal = Globales.Ws.GetParametrizacionesSucursalAll()

        If DsSucursal.Tables.Count > 0 Then
            If DsSucursal.Tables(0).Rows.Count > 0 Then
                ' Only the first row of the first table is used. With no rows, both fields keep
                ' their previous values.
                str_CodSucursal = DsSucursal.Tables(0).Rows(0)("CodigoSucursal")
                str_NomSucursal = DsSucursal.Tables(0).Rows(0)("NombreSucursal")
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
        ' All columns are hidden first, so only the ones listed below appear. NomMarca shows only
        ' when the brand-report setting is on.
        If grd_Datos.Columns.Count > 0 Then
            For i As Integer = 0 To grd_Datos.Columns.Count - 1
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
        grd_Datos.Columns("NomMarca").HeaderText = "Marca"

        ' The resulting order is N° Doc., Cod. Artículo, Descripción, Marca, Cantidad, Costo.
        ' Costo and, without the setting, Marca still take their positions while hidden.
        grd_Datos.Columns("NumDoc").DisplayIndex = 0
        grd_Datos.Columns("CodArticulo").DisplayIndex = 1
        grd_Datos.Columns("NombreArticulo").DisplayIndex = 2
        grd_Datos.Columns("NomMarca").DisplayIndex = 3
        grd_Datos.Columns("Cantidad").DisplayIndex = 4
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
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        ' Caso tells the search form which search to run. Show is non-modal, so this method
        ' returns at once without reading a result.
        Frm.Caso = "BUSCAR_TRASLADO_RECIBIDO_REPORTE"
        Frm.Text = "Buscar Traslado" : Frm.Lbl_Buscar.Text = "Nro.Documento"
        Frm.Show() : Frm.Txt_Filtro.Focus()
    End Sub

    Private Sub BuscarArticulo()
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        ' Same pattern as BuscarDocumento, with the article search case and label.
        Frm.Caso = "BUSCAR_ARTICULO_TRASLADO_RECIBIDO_REPORTE"
        Frm.Text = "Buscar Articulo" : Frm.Lbl_Buscar.Text = "Código/Descripción"
        Frm.Show() : Frm.Txt_Filtro.Focus()
    End Sub

    Private Sub Totalizar()
        Dim Total As Decimal = 0
        ' Sums Cantidad over the grid's table, so rows of 2.5 and 3 give 5.5. Each Cantidad must
        ' be a non-null Decimal for Field(Of Decimal).
        Total = ds_Datos.Tables(1).AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("Cantidad"))
        Txt_TotalArticulos.Text = Total
    End Sub

#End Region

End Class
