Public Class Frm_ListadoMaestrodeArticulos
    Dim datos As New DataSet

    ''' <summary>
    ''' Filter values read from the combos' SelectedValue; Btn_Aceptar overwrites them before each
    ''' query.
    ''' </summary>
    Dim Departamento, Marca, Procedencia, GrpArticulo, Ubicacion As String

    Public str_Periodo As String


#Region "Botones del ToolStrip"

#Region "Botón Imprimir del ToolStrip"
    ''' <summary>
    ''' Hands a copy of the current report data to the shared report globals and opens the viewer;
    ''' nothing is printed when the grid is empty.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click


        If Grd_Reporte.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Globales.Show_Progress(Globales.msg_loading, 30)

        Globales.Data_Reporte = Nothing
        Globales.Reporte = "Listado Maestro de Articulos"


        ' A copy is handed over, so later fetches that clear or replace datos leave the data given
        ' to the viewer unchanged.
        Globales.Data_Reporte = datos.Copy

        ' If the viewer form already exists it is closed and shown again, so it reopens and reads
        ' the new Data_Reporte and Reporte values.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Failures while closing the progress splash are ignored so the viewer stays open.
        Try
            Globales.CerrarSplashRobusto()
        Catch ex As Exception

        End Try

    End Sub
#End Region

#End Region

#Region "Procesos y Funciones"

#Region "Cargar Datos al inicio"
    ''' <summary>
    ''' The combos must be filled before their SelectedValue is read, and Loaded is set before the
    ''' first DarFormato so resize events raised earlier skip formatting.
    ''' </summary>
    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Globales.FormatearGrid(Grd_Reporte)


        LlenarDepartamento()
        LlenarMarca()
        LlenarGrupoArticulos()
        LlenarProcedencia()
        LlenarUbicacion()


        Departamento = CStr(Cbo_Departamento.SelectedValue)
        Marca = CStr(Cbo_Marca.SelectedValue)
        Procedencia = CStr(Cbo_Procedencia.SelectedValue)
        GrpArticulo = CStr(Cbo_GrpArticulo.SelectedValue)
        Ubicacion = CStr(Cbo_Ubicacion.SelectedValue)

        ' The initial query uses fixed literal arguments rather than the combo selections captured
        ' just above.
        datos = Globales.Ws.GetReporteMaestradeArticulos("xxxx", "xxxx", "xxxx", "xxxx", "xxxx")

        Grd_Reporte.DataSource = datos.Tables(0)

        Loaded = True
        ' On this first pass AnchoColumnasGrillaPrincipal is still 0, so DarFormato gives
        ' NomArticulo a fixed 200-pixel width. Those widths are summed next, and the second
        ' DarFormato call can then switch that column to Fill.
        DarFormato()

        ' Adds the widths of the visible columns only, giving the minimum width the grid needs.
        ' Example: eight visible columns of 100 pixels give 800, so a 1000-pixel grid lets
        ' NomArticulo fill the extra space.
        For i As Integer = 0 To Grd_Reporte.ColumnCount - 1 Step 1
            If Grd_Reporte.Columns(i).Visible Then
                AnchoColumnasGrillaPrincipal += Grd_Reporte.Columns(i).Width
            End If
        Next
        DarFormato()
    End Sub
#End Region

#Region "Cargar lista de Grupos de Articulos y/o Sustancias Controladas"
    Private Sub LlenarGrupoArticulos()
        Dim dtsGrp As New DataSet
        dtsGrp = Globales.Ws.GetGruposArticulosVentaControlada

        Dim FilaNueva As DataRow = dtsGrp.Tables(0).NewRow
        FilaNueva("id") = "TODOS"
        FilaNueva("Descripcion") = "TODOS"
        dtsGrp.Tables(0).Rows.InsertAt(FilaNueva, 0)

        Cbo_GrpArticulo.DataSource = dtsGrp.Tables(0)
        Cbo_GrpArticulo.DisplayMember = Trim(dtsGrp.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_GrpArticulo.ValueMember = Trim(dtsGrp.Tables(0).Columns("id").ColumnName)

        Try
            ' Errors from setting the selection, such as on an empty list, are ignored.
            Cbo_GrpArticulo.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Cargar lista de Departamentos"
    Private Sub LlenarDepartamento()
        Dim dtsGrp As New DataSet
        dtsGrp = Globales.Ws.GetDepartamentoSelectAll

        Dim FilaNueva As DataRow = dtsGrp.Tables(0).NewRow
        FilaNueva("CodDepartamento") = "TODOS"
        FilaNueva("Descripcion") = "TODOS"
        dtsGrp.Tables(0).Rows.InsertAt(FilaNueva, 0)

        Cbo_Departamento.DataSource = dtsGrp.Tables(0)
        Cbo_Departamento.DisplayMember = Trim(dtsGrp.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_Departamento.ValueMember = Trim(dtsGrp.Tables(0).Columns("CodDepartamento").ColumnName)

        Try
            Cbo_Departamento.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Cargar lista de Procedencia"
    ''' <summary>
    ''' Origin has a single column, so it serves as both the display text and the value.
    ''' </summary>
    Private Sub LlenarProcedencia()
        Dim dtsGrp As New DataSet
        dtsGrp = Globales.Ws.GetAdicional03SelectAll

        Dim FilaNueva As DataRow = dtsGrp.Tables(0).NewRow
        FilaNueva("Adicional03") = "TODOS"
        FilaNueva("Adicional03") = "TODOS"
        dtsGrp.Tables(0).Rows.InsertAt(FilaNueva, 0)

        Cbo_Procedencia.DataSource = dtsGrp.Tables(0)
        Cbo_Procedencia.DisplayMember = Trim(dtsGrp.Tables(0).Columns("Adicional03").ColumnName)
        Cbo_Procedencia.ValueMember = Trim(dtsGrp.Tables(0).Columns("Adicional03").ColumnName)

        Try
            Cbo_Procedencia.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Cargar lista de Ubicacion"
    Private Sub LlenarUbicacion()
        Dim dtsGrp As New DataSet
        dtsGrp = Globales.Ws.GetAdicional05SelectAll

        Dim FilaNueva As DataRow = dtsGrp.Tables(0).NewRow
        FilaNueva("Adicional05") = "TODOS"
        FilaNueva("Adicional05") = "TODOS"
        dtsGrp.Tables(0).Rows.InsertAt(FilaNueva, 0)

        Cbo_Ubicacion.DataSource = dtsGrp.Tables(0)
        Cbo_Ubicacion.DisplayMember = Trim(dtsGrp.Tables(0).Columns("Adicional05").ColumnName)
        Cbo_Ubicacion.ValueMember = Trim(dtsGrp.Tables(0).Columns("Adicional05").ColumnName)

        Try
            Cbo_Ubicacion.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Cargar lista de Marcas"
    Private Sub LlenarMarca()
        Dim dtsGrp As New DataSet
        dtsGrp = Globales.Ws.GetMarcaAll

        Dim FilaNueva As DataRow = dtsGrp.Tables(0).NewRow
        FilaNueva("Codigo") = "TODOS"
        FilaNueva("Nombre") = "TODOS"
        dtsGrp.Tables(0).Rows.InsertAt(FilaNueva, 0)

        Cbo_Marca.DataSource = dtsGrp.Tables(0)
        Cbo_Marca.DisplayMember = Trim(dtsGrp.Tables(0).Columns("Nombre").ColumnName)
        Cbo_Marca.ValueMember = Trim(dtsGrp.Tables(0).Columns("Codigo").ColumnName)

        Try
            Cbo_Marca.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Botón Cancelar del ToolStrip"
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click

        datos.Tables.Clear()
        Grd_Reporte.DataSource = Nothing

        LlenarDepartamento()
        LlenarMarca()
        LlenarGrupoArticulos()
        LlenarProcedencia()
        LlenarUbicacion()

        datos = Globales.Ws.GetReporteMaestradeArticulos("xxxx", "xxxx", "xxxx", "xxxx", "xxxx")
        Grd_Reporte.DataSource = datos.Tables(0)
        DarFormato()

    End Sub
