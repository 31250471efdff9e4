' Lists inventory insufficiency records from the web service for a date range, optionally narrowed
' to one article code, shows them in a grid and passes a copy to the report window for printing.
' Load and exit fetch with 1900-01-01 as both bounds. Accept runs a fixed order: clear, validate,
' query, format. Validation writes the yyyy-MM-dd strings that the query reads, so a query only
' runs after validation has succeeded. Formatting expects the returned DataSet to have a second
' table with at least eleven columns.
Imports System.Threading.Thread

Public Class Frm_Insuficiencia

    ''' <summary>
    ''' Shared by load, query, formatting and printing; each web service call replaces it as a
    ''' whole.
    ''' </summary>
    Dim dsListadoInsuficiencias As New DataSet
    ''' <summary>
    ''' Set only by ValidarFechaMayor, as yyyy-MM-dd text, and read by ConsultarVentas.
    ''' </summary>
    Dim sFechaDesde As String
    Dim sFechaHasta As String

    '.....................................

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click

        ' Printing is refused when the grid has no rows, so the report is never opened empty.
        If gridListadoInsuficiencias.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing
        Reporte = "Insuficiencias de Inventario"

        ' The report gets its own copy, so clearing this DataSet before a new query leaves the
        ' report's data intact.
        Data_Reporte = dsListadoInsuficiencias.Copy


        ' An existing report window is closed and shown again rather than just brought forward, so
        ' it opens afresh with the data set above.
        If ReportsLaunch.Created = False Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            ' Any error while closing the splash is ignored, so printing is never interrupted by
            ' it.
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub

    '.....................................

    Private Sub Frm_Insuficiencia_Load(sender As Object, e As EventArgs) Handles Me.Load

        FormatearGrid(gridListadoInsuficiencias)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' The end date can't be in the future; when the filter is on, both pickers also get the
        ' configured lower bound.
        DateHasta.MaxDate = Date.Today
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        '.....................................

        dsListadoInsuficiencias = Ws.GetListadoInsuficiencias("1900-01-01", "1900-01-01")

        ' Binds the second table of the freshly fetched DataSet to the grid.
        DarFormato()

    End Sub

    '.....................................

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        ' Exit resets the form to its loaded state instead of closing it.
        dsListadoInsuficiencias.Tables.Clear()
        gridListadoInsuficiencias.DataSource = Nothing

        rdo_articulo.Checked = False
        Btn_Busqueda.Enabled = False

        Me.dsListadoInsuficiencias = Ws.GetListadoInsuficiencias("1900-01-01", "1900-01-01")
        DarFormato()

    End Sub

    '.....................................

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        ' Clearing comes before validation, so a rejected date range leaves the grid empty.
        Call LimpiarDataSet()

        If ValidarFechaMayor() Then

            If ConsultarVentas() Then

                Call DarFormato()
                Call PosicionarCursorEnGrilla()

            End If

        End If


    End Sub

    '.....................................

    Private Sub LimpiarDataSet()

        If dsListadoInsuficiencias.Tables.Count > 0 Then
            dsListadoInsuficiencias.Tables.Clear()
        End If
        gridListadoInsuficiencias.DataSource = Nothing

    End Sub

    '.....................................

    Private Function ValidarFechaMayor() As Boolean

        DateDesde.Focus()
        DateHasta.Focus()

        ' A start date one day after the end date shows the red banner and returns False, and
        ' ConsultarVentas is skipped.
        If Me.DateDesde.Value > Me.DateHasta.Value Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Return False
        Else

            ' A valid range is turned into text such as 2000-01-31 for the web service calls.
            sFechaDesde = Me.DateDesde.Value.ToString("yyyy-MM-dd")
            sFechaHasta = Me.DateHasta.Value.ToString("yyyy-MM-dd")

            Return True
        End If

    End Function

    '.....................................

    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.DateDesde.Focus()
        End If

    End Sub

    '.....................................

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        ' Only the warning and success types are handled. A warning stays red for 10 seconds, a
        ' success stays green for 5 seconds, and any other value does nothing.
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

    ''' <summary>
    ''' Stopping on the first tick makes the banner hide once instead of repeating.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    '.....................................

    Private Function ConsultarVentas() As Boolean

        Try


            ' Unchecked means all articles; checked sends the text of Txt_CodArticulo as the
            ' article filter.
            If rdo_articulo.Checked = False Then


                dsListadoInsuficiencias = Ws.GetListadoInsuficiencias(Me.sFechaDesde, Me.sFechaHasta) 'Web Service

            Else
                dsListadoInsuficiencias = Ws.GetListadoInsuficiencias_articulo(Me.sFechaDesde, Me.sFechaHasta, Txt_CodArticulo.Text) 'Web Service
            End If

            ' After a successful query the article filter is reset, so the next Accept is
            ' unfiltered unless the option is chosen again.
            rdo_articulo.Checked = False
            Txt_CodArticulo.Text = ""
            Txt_CodArticulo.Enabled = False

            Return True

        Catch ex As Exception
            ' Returning False keeps Btn_Aceptar_Click from formatting a DataSet that may have no
            ' tables.
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            Return False
        End Try

    End Function

    '.....................................

    Private Sub DarFormato()
        ' Indexes 0 to 10 below assume this table's column order; a result with fewer columns
        ' would throw here.
        gridListadoInsuficiencias.DataSource = dsListadoInsuficiencias.Tables(1)

        '--- oculto 
        gridListadoInsuficiencias.Columns(10).Visible = False

        '--- cambio encabezados 
        gridListadoInsuficiencias.Columns(0).HeaderText = "Nro.Documento"
        gridListadoInsuficiencias.Columns(1).HeaderText = "Fecha"
        gridListadoInsuficiencias.Columns(2).HeaderText = "Cod.Usuario"
        gridListadoInsuficiencias.Columns(3).HeaderText = "Caja"
        gridListadoInsuficiencias.Columns(4).HeaderText = "Cod.Barras "
        gridListadoInsuficiencias.Columns(5).HeaderText = "Cod.Articulo"
        gridListadoInsuficiencias.Columns(6).HeaderText = "Descripción"
        gridListadoInsuficiencias.Columns(7).HeaderText = "Existencia Anterior"
        gridListadoInsuficiencias.Columns(8).HeaderText = "Cantidad"
        gridListadoInsuficiencias.Columns(9).HeaderText = "Inventario Negativo"
        gridListadoInsuficiencias.Columns(10).HeaderText = "Existencia Actual"


        '--- AutoSize
        gridListadoInsuficiencias.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        ' Code and description columns fill the remaining width.
        gridListadoInsuficiencias.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        '--- Formateo 
        gridListadoInsuficiencias.Columns(1).DefaultCellStyle.Format = "d"
        ' N2 shows quantities with two decimals, so 3.5 appears as 3.50.
        gridListadoInsuficiencias.Columns(7).DefaultCellStyle.Format = "N2"
        gridListadoInsuficiencias.Columns(8).DefaultCellStyle.Format = "N2"
        gridListadoInsuficiencias.Columns(9).DefaultCellStyle.Format = "N2"
        gridListadoInsuficiencias.Columns(10).DefaultCellStyle.Format = "N2"

        '--- alineado 
        gridListadoInsuficiencias.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoInsuficiencias.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoInsuficiencias.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        gridListadoInsuficiencias.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub

    '---

    Private Sub PosicionarCursorEnGrilla()
        ' Called only after a successful query, so the keyboard lands in the results.
        gridListadoInsuficiencias.Focus()
        gridListadoInsuficiencias.Select()

    End Sub

    '.....................................

    Private Sub rdo_articulo_Click(sender As Object, e As EventArgs) Handles rdo_articulo.Click

        ' Clicking the option makes the code box editable and selects its text for overtyping.
        Txt_CodArticulo.Enabled = True
        Txt_CodArticulo.Focus()
        Txt_CodArticulo.SelectAll()

    End Sub

    '---

    Private Sub rdo_articulo_CheckedChanged(sender As Object, e As EventArgs) Handles rdo_articulo.CheckedChanged
        ' This only enables the search button; Btn_Salir_Click is where it gets disabled again.
        If rdo_articulo.Checked Then
            Btn_Busqueda.Enabled = True
        End If
    End Sub

    '.....................................

    Private Sub Btn_busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click

        Dim BuscarProducto As New Frm_Busqueda()
        BuscarProducto.StartPosition = FormStartPosition.CenterScreen
        BuscarProducto.Caso = "BUSCARLISTADOENTRADA1"
        BuscarProducto.Text = "Buscar producto"
        BuscarProducto.Lbl_Buscar.Text = "Código/Nombre"
        ' Shown modeless, so this method doesn't wait for a selection and reads nothing back from
        ' the search form.
        BuscarProducto.Show()
        BuscarProducto.Txt_Filtro.Focus()

    End Sub

    '.....................................

End Class
