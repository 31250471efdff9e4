' The form lists stock-document audit rows from a web service in a grid and can send them to a
' report. On load it fills the document-type combo, binds the result of a call with blank filters
' and 01-01-1900 dates, and formats the grid. Aceptar checks the date range, reads ObjType,
' TipoDoc and TipoDocCancel from the selected combo row and starts an asynchronous query tagged
' with a new Guid. The completion handler drops any reply whose Guid is not the latest, replaces
' datos, copies it to Data_Reporte and reapplies DarFormato.
Imports DevComponents.DotNetBar.Validator

Public Class Frm_ListadoAuditoriaPorDocumentoStock

    ''' <summary>
    ''' Holds the latest DataSet from the service; it is replaced, not merged, on each load, and its
    ''' first table is the grid's source.
    ''' </summary>
    Dim datos As New DataSet
    ''' <summary>
    ''' fecha1 and fecha2 are the range sent with the asynchronous query, taken from the pickers in
    ''' Btn_Aceptar_Click.
    ''' </summary>
    Dim fechadesde, fechahasta, fecha1, fecha2 As Date
    ''' <summary>
    ''' ObjType, TipoDoc and TipoDocCancel are copied from the selected combo row before each query
    ''' and sent as filters.
    ''' </summary>
    Dim ObjType As String = ""
    Dim TipoDoc As String = ""
    Dim TipoDocCancel As String = ""
    ''' <summary>
    ''' Set to "Desde ... hasta ..." from the pickers' text just before printing; it is Public, so
    ''' code outside the form can read it.
    ''' </summary>
    Public str_Periodo As String
    ''' <summary>
    ''' Sum of the widths of visible columns, measured once at load; while it is zero, DarFormato
    ''' never sets the description column to Fill.
    ''' </summary>
    Private AnchoColumnasGrillaPrincipal As Integer
    ''' <summary>
    ''' Keeps Resize from calling DarFormato before the grid has a source with the named columns.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Guid of the most recent request, so a slow older reply cannot overwrite a newer one.
    ''' </summary>
    Private GuidConsultaActual As Guid

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' With no rows the report is never opened.
        If Data_Auditoria.Rows.Count = 0 Then MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical) : Exit Sub
        str_Periodo = "Desde " & DateDesde.Text & " hasta " & DateHasta.Text
        Show_Progress(Globales.msg_loading, 30)
        Data_Reporte = Nothing
        ' The report gets a copy, so clearing or replacing datos on a later query does not change
        ' the data it was given.
        Data_Reporte = datos.Copy()
        Reporte = "Auditoria Documento Stock"
        ' An already created ReportsLaunch is closed before Show, so every print passes through
        ' Show with the current Reporte and Data_Reporte.
        If ReportsLaunch.Created = False Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            ' Errors while closing the progress splash are swallowed so they cannot abort the
            ' print.
            CerrarSplashRobusto()
        Catch
        End Try
        Try
            CerrarSplashRobusto()
        Catch
        End Try


    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FormatearGrid(Data_Auditoria)

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        ' No end date after today can be picked.
        DateHasta.MaxDate = Date.Today
        LlenarCombo()
        'Nada
        datos = Ws.GetAuditoriaPorDocumentosStock("", "", "", "", "01-01-1900", "01-01-1900")
        ' Binding this first result gives the grid its columns, which DarFormato looks up by name.
        Data_Auditoria.DataSource = datos.Tables(0)
        ' Set only after binding, because Resize relies on the columns existing.
        Loaded = True
        DarFormato()

        ' Measured after the first DarFormato, so hidden Usuario is excluded; e.g. visible widths
        ' 100, 200 and 150 give 450. DarFormato then runs again so the width test can use this
        ' sum.
        For i = 0 To Data_Auditoria.ColumnCount - 1 Step 1
            If Data_Auditoria.Columns(i).Visible Then
                AnchoColumnasGrillaPrincipal += Data_Auditoria.Columns(i).Width
            End If
        Next

        DarFormato()


    End Sub

    ''' <summary>
    ''' Resets the filters and rebinds the blank-filter listing; the form stays open.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Txt_NumDoc.Text = ""
        Cbo_TipoDoc.Text = ""
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        datos = Ws.GetAuditoriaPorDocumentosStock("", "", "", "", "01-01-1900", "01-01-1900")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        'Recupero las fechas
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        ' E.g. Desde on the 10th and Hasta on the 5th shows the red banner and no query is sent.
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha Desde no debe ser mayor que la fecha Hasta", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        'consulto la nueva informacion
        Try

            Dim dt As New DataTable
            Dim row_ As DataRow


            ' The combo's source is the table built in LlenarCombo; if no row has this id, First
            ' throws, the catch shows the message and no query is started.
            dt = Cbo_TipoDoc.DataSource
            row_ = dt.Select($"id='{Cbo_TipoDoc.SelectedValue}'").First
            ObjType = row_("ObjType")
            TipoDoc = row_("TipoDoc")
            TipoDocCancel = row_("TipoDocCancel")


            ' The progress shown here is closed by the completion handler, on success or on error.
            Show_Progress(Globales.msg_loading, 30)
            CargarListadoAuditoriaPorDocumentosStockAsincrono()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub CargarListadoAuditoriaPorDocumentosStockAsincrono()
        Dim GuidConsulta As New Guid
        GuidConsulta = Guid.NewGuid()
        GuidConsultaActual = GuidConsulta
        ' The Guid is passed as user state and returned in the completed event's UserState.
        Ws.GetAuditoriaPorDocumentosStockAsync(Txt_NumDoc.Text, ObjType, TipoDoc, TipoDocCancel, fecha1, fecha2, GuidConsulta)

        ' Removing before adding keeps exactly one subscription however often Aceptar is pressed;
        ' removing an absent handler does nothing.
        RemoveHandler Ws.GetAuditoriaPorDocumentosStockCompleted, AddressOf CargarListadoAuditoriaPorDocumentosStock
        AddHandler Ws.GetAuditoriaPorDocumentosStockCompleted, AddressOf CargarListadoAuditoriaPorDocumentosStock
    End Sub

    Private Sub CargarListadoAuditoriaPorDocumentosStock(sender As Object, E As Servicio.GetAuditoriaPorDocumentosStockCompletedEventArgs)

        ' UserState holds a boxed Guid, and Equals compares its value with the latest request's.
        If Not GuidConsultaActual.Equals(E.UserState) Then Exit Sub

        ' On error the grid and datos keep the previous result.
        If E.Error IsNot Nothing Then
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            RemoveHandler Ws.GetAuditoriaPorDocumentosStockCompleted, AddressOf CargarListadoAuditoriaPorDocumentosStock
            MsgBox(E.Error.Message)
            Exit Sub
        End If

        ' Earlier result tables are cleared only when the new result is here.
        If datos.Tables.Count > 0 Then datos.Tables.Clear()
        datos = E.Result
        Try
            'Operaciones sobre la interfaz, aquí
            CerrarSplashRobusto()
        Catch

        End Try

        ' Refreshed so a later print uses this result.
        Data_Reporte = datos.Copy

        ' Rebinding rebuilds the columns, so their format must be applied again.
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

        datos.GetChanges()

        ' Detached after each reply; the next query attaches it again.
        RemoveHandler Ws.GetAuditoriaPorDocumentosStockCompleted, AddressOf CargarListadoAuditoriaPorDocumentosStock

    End Sub

    ''' <summary>
    ''' Sets headers, order, widths and formats by column name, so every named column must exist in
    ''' the bound table. "d", "t" and "N2" give short date, short time and two decimals.
    ''' </summary>
    Sub DarFormato()
        Data_Auditoria.Columns("Usuario").Visible = False
        Data_Auditoria.Columns("DocDate").HeaderText = "Fecha"
        Data_Auditoria.Columns("TipoDoc").HeaderText = "Tipo Doc."
        Data_Auditoria.Columns("docnum").HeaderText = "Nro.Documento"
        Data_Auditoria.Columns("ItemCode").HeaderText = "Codigo"
        Data_Auditoria.Columns("Dscription").HeaderText = "Descripcion"
        Data_Auditoria.Columns("Entrada").HeaderText = "Entrada"
        Data_Auditoria.Columns("Salida").HeaderText = "Salida"
        Data_Auditoria.Columns("Comentario").HeaderText = "Comentario"
        Data_Auditoria.Columns("WhsCodeHome").HeaderText = "Almacen"
        Data_Auditoria.Columns("WhsCodeDest").HeaderText = "Almacen Destino"
        Data_Auditoria.Columns("Hora").HeaderText = "Hora"
        Data_Auditoria.Columns("Usuario").HeaderText = "Usuario"

        Data_Auditoria.Columns("DocDate").DisplayIndex = 0
        Data_Auditoria.Columns("Hora").DisplayIndex = 1
        Data_Auditoria.Columns("TipoDoc").DisplayIndex = 2
        Data_Auditoria.Columns("docnum").DisplayIndex = 3
        Data_Auditoria.Columns("ItemCode").DisplayIndex = 4
        Data_Auditoria.Columns("Dscription").DisplayIndex = 5
        Data_Auditoria.Columns("Entrada").DisplayIndex = 6
        Data_Auditoria.Columns("Salida").DisplayIndex = 7
        Data_Auditoria.Columns("Comentario").DisplayIndex = 8
        Data_Auditoria.Columns("WhsCodeHome").DisplayIndex = 9
        Data_Auditoria.Columns("WhsCodeDest").DisplayIndex = 10
        Data_Auditoria.Columns("Usuario").DisplayIndex = 11


        Data_Auditoria.Columns("Dscription").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Data_Auditoria.Columns("Entrada").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Salida").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Data_Auditoria.Columns("DocDate").DefaultCellStyle.Format = "d"
        Data_Auditoria.Columns("Hora").DefaultCellStyle.Format = "t"

        Data_Auditoria.Columns("Entrada").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("Salida").DefaultCellStyle.Format = "N2"

        Data_Auditoria.Columns("Dscription").Width = 200
        Data_Auditoria.Columns("Comentario").Width = 150
        ' E.g. grid 1200 wide with columns totalling 1000: description fills the free space; grid
        ' 900 wide: it stays 200 wide and the grid scrolls horizontally.
        If Data_Auditoria.Width > AnchoColumnasGrillaPrincipal And AnchoColumnasGrillaPrincipal > 0 Then
            'Si cabe toda la informacion en la grilla 
            Data_Auditoria.Columns("Dscription").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            'Si no cabe toda la informacion en la grilla .. la columna descripcion se dejara fija sin autoajuste..para forzar el uso del scroolbar
            Data_Auditoria.Columns("Dscription").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("Dscription").Width = 200
        End If

    End Sub

    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from Desde to Hasta, and Enter in Hasta runs the query.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub LlenarCombo()
        Dim ds_doc As New DataSet
        Dim ds_docAll As New DataSet

        ds_doc = Ws.GetTipoDocumentoAuditoriaStockAll()
        'Creando nuevo dataset ds_docAll, con la misma estructura de ds_doc
        ds_docAll = ds_doc.Clone()

        ' The values go to columns by position, so their order must match the service table's
        ' columns.
        ds_docAll.Tables(0).Rows.Add(New Object() {0, "", "TODOS", "TODOS", "TODOS"})

        For Each row As DataRow In ds_doc.Tables(0).Rows
            ds_docAll.Tables(0).ImportRow(row)
        Next

        Cbo_TipoDoc.DataSource = ds_docAll.Tables(0) 'Datos para rellenar
        Cbo_TipoDoc.DisplayMember = Trim(ds_docAll.Tables(0).Columns("Nombre").ColumnName)
        Cbo_TipoDoc.ValueMember = Trim(ds_docAll.Tables(0).Columns("id").ColumnName)
        Cbo_TipoDoc.SelectedIndex = 0
    End Sub

    Private Sub Txt_RifCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NumDoc.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Advertencia shows a red banner, Exito a green one; any other Tipo shows nothing. Timer1
    ''' hides the banner after 5000 ms.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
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

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        ' Stopping makes the banner hide once, not on every interval.
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Re-running DarFormato on resize re-evaluates Fill against fixed width; any error is ignored.
    ''' </summary>
    Private Sub Frm_ListadoAuditoriaStock_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception
        End Try

    End Sub
End Class
