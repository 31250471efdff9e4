Public Class frm_ListadoArticulosStockNegativo

    Private ds_Datos As New DataSet
    Private str_Grupo As String
    Dim loaded As Boolean = False

    Private Sub Frm_ListadoArticulosStockNegativo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loaded = True
        ' This initial query with a fixed argument gives ds_Datos a table, so the grid gets the
        ' named columns DarFormato needs even though LimpiarControles then removes the rows.
        ds_Datos = Ws.GetReporteMercanciaConStockNegativo("XYXYXY2")
        ' The combo must be filled before LimpiarControles, which sets SelectedIndex to 0 and
        ' would fail on an empty combo.
        LlenarComboGrpArticulo() 'LLENAMOS EL COMBO DE LOS GRUPOS DE ARTICULO
        LimpiarControles()
        DarFormato()
        FormatearGrid(grd_Datos)
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        ' If Consultar returns early because no group is selected, ds_Datos still holds the
        ' previous result, and that result is redisplayed.
        Consultar()
        If Not ds_Datos.Tables.Count > 0 Then Return
        If ds_Datos.Tables(0).Rows.Count > 0 Then
            ActualizarGrid()
        Else
            ' The grid is refreshed on an empty result too, so rows from an earlier query don't
            ' stay on screen.
            ActualizarGrid()
            MsgBox("No se encontraron registros")
        End If
    End Sub

    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        LimpiarControles()
    End Sub

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        If grd_Datos.Rows.Count = 0 Then
            MsgBox("No Existe Informacion para Imprimir")
            Return
        End If
        imprimir()
    End Sub

    Private Sub imprimir()
        Try
            Show_Progress(msg_loading, 30)
            Data_Reporte = Nothing
            Reporte = "Listado_ArticulosStockNegativo"
            ' A copy is handed to the report, so later queries or clearing of ds_Datos don't
            ' change the data already sent.
            Data_Reporte = ds_Datos.Copy()
            If Not ReportsLaunch.Created Then
                ReportsLaunch.Show()
            Else
                ' An open report window is closed and shown again, so it is rebuilt from the new
                ' Data_Reporte and Reporte values.
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            End If
        Catch ex As Exception
            Throw New Exception("Error in imprimir: " & ex.Message)
        End Try
        Try 
            ' Failures while closing the splash are ignored, so they never reach the caller after
            ' the report has opened.
            CerrarSplashRobusto()
        Catch : End Try
    End Sub

    Private Sub Consultar()
        Try
            If cmb_Grupo.SelectedIndex = -1 Then
                MsgBox("Debe seleccionar un grupo de artículo")
                Return
            End If
            str_Grupo = cmb_Grupo.SelectedValue.ToString
            If str_Grupo = "TODOS" Then str_Grupo = ""
            ds_Datos = Ws.GetReporteMercanciaConStockNegativo(str_Grupo)
        Catch ex As Exception
            Throw New Exception("Error in Consultar: " & ex.Message)
        End Try
    End Sub

    Private Sub LimpiarControles()
        Try
            str_Grupo = ""
            cmb_Grupo.SelectedIndex = 0
            ' DataSet.Clear removes rows but keeps tables and columns, so the grid stays bound
            ' with its columns and DarFormato can still find them.
            ds_Datos.Clear()
            ActualizarGrid()
        Catch ex As Exception
            Throw New Exception("Error in LimpiarControles: " & ex.Message)
        End Try
    End Sub

    Private Sub ActualizarGrid()
        If ds_Datos.Tables.Count > 0 Then
            grd_Datos.DataSource = ds_Datos.Tables(0)
            DarFormato()
        End If
    End Sub


    Private Sub DarFormato()
        Try

            Dim I As Integer
            ' Every column is hidden first, then only the wanted ones are shown, so CodigoAlmacen
            ' and any other returned columns stay hidden.
            For I = 0 To grd_Datos.ColumnCount - 1
                grd_Datos.Columns(I).Visible = False
            Next

            grd_Datos.Columns("NombreAlmacen").Visible = True
            grd_Datos.Columns("CodArticulo").Visible = True
            grd_Datos.Columns("NomArticulo").Visible = True
            grd_Datos.Columns("Existencia").Visible = True
            grd_Datos.Columns("NomGrpArticulo").Visible = True

            If ConfigPOS.Interfaces.ReporteInvPorMarca Then
                grd_Datos.Columns("NomMarca").Visible = True
            End If


            grd_Datos.Columns("CodigoAlmacen").DisplayIndex = 0
            grd_Datos.Columns("NombreAlmacen").DisplayIndex = 1
            grd_Datos.Columns("CodArticulo").DisplayIndex = 2
            grd_Datos.Columns("NomArticulo").DisplayIndex = 3
            grd_Datos.Columns("NomGrpArticulo").DisplayIndex = 4
            grd_Datos.Columns("NomMarca").DisplayIndex = 5
            grd_Datos.Columns("Existencia").DisplayIndex = 6

            grd_Datos.Columns("CodigoAlmacen").HeaderText = "Cod. Almacen"
            grd_Datos.Columns("NombreAlmacen").HeaderText = "Almacen"
            grd_Datos.Columns("CodArticulo").HeaderText = "Cod. Articulo"
            grd_Datos.Columns("NomArticulo").HeaderText = "Descripción"
            grd_Datos.Columns("Existencia").HeaderText = "Existencia"
            grd_Datos.Columns("NomGrpArticulo").HeaderText = "Grupo"
            grd_Datos.Columns("NomMarca").HeaderText = "Marca"

            grd_Datos.Columns("Existencia").DefaultCellStyle.Format = "N3"
            grd_Datos.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            grd_Datos.Columns("NomArticulo").Width = 200
            ' The description is first fixed at 200 so the sum measures the minimum layout. For
            ' example, visible widths of 700 in an 800-wide grid leave room, so the column fills
            ' the rest; in a 600-wide grid it stays at 200 and the grid scrolls.
            If grd_Datos.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > grd_Datos.Width Then
                grd_Datos.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                ' The width is set again after leaving Fill mode, because the column keeps the
                ' width it had while filling.
                grd_Datos.Columns("NomArticulo").Width = 200
            Else
                grd_Datos.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If


        Catch ex As Exception
            Throw New Exception("Error in DarFormato: " & ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboGrpArticulo()
        Try
            Dim dse_Grupo As New DataSet
            dse_Grupo = Ws.GetGrupoArticuloSAPB1All
            Dim dr As DataRow
            dr = dse_Grupo.Tables(0).NewRow
            dr("Descripcion") = "TODOS"
            ' The id column receives a string here, and this row is inserted at index 0 so that
            ' SelectedIndex 0 selects all groups.
            dr("id") = "TODOS"
            dse_Grupo.Tables(0).Rows.InsertAt(dr, 0)
            cmb_Grupo.DataSource = dse_Grupo.Tables(0)
            cmb_Grupo.DisplayMember = Trim(dse_Grupo.Tables(0).Columns("Descripcion").ColumnName)
            cmb_Grupo.ValueMember = Trim(dse_Grupo.Tables(0).Columns("id").ColumnName)
            cmb_Grupo.SelectedIndex = 0

        Catch ex As Exception
            Throw New Exception("Error in llenarCombo: " & ex.Message)
        End Try
    End Sub

    Private Sub frm_ListadoArticulosStockNegativo_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' Errors are swallowed because resizing can happen while the grid has no bound
            ' columns.
            If loaded Then DarFormato()
        Catch ex As Exception
        End Try
    End Sub

End Class
