' Part of the main form that fills the dashboard views from asynchronous web-service results and
' opens secondary windows only after a permission check through Ws.HasAccess. The two Completed
' handlers take the DataSet returned by Ws, bind it to grd_vista2 or copy it into labels, and then
' detach themselves so that each completed request updates the screen once. Choosing a view in
' cbo_vista decides which asynchronous load to start. Double-clicking a grid row opens a listing
' form, fills in today's date and a key from the row, and runs that form's query through its
' Aceptar button. Changing the user shows the login dialog and then works out again which report
' menu items are visible.
Imports DevComponents.DotNetBar
Imports BELRINIA.Globales
Imports BELRINIA.Cls_Globales
Imports BELRINIA.Servicio
Imports System.Data.OleDb
Imports ExcelDataReader
Imports System.Drawing.Printing
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared


Partial Public Class Principal
    Inherits System.Windows.Forms.Form

#Region "Plotea Ventas del Mes"
    ''' <summary>
    ''' Handles the completion of the sold-quantities-by-category request. It binds table 0 of the
    ''' result to grd_vista2, then reorders, titles, sizes and formats the columns by name. The
    ''' table must therefore contain CodArticulo, Descripcion, Cantidad, UM and Existencia. Any
    ''' exception raised while reading the result or formatting the grid is swallowed, and the grid
    ''' keeps whatever was applied before the failure.
    ''' </summary>
    Public Sub CargarInventariosArticulosCategorias(ByVal sender As Object, ByVal E As Servicio.GetCantidadesVendidasCategoriaCompletedEventArgs)
        Try
            Dim DtsReports As New DataSet
            DtsReports = E.Result

            grd_vista2.DataSource = DtsReports.Tables(0)
            ' The UM column is shown only when selling by unit of measure is configured. It is
            ' still positioned and sized below, so the column must exist even when hidden.
            If ConfigPOS.VentaPorUndMed Then
                grd_vista2.Columns("UM").Visible = True
            Else
                grd_vista2.Columns("UM").Visible = False
            End If
            ' DisplayIndex changes only the on-screen order: Código, Descripción, Cantidad, UM,
            ' Existencia. Cell indexes such as Cells(0) still follow the column order of the bound
            ' table.
            grd_vista2.Columns.Item("CodArticulo").DisplayIndex = 0
            grd_vista2.Columns.Item("Descripcion").DisplayIndex = 1
            grd_vista2.Columns.Item("Cantidad").DisplayIndex = 2
            grd_vista2.Columns.Item("UM").DisplayIndex = 3
            grd_vista2.Columns.Item("Existencia").DisplayIndex = 4

            grd_vista2.Columns.Item("CodArticulo").HeaderText = "Código"
            grd_vista2.Columns.Item("Descripcion").HeaderText = "Descripción"
            grd_vista2.Columns.Item("Cantidad").HeaderText = "Cantidad"
            grd_vista2.Columns.Item("Existencia").HeaderText = "Existencia"

            ' Descripción takes the width left over after the fixed columns: 80 for Cantidad, 80
            ' for Existencia and 60 for UM.
            grd_vista2.Columns.Item("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            grd_vista2.Columns.Item("Cantidad").Width = 80
            grd_vista2.Columns.Item("Existencia").Width = 80
            grd_vista2.Columns.Item("UM").Width = 60

            ' N2 shows two decimals with group separators under the current culture. For example,
            ' 1234.5 appears as 1,234.50 with an English number format.
            grd_vista2.Columns.Item("Cantidad").DefaultCellStyle.Format = "N2"
            grd_vista2.Columns.Item("Existencia").DefaultCellStyle.Format = "N2"

            grd_vista2.Columns.Item("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grd_vista2.Columns.Item("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Catch ex As Exception

        End Try
        ' The handler is detached after the Try block, so it is removed even when the result could
        ' not be shown. Otherwise a later subscription to the same event would make it run more
        ' than once per completion.
        RemoveHandler Ws.GetCantidadesVendidasCategoriaCompleted, AddressOf CargarInventariosArticulosCategorias
    End Sub
    ''' <summary>
    ''' Handles the completion of the best-selling-article request. The result must hold at least
    ''' four tables, each read at row 0: table 0 is the quantity sold, table 1 the quantity
    ''' returned, table 2 the number of operations, and table 3 the code and description of the top
    ''' article. If a table or row is missing, the exception is swallowed; labels assigned before
    ''' the failure keep their new text and the rest keep their old text.
    ''' </summary>
    Public Sub CargarArticulosMasVendidoGlobal(ByVal sender As Object, ByVal E As Servicio.GetArticuloMasVendidoCompletedEventArgs)
        Try
            Dim DtsReports As New DataSet
            DtsReports = E.Result

            ' FormatNumber with 2 decimals turns a quantity of 15 into "15.00".
            Lbl_PiezasVendidas.Text = FormatNumber(DtsReports.Tables(0).Rows(0).Item("Cantidad"), 2)
            ' CInt rounds to the nearest whole number, with halves going to the even neighbour, so
            ' 12.5 becomes 12.
            Lbl_CantidadOperaciones.Text = CInt(DtsReports.Tables(2).Rows(0).Item("NroOperaciones"))
            Lbl_CodArt_Mas_Vendido.Text = DtsReports.Tables(3).Rows(0).Item("CodArticulo")
            Lbl_DescArt_Mas_Vendido.Text = DtsReports.Tables(3).Rows(0).Item("Descripcion")
            Lbl_PiezasDevueltas.Text = FormatNumber(DtsReports.Tables(1).Rows(0).Item("Cantidad"), 2)


        Catch ex As Exception

        End Try
        ' The handler is detached first, then Timer5 is restarted with a 15-second interval. This
        ' happens whether or not the result was displayed, so the timer cycle continues after a
        ' failed load.
        RemoveHandler Ws.GetArticuloMasVendidoCompleted, AddressOf CargarArticulosMasVendidoGlobal
        Timer5.Enabled = True
        Timer5.Interval = 15000
        Timer5.Start()
    End Sub
    ''' <summary>
    ''' Reads both panel permissions once per selection. A user with neither permission gets the
    ''' panel hidden. For a permitted view, the matching asynchronous load starts. For a view the
    ''' user may not open but whose counterpart they may, the combo is moved to the other item's
    ''' index and nothing is loaded in that branch.
    ''' </summary>
    Private Sub cbo_vista_onItemSelected(sender As Object, e As EventArgs) Handles cbo_vista.onItemSelected

        Dim VentasAccess As Boolean = Ws.HasAccess(Usuario, "BELRINIA_Panel_Ventas")
        Dim InventarioAccess As Boolean = Ws.HasAccess(Usuario, "BELRINIA_Panel_Inventario")

        ' True only when both permissions are False, for example when the user has neither sales
        ' nor inventory panel access.
        If (VentasAccess Or InventarioAccess) = False Then
            PanelInvisible()
            Return
        End If

        Select Case cbo_vista.selectedValue
            Case "VENTAS"
                If VentasAccess = True Then
                    CargarVentasAsincronas()
                Else
                    If InventarioAccess = True Then
                        ' Without sales access but with inventory access, the selection is moved
                        ' to index 2 instead of loading sales.
                        cbo_vista.selectedIndex = 2
                    End If

                End If

            Case "INVENTARIO"
                If InventarioAccess = True Then
                    CargarInventariosAsincronos()
                Else
                    If VentasAccess = True Then
                        ' Without inventory access but with sales access, the selection is moved
                        ' to index 1 instead of loading inventory.
                        cbo_vista.selectedIndex = 1
                    End If
                End If
            ' Any other value, such as the "SELECCIONE" placeholder, starts no load.
            Case Else

        End Select


    End Sub
    ''' <summary>
    ''' In the VENTAS and SELECCIONE views, a double-click opens the general sales listing for the
    ''' cash register in column 0 of the current row, limited to today. The row comes from the
    ''' grid's CurrentCell, not from the event arguments. In the INVENTARIO view, double-clicks on
    ''' this grid do nothing.
    ''' </summary>
    Private Sub Grd_vista1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_vista1.CellDoubleClick
        Select Case cbo_vista.selectedValue
            Case "VENTAS"
                Dim xRow As Integer = Grd_vista1.CurrentCell.RowIndex
                ' The permission is checked after the row index is read. A denied user sees a
                ' message and no window opens.
                If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_VentasGeneral") Then
                    MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
                    Return
                End If
                ' On first use, the form is centred and shown, then its filter controls are set.
                ' PerformClick must come last so that the query runs with the register and today's
                ' date range already in place.
                If Frm_ListaVentas.Created = False Then
                    Frm_ListaVentas.StartPosition = FormStartPosition.CenterScreen
                    Frm_ListaVentas.Show()
                    Frm_ListaVentas.Cbo_Caja.Text = Grd_vista1.Rows(xRow).Cells(0).Value
                    Frm_ListaVentas.DateDesde.Value = DateTime.Today
                    Frm_ListaVentas.DateHasta.Value = DateTime.Today
                    Frm_ListaVentas.Btn_Aceptar.PerformClick()
                Else
                    ' An already open listing is brought forward and its query runs again with the
                    ' newly clicked register, replacing the previous filter.
                    Frm_ListaVentas.BringToFront()
                    Frm_ListaVentas.Cbo_Caja.Text = Grd_vista1.Rows(xRow).Cells(0).Value
                    Frm_ListaVentas.DateDesde.Value = DateTime.Today
                    Frm_ListaVentas.DateHasta.Value = DateTime.Today
                    Frm_ListaVentas.Btn_Aceptar.PerformClick()
                End If
            ' The placeholder view behaves exactly like VENTAS, so a double-click works before a
            ' view has been chosen.
            Case "SELECCIONE"
                Dim xRow As Integer = Grd_vista1.CurrentCell.RowIndex
                If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_VentasGeneral") Then
                    MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
                    Return
                End If
                If Frm_ListaVentas.Created = False Then
                    Frm_ListaVentas.StartPosition = FormStartPosition.CenterScreen
                    Frm_ListaVentas.Show()
                    Frm_ListaVentas.Cbo_Caja.Text = Grd_vista1.Rows(xRow).Cells(0).Value
                    Frm_ListaVentas.DateDesde.Value = DateTime.Today
                    Frm_ListaVentas.DateHasta.Value = DateTime.Today
                    Frm_ListaVentas.Btn_Aceptar.PerformClick()
                Else
                    Frm_ListaVentas.BringToFront()
                    Frm_ListaVentas.Cbo_Caja.Text = Grd_vista1.Rows(xRow).Cells(0).Value
                    Frm_ListaVentas.DateDesde.Value = DateTime.Today
                    Frm_ListaVentas.DateHasta.Value = DateTime.Today
                    Frm_ListaVentas.Btn_Aceptar.PerformClick()
                End If
            Case "INVENTARIO"

        End Select
    End Sub

    ''' <summary>
    ''' In the VENTAS and SELECCIONE views, this opens the cash-movement listing for all registers
    ''' today, whatever row was clicked. In the INVENTARIO view, it opens the stock audit for the
    ''' article in the clicked row. Each case needs its own permission.
    ''' </summary>
    Private Sub grd_vista2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd_vista2.CellDoubleClick
        Select Case cbo_vista.selectedValue
            Case "VENTAS"
                Dim xRow As Integer = grd_vista2.CurrentCell.RowIndex
                If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_Movimientos_Caja") Then
                    MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
                    Return
                End If
                If Frm_ListaMovimientoCaja.Created = False Then
                    Frm_ListaMovimientoCaja.StartPosition = FormStartPosition.CenterScreen
                    Frm_ListaMovimientoCaja.Show()
                    ' "TODAS" is put into the register box, so the listing covers every cash
                    ' register rather than one taken from the row.
                    Frm_ListaMovimientoCaja.Cbo_Caja.Text = "TODAS"
                    Frm_ListaMovimientoCaja.DateDesde.Value = DateTime.Today
                    Frm_ListaMovimientoCaja.DateHasta.Value = DateTime.Today
                    Frm_ListaMovimientoCaja.Btn_Aceptar.PerformClick()
                Else
                    Frm_ListaMovimientoCaja.BringToFront()
                    Frm_ListaMovimientoCaja.Cbo_Caja.Text = "TODAS"
                    Frm_ListaMovimientoCaja.DateDesde.Value = DateTime.Today
                    Frm_ListaMovimientoCaja.DateHasta.Value = DateTime.Today
                    Frm_ListaMovimientoCaja.Btn_Aceptar.PerformClick()
                End If

            ' Same behaviour as the VENTAS branch above, for the placeholder view.
            Case "SELECCIONE"
                Dim xRow As Integer = grd_vista2.CurrentCell.RowIndex
                If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_Movimientos_Caja") Then
                    MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
                    Return
                End If
                If Frm_ListaMovimientoCaja.Created = False Then
                    Frm_ListaMovimientoCaja.StartPosition = FormStartPosition.CenterScreen
                    Frm_ListaMovimientoCaja.Show()
                    Frm_ListaMovimientoCaja.Cbo_Caja.Text = "TODAS"
                    Frm_ListaMovimientoCaja.DateDesde.Value = DateTime.Today
                    Frm_ListaMovimientoCaja.DateHasta.Value = DateTime.Today
                    Frm_ListaMovimientoCaja.Btn_Aceptar.PerformClick()
                Else
                    Frm_ListaMovimientoCaja.BringToFront()
                    Frm_ListaMovimientoCaja.Cbo_Caja.Text = "TODAS"
                    Frm_ListaMovimientoCaja.DateDesde.Value = DateTime.Today
                    Frm_ListaMovimientoCaja.DateHasta.Value = DateTime.Today
                    Frm_ListaMovimientoCaja.Btn_Aceptar.PerformClick()
                End If

            ' The inventory branch is the only one here that passes row data on: the article code
            ' read from the row becomes the audit filter.
            Case "INVENTARIO"
                Dim xRow = grd_vista2.CurrentCell.RowIndex
                If Ws.HasAccess(Usuario, "BELRINIA_Listado_Auditoria_Stock") = False Then
                    MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
                    Return
                End If
                If Frm_ListadoAuditoriaStock.Created = False Then
                    Frm_ListadoAuditoriaStock.StartPosition = FormStartPosition.CenterScreen
                    Frm_ListadoAuditoriaStock.Show()
                    ' Cells(0) is the first column of the bound table, not the first column on
                    ' screen. When the grid was filled by CargarInventariosArticulosCategorias,
                    ' DisplayIndex reordering does not change which value is read here.
                    Frm_ListadoAuditoriaStock.Txt_CodArticulo.Text = grd_vista2.Rows(xRow).Cells(0).Value
                    Frm_ListadoAuditoriaStock.DateDesde.Value = DateTime.Today
                    Frm_ListadoAuditoriaStock.DateHasta.Value = DateTime.Today
                    Frm_ListadoAuditoriaStock.Btn_Aceptar.PerformClick()
                Else
                    Frm_ListadoAuditoriaStock.BringToFront()
                    Frm_ListadoAuditoriaStock.Txt_CodArticulo.Text = grd_vista2.Rows(xRow).Cells(0).Value
                    Frm_ListadoAuditoriaStock.DateDesde.Value = DateTime.Today
                    Frm_ListadoAuditoriaStock.DateHasta.Value = DateTime.Today
                    Frm_ListadoAuditoriaStock.Btn_Aceptar.PerformClick()
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Stops the price-change notification timer, which is not restarted in this method, and shows
    ''' the login dialog modally. After the dialog closes, permissions are queried for the current
    ''' Usuario, and inventory report items and the parametrized books button are shown or hidden to
    ''' match.
    ''' </summary>
    Private Sub Btn_Cambio_Usuario_Click(sender As Object, e As EventArgs) Handles Btn_Cambio_Usuario.Click

        TimerNotificacionCambioPrecios.Stop()

        Dim FrmLoginUsuario As New Login_Login1
        FrmLoginUsuario.ShowDialog()

        ' Inventory reports are limited only when the user lacks the hidden-report permission and
        ' FiltroSENIAT is enabled. In every other case the eight items below are made visible.
        If Ws.HasAccess(Usuario, "BELRINIA_Menu_OcultoReporteInvetario") = False Then
            If Globales.ConfigPOS.FiltroSENIAT Then
                ' OfType keeps only ButtonItem entries, so sub-items of any other type keep their
                ' current visibility.
                Dim SubBotones = Btn_ReptInventario.SubItems.OfType(Of DevComponents.DotNetBar.ButtonItem)()
                For Each Boton In SubBotones
                    Boton.Visible = False
                Next
                ' After every sub-item is hidden, only these four listings are shown again.
                Btn_listadoexistencia.Visible = True
                Btn_ListadodePrecios.Visible = True
                Btn_ListadoAuditoriadeStock.Visible = True
                Bnt_AuditoriaPorDocumento.Visible = True
            Else
                ' Only these eight items are set visible. Any other sub-item hidden earlier by the
                ' filtered branch stays hidden.
                Btn_listadoexistencia.Visible = True
                Btn_ListadoExistenciaConsolidado.Visible = True
                Btn_ListadodePrecios.Visible = True
                Btn_ListadoArticulosSinMovimientos.Visible = True
                Btn_ListadoAuditoriadeStock.Visible = True
                Bnt_AuditoriaPorDocumento.Visible = True
                Btn_ListadoMovimientosPorProducto.Visible = True
                Btn_ListadoInsuficienciaenVentas.Visible = True
            End If

        Else
            Btn_listadoexistencia.Visible = True
            Btn_ListadoExistenciaConsolidado.Visible = True
            Btn_ListadodePrecios.Visible = True
            Btn_ListadoArticulosSinMovimientos.Visible = True
            Btn_ListadoAuditoriadeStock.Visible = True
            Bnt_AuditoriaPorDocumento.Visible = True
            Btn_ListadoMovimientosPorProducto.Visible = True
            Btn_ListadoInsuficienciaenVentas.Visible = True
        End If

        Dim InventariosAccess As Boolean = Ws.HasAccess(Usuario, "BELRINIA_Libro_de_inventario_Por_Calendario")
        Dim VentasAccess As Boolean = Ws.HasAccess(Usuario, "BELRINIA_Libro_de_ventas_Por_Calendario")
        Dim ConfiguracionAccess As Boolean = Ws.HasAccess(Usuario, "BELRINIA_Configuracion_Calendario_Libros")

        ' The books button is shown if the user holds any one of the three calendar permissions,
        ' and hidden only when all three are missing.
        If (InventariosAccess Or VentasAccess Or ConfiguracionAccess) Then
            Btn_LibrosParametrizados.Visible = True
        Else
            Btn_LibrosParametrizados.Visible = False
        End If

        ' Additional master fields are activated only when the article-management button is
        ' visible at this point.
        If Btn_GestionArticulos.Visible Then
            ActivarMaestrosCamposAdicionales()
        End If

    End Sub

    ''' <summary>
    ''' Closes the main form.
    ''' </summary>
    Private Sub Btn_Finalizar_Click(sender As Object, e As EventArgs) Handles Btn_Finalizar.Click
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' The window buttons from here on follow one pattern. A missing permission shows a message and
    ''' returns. Otherwise, if Created is False (the form has not been created yet, or was closed
    ''' and disposed), it is centred and shown; if it already exists, it is only brought to the
    ''' front, so at most one copy of each window is open.
    ''' </summary>
    Private Sub btn_parametrizaciones_Click_1(sender As Object, e As EventArgs) Handles btn_parametrizaciones.Click
        If Ws.HasAccess(Usuario, "BELRINIA_Parametrizaciones") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Return
        End If

        If Frm_Parametrizacion.Created = False Then
            Frm_Parametrizacion.StartPosition = FormStartPosition.CenterScreen
            Frm_Parametrizacion.Show()
        Else
            Frm_Parametrizacion.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the company details window under its own permission, using the same pattern.
    ''' </summary>
    Private Sub btn_detalles_empresa_Click(sender As Object, e As EventArgs) Handles btn_detalles_empresa.Click
        If Ws.HasAccess(Usuario, "BELRINIA_Detalles_de_la_Empresa") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Return
        End If

        If Frm_Empresa.Created = False Then
            Frm_Empresa.StartPosition = FormStartPosition.CenterScreen
            Frm_Empresa.Show()
        Else
            Frm_Empresa.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the exchange-rate window; denial stops before any form is touched.
    ''' </summary>
    Private Sub Btn_tasacambio_Click(sender As Object, e As EventArgs) Handles Btn_tasacambio.Click
        If Ws.HasAccess(Usuario, "BELRINIA_Tasas_de_Cambio") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Return
        End If

        If Frm_TasadeCambio.Created = False Then
            Frm_TasadeCambio.StartPosition = FormStartPosition.CenterScreen
            Frm_TasadeCambio.Show()
        Else
            Frm_TasadeCambio.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The system-audit window is gated separately from the price-audit window below, so a user may
    ''' hold one permission without the other.
    ''' </summary>
    Private Sub Btn_AuditoriaSistema_Click(sender As Object, e As EventArgs) Handles Btn_AuditoriaSistema.Click
        If Ws.HasAccess(Usuario, "BELRINIA_Auditoria_del_sistema") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Return
        End If
        If Frm_AuditoriaSistema.Created = False Then
            Frm_AuditoriaSistema.StartPosition = FormStartPosition.CenterScreen
            Frm_AuditoriaSistema.Show()
        Else
            Frm_AuditoriaSistema.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the price-change audit window. BringToFront on an open form leaves its filters and
    ''' results as they were.
    ''' </summary>
    Private Sub Btn_AuditoriaDePrecios_Click(sender As Object, e As EventArgs) Handles Btn_AuditoriaDePrecios.Click
        If Ws.HasAccess(Usuario, "BELRINIA_Auditoria_Cambio_De_Precios") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Return
        End If
        If Frm_AuditoriaCambioPrecio.Created = False Then
            Frm_AuditoriaCambioPrecio.StartPosition = FormStartPosition.CenterScreen
            Frm_AuditoriaCambioPrecio.Show()
        Else
            Frm_AuditoriaCambioPrecio.BringToFront()
        End If
    End Sub


    ''' <summary>
    ''' Opens the merchant-account window; the response listing below uses a separate permission
    ''' key.
    ''' </summary>
    Private Sub Btn_CuentaMerchant_Click(sender As Object, e As EventArgs) Handles Btn_CuentaMerchant.Click
        If Ws.HasAccess(Usuario, "BELRINIA_CuentaMerchant") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Return
        End If
        If Frm_CtaMerchant.Created = False Then
            Frm_CtaMerchant.StartPosition = FormStartPosition.CenterScreen
            Frm_CtaMerchant.Show()
        Else
            Frm_CtaMerchant.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Opens the merchant-response listing; unlike the grid double-click handlers, nothing is
    ''' preset and no query is run automatically.
    ''' </summary>
    Private Sub Btn_RespuestasMerchant_Click(sender As Object, e As EventArgs) Handles Btn_RespuestasMerchant.Click
        If Ws.HasAccess(Usuario, "BELRINIA_Listado_Respuesta_Merchant") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Return
        End If
        If Frm_ListadoRespuestaMerchant.Created = False Then
            Frm_ListadoRespuestaMerchant.StartPosition = FormStartPosition.CenterScreen
            Frm_ListadoRespuestaMerchant.Show()
        Else
            Frm_ListadoRespuestaMerchant.BringToFront()
        End If

    End Sub
    ''' <summary>
    ''' Opens the warehouse master window, gated like the other masters.
    ''' </summary>
    Private Sub Btn_MaestroAlmacen_Click(sender As Object, e As EventArgs) Handles Btn_MaestroAlmacen.Click
        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_de_Almacenes") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Return
        End If
        If Frm_MaestroAlmacen.Created = False Then
            Frm_MaestroAlmacen.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroAlmacen.Show()
        Else
            Frm_MaestroAlmacen.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the location master window under its own permission key.
    ''' </summary>
    Private Sub Btn_MaestroUbicaciones_Click(sender As Object, e As EventArgs) Handles Btn_MaestroUbicaciones.Click
        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_de_Ubicaciones") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Return
        End If
        If Frm_MaestroUbicaciones.Created = False Then
            Frm_MaestroUbicaciones.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroUbicaciones.Show()
        Else
            Frm_MaestroUbicaciones.BringToFront()
        End If
    End Sub


    ''' <summary>
    ''' Opens the taxpayer-type master window; a denied user gets the same critical message as every
    ''' other gated window.
    ''' </summary>
    Private Sub Btn_MaestroContribuyentes_Click(sender As Object, e As EventArgs) Handles Btn_MaestroContribuyentes.Click
        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_de_TipoContribuyente") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Return
        End If
        If Frm_MaestroTipoContribuyente.Created = False Then
            Frm_MaestroTipoContribuyente.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroTipoContribuyente.Show()
        Else
            Frm_MaestroTipoContribuyente.BringToFront()
        End If
    End Sub

End Class
