''' <summary>
''' Queries a web service for the best- or worst-selling articles in a date range, filtered by how
''' many to keep, article group, category and currency, and shows the result in a grid that can be
''' searched and sent to a report viewer. On load the filter combos are filled and the grid is bound
''' to a fixed-date query, so its columns exist before the user asks for anything. Btn_Aceptar
''' starts an asynchronous query whose completion handler, CargarListado, replaces the shared
''' DataSet `datos`, rebinds the grid and reformats it. Buscar narrows `datos` through a DataView as
''' the user types. Both Buscar and CargarListado keep Data_Reporte matching what the grid shows,
''' and Btn_Imprimir copies the grid's source into it again before opening the report.
''' </summary>
Public Class Frm_ListadoTopVentas


    Dim Ws_Consolidado As New Servicio.BACKOFFICEWS
    ''' <summary>
    ''' Shared result set: each query replaces it, Buscar filters its first table, and Btn_Salir and
    ''' Btn_Aceptar clear it before reloading.
    ''' </summary>
    Dim datos As New DataSet()
    Dim fecha1 As Date
    Dim fecha2 As Date
    ''' <summary>
    ''' Set from cmb_Moneda's text each time a query starts, so it holds the currency of the last
    ''' requested listing.
    ''' </summary>
    Public Moneda As String

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' Printing needs at least one row in the grid.
        If Grd_Listado.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Dim dv As New DataView
        Dim dt As New DataTable
        Dim ds As New DataTable

        ' After Buscar the grid is bound to a DataView, and after a load or query it is bound to a
        ' DataTable; the DataView cast fails in the second case and the Catch falls back to the
        ' table. Either way the table is a copy, because a DataTable already owned by another
        ' DataSet cannot be added to Data_Reporte.
        Try
            dt = CType(Me.Grd_Listado.DataSource, DataView).ToTable.Copy.Copy
        Catch ex As Exception
            dt = CType(Me.Grd_Listado.DataSource, DataTable).Copy
        End Try

        Data_Reporte = New DataSet
        Data_Reporte.Tables.Add(dt)
        Reporte = "Listado Top Ventas"
        ' An open viewer is closed and shown again rather than only focused, so it opens anew with
        ' the Data_Reporte and Reporte values set above.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        'Cerrar Splash
        Try
            ' Closes the progress splash opened by Show_Progress; any failure while closing it is
            ' ignored.
            CerrarSplashRobusto()
        Catch
        End Try
        Try
            CerrarSplashRobusto()
        Catch
        End Try


    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Listado)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' The end date can't go past today, and when FiltroSENIAT is on both pickers also get a
        ' lower bound taken from the configuration.
        DateHasta.MaxDate = Date.Today
        If (ConfigPOS.FiltroSENIAT) Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If
        Rb_Mas.Checked = True
        LlenarCombosBox()
        LlenarComboMoneda()
        Ws_Consolidado.Url = Globales.ConfigPOS.UrlConsolidado
        ' A single fixed past date with blank filters gives the grid the service's column set,
        ' which DarFormatoGrid then looks up by name.
        datos = Ws.GetListadoReporteTopVentas("1999-01-01", "1999-01-01", "", "", "", "", "")
        Grd_Listado.DataSource = datos.Tables(0)

        DarFormatoGrid()
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Rb_Mas.Checked = True
        Rb_Menos.Checked = False
        datos.Tables.Clear()
        Grd_Listado.DataSource = Nothing
        Cbo_Top.SelectedIndex = 0
        datos = Ws.GetListadoReporteTopVentas("1999-01-01", "1999-01-01", "", "", "", "", "")
        Grd_Listado.DataSource = datos.Tables(0)
        DarFormatoGrid()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Try

            ' The button stays disabled until CargarListado runs, so only one query and one
            ' subscription to its completion event exist at a time.
            Btn_Aceptar.Enabled = False
            If datos.Tables.Count > 0 Then
                datos.Tables.Clear()
            End If

            fecha1 = DateDesde.Value
            fecha2 = DateHasta.Value

            If (ConfigPOS.FiltroSENIAT) Then
                DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
                DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            End If
            Dim GrpArt As String = ""
            Dim Categoria As String = ""
            GrpArt = If(IsNothing(Cbo_GrupoArt.SelectedValue), "", Cbo_GrupoArt.SelectedValue)
            Categoria = If(IsNothing(Cbo_Categoria.SelectedValue), "", Cbo_Categoria.SelectedValue)
            Moneda = cmb_Moneda.Text
            Show_Progress(msg_loading, 30)
            ConsultarListadoAsincrono(fecha1, fecha2, Cbo_Top.Text, If(Rb_Mas.Checked = True, "MAS", "MENOS"), GrpArt, Categoria, Moneda)
        Catch
            ' A failure before the query starts only re-enables the button.
            Btn_Aceptar.Enabled = True
        End Try
    End Sub

    Private Sub ConsultarListadoAsincrono(FechaDesde As Date,
                                 FechaHasta As Date,
                                 Rango As String,
                                 Orden As String,
                                 GrpArticulo As String,
                                 Categoria As String,
                                 Moneda As String)
        Try

            ' The handler is attached after the call starts. In the event-based async pattern used
            ' by the generated proxy, the completion event is posted back to the UI thread, so it
            ' can't fire before this method returns. A new Guid is passed as the user state for
            ' each call.
            Ws.GetListadoReporteTopVentasAsync(FechaDesde, FechaHasta, Rango, Orden, GrpArticulo, Categoria, Moneda, System.Guid.NewGuid())

            AddHandler Ws.GetListadoReporteTopVentasCompleted, AddressOf CargarListado

        Catch ex As Exception
        End Try
    End Sub

    Private Sub CargarListado(sender As Object, E As Servicio.GetListadoReporteTopVentasCompletedEventArgs)
        Try

            ' Result throws when the call failed, which sends control to the Catch; there
            ' E.Error's message is preferred over that exception's.
            datos = E.Result

            Try
                CerrarSplashRobusto()
            Catch
            End Try

            ' Data_Reporte gets its own copy, so a later Buscar or report doesn't share tables
            ' with the grid's source.
            Data_Reporte = datos.Copy
            Grd_Listado.DataSource = datos.Tables(0)

            DarFormatoGrid()
            Btn_Aceptar.Enabled = True
        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            Btn_Aceptar.Enabled = True
            MsgBox(If(E.Error IsNot Nothing, E.Error.Message, ex.Message), MsgBoxStyle.Critical, msg_app_error)
        End Try
        ' The handler is detached after every completion, so the next AddHandler in
        ' ConsultarListadoAsincrono leaves exactly one subscription and CargarListado runs once
        ' per query.
        RemoveHandler Ws.GetListadoReporteTopVentasCompleted, AddressOf CargarListado
    End Sub


    ''' <summary>
    ''' Must run after every rebind: it hides all columns, shows only the report ones, then sets
    ''' captions, number formats, order and alignment. A missing column name throws, stops the rest
    ''' of the formatting and is shown in a message box.
    ''' </summary>
    Sub DarFormatoGrid()
        Try



            For i = 0 To Grd_Listado.ColumnCount - 1
                Grd_Listado.Columns(i).Visible = False
            Next

            Grd_Listado.Columns("CodArticulo").Visible = True
            Grd_Listado.Columns("Descripcion").Visible = True
            Grd_Listado.Columns("Cantidad").Visible = True


            Grd_Listado.Columns("Existencia").Visible = True
            Grd_Listado.Columns("CodBarra").Visible = True
            Grd_Listado.Columns("Diastranscurridos").Visible = True
            Grd_Listado.Columns("UMVenta").Visible = True
            Grd_Listado.Columns("NomGrpArticulo").Visible = True

            Grd_Listado.Columns("CodArticulo").HeaderText = "Código artículo"
            Grd_Listado.Columns("Descripcion").HeaderText = "Descripciòn"
            Grd_Listado.Columns("Cantidad").HeaderText = "Cantidad"
            Grd_Listado.Columns("Precio").HeaderText = "Precio"

            Grd_Listado.Columns("Cantidad").DefaultCellStyle.Format = "N2"
            Grd_Listado.Columns("Precio").DefaultCellStyle.Format = "N2"
            Grd_Listado.Columns("Existencia").HeaderText = "Existencia"
            Grd_Listado.Columns("CodBarra").HeaderText = "Cod Barra"
            Grd_Listado.Columns("Diastranscurridos").HeaderText = "Dias transc. Ult. Compra"
            Grd_Listado.Columns("UMVenta").HeaderText = "U. Venta"
            Grd_Listado.Columns("NomGrpArticulo").HeaderText = "Grupo Articulo"

            Grd_Listado.Columns("Existencia").DefaultCellStyle.Format = "N2"
            Grd_Listado.Columns("Diastranscurridos").DefaultCellStyle.Format = "N2"

            Grd_Listado.Columns("CodBarra").DisplayIndex = 1
            Grd_Listado.Columns("NomGrpArticulo").DisplayIndex = 3
            Grd_Listado.Columns("Cantidad").DisplayIndex = 4
            Grd_Listado.Columns("UMVenta").DisplayIndex = 5
            Grd_Listado.Columns("Existencia").DisplayIndex = 6
            Grd_Listado.Columns("Diastranscurridos").DisplayIndex = 7
            ' Precio gets a caption and format but is hidden; it stays in the data and in any copy
            ' sent to the report.
            Grd_Listado.Columns("Precio").Visible = False

            Grd_Listado.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Listado.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Listado.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Listado.Columns("Diastranscurridos").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            Grd_Listado.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves through Cbo_Top, DateDesde and DateHasta, and on DateHasta it clicks
    ''' Btn_Aceptar.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cbo_Top.KeyDown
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
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub cbo_nombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub


    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Only one Frm_Reposicion is shown: an open one is brought to the front instead.
        If Not Frm_Reposicion.Created Then
            Frm_Reposicion.StartPosition = FormStartPosition.CenterScreen
            Frm_Reposicion.Show()
        Else
            Frm_Reposicion.BringToFront()
        End If
    End Sub

    Private Sub Data_Auditoria_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Listado.CellContentClick

    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        Try
            If Grd_Listado.RowCount = 0 Then
                Exit Sub
            End If
            ' CurrentCell is Nothing when no cell is current; the exception that follows is
            ' swallowed by the Catch below.
            Dim fila As Integer = Grd_Listado.CurrentCell.RowIndex
            ' Both branches fill Frm_Monto the same way for the "CANTIDADREPOSICION" case, with
            ' the current row's code and description and Fila as the grid row index. A new form is
            ' shown before its fields are set, and an open one is refilled in place.
            If Not Frm_Monto.Created Then
                Frm_Monto.StartPosition = FormStartPosition.CenterScreen
                Frm_Monto.Show()

                Frm_Monto.TopMost = True
                Frm_Monto.Text = "Ingrese Cantidad"
                Frm_Monto.txt_filtro.MaxLength = 6
                Frm_Monto.Lbl_nombre.Text = "Cantidad"
                Frm_Monto.Caso = "CANTIDADREPOSICION"
                ' Cells(0) is the first column in data order, not in display order, which
                ' DarFormatoGrid changed.
                Frm_Monto.Lbl_Codigo.Text = (Grd_Listado.Rows(fila).Cells(0).Value)
                Frm_Monto.Lbl_Descripcion.Text = (Grd_Listado.Rows(fila).Cells("Descripcion").Value)
                ' The entry starts at zero formatted with two decimals and is capped at six
                ' characters.
                Frm_Monto.txt_filtro.Text = FormatNumber(0, 2)
                Frm_Monto.Fila = fila
                Frm_Monto.BringToFront()

                Frm_Monto.txt_filtro.SelectAll()
                Frm_Monto.txt_filtro.Focus()
            Else
                Frm_Monto.BringToFront()

                Frm_Monto.TopMost = True
                Frm_Monto.Text = "Ingrese Cantidad"
                Frm_Monto.txt_filtro.MaxLength = 6
                Frm_Monto.Lbl_nombre.Text = "Cantidad"
                Frm_Monto.Caso = "CANTIDADREPOSICION"
                Frm_Monto.Lbl_Codigo.Text = (Grd_Listado.Rows(fila).Cells(0).Value)
                Frm_Monto.Lbl_Descripcion.Text = (Grd_Listado.Rows(fila).Cells("Descripcion").Value)
                Frm_Monto.txt_filtro.Text = FormatNumber(0, 2)
                Frm_Monto.Fila = fila
                Frm_Monto.txt_filtro.SelectAll()
                Frm_Monto.txt_filtro.Focus()
            End If
        Catch ex As Exception
            'NOTHING
        End Try

    End Sub


    Private Sub LlenarCombosBox()
        Cbo_Top.Items.Add("TODOS")
        Cbo_Top.Items.Add("5")
        Cbo_Top.Items.Add("10")
        Cbo_Top.Items.Add("25")
        Cbo_Top.Items.Add("50")
        Cbo_Top.Items.Add("100")
        Cbo_Top.Items.Add("200")
        Cbo_Top.Items.Add("500")
        Cbo_Top.SelectedIndex = 0
        Dim datos_1 As New DataSet
        datos_1 = Ws.GetGrupoArticuloSAPB1All()
        Dim datos_agrupados As New DataSet
        ' Clone copies only the schema. The placeholder row goes in first and the service rows are
        ' imported after it, so index 0 is always the all-groups option.
        datos_agrupados = datos_1.Clone()
        ' The array fills the first two columns in order, so the placeholder supplies both the
        ' displayed text and the value.
        datos_agrupados.Tables(0).Rows.Add({"TODOS", "TODOS"})
        For Each item As DataRow In datos_1.Tables(0).Rows
            datos_agrupados.Tables(0).ImportRow(item)
        Next item
        Cbo_GrupoArt.DataSource = datos_agrupados.Tables(0)
        ' Looking up the column by name fails if the service table has no such column; only its
        ' name is used as the member.
        Cbo_GrupoArt.DisplayMember = Trim(datos_agrupados.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_GrupoArt.ValueMember = Trim(datos_agrupados.Tables(0).Columns("id").ColumnName)
        Cbo_GrupoArt.SelectedIndex = 0


        '/Categoria Articulo
        Dim dataCat As New DataSet
        dataCat = Ws.GetCategoriasAll()
        Dim datos_agrupado_cat As New DataSet
        datos_agrupado_cat = dataCat.Clone()
        ' Same pattern as the groups, with "TODAS" as the all-categories row.
        datos_agrupado_cat.Tables(0).Rows.Add({"TODAS", "TODAS"})
        For Each itemCat As DataRow In dataCat.Tables(0).Rows
            datos_agrupado_cat.Tables(0).ImportRow(itemCat)
        Next itemCat
        Cbo_Categoria.DataSource = datos_agrupado_cat.Tables(0)
        Cbo_Categoria.DisplayMember = Trim(datos_agrupado_cat.Tables(0).Columns("NombreCategoria").ColumnName)
        Cbo_Categoria.ValueMember = Trim(datos_agrupado_cat.Tables(0).Columns("IdCategoria").ColumnName)
        Cbo_Categoria.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboMoneda()
        ' "Bs" is the default, and the selected text is sent as the currency parameter.
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0

    End Sub


    Private Sub Txt_Descripcion_KeyUp(sender As Object, e As KeyEventArgs) Handles Txt_Descripcion.KeyUp
        Buscar()
    End Sub

    ''' <summary>
    ''' Filters the current result by prefix on either code or description: typing "AB" gives
    ''' "CodArticulo LIKE 'AB%' or Descripcion LIKE 'AB%'". If `datos` has no table, as between
    ''' Btn_Aceptar clearing it and the result arriving, the lookup throws and the message is shown.
    ''' </summary>
    Private Sub Buscar()
        Try
            Dim dv As New DataView
            Dim Filtro As String = String.Empty
            dv.Table = datos.Tables(0)
            Dim Texto As String
            Texto = Txt_Descripcion.Text
            ' *, %, [ and ] are wildcards in a RowFilter LIKE and must be escaped before going
            ' into the pattern, and a single quote would end the string literal; one pass of
            ' EscapeLikeValueWildcards does both.
            If Texto.Contains("*") Or Texto.Contains("%") Or Texto.Contains("[") Or Texto.Contains("]") Or Texto.Contains("'") Then
                Texto = EscapeLikeValueWildcards(Texto)
            End If

            Filtro = String.Format("CodArticulo LIKE '{0}%' or Descripcion LIKE '{1}%'", Texto, Texto)
            dv.RowFilter = Filtro
            ' From here the grid is bound to the DataView, which is why Btn_Imprimir tries a
            ' DataView cast first.
            Grd_Listado.DataSource = dv
            Grd_Listado.Update()


            Dim dt As New DataTable
            ' The report data is set to only the rows that pass the filter.
            dt = dv.ToTable.Copy
            Data_Reporte = New DataSet
            Data_Reporte.Tables.Add(dt)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

End Class