#End Region

#Region "Botón Aceptar del ToolStrip"
    ''' <summary>
    ''' Runs the report with the current combo selections. The arguments are passed in the order
    ''' Departamento, Marca, GrpArticulo, Procedencia, Ubicacion.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click

        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If


        Departamento = ""
        Marca = ""
        Procedencia = ""
        GrpArticulo = ""
        Ubicacion = ""


        Departamento = CStr(Cbo_Departamento.SelectedValue)
        Marca = CStr(Cbo_Marca.SelectedValue)
        Procedencia = CStr(Cbo_Procedencia.SelectedValue)
        GrpArticulo = CStr(Cbo_GrpArticulo.SelectedValue)
        Ubicacion = CStr(Cbo_Ubicacion.SelectedValue)


        datos = Globales.Ws.GetReporteMaestradeArticulos(Departamento, Marca, GrpArticulo, Procedencia, Ubicacion)
        Grd_Reporte.DataSource = datos.Tables(0)

        DarFormato()

    End Sub
#End Region

#Region "Dar formato a la grilla"
    ''' <summary>
    ''' Rebinds the grid to datos, then hides every column and shows only the eight listed. Any
    ''' failure, such as a listed column missing from the result, is caught and its text shown in a
    ''' message box.
    ''' </summary>
    Private Sub DarFormato()

        Try
            Grd_Reporte.DataSource = datos.Tables(0)

            For Each item As DataGridViewColumn In Grd_Reporte.Columns
                item.Visible = False
            Next

            Dim ListadeColumnas As New List(Of String)({"CodBarra", "CodArticulo", "NomArticulo", "Existencia", "NomDepartamento", "NomGrpArticulo", "NomMarca", "Procedencia"})


            For i As Integer = 0 To ListadeColumnas.Count - 1

                Grd_Reporte.Columns(ListadeColumnas.Item(i)).Visible = True

            Next

            Grd_Reporte.Columns("CodBarra").HeaderText = "Cod. Barra"
            Grd_Reporte.Columns("CodArticulo").HeaderText = "CodArticulo"
            Grd_Reporte.Columns("NomArticulo").HeaderText = "Descripción"
            Grd_Reporte.Columns("Existencia").HeaderText = "Cantidad"
            Grd_Reporte.Columns("NomDepartamento").HeaderText = "Departamento"
            Grd_Reporte.Columns("NomGrpArticulo").HeaderText = "Grp.Articulo"
            Grd_Reporte.Columns("NomMarca").HeaderText = "Marca"
            Grd_Reporte.Columns("Procedencia").HeaderText = "Procedencia"

            ' The number of decimals comes from the POS configuration. Example:
            ' NumDecimalesCantidad = 2 gives format "N2", so 1234.5 displays with thousands
            ' grouping and two decimals.
            Grd_Reporte.Columns("Existencia").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)

            Grd_Reporte.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' NomArticulo fills the spare space only when the grid is wider than the measured
            ' column total; otherwise it is fixed at 200 pixels and the grid scrolls.
            If (CDec(Grd_Reporte.Width) > CDec(AnchoColumnasGrillaPrincipal) And AnchoColumnasGrillaPrincipal > 0) Then
                Grd_Reporte.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                Grd_Reporte.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Grd_Reporte.Columns("NomArticulo").Width = 200
            End If


        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region

