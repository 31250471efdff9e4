''' <summary>
''' Windows form that reports audit records of price changes, fetched from the web service `Ws`, in
''' a grid, and hands them to a report viewer. On load it prepares the grid, limits the date
''' pickers, fills the price-list combo and runs a first query with fixed past dates and list "-1".
''' Btn_Aceptar validates the filters, then calls Consultar, which replaces the shared `Datos`
''' DataSet, binds its first table and restyles the grid through DarFormato. Btn_Imprimir copies
''' `Datos` into report globals, and Resize reruns DarFormato once `Loaded` is set.
''' </summary>
Public Class Frm_AuditoriaCambioPrecio

    ''' <summary>
    ''' Holds the last service result; Consultar replaces it on every query and Btn_Imprimir prints
    ''' a copy of it.
    ''' </summary>
    Public Datos As New DataSet()
    ''' <summary>
    ''' Resize calls DarFormato only while this is True, and Load sets it as its very first step.
    ''' </summary>
    Private Loaded As Boolean = False
    Public CodArticulo As String = "" '  Codigo Articulo Seleccionado 
    Private Sub Frm_AuditoriaCambioPrecio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Loaded = True  'Bandera de carga, se pone verdadera despues que se cargo el formulario y esta lista la grilla
            FormatearGrid(Data_Auditoria)

            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today
            ' The end date can never be later than today.
            DateHasta.MaxDate = Date.Today

            ' Both pickers are floored at the configured date; if that value cannot be converted,
            ' the exception skips the combo fill and the first query and lands in the Catch.
            If ConfigPOS.FiltroSENIAT Then
                DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
                DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            End If

            ' Only the label and combo are hidden; the combo is still filled below.
            If Not ConfigPOS.ListaPrecio.ManejaListasdePrecios Then
                Lbl_Codigo.Visible = False
                cmb_ListaPrecio.Visible = False
            End If

            LlenarComboListaPrecio()

            ' Binds the grid to the service's answer for a fixed past day, no article and list
            ' "-1" before the user searches, so DarFormato can style whatever columns come back.
            Consultar(CDate("1999-01-01"), CDate("1999-01-01"), "", "-1")

        Catch ex As Exception
            MsgBox(ex.Message, , "Error de Inicialización")
        End Try
    End Sub
    Private Sub LlenarComboListaPrecio()
        Try
            ' The "TODAS" row is appended after the service rows, with code "-1" as its value, the
            ' same code the fixed queries send.
            Dim MDATOS As DataSet = Ws.GetListasDePrecioSAPB1()
            cmb_ListaPrecio.SelectedIndex = -1
            Dim fila As DataRow = MDATOS.Tables(0).NewRow()
            fila("NombreListaPrecio") = "TODAS"
            fila("CodigoListaPrecio") = "-1"
            MDATOS.Tables(0).Rows.Add(fila)
            cmb_ListaPrecio.DataSource = MDATOS.Tables(0)
            cmb_ListaPrecio.DisplayMember = Trim(MDATOS.Tables(0).Columns("NombreListaPrecio").ColumnName)   'Mostrar
            cmb_ListaPrecio.ValueMember = Trim(MDATOS.Tables(0).Columns("CodigoListaPrecio").ColumnName) 'Interno  
            ' Preselects the list configured for this terminal; ValidarConsultar later rejects a
            ' search while SelectedIndex is -1.
            cmb_ListaPrecio.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap
        Catch ex As Exception
            MsgBox(ex.Message, , "Error de Inicialización")

        End Try
    End Sub
    Private Sub Consultar(FechaDesde As Date, FechaHasta As Date, CodArticulo As String, CodListaPrecios As String)
        ' Empties the previous DataSet before its reference is replaced by the new result.
        If Datos IsNot Nothing AndAlso Datos.Tables.Count > 0 Then
            Datos.Tables.Clear()
        End If
        Datos = Ws.GetReporteAuditoriaCambiosPrecios(FechaDesde, FechaHasta, CodArticulo, CodListaPrecios)

        ' A null or tableless result unbinds the grid, so DarFormato sees zero columns and skips
        ' all styling.
        If Datos IsNot Nothing AndAlso Datos.Tables.Count > 0 Then
            Data_Auditoria.DataSource = Datos.Tables(0)
        Else
            Data_Auditoria.DataSource = Nothing
        End If

        DarFormato()

    End Sub
    Private Sub DarFormato()
        ' Hides every column, then shows a fixed set; each named column must exist in the result
        ' table, otherwise the indexer gives Nothing and the property access raises an exception
        ' in the caller.
        If Data_Auditoria.Columns.Count <> 0 Then
            For Each Col As DataGridViewColumn In Data_Auditoria.Columns
                Col.Visible = False
            Next
            Data_Auditoria.Columns("CodigoListaPrecio").Visible = True
            Data_Auditoria.Columns("NombreListaPrecio").Visible = True
            Data_Auditoria.Columns("CodArticulo").Visible = True
            Data_Auditoria.Columns("NomArticulo").Visible = True
            Data_Auditoria.Columns("PrecioPrevio").Visible = True
            Data_Auditoria.Columns("PrecioNuevo").Visible = True
            Data_Auditoria.Columns("PrecioUSDPrevio").Visible = True
            Data_Auditoria.Columns("PrecioUSDNuevo").Visible = True
            Data_Auditoria.Columns("Diferencia").Visible = True
            Data_Auditoria.Columns("DiferenciaUSD").Visible = True
            Data_Auditoria.Columns("TasaUSD").Visible = True
            Data_Auditoria.Columns("Usuario").Visible = True
            Data_Auditoria.Columns("UsuarioAutorizado").Visible = True
            Data_Auditoria.Columns("Fecha").Visible = True
            Data_Auditoria.Columns("Hora").Visible = True

            Data_Auditoria.Columns("CodigoListaPrecio").HeaderText = "Cod.Lista Precio"
            Data_Auditoria.Columns("NombreListaPrecio").HeaderText = "Lista Precio"
            Data_Auditoria.Columns("CodArticulo").HeaderText = "Articulo"
            Data_Auditoria.Columns("PrecioPrevio").HeaderText = "Precio Prev."
            Data_Auditoria.Columns("PrecioNuevo").HeaderText = "Precio Nuevo"
            Data_Auditoria.Columns("PrecioUSDPrevio").HeaderText = "Precio USD Prev."
            Data_Auditoria.Columns("PrecioUSDNuevo").HeaderText = "Precio USD Nuevo"
            Data_Auditoria.Columns("Diferencia").HeaderText = "Diferencia."
            Data_Auditoria.Columns("DiferenciaUSD").HeaderText = "Diferencia USD"
            Data_Auditoria.Columns("TasaUSD").HeaderText = "Tasa USD"
            Data_Auditoria.Columns("UsuarioAutorizado").HeaderText = "Autorizado Por"

            ' The provider decides the currency symbol and separators that "C2" uses, so bolívar
            ' amounts follow VenezuelaFormat and dollar amounts follow USAFormat.
            Data_Auditoria.Columns("PrecioPrevio").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns("PrecioNuevo").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns("PrecioUSDPrevio").DefaultCellStyle.FormatProvider = USAFormat
            Data_Auditoria.Columns("PrecioUSDNuevo").DefaultCellStyle.FormatProvider = USAFormat
            Data_Auditoria.Columns("Diferencia").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns("DiferenciaUSD").DefaultCellStyle.FormatProvider = USAFormat

            Data_Auditoria.Columns("PrecioPrevio").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("PrecioNuevo").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("PrecioUSDPrevio").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("PrecioUSDNuevo").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("Diferencia").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("DiferenciaUSD").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("TasaUSD").DefaultCellStyle.Format = "N2"

            Data_Auditoria.Columns("PrecioPrevio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("PrecioNuevo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("PrecioUSDPrevio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("PrecioUSDNuevo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Diferencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("DiferenciaUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("TasaUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d" 'Fecha corta
            Data_Auditoria.Columns("Hora").DefaultCellStyle.Format = "t" 'Hora corta

            ' Sums the widths of visible columns with NomArticulo at 200: if the sum exceeds the
            ' grid width, the column keeps 200 px and the grid scrolls; for example, a 1000 px
            ' grid with a 1200 px sum keeps 200, while a 900 px sum lets NomArticulo fill the
            ' spare 100 px.
            Data_Auditoria.Columns("NomArticulo").Width = 200
            If Data_Auditoria.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible = True).Select(Function(Col) Col.Width).Sum > Data_Auditoria.Width Then
                Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Data_Auditoria.Columns("NomArticulo").Width = 200
            Else
                Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If
        End If
    End Sub
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        Try
            ' ValidarConsultar returns "0" only when every check passes; otherwise it has already
            ' shown the warning.
            If ValidarConsultar() = "0" Then
                ' Defaults to the configured list; the combo value is read only when price lists
                ' are handled, because otherwise the combo is hidden.
                Dim CodListaPrecios As String = ConfigPOS.ListaPrecio.CodListaPrecioSap
                If ConfigPOS.ListaPrecio.ManejaListasdePrecios Then
                    CodListaPrecios = cmb_ListaPrecio.SelectedValue
                End If

                Consultar(DateDesde.Value, DateHasta.Value, Txt_CodArticulo.Text, CodListaPrecios)

                Me.Data_Auditoria.Focus()
                Me.Data_Auditoria.Select()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Function ValidarConsultar() As String
        ' Compares dates only, so the time parts of the pickers are ignored.
        If DateDesde.Value.Date > DateHasta.Value.Date Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf String.IsNullOrWhiteSpace(Txt_CodArticulo.Text) Then
            MensajeLocal("Debe seleccionar un articulo", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf ConfigPOS.ListaPrecio.ManejaListasdePrecios AndAlso cmb_ListaPrecio.SelectedIndex <= -1 Then
            MensajeLocal("Debe seleccionar una lista de precios", Globales.TipoMensaje.Advertencia)
            Return "1"
        Else
            Return "0"
        End If
    End Function

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        ' Resets the date filters and article and reruns the fixed query; the form stays open and
        ' the combo selection is kept.
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Txt_CodArticulo.Text = ""

        Consultar(CDate("1999-01-01"), CDate("1999-01-01"), "", "-1")

    End Sub
    ''' <summary>
    ''' Shows the message panel in red for Advertencia or green for Exito and starts Timer1 with
    ''' 10000 ms or 5000 ms; any other type does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'ERROR
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'OK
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
    ''' Opens the search form with Show, not ShowDialog, so this method returns at once and this
    ''' form stays usable.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click

        ' Llama al formulario con la lista
        Dim oForm As Frm_Busqueda = New Frm_Busqueda With {
                .StartPosition = FormStartPosition.CenterScreen,
                .Caso = "BUSCAR_ARTICULO_AUDITORIA_PRECIO",
                .Text = "Buscar producto"
            }
        oForm.Lbl_Buscar.Text = "Código/Nombre"
        oForm.Show()
        oForm.Txt_Filtro.Focus()
    End Sub


    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' Printing needs at least one grid row.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)

        ' The report reads the globals Reporte and Data_Reporte; a copy of Datos is used so a
        ' later Consultar, which clears Datos, does not empty the report data.
        Data_Reporte = Nothing
        Reporte = "Auditoria_Cambio_de_Precios"
        Data_Reporte = Datos.Copy

        ' An existing viewer is closed and shown again rather than left open.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Errors while closing the progress splash are ignored, so printing never ends in an error
        ' message.
        Try
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Reruns DarFormato so the NomArticulo sizing matches the new grid width; any exception is
    ''' swallowed.
    ''' </summary>
    Private Sub Frm_AuditoriaCambioPrecio_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded Then DarFormato()
        Catch Ex As Exception
        End Try
    End Sub

End Class
