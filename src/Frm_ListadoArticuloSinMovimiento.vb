''' <summary>
''' Lists articles without movement for a date range, filtered by article group and category, with
''' data fetched from a web service and shown in Data_Auditoria. Load fills both filter combos and
''' binds the grid to an empty structure, so DarFormato always finds its named columns. Aceptar
''' starts an asynchronous query whose completion, CargarReporte, replaces datos, copies it to
''' Data_Reporte and reformats the grid. Imprimir copies datos to Data_Reporte, sets Reporte and
''' opens ReportsLaunch. The fields datos and UltimaConsulta carry the state between these steps,
''' and Loaded delays resize formatting until Load has run.
''' </summary>
Public Class Frm_ListadoArticuloSinMovimiento
    ''' <summary>
    ''' Set in Load; the Resize handler formats the grid only once this is True, since a resize can
    ''' fire before the grid has any columns.
    ''' </summary>
    Dim Loaded As Boolean = False
    Private Sub Btn_Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Imprimir.Click

        ' Counts grid rows, not datos: the empty structure bound on load has no rows, so printing
        ' stays blocked until a query returns at least one article.
        If Me.Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The splash opened here is closed by the CerrarSplashRobusto calls below.
        Show_Progress(msg_loading, 30)


        Data_Reporte = Nothing
        ' Copy gives the report its own DataSet, so later clearing of datos by Salir or Aceptar
        ' leaves the printed data intact.
        Data_Reporte = datos.Copy

        Reporte = "ArticulosSinMovimiento"

        ' Data_Reporte and Reporte must be set before this point; an already created report form
        ' is closed and shown again.
        If (ReportsLaunch.Created = False) Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Each close attempt is wrapped so an exception from it never ends the handler.
        Try
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try

        Try
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Loaded = True

        FormatearGrid(Data_Auditoria)

        ' Both pickers start at today, and DateHasta cannot move past today.
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today

        DateHasta.MaxDate = Date.Today

        ' With the filter active, neither picker can go earlier than FechaFiltroSENIAT;
        ' Convert.ToDateTime throws if that value is not a date, which aborts Load.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        ' LlenarComboGrupos rethrows its errors and LlenarComboCategoria has no handler, so a
        ' failing service call stops Load here.
        LlenarComboGrupos()
        LlenarComboCategoria()

        ' Fixed dates and an empty group are used only to get the column structure; without it
        ' DarFormato would fail on its first named column and show the error.
        datos = Ws.GetArticulosSinMovimientoEstructura("1900-01-01", "1900-01-01", "")
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()

    End Sub

    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click

        If System.Windows.Forms.MessageBox.Show("¿Desea cancelar la operación?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today

            ' The grid is still bound to a table of datos, so its DataSource is released next and
            ' rebound to the fresh structure.
            datos.Tables.Clear()

            Data_Auditoria.DataSource = Nothing

            Cbo_GrupoArt.SelectedIndex = 0

            datos = Ws.GetArticulosSinMovimientoEstructura("1900-01-01", "1900-01-01", "")
            Data_Auditoria.DataSource = datos.Tables(0)
            DarFormato()
        End If

    End Sub
    ''' <summary>
    ''' Holds whatever the grid currently shows; replaced by E.Result when the latest query
    ''' completes.
    ''' </summary>
    Dim datos As New DataSet
    Dim fechadesde As Date
    Dim fechahasta As Date
    ''' <summary>
    ''' Captured from the pickers on each Aceptar click and passed to the asynchronous call.
    ''' </summary>
    Dim fecha1 As Date
    Dim fecha2 As Date
    Dim UltimaConsulta As Guid

    Private Sub Btn_Aceptar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Aceptar.Click

        ' Cleared before validation, so even a click rejected by the checks below leaves datos
        ' without tables.
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
        End If
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        If Cbo_GrupoArt.Text.Length = 0 Then
            MsgBox("Debe seleccionar un grupo de articulo")
            Exit Sub
        End If

        If MessageBox.Show("Esta consulta puede demorar mucho tiempo,¿Desea continuar?",
             "Información del Sistema",
             MessageBoxButtons.YesNo,
             MessageBoxIcon.Warning) = DialogResult.Yes Then

            ' Only errors raised while starting the call are caught here; errors from the service
            ' arrive later in CargarReporte through E.Error.
            Try
                Show_Progress(msg_loading, 30)
                CargarReporteAsincrono()

            Catch ex As Exception
                Try
                    CerrarSplashRobusto()
                Catch
                End Try

                MessageBox.Show("Se a producido un error: " & ex.ToString, "Información del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

    End Sub

    Private Sub CargarReporteAsincrono()
        Dim GrupoArt As String = ""
        Dim Categoria As String = ""

        GrupoArt = If(IsNothing(Cbo_GrupoArt.SelectedValue), "", Cbo_GrupoArt.SelectedValue)
        Categoria = If(IsNothing(Cbo_Categoria.SelectedValue), "", Cbo_Categoria.SelectedValue)

        ' A fresh Guid gives every pending call its own user state, so a second query can start
        ' while an earlier one is still running; only the latest one's result is shown.
        UltimaConsulta = Guid.NewGuid
        Ws.GetArticulosSinMovimientoAsync(fecha1, fecha2, GrupoArt, Categoria, UltimaConsulta)
        ' The handler is removed again in CargarReporte once the latest result arrives, and is
        ' attached only once while queries are pending.
        RemoveHandler Ws.GetArticulosSinMovimientoCompleted, AddressOf CargarReporte
        AddHandler Ws.GetArticulosSinMovimientoCompleted, AddressOf CargarReporte
    End Sub

    Private Sub CargarReporte(sender As Object, E As Servicio.GetArticulosSinMovimientoCompletedEventArgs)
        ' Results of an earlier query replaced by a newer one are ignored.
        If Not UltimaConsulta.Equals(E.UserState) Then Exit Sub

        ' On failure the handler is detached, the splash closed and datos left as Aceptar cleared
        ' it.
        If E.Error IsNot Nothing Then
            RemoveHandler Ws.GetArticulosSinMovimientoCompleted, AddressOf CargarReporte
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MessageBox.Show("Se a producido un error: " & E.Error.ToString, "Información del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        datos = E.Result

        Try
            CerrarSplashRobusto()
        Catch
        End Try

        ' Kept in step with the grid so the report reflects this result even before Imprimir
        ' copies it again.
        Globales.Data_Reporte = datos.Copy

        Data_Auditoria.DataSource = datos.Tables(0)

        DarFormato()

        RemoveHandler Ws.GetArticulosSinMovimientoCompleted, AddressOf CargarReporte
    End Sub

    ''' <summary>
    ''' Hides every column, then shows and labels the named ones; a missing column name throws, and
    ''' the catch shows the message instead of failing.
    ''' </summary>
    Sub DarFormato()
        Try

            For col As Integer = 0 To Data_Auditoria.ColumnCount - 1
                Data_Auditoria.Columns(col).Visible = False
            Next

            Data_Auditoria.Columns("CodArticulo").Visible = True
            Data_Auditoria.Columns("NomArticulo").Visible = True
            Data_Auditoria.Columns("Precio").Visible = True
            Data_Auditoria.Columns("PrecioUsd").Visible = True
            Data_Auditoria.Columns("Existencia").Visible = True
            Data_Auditoria.Columns("FechaUltimoMovimiento").Visible = True
            Data_Auditoria.Columns("FechaUltimoEntrada").Visible = True
            Data_Auditoria.Columns("DiasDiferencia").Visible = True
            Data_Auditoria.Columns("NomGrpArticulo").Visible = True

            Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod. Artículo"
            Data_Auditoria.Columns("NomArticulo").HeaderText = "Descripción"
            Data_Auditoria.Columns("Precio").HeaderText = "Precio"
            Data_Auditoria.Columns("PrecioUsd").HeaderText = "Precio Usd"
            Data_Auditoria.Columns("Existencia").HeaderText = "Existencia"
            Data_Auditoria.Columns("FechaUltimoMovimiento").HeaderText = "Fecha Ult. Fact."
            Data_Auditoria.Columns("FechaUltimoEntrada").HeaderText = "Fecha Ult. Entrada"
            Data_Auditoria.Columns("DiasDiferencia").HeaderText = "Dias Diferencia Ult. Fact."
            Data_Auditoria.Columns("NomGrpArticulo").HeaderText = "Grp. Articulo"


            Data_Auditoria.Columns("CodArticulo").DisplayIndex = 0
            Data_Auditoria.Columns("NomArticulo").DisplayIndex = 1
            ' NomMarca gets a display position always but becomes visible only when
            ' ReporteInvPorMarca is enabled below.
            Data_Auditoria.Columns("NomMarca").DisplayIndex = 2
            Data_Auditoria.Columns("NomGrpArticulo").DisplayIndex = 3

            ' C2 uses the currency symbol and separators of each column's culture, e.g. 1234.5 in
            ' en-US shows as $1,234.50.
            Data_Auditoria.Columns("Precio").DefaultCellStyle.FormatProvider = VenezuelaFormat
            Data_Auditoria.Columns("PrecioUsd").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")

            Data_Auditoria.Columns("Precio").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("PrecioUsd").DefaultCellStyle.Format = "C2"
            Data_Auditoria.Columns("Existencia").DefaultCellStyle.Format = "N2"
            Data_Auditoria.Columns("FechaUltimoMovimiento").DefaultCellStyle.Format = "d"
            Data_Auditoria.Columns("FechaUltimoEntrada").DefaultCellStyle.Format = "d"

            Data_Auditoria.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("PrecioUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Auditoria.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            If ConfigPOS.Interfaces.ReporteInvPorMarca Then
                Data_Auditoria.Columns("NomMarca").Visible = True
                Data_Auditoria.Columns("NomMarca").HeaderText = "Marca"
            End If

            Data_Auditoria.Columns("NomArticulo").Width = 200

            ' Sums widths of visible columns; e.g. visible columns totalling 1100 in a 900-wide
            ' grid fix NomArticulo at 200 so the grid scrolls, otherwise it fills the spare width.
            ' Resize reruns this check.
            If (Aggregate Col As DataGridViewColumn In Data_Auditoria.Columns Where Col.Visible Into Sum(Col.Width)) > Data_Auditoria.Width Then
                Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Data_Auditoria.Columns("NomArticulo").Width = 200
            Else
                Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Enter moves from DateDesde to DateHasta, and Enter there runs the query, so the dates can be
    ''' entered from the keyboard alone.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub LlenarComboGrupos()
        Try
            Dim data As New DataSet
            data = Ws.GetGrupoArticuloSAPB1All

            Dim row As DataRow = data.Tables(0).NewRow
            row("Descripcion") = "TODOS"
            row("id") = "TODOS"
            data.Tables(0).Rows.InsertAt(row, 0)

            Cbo_GrupoArt.DataSource = data.Tables(0)
            Cbo_GrupoArt.DisplayMember = Trim(data.Tables(0).Columns("Descripcion").ColumnName)
            Cbo_GrupoArt.ValueMember = Trim(data.Tables(0).Columns("id").ColumnName)
            Cbo_GrupoArt.SelectedIndex = 0

        Catch ex As Exception
            ' Rethrown with only the message, so the original stack trace is not kept.
            Throw New Exception("Error in llenarCombo: " & ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboCategoria()

        Dim data As New DataSet
        data = Ws.GetCategoriasAll

        Dim newDataSet As DataSet = New DataSet
        ' Clone copies only the structure; the TODAS row is added first and ImportRow then appends
        ' the service rows after it.
        newDataSet = data.Clone
        ' The two values fill the table's first two columns in order.
        newDataSet.Tables(0).Rows.Add("TODAS", "TODAS")


        For Each row In data.Tables(0).Rows
            newDataSet.Tables(0).ImportRow(row)
        Next

        Cbo_Categoria.DataSource = newDataSet.Tables(0)
        Cbo_Categoria.DisplayMember = Trim(newDataSet.Tables(0).Columns("NombreCategoria").ColumnName)
        Cbo_Categoria.ValueMember = Trim(newDataSet.Tables(0).Columns("IdCategoria").ColumnName)
        Cbo_Categoria.SelectedIndex = 0

    End Sub

    Private Sub Frm_ListadoArticuloSinMovimiento_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try

            If Loaded Then
                DarFormato()
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
