' Prepares the raffle and draw form for a new entry. On load it puts the value from
' Ws.GetNextSorteoNumber into Txt_Codigo, fills the draw-type combo with seven fixed codes, sets
' default dates and hours, and resets every control. The reset binds tables of the DataSet from
' Ws.GetSorteoSelectByCodigo to the article grids of types 02, 06 and 07 and the ticket grid of
' type 04, then formats their columns. The three article grids share one table, Tables(1).
' MensajeLocal shows a colored banner and restarts Timer1 for five seconds.
Partial Public Class Frm_RifasYSorteos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The combo must be loaded before LimpiarControles runs, because LimpiarControles sets its
    ''' SelectedIndex to -1. That overrides the 0 chosen in CargarComboTipoSorteo, so the form opens
    ''' with no draw type selected. LimpiarControles also calls ConfigurarHoras again at its end, so
    ''' the dates shown come from that final call.
    ''' </summary>
    Private Sub Frm_RifasYSorteos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '----------
        Call Correlativos()
        '----------
        Call CargarComboTipoSorteo()
        '----------
        Call ConfigurarHoras()
        '----------
        Call LimpiarControles()

    End Sub

    ''' <summary>
    ''' Keeps the fetched number in the form-level Correlativo and shows it in Txt_Codigo.
    ''' </summary>
    Private Sub Correlativos()
        '-------------------------
        Correlativo = Ws.GetNextSorteoNumber()
        '-------- ---- ---
        Txt_Codigo.Text = Correlativo
        '-------- ---- ---
    End Sub
    ''' <summary>
    ''' Builds a one-table DataSet in memory with Codigo and Descripcion columns and binds it to the
    ''' combo. It also appends every code to the TipoSorteo list in row order. Each call appends
    ''' again, so a second call would leave every code in that list twice.
    ''' </summary>
    Private Sub CargarComboTipoSorteo()
        '--- variables   
        Dim Tabla As New DataSet
        '--- cargamos la tabla--
        Tabla.Tables.Add()
        '--- cargar tipos sorteos   
        Tabla.Tables(0).Columns.Add("Codigo", GetType(String))
        Tabla.Tables(0).Columns.Add("Descripcion", GetType(String))
        '--- colocamos los datos de los tipos de sorteos   
        Tabla.Tables(0).Rows.Add("01", "Compra minima")
        Tabla.Tables(0).Rows.Add("02", "Con la compra de Articulo")
        ' Inside a VB string literal a doubled quote gives one quote character, so the combo shows
        ' the text Por cada "X" usd consumido.
        Tabla.Tables(0).Rows.Add("03", "Por cada ""X"" usd consumido")
        Tabla.Tables(0).Rows.Add("04", "Por ""X"" usd consumido obten ""Y"" Tickets de sorteo")
        Tabla.Tables(0).Rows.Add("05", "Por Forma de pago")
        Tabla.Tables(0).Rows.Add("06", "Compra minima + Articulos")
        Tabla.Tables(0).Rows.Add("07", "Compra minima + Cantidad minima Total Articulos")
        '--- cargamos el combo---
        Tabla.AcceptChanges()
        '----------
        Tabla.GetChanges()
        ' The combo shows Descripcion and reports Codigo as its SelectedValue, so picking "Compra
        ' minima + Articulos" yields "06". Trim over a column name returns that same name.
        Cbo_TipoSorteo.DataSource = Tabla.Tables(0)
        Cbo_TipoSorteo.DisplayMember = Trim(Tabla.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_TipoSorteo.ValueMember = Trim(Tabla.Tables(0).Columns("Codigo").ColumnName)
        ' Selects the first row, "01". When the form loads, LimpiarControles resets this to no
        ' selection.
        Cbo_TipoSorteo.SelectedIndex = 0
        '----------
        For I As Integer = 0 To Tabla.Tables(0).Rows.Count - 1
            ' The codes are digits only, so UCase leaves them unchanged and the list receives "01"
            ' through "07".
            TipoSorteo.Add(UCase(Tabla.Tables(0).Rows(I).Item("Codigo")))
        Next
    End Sub
    ''' <summary>
    ''' Hides every column and makes it unsortable, then shows four columns by name. Those names
    ''' must exist in the table bound to the grid, or Columns(name) finds no column and the line
    ''' throws. This runs after DataSource is set, because the columns come from that binding.
    ''' </summary>
    Private Sub DarFormatoArticulos()
        '--- configurar orden de las columnas--
        For i As Integer = 0 To Grd_ArticulosSorteoTipo02.ColumnCount - 1
            Grd_ArticulosSorteoTipo02.Columns(i).Visible = False
            Grd_ArticulosSorteoTipo02.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        '--- configurar visibilidad de las columnas --
        '----------
        Grd_ArticulosSorteoTipo02.Columns("CodArticulo").Visible = True
        Grd_ArticulosSorteoTipo02.Columns("NomArticulo").Visible = True
        Grd_ArticulosSorteoTipo02.Columns("Cantidad").Visible = True
        Grd_ArticulosSorteoTipo02.Columns("SrtNoOpcional").Visible = True
        '----------
        ' '--- se implementa el text de lo que seria la columna ---
        Grd_ArticulosSorteoTipo02.Columns("CodArticulo").HeaderText = "Cod. Articulo"
        Grd_ArticulosSorteoTipo02.Columns("NomArticulo").HeaderText = "Descripcion"
        Grd_ArticulosSorteoTipo02.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_ArticulosSorteoTipo02.Columns("SrtNoOpcional").HeaderText = "Obligatorio"
        '--- allineamos a la derecha la columna cantidad
        Grd_ArticulosSorteoTipo02.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' N2 shows two decimals in the current culture, so a quantity of 3 reads "3.00".
        Grd_ArticulosSorteoTipo02.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        '----------
        Grd_ArticulosSorteoTipo02.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
    ''' <summary>
    ''' Same layout as the type 02 grid, applied to the type 06 grid, which is bound to the same
    ''' Tables(1).
    ''' </summary>
    Private Sub DarFormatoArticulosSorteoTipo06()
        '--- configurar orden de las columnas--
        For i As Integer = 0 To Grd_ArticulosSorteoTipo06.ColumnCount - 1
            Grd_ArticulosSorteoTipo06.Columns(i).Visible = False
            Grd_ArticulosSorteoTipo06.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        '--- configurar visibilidad de las columnas --
        '----------
        Grd_ArticulosSorteoTipo06.Columns("CodArticulo").Visible = True
        Grd_ArticulosSorteoTipo06.Columns("NomArticulo").Visible = True
        Grd_ArticulosSorteoTipo06.Columns("Cantidad").Visible = True
        Grd_ArticulosSorteoTipo06.Columns("SrtNoOpcional").Visible = True
        '----------
        ' '--- se implementa el text de lo que seria la columna ---
        Grd_ArticulosSorteoTipo06.Columns("CodArticulo").HeaderText = "Cod. Articulo"
        Grd_ArticulosSorteoTipo06.Columns("NomArticulo").HeaderText = "Descripcion"
        Grd_ArticulosSorteoTipo06.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_ArticulosSorteoTipo06.Columns("SrtNoOpcional").HeaderText = "Obligatorio"
        '--- allineamos a la derecha la columna cantidad
        Grd_ArticulosSorteoTipo06.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_ArticulosSorteoTipo06.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        '----------
        Grd_ArticulosSorteoTipo06.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
    ''' <summary>
    ''' Same steps as the other article grids, except that Cantidad stays hidden here. Its header
    ''' and N2 format are still set, so the column is ready if it is shown later.
    ''' </summary>
    Private Sub DarFormatoArticulosSorteoTipo07()
        '--- configurar orden de las columnas--
        For i As Integer = 0 To Grd_ArticulosSorteoTipo07.ColumnCount - 1
            Grd_ArticulosSorteoTipo07.Columns(i).Visible = False
            Grd_ArticulosSorteoTipo07.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        '--- configurar visibilidad de las columnas --
        '----------
        Grd_ArticulosSorteoTipo07.Columns("CodArticulo").Visible = True
        Grd_ArticulosSorteoTipo07.Columns("NomArticulo").Visible = True
        Grd_ArticulosSorteoTipo07.Columns("Cantidad").Visible = False
        Grd_ArticulosSorteoTipo07.Columns("SrtNoOpcional").Visible = True
        '----------
        ' '--- se implementa el text de lo que seria la columna ---
        Grd_ArticulosSorteoTipo07.Columns("CodArticulo").HeaderText = "Cod. Articulo"
        Grd_ArticulosSorteoTipo07.Columns("NomArticulo").HeaderText = "Descripcion"
        Grd_ArticulosSorteoTipo07.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_ArticulosSorteoTipo07.Columns("SrtNoOpcional").HeaderText = "Obligatorio"
        '--- allineamos a la derecha la columna cantidad
        Grd_ArticulosSorteoTipo07.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_ArticulosSorteoTipo07.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        '----------
        Grd_ArticulosSorteoTipo07.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
    ''' <summary>
    ''' Only Advertencia (red) and Exito (green) are handled; any other Tipo changes nothing. Inside
    ''' the method the parameter Mensaje shadows the control of the same name. That is why the
    ''' banner panel is reached through Me.Mensaje, while plain Mensaje is the text.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        '----------
        Select Case Tipo
            Case Is = Globales.TipoMensaje.Advertencia
                '---- ----- ---
                Me.Mensaje.Visible = True
                '---- ----- ---
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' Setting the interval and calling Start on each call restarts the five-second
                ' countdown, so a new message gets its full five seconds.
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Is = Globales.TipoMensaje.Exito
                '---- ----- ---
                Me.Mensaje.Visible = True
                '---- ----- ---
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                '---- ----- ---
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
        '----------
    End Sub
    ''' <summary>
    ''' Returns every input to new-draw defaults. Every type-specific field is disabled and every
    ''' type group box hidden, leaving only the default box on screen. DatosSorteo is then reloaded
    ''' and bound to the grids.
    ''' </summary>
    Private Sub LimpiarControles()
        '------------------- ------- ---- ---
        Txt_Descripcion.Text = ""
        Chk_estatus.Checked = False
        '--------------------- ----- ---- ---
        Txt_MensajeSorteo.Text = ""
        '------------------------- ------- ---
        Btn_duplicar.Enabled = False
        '------------------------- ------- ---
        Txt_NumeroDeGanadores.Text = FormatNumber(1, 0)
        '------------------------ -------- ---
        TabControl1.SelectedIndex = 0
        '--- limpiar fechas---- ---- --- --- --- ----- ---
        Dt_FechaDesde.Value = DateTime.Now
        ' These Now values are replaced by the ConfigurarHoras call at the end of this method.
        Dt_FechaHasta.Value = DateTime.Now
        Chk_diasTodos.Checked = False
        Chk_lunes.Checked = False
        Chk_martes.Checked = False
        Chk_miercoles.Checked = False
        Chk_jueves.Checked = False
        Chk_viernes.Checked = False
        Chk_sabado.Checked = False
        Chk_domingo.Checked = False
        '-----------------------------------------------------]
        Cbo_TipoSorteo.SelectedIndex = -1
        '-----------------------------------------------------]
        '--- limpiar fidelizaciones-----------------------------------
        Chk_Fidelizacion.Checked = False
        ' The loyalty options default to "all" and stay disabled, along with the search button,
        ' while Chk_Fidelizacion is unchecked.
        Rb_TodasFidelizaciones.Checked = True
        Rb_FidelizacionesSeleccionadas.Checked = False
        '-----------------------------------------------------]
        Rb_TodasFidelizaciones.Enabled = False
        Rb_FidelizacionesSeleccionadas.Enabled = False
        Btn_BuscarFidelizaciones.Enabled = False
        Txt_Fidelizaciones.Text = ""
        '--- limpiar cumpleaños---- ---  ---- --- ---
        Chk_Cumpleanos.Checked = False
        ' "Only the birthday itself" is the default choice, and all four birthday options stay
        ' disabled while Chk_Cumpleanos is unchecked.
        RB_SoloDiaCumple.Checked = True
        RB_SoloDiaCumple.Enabled = False
        RB_SemanaCumple.Enabled = False
        RB_MesCumple.Enabled = False
        RB_IntervaloDiasCumple.Enabled = False
        '-----------------------------------------------------]
        Txt_TotalUsdSorteoTipo01.Text = FormatNumber(0, 2)
        Txt_TotalUsdSorteoTipo01.Enabled = False
        '-----------------------------------------------------]
        Txt_CodArticuloSorteoTipo02.Text = ""
        ' Assigning the integer 0 to Text converts it to "0". The amount fields instead use
        ' FormatNumber(0, 2), which gives "0.00".
        Txt_CantidadSorteoTipo02.Text = 0
        Txt_CodArticuloSorteoTipo02.Enabled = False
        Txt_CantidadSorteoTipo02.Enabled = False
        ' The optional/mandatory article combos stay enabled, while the code, quantity, grid and
        ' toolbar of the same type are disabled.
        Cbo_ArtOpcionalSorteoTipo02.Enabled = True
        Grd_ArticulosSorteoTipo02.Enabled = False
        TlStpSorteoTipo02.Enabled = False
        '-----------------------------------------------------]
        Txt_PorCadaUsdSorteoTipo03.Text = FormatNumber(0, 2)
        Txt_PorCadaUsdSorteoTipo03.Enabled = False
        '-----------------------------------------------------]
        Txt_APartirDeUsdSorteoTipo04.Text = FormatNumber(0, 2)
        Txt_CantidadTicketsSorteoTipo04.Text = 0
        Txt_APartirDeUsdSorteoTipo04.Enabled = False
        Txt_CantidadTicketsSorteoTipo04.Enabled = False
        Grd_TicketsSorteoTipo04.Enabled = False
        TlStpSorteoTipo04.Enabled = False
        '-----------------------------------------------------]
        Txt_FormasPagoGrpBx_SorteoTipo05.Text = ""
        Btn_BurcarFormaPagoGrpBx_SorteoTipo05.Enabled = False
        '-----------------------------------------------------]
        Txt_TotalUsdSorteoTipo06.Text = FormatNumber(0, 2)
        Txt_TotalUsdSorteoTipo06.Enabled = False
        Txt_CodArticuloSorteoTipo06.Text = ""
        Txt_CantidadSorteoTipo06.Text = 0
        Txt_CodArticuloSorteoTipo06.Enabled = False
        Txt_CantidadSorteoTipo06.Enabled = False
        Cbo_ArtOpcionalSorteoTipo06.Enabled = True
        Grd_ArticulosSorteoTipo06.Enabled = False
        TlStpSorteoTipo06.Enabled = False
        '-----------------------------------------------------]
        Txt_TotalUsdSorteoTipo07.Text = FormatNumber(0, 2)
        Txt_TotalUsdSorteoTipo07.Enabled = False
        ' The minimum article count for type 07 is shown with two decimals, like the amount
        ' fields.
        Txt_CantidadMinArtSorteoTipo07.Text = FormatNumber(0, 2)
        Txt_CantidadMinArtSorteoTipo07.Enabled = False
        Txt_CodArticuloSorteoTipo07.Text = ""
        Txt_CodArticuloSorteoTipo07.Enabled = False
        Cbo_ArtOpcionalSorteoTipo07.Enabled = True
        Grd_ArticulosSorteoTipo07.Enabled = False
        TlStpSorteoTipo07.Enabled = False
        '--------------------------------------------------- ]
        '--- limpiar group box -----------------------------------]
        GrpBx_SorteoTipo01.Visible = False
        GrpBx_SorteoTipo02.Visible = False
        GrpBx_SorteoTipo03.Visible = False
        GrpBx_SorteoTipo04.Visible = False
        GrpBx_SorteoTipo05.Visible = False
        GrpBx_SorteoTipo06.Visible = False
        GrpBx_SorteoTipo07.Visible = False
        Grp_Bx_Default.Visible = True
        Grp_Bx_Default.BringToFront()
        '--- definicion de la tabla tipo sorteo --]
        DatosSorteo = Ws.GetSorteoSelectByCodigo("")
        '----------
        Call FormatearGrid(Grd_ArticulosSorteoTipo02)
        ' DataSource comes before DarFormatoArticulos, because the columns that method looks up by
        ' name appear only after binding. Grids 02, 06 and 07 all bind to Tables(1), so a row
        ' added in one appears in the other two.
        Grd_ArticulosSorteoTipo02.DataSource = DatosSorteo.Tables(1)
        Call DarFormatoArticulos()
        '------------------------------------- ----- --- --- ---
        Call FormatearGrid(Grd_TicketsSorteoTipo04)
        ' The type 04 ticket grid uses Tables(2) of the same DataSet.
        Grd_TicketsSorteoTipo04.DataSource = DatosSorteo.Tables(2)
        Call DarFormatoApartirDeObtenTickets()
        '------------------------------------- ----- --- --- ---
        Call FormatearGrid(Grd_ArticulosSorteoTipo06)
        Grd_ArticulosSorteoTipo06.DataSource = DatosSorteo.Tables(1)
        Call DarFormatoArticulosSorteoTipo06()
        '------------------------------------- ----- --- --- ---
        Call FormatearGrid(Grd_ArticulosSorteoTipo07)
        '-----------------------------------------------------]
        Grd_ArticulosSorteoTipo07.DataSource = DatosSorteo.Tables(1)
        Call DarFormatoArticulosSorteoTipo07()
        '-----------------------------------------------------]
        AsignaGruBxVisibleSorteo()
        ConfigurarHoras()
    End Sub
    ''' <summary>
    ''' All four values come from one DateTime.Now snapshot, so they fall on the same day even near
    ''' midnight. At 14:30 on some day, both dates become that day at 00:00:00, the start hour
    ''' 05:00:00 and the end hour 23:59:59.
    ''' </summary>
    Private Sub ConfigurarHoras()
        '------------ ------- ---- ---- ---- ---- ---
        Dim Fecha As New DateTime
        '------------ ------- ---- ---- ---- ---- ---
        Fecha = DateTime.Now
        '------------ ------- ---- ---- ---- ---- ---
        Dt_FechaDesde.Value = New DateTime(Fecha.Year, Fecha.Month, Fecha.Day, 0, 0, 0)
        Dt_FechaHasta.Value = New DateTime(Fecha.Year, Fecha.Month, Fecha.Day, 0, 0, 0)
        '------------ ------- ---- ---- ---- ---- ---
        Dt_HoraInicio.Value = New DateTime(Fecha.Year, Fecha.Month, Fecha.Day, 5, 0, 0)
        Dt_HoraFin.Value = New DateTime(Fecha.Year, Fecha.Month, Fecha.Day, 23, 59, 59)
        '------------ ------- ---- ---- ---- ---- ---
    End Sub
End Class