#Region "Generar Reporte de Resumen de Ventas Sustancias Controladas"
    ''' <summary>
    ''' Completion handler for the asynchronous controlled-sales report call. It takes E.Result as
    ''' the new datos, copies it into Data_Reporte and rebinds and formats the grid.
    ''' </summary>
    Private Sub CargarReporteArticulosVentaControlada(ByVal sender As System.Object, ByVal E As BELRINIA.Servicio.GetReporteArticulosVentaControladaCompletedEventArgs)

        Try

            datos = E.Result

            Try
                Globales.CerrarSplashRobusto()
            Catch
            End Try

            Globales.Data_Reporte = datos.Copy

            'Llenando Grid
            Grd_Reporte.DataSource = datos.Tables(0)
            DarFormato()

            datos.GetChanges()


        Catch ex As Exception

        End Try

        ' Runs whether or not loading the result failed, so the Accept button is always
        ' re-enabled.
        Btn_Aceptar.Enabled = True

        Try
            Globales.CerrarSplashRobusto()
        Catch
        End Try

        ' Removes itself from the event, so each subscription handles a single completion.
        RemoveHandler Globales.Ws.GetReporteArticulosVentaControladaCompleted, AddressOf CargarReporteArticulosVentaControlada
    End Sub
#End Region

#Region "Redimencionar vista cuando se hace resize del formulario"
    ''' <summary>
    ''' Sum of visible column widths measured once during load; 0 means not yet measured.
    ''' </summary>
    Dim AnchoColumnasGrillaPrincipal As Integer
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Reformats on every resize after load so the NomArticulo width rule adapts to the new grid
    ''' width.
    ''' </summary>
    Private Sub Frm_ListadoMovimientoSustanciasControladas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            If Loaded = True Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#End Region

#Region "Eventos Combo/DateTime"
    ''' <summary>
    ''' Marks Enter as handled so the key does no default action in the control.
    ''' </summary>
    Private Sub cbo_caja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
        End If
    End Sub

    Private Sub DateDesde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter here also runs the query by clicking the Accept button from code.
    ''' </summary>
    Private Sub DateHasta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.Btn_Aceptar.PerformClick()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Shows a coloured banner with the message: red for ten seconds for Advertencia, green for
    ''' five seconds for Exito. Any other Tipo shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Muestra Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Muestra Informacion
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
    ''' Hides the banner and stops the timer, so each message is shown only once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

End Class
