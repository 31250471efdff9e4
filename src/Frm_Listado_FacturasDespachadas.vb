''' <summary>
''' Lists dispatched invoices in a header grid and shows the item lines of the selected invoice in a
''' detail grid, both loaded through Ws. Load formats the grids, limits the date pickers, fills the
''' caja combo with a leading "TODAS" row and then runs an initial query through LimpiarControles.
''' Btn_Aceptar checks the filters and calls ConsultarFacturas, which rebinds and formats the
''' headers and then loads the details of the first row; after that, each selection change reloads
''' the details through ConsultarDetalle. Btn_Imprimir sets Data_Reporte and Reporte before showing
''' ReportsLaunch. MensajeLocal shows a banner that Timer1 hides once.
''' </summary>
Public Class Frm_Listado_FacturasDespachadas

    ''' <summary>
    ''' Holds the DataSet from the latest header query; every query replaces it, and Btn_Aceptar
    ''' empties its Tables collection first.
    ''' </summary>
    Dim DatosCabeceras As New DataSet
    ''' <summary>
    ''' Holds the latest detail DataSet; the selection handler empties it before each reload.
    ''' </summary>
    Dim DatosDetalles As New DataSet
    Dim FechaDesde As Date
    Dim FechaHasta As Date
    Dim loaded As Boolean = False

    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click

        ' Resets the filters and reruns the initial query; the form stays open.
        LimpiarControles()

    End Sub

    Private Sub LimpiarControles()

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        Rb_FechaEspec.Checked = True
        Rb_FechaTodas.Checked = False

        ' Selects index 0 only when the combo has items. LlenarCombo must run first, and index 0
        ' is the "TODAS" row it inserts.
        If cbo_caja.Items.Count > 0 Then cbo_caja.SelectedIndex = 0

        ' The string literals convert implicitly to Date, so the first load filters on that single
        ' date with an empty CodCaja rather than on today's picker values.
        ConsultarFacturas(True, "1900-01-01", "1900-01-01", "")

    End Sub

    ''' <summary>
    ''' The FechaDesde and FechaHasta parameters shadow the form fields of the same names, so the
    ''' fields are not updated here.
    ''' </summary>
    Private Sub ConsultarFacturas(ByVal FiltrarFecha As Boolean, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodCaja As String)

        DatosCabeceras = Ws.GetListadoFacturasDespachadas(FiltrarFecha, FechaDesde, FechaHasta, CodCaja)

        Grd_Facturas.DataSource = DatosCabeceras.Tables(0)

        ' Formatting runs before the detail load because DarFormato indexes columns by name on the
        ' freshly bound table.
        DarFormato()

        If Grd_Facturas.RowCount > 0 Then
            ' NumFactura, CodApertura and CodCaja are hidden by DarFormato but can still be read
            ' from the cells to key the detail query.
            ConsultarDetalle(Grd_Facturas.Rows(0).Cells("NumFactura").Value, Grd_Facturas.Rows(0).Cells("CodApertura").Value, Grd_Facturas.Rows(0).Cells("CodCaja").Value)
        Else
            ' Even with no invoices, the detail service is still called, with empty keys, so the
            ' detail grid is rebound instead of keeping the previous invoice's lines.
            ConsultarDetalle("", "", "")
        End If

        ' The row count converts implicitly to text, so 12 rows shows "12".
        txt_TotalFacturasDespachadas.Text = Grd_Facturas.RowCount

    End Sub

    Private Sub ConsultarDetalle(ByVal NumFactura As String, ByVal CodApertura As String, ByVal CodCaja As String)

        DatosDetalles = Ws.GetListadoFacturasDespachadasDetalles(NumFactura, CodApertura, CodCaja)

        Grd_Detalles.DataSource = DatosDetalles.Tables(0)

        DarformatoDetalle()

    End Sub

    ''' <summary>
    ''' Hides every column and then shows a fixed set. Serial, IMEI and Serializado follow the
    ''' ConfigPOS sale flags. Each name used must exist in the bound table or indexing throws.
    ''' </summary>
    Private Sub DarformatoDetalle()

        Dim Suma As Integer

        For i = 0 To Grd_Detalles.Columns.Count - 1
            Grd_Detalles.Columns(i).Visible = False
        Next

        Grd_Detalles.Columns("CodArticulo").Visible = True
        Grd_Detalles.Columns("Descripcion").Visible = True
        Grd_Detalles.Columns("Cantidad").Visible = True
        Grd_Detalles.Columns("CantidadPiezasDevueltas").Visible = True
        Grd_Detalles.Columns("CantidadDespachada").Visible = True
        Grd_Detalles.Columns("Serial").Visible = ConfigPOS.VentArticSerializado
        Grd_Detalles.Columns("IMEI").Visible = ConfigPOS.VentArticIMEI
        Grd_Detalles.Columns("Serializado").Visible = ConfigPOS.VentArticSerializado

        Grd_Detalles.Columns("CodArticulo").HeaderText = "Cod.Artículo"
        Grd_Detalles.Columns("Descripcion").HeaderText = "Descripción"
        Grd_Detalles.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Detalles.Columns("CantidadPiezasDevueltas").HeaderText = "Cant. Devuelta"
        Grd_Detalles.Columns("CantidadDespachada").HeaderText = "Cant. Despachada"
        Grd_Detalles.Columns("Serial").HeaderText = "Serial"
        Grd_Detalles.Columns("IMEI").HeaderText = "IMEI"


        Grd_Detalles.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Detalles.Columns("CantidadPiezasDevueltas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Detalles.Columns("CantidadDespachada").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' The format is built from the configured decimals: 2 gives "N2", which renders 1234.5 as
        ' 1,234.50 with the current culture's separators.
        Grd_Detalles.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Detalles.Columns("CantidadPiezasDevueltas").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Detalles.Columns("CantidadDespachada").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)

        ' Only visible columns are summed, and this happens before Cantidad is set to 80, so that
        ' width does not affect the comparison.
        Suma = (From Column As DataGridViewColumn In Grd_Detalles.Columns.OfType(Of DataGridViewColumn)() Where Column.Visible Select Column).Sum(Function(c) c.Width)

        ' If the grid is 900 wide and the visible columns total 750, Descripcion fills the
        ' remaining space; otherwise it is fixed at 300 and the grid scrolls horizontally.
        If Grd_Detalles.Width > Suma Then
            Grd_Detalles.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            Grd_Detalles.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Detalles.Columns("Descripcion").Width = 300
        End If

        Grd_Detalles.Columns("Cantidad").Width = 80

        ' These widths are set only when serialized sales are enabled; the IMEI width is never
        ' changed.
        If ConfigPOS.VentArticSerializado Then
            Grd_Detalles.Columns("Serial").Width = 160
            Grd_Detalles.Columns("Serializado").Width = 80
        End If

    End Sub


    ''' <summary>
    ''' Colors Serializado cells by their trimmed, upper-cased text: " si " turns red and "NO" turns
    ''' dark blue, while any other value, including an empty one, keeps the default color.
    ''' </summary>
    Private Sub Grd_Detalles_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles Grd_Detalles.CellFormatting
        If Grd_Detalles.Columns(e.ColumnIndex).Name = "Serializado" Then
            If e.Value IsNot Nothing Then
                Select Case e.Value.ToString.Trim.ToUpper
                    Case "SI"
                        e.CellStyle.ForeColor = Color.Red
                    Case "NO"
                        e.CellStyle.ForeColor = Color.DarkBlue
                End Select

            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies the same hide-then-show pattern to the header grid, with NomCliente as the column
    ''' that fills the spare width.
    ''' </summary>
    Private Sub DarFormato()

        Dim Suma As Integer

        For i = 0 To Grd_Facturas.Columns.Count - 1
            Grd_Facturas.Columns(i).Visible = False
        Next

        Grd_Facturas.Columns("NumTicketFiscal").Visible = True
        Grd_Facturas.Columns("FechaFactura").Visible = True
        Grd_Facturas.Columns("Hora").Visible = True
        Grd_Facturas.Columns("CodCliente").Visible = True
        Grd_Facturas.Columns("NomCliente").Visible = True
        Grd_Facturas.Columns("Direccion").Visible = True
        Grd_Facturas.Columns("Telefono").Visible = True
        Grd_Facturas.Columns("Comentario").Visible = True
        Grd_Facturas.Columns("NomCaja").Visible = True

        Grd_Facturas.Columns("NumTicketFiscal").HeaderText = "Num. Factura"
        Grd_Facturas.Columns("FechaFactura").HeaderText = "Facha"
        Grd_Facturas.Columns("Hora").HeaderText = "Hora"
        Grd_Facturas.Columns("CodCliente").HeaderText = "RIF/Cédula"
        Grd_Facturas.Columns("NomCliente").HeaderText = "Nombre/Razón Social"
        Grd_Facturas.Columns("Direccion").HeaderText = "Dirección"
        Grd_Facturas.Columns("Telefono").HeaderText = "Telefono"
        Grd_Facturas.Columns("Comentario").HeaderText = "Comentario"
        Grd_Facturas.Columns("NomCaja").HeaderText = "Caja"


        ' "d" and "t" give the culture's short date and short time.
        Grd_Facturas.Columns("FechaFactura").DefaultCellStyle.Format = "d"
        Grd_Facturas.Columns("Hora").DefaultCellStyle.Format = "t"

        Suma = (From Column As DataGridViewColumn In Grd_Facturas.Columns.OfType(Of DataGridViewColumn)() Where Column.Visible Select Column).Sum(Function(c) c.Width)

        If Grd_Facturas.Width > Suma Then
            Grd_Facturas.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            Grd_Facturas.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Facturas.Columns("NomCliente").Width = 300
        End If


    End Sub

    ''' <summary>
    ''' Stops the timer after one tick, so each MensajeLocal call shows the banner for a single
    ''' interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        Mensaje.Visible = False
        Timer1.Stop()

    End Sub

    ''' <summary>
    ''' Tipo is compared with Globales.TipoMensaje values: Advertencia shows a red banner for 10
    ''' seconds, Exito shows a green one for 5 seconds, and any other value does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Tipo = 1 = Error
        ' Tipo = 2 = Acción correctamente

        Select Case Tipo

            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White

                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()

            Case Globales.TipoMensaje.Exito 'Correcto
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje

                Etiqueta.ForeColor = Color.White

                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()

        End Select
    End Sub

    Private Sub Btn_Aceptar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Aceptar.Click

        Try
            Dim CodCaja As String = ""
            If DatosCabeceras.Tables.Count > 0 Then DatosCabeceras.Tables.Clear()

            ' With neither radio button checked, no query runs.
            If Rb_FechaEspec.Checked = False And Rb_FechaTodas.Checked = False Then
                MensajeLocal("Debe seleccionar un rango de fechas", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            FechaDesde = DateDesde.Value
            FechaHasta = DateHasta.Value

            If Rb_FechaEspec.Checked = True Then
                ' This check applies only to a specific range, so a start on the 10th and an end
                ' on the 5th is rejected; with "Todas" the picker values are sent but the date
                ' filter flag is False.
                If FechaDesde > FechaHasta Then
                    MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If

            If cbo_caja.SelectedIndex < 0 Then
                MensajeLocal("Debe seleccionar una caja", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' A missing SelectedValue becomes an empty string; choosing the inserted row sends the
            ' literal "TODAS" as CodCaja.
            CodCaja = IIf(IsNothing(cbo_caja.SelectedValue), "", cbo_caja.SelectedValue)

            ' The Rb_FechaEspec state is passed as FiltrarFecha, so "Todas" sends False together
            ' with today's picker values.
            ConsultarFacturas(Rb_FechaEspec.Checked, FechaDesde, FechaHasta, CodCaja)

            Grd_Facturas.Focus()
            Grd_Facturas.Select()


        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try

    End Sub

    ''' <summary>
    ''' Checking "Todas" locks both pickers at today; unchecking it re-enables them with those same
    ''' values.
    ''' </summary>
    Private Sub Rb_FechaTodas_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rb_FechaTodas.CheckedChanged

        If Rb_FechaTodas.Checked = True Then
            DateDesde.Enabled = False
            DateHasta.Enabled = False

            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today
        Else
            DateDesde.Enabled = True
            DateHasta.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The report reads the current filter controls, not the parameters of the last query, so the
    ''' printout can differ from the grid if the filters changed after Aceptar.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Imprimir.Click

        Dim CodCaja As String = ""

        If Grd_Facturas.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The progress splash opens before validation, so every later exit closes it first, and
        ' each close sits in an empty Try so a failed close cannot stop the message.
        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing
        Reporte = "Listado_FacturasDespachadas"

        CodCaja = IIf(IsNothing(cbo_caja.SelectedValue), "", cbo_caja.SelectedValue)

        FechaDesde = DateDesde.Value
        FechaHasta = DateHasta.Value

        If Rb_FechaEspec.Checked = True Then
            If FechaDesde > FechaHasta Then
                Try
                    CerrarSplashRobusto()
                Catch
                End Try
                MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If

        Try
            Data_Reporte = Ws.GetReporteListadoFacturasDespachadas(Rb_FechaEspec.Checked, FechaDesde, FechaHasta, CodCaja)
        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            Exit Sub
        End Try

        ' An existing report window is closed and shown again so it opens after Data_Reporte and
        ' Reporte have been set.
        If ReportsLaunch.Created = False Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub

    Private Sub Frm_Listado_FacturasDespachadas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        FormatearGrid(Grd_Facturas)
        FormatearGrid(Grd_Detalles)

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' Only the end date is capped at today; the start date has no upper limit other than the
        ' range check.
        DateHasta.MaxDate = Date.Today

        If ConfigPOS.FiltroSENIAT Then
            ' Convert.ToDateTime throws if the configured date text cannot be parsed, and Load has
            ' no handler for that exception.
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        ' If LlenarCombo fails, the combo stays empty and Aceptar later stops with the "Debe
        ' seleccionar una caja" warning.
        LlenarCombo()

        LimpiarControles()

        loaded = True

    End Sub

    Private Sub LlenarCombo()

        Dim DatosCaja As New DataSet
        Dim RowTodos As DataRow

        Try

            DatosCaja = Ws.GetCajaSelectAll

            ' The synthetic row sets only CodCaja and NomCaja; its other columns keep their
            ' defaults.
            RowTodos = DatosCaja.Tables(0).NewRow
            RowTodos.Item("CodCaja") = "TODAS"
            RowTodos.Item("NomCaja") = "TODAS"
            DatosCaja.Tables(0).Rows.InsertAt(RowTodos, 0)

            cbo_caja.DataSource = DatosCaja.Tables(0)
            cbo_caja.DisplayMember = Trim(DatosCaja.Tables(0).Columns("NomCaja").ColumnName)
            cbo_caja.ValueMember = Trim(DatosCaja.Tables(0).Columns("CodCaja").ColumnName)
            ' Defaults the combo to the inserted "TODAS" row at position 0.
            cbo_caja.SelectedIndex = 0

        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try


    End Sub

    Private Sub Grd_Facturas_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles Grd_Facturas.SelectionChanged

        Try


            Dim I As Integer

            Try
                ' When there is no current cell, reading it throws; the handler then falls back to
                ' row 0 if rows exist, or to -1 for an empty grid.
                I = Grd_Facturas.CurrentCell.RowIndex
            Catch ex As Exception
                If Grd_Facturas.Rows.Count > 0 Then
                    I = 0
                Else
                    I = -1
                End If
            End Try

            If DatosDetalles.Tables.Count > 0 Then DatosDetalles.Tables.Clear()

            If I = -1 Then
                ConsultarDetalle("", "", "")
            Else
                ' Uses the same hidden key columns that ConsultarFacturas reads for the first row.
                ConsultarDetalle(Grd_Facturas.Rows(I).Cells("NumFactura").Value, Grd_Facturas.Rows(I).Cells("CodApertura").Value, Grd_Facturas.Rows(I).Cells("CodCaja").Value)
            End If

        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try

    End Sub
End Class
