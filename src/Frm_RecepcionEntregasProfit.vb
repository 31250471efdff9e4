''' <summary>
''' Pending delivery lines screen: confirming the document chosen in txt_document sends its loaded lines
''' to the service, then marks it as received; rejecting only marks it.
''' </summary>
Public Class Frm_RecepcionEntregasProfit
    ''' <summary>
    ''' Holds the delivery lines shown in the grid, which is bound to its first table. Btn_Guardar
    ''' sends this whole DataSet to the service and Totalizar sums its Cantidad column. Load and
    ''' Reboot each replace it with a fresh result from the service.
    ''' </summary>
    Public DatosEntregaLine As New DataSet
    Private AlmacenLocal As New DataSet
    Private str_almLocal As String
    Public str_AlmOrigen As String
    Public str_AlmDestino As String
    ''' <summary>
    ''' Reboot resets this to an empty string along with the document box and the total.
    ''' </summary>
    Public str_NumTraslado As String = ""
    Dim NombreAlmacen As String
    Public activo As Boolean = False

    ''' <summary>
    ''' Opens with the same service call and binding that Reboot ends with, so the screen starts in
    ''' the state it returns to after a save, a rejection or a cancel.
    ''' </summary>
    Private Sub Frm_RecepcionEntregasProfit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Globales.FormatearGrid(grd_lineas)
        DatosEntregaLine = Globales.Ws.Get_TransacionalEntregasProfitLine("")
        grd_lineas.DataSource = DatosEntregaLine.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' In WinForms the form sees these keys before the focused control only when KeyPreview is on.
    ''' Each shortcut calls PerformClick, so the keyboard and mouse go through the same Click
    ''' handler, and a disabled button ignores its shortcut.
    ''' </summary>
    Private Sub Frm_RecepcionEntregasProfit_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 'Guardar
                Btn_Guardar.PerformClick()
            Case Keys.F3 'Buscar
                Btn_BuscSucD.PerformClick()
            Case Keys.F4 'Cancelar
                Btn_Cancelar.PerformClick()
            Case Keys.Escape ' Esc
                Me.Close()
        End Select
    End Sub


    ''' <summary>
    ''' Rebinds the grid to the current first table of DatosEntregaLine, so a DataSet replaced since
    ''' the last binding is shown. The column layout is then reapplied, because rebinding
    ''' regenerates the columns.
    ''' </summary>
    Public Sub ActualizarGrid()

        grd_lineas.DataSource = DatosEntregaLine.Tables(0)
        Globales.FormatearGrid(grd_lineas)
        DarFormato()

    End Sub

    ''' <summary>
    ''' Every column is first hidden and made read-only, so any column the service adds stays out of
    ''' view unless it is listed below. Each name used here must exist in the table, or the lookup
    ''' returns Nothing and the next property access throws.
    ''' </summary>
    Private Sub DarFormato()
        For col As Integer = 0 To grd_lineas.ColumnCount - 1
            grd_lineas.Columns(col).ReadOnly = True
            grd_lineas.Columns(col).Visible = False
        Next

        grd_lineas.Columns("NrodocumentoSap").Visible = True
        grd_lineas.Columns("TipoDocumento").Visible = True
        grd_lineas.Columns("Fecha").Visible = True
        grd_lineas.Columns("NumLineas").Visible = True
        grd_lineas.Columns("CodArticulo").Visible = True
        grd_lineas.Columns("NomArticulo").Visible = True
        grd_lineas.Columns("Cantidad").Visible = True
        grd_lineas.Columns("Almacen").Visible = True
        grd_lineas.Columns("AlmacenOrigen").Visible = True

        ' Only these seven columns get a fixed position. Other visible columns keep their relative
        ' order around them.
        grd_lineas.Columns("NrodocumentoSap").DisplayIndex = 0
        grd_lineas.Columns("CodArticulo").DisplayIndex = 1
        grd_lineas.Columns("NomArticulo").DisplayIndex = 2
        grd_lineas.Columns("Cantidad").DisplayIndex = 3
        grd_lineas.Columns("Cantidad_Procesada").DisplayIndex = 4
        grd_lineas.Columns("Cantidad_Devuelta").DisplayIndex = 5
        grd_lineas.Columns("TipoDocumento").DisplayIndex = 6


        grd_lineas.Columns("NrodocumentoSap").HeaderText = "# Documento"
        grd_lineas.Columns("CodArticulo").HeaderText = "Cod. Articulo"
        grd_lineas.Columns("NomArticulo").HeaderText = "Descripción"
        grd_lineas.Columns("Cantidad_Procesada").HeaderText = "Cantidad Contada"
        grd_lineas.Columns("Cantidad_Devuelta").HeaderText = "Diferencia"
        grd_lineas.Columns("Cantidad").HeaderText = "Cantidad Enviada"
        grd_lineas.Columns("TipoDocumento").HeaderText = "Tipo Doc."


        ' "d" gives a short date, "N0" a whole number with group separators and "N2" two decimals,
        ' so 1234.5 shows as 1,234.50 under a culture such as en-US.
        grd_lineas.Columns("Fecha").DefaultCellStyle.Format = "d"
        grd_lineas.Columns("NumLineas").DefaultCellStyle.Format = "N0"
        grd_lineas.Columns("Cantidad_Procesada").DefaultCellStyle.Format = "N2"
        grd_lineas.Columns("Cantidad_Devuelta").DefaultCellStyle.Format = "N2"
        grd_lineas.Columns("Cantidad").DefaultCellStyle.Format = "N2"


        ' Fill columns share whatever width is left after the other columns are sized.
        grd_lineas.Columns("CodArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        grd_lineas.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        grd_lineas.Columns("Cantidad_Procesada").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        grd_lineas.Columns("Cantidad_Devuelta").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        grd_lineas.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        grd_lineas.Columns("NumLineas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grd_lineas.Columns("Cantidad_Procesada").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grd_lineas.Columns("Cantidad_Devuelta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grd_lineas.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub

    ''' <summary>
    ''' Tipo is compared with Globales.TipoMensaje. Any other value leaves the banner's previous
    ''' colors unchanged. The banner stays visible until Timer1 fires about five seconds later.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Me.Mensaje.Visible = True
        Etiqueta.Text = Mensaje

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Etiqueta.ForeColor = Color.White
                Me.Mensaje.BackColor = Color.Red

            Case Globales.TipoMensaje.Exito
                Etiqueta.ForeColor = Color.White
                Me.Mensaje.BackColor = Color.Green
        End Select

        Timer1.Enabled = True
        Timer1.Interval = 5000
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Stopping the timer here makes it fire only once for each message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()

    End Sub

    ''' <summary>
    ''' Saving needs at least one loaded line and a document number. After a successful save, the
    ''' cancel button resets the form first and the success message is shown afterwards. Reboot does
    ''' not touch the banner, so the message stays visible after the reset.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If (Me.grd_lineas.RowCount > 0 AndAlso txt_document.Text <> "") Then
            ' The whole DataSet is sent: once a document is chosen it holds only that document's
            ' lines. The document is marked received only when the reply is exactly "SUCCESSFULL";
            ' any other reply shows no message.
            If (Globales.Ws.CreateTrasladoDestinoProfit2K8(DatosEntregaLine) = "SUCCESSFULL") Then
                Globales.Ws.UpdateTransaccionalEntregaProfitRecibido(txt_document.Text)
                Btn_Cancelar.PerformClick()
                MensajeLocal("Recibido satisfactoriamente", Globales.TipoMensaje.Exito)
            End If

        Else
            MensajeLocal("Ingrese datos para guardar", Globales.TipoMensaje.Advertencia)
        End If

    End Sub

    ''' <summary>
    ''' For example, Cantidad values of 2.5 and 3 give 5.5, which FormatNumber writes as "5.50".
    ''' </summary>
    Sub Totalizar()
        ' The sum is a Decimal, so fractional quantities keep their value. A DBNull Cantidad makes
        ' CDec throw.
        Dim TotalCantidad As Decimal = 0
        For i = 0 To DatosEntregaLine.Tables(0).Rows.Count - 1
            TotalCantidad = TotalCantidad + CDec(DatosEntregaLine.Tables(0).Rows(i).Item("Cantidad"))
        Next
        txt_total.Text = FormatNumber(TotalCantidad, 2)
    End Sub

    ''' <summary>
    ''' Rejecting checks only that a document number is present, not the grid. The form is reset
    ''' only when the service answers "SUCCESSFULL", so after a failure the document and its lines
    ''' stay on screen.
    ''' </summary>
    Private Sub Btn_Rechazar_Click(sender As Object, e As EventArgs) Handles Btn_Rechazar.Click
        If (txt_document.Text <> "") Then
            If (Globales.Ws.UpdateTransaccionalEntregaProfitRechazado(txt_document.Text) = "SUCCESSFULL") Then
                MensajeLocal("La entrada fue rechazada", Globales.TipoMensaje.Exito)
                Btn_Cancelar.PerformClick()
            Else
                MensajeLocal("Ocurrio un error al rechazar la entrada", Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Reboot()
    End Sub

    ''' <summary>
    ''' Show opens the search window without blocking, so this method returns at once and does not
    ''' read a chosen document itself.
    ''' </summary>
    Private Sub btn_BuscSucD_Click(sender As Object, e As EventArgs) Handles Btn_BuscSucD.Click
        Dim FrmBusqueda As New Frm_Busqueda

        FrmBusqueda.StartPosition = FormStartPosition.CenterScreen
        FrmBusqueda.Caso = "BUSCAR_ENTREGAS_PROFIT_2K8"
        FrmBusqueda.Text = "Buscar Entradas"
        FrmBusqueda.Lbl_Buscar.Text = "Código/Nombre"
        FrmBusqueda.Show()
        FrmBusqueda.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Clears the document number, the total and str_NumTraslado, and re-enables Guardar. It then
    ''' replaces DatosEntregaLine with a new result from the service, so any lines loaded for a
    ''' chosen document are discarded.
    ''' </summary>
    Private Sub Reboot()
        Btn_Guardar.Enabled = True
        txt_document.Text = ""
        txt_total.Text = FormatNumber(0, 2)
        str_NumTraslado = ""
        ActualizarGrid()
        DarFormato()

        Globales.FormatearGrid(grd_lineas)
        DatosEntregaLine = Globales.Ws.Get_TransacionalEntregasProfitLine("")
        grd_lineas.DataSource = DatosEntregaLine.Tables(0)
        DarFormato()

    End Sub


End Class
