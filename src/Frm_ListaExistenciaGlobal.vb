''' <summary>
''' Consolidated stock: what every branch and warehouse holds, for one article or for all of them
''' when no code is given, shown in the grid and printed through ReportsLaunch.
''' </summary>
Public Class Frm_ListaExistenciaGlobal
    ''' <summary>
    ''' The full last result from the service. Buscar always filters from it, so clearing the
    ''' filter brings the rows back.
    ''' </summary>
    Dim datos As New DataSet

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing
        Reporte = "Listado Existencias Global"

        ' The report gets the rows the filter leaves, under the service table's name.
        Dim tablaReporte = New DataSet
        Dim tabla = TryCast(Data_Auditoria.DataSource, DataTable).Copy
        tabla.TableName = datos.Tables(0).TableName
        tablaReporte.Tables.Add(tabla)

        Data_Reporte = tablaReporte.Copy

        If ReportsLaunch.Created Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If

        Try
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    Private Sub Frm_ListaExistenciaGlobal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FormatearGrid(Data_Auditoria)
        ' Searching stays disabled until the first Consultar.
        Txt_Filtro.Enabled = False
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        ' An empty code asks for every article.
        datos = Ws.GetExistenciasSucursales(Trim(Txt_CodArticulo.Text))
        Txt_Filtro.Enabled = True
        Buscar()
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing
        Txt_CodArticulo.Text = ""
        Txt_Filtro.Text = ""
        Txt_Filtro.Enabled = False
    End Sub

    Private Sub DarFormato()
        For Each Columna As DataGridViewColumn In Data_Auditoria.Columns
            If Columna.ValueType Is GetType(Decimal) OrElse Columna.ValueType Is GetType(Double) Then
                Columna.DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
                Columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
        Next
        If Data_Auditoria.Columns.Contains("NomArticulo") Then Data_Auditoria.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    ''' <summary>
    ''' Keeps the rows whose code or name contains one of the ';'-separated terms typed in
    ''' Txt_Filtro, ignoring case. An empty filter keeps them all.
    ''' </summary>
    Private Sub Buscar()
        Try
            If datos.Tables.Count = 0 Then Exit Sub
            Dim query = datos.Tables(0).AsEnumerable()
            Dim filtros = Txt_Filtro.Text.Trim().Split(";"c).Select(Function(s) s.Trim().ToLower()).Where(Function(s) Not String.IsNullOrEmpty(s)).ToArray()
            If filtros.Length > 0 Then
                query = query.Where(Function(row)
                                        Dim articulo As String = If(row.Table.Columns.Contains("CodArticulo"), row.Item("CodArticulo").ToString, "").ToLower()
                                        Dim nombre As String = If(row.Table.Columns.Contains("NomArticulo"), row.Item("NomArticulo").ToString, "").ToLower()
                                        Return filtros.Any(Function(term) articulo.Contains(term) Or nombre.Contains(term))
                                    End Function)
            End If

            ' CopyToDataTable throws on an empty sequence, so no match binds an empty clone.
            If query.Any() Then
                Data_Auditoria.DataSource = query.CopyToDataTable
            Else
                Data_Auditoria.DataSource = datos.Tables(0).Clone
            End If
            DarFormato()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    Private Sub Txt_CodArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub Txt_Filtro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Filtro.TextChanged
        ' Restarting the timer on every keystroke delays Buscar until 200 ms after the last change.
        TimerSearch.Stop()
        TimerSearch.Start()
    End Sub

    Private Sub TimerSearch_Tick(sender As Object, e As EventArgs) Handles TimerSearch.Tick
        TimerSearch.Stop()
        Buscar()
    End Sub
End Class
