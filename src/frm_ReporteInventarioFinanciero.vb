''' <summary>
''' Shows the current financial inventory for a chosen currency and an optional item group in a
''' grid, totals it, and passes a copy of the data to ReportsLaunch for printing. On load the
''' currency combo is filled, the web service is queried and the grid is formatted. Picking a group
''' through the search dialog sets str_CodGrupo, which the next query sends. Consultar replaces
''' ds_Datos only when the new result has rows. Moneda must be set before DarFormato runs, because
''' DarFormato uses it to pick the currency format.
''' </summary>
Public Class frm_ReporteInventarioFinanciero
    Dim ds_Datos As DataSet = New DataSet
    Dim ds_Grupo As DataSet = New DataSet
    Public Moneda As String
    Public str_CodGrupo As String = ""

#Region "Seccion para los Procedimientos"

    Private Sub frm_ReporteInventarioFinanciero_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LLenarCombos()
        ' Set before DarFormato, which reads Moneda to choose the culture for the Costo and Total
        ' columns.
        Moneda = cmb_Moneda.Text
        ds_Datos = Globales.Ws.GetInventarioFinancieroActual(cmb_Moneda.Text, str_CodGrupo)
        grd_Datos.DataSource = ds_Datos.Tables(0)
        DarFormato()
        FormatearGrid(grd_Datos)
    End Sub

    Private Sub LLenarCombos()
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        ' Index 0 makes "Bs" the default, so the first query on load runs in that currency.
        cmb_Moneda.SelectedIndex = 0
    End Sub

    Private Sub BuscarGrupo()
        Dim f As New Frm_Busqueda

        f.StartPosition = FormStartPosition.CenterScreen
        f.Caso = "GRUPO ARTICULO"
        f.Text = "Buscar Grupo"
        f.Lbl_Buscar.Text = "Codigo/Descripción"
        f.ShowDialog()

        ' The dialog leaves its result in the shared Globales.Ds_GBusqueda. Only a result with at
        ' least one row replaces ds_Grupo, so a search with no rows keeps the group chosen before.
        If Globales.Ds_GBusqueda.Tables.Count > 0 Then
            If Globales.Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ' A copy is needed because the shared set is reset just below, which would
                ' otherwise empty ds_Grupo too.
                ds_Grupo = Globales.Ds_GBusqueda.Copy
            End If
        End If

        Globales.Ds_GBusqueda.Reset()

    End Sub


    Private Sub AsignarGrupo()
        ' Only the first row is used. The caller checks that ds_Grupo has a table with rows before
        ' calling this.
        txt_Grupo.Text = ds_Grupo.Tables(0).Rows(0).Item("Descripcion")
        str_CodGrupo = ds_Grupo.Tables(0).Rows(0).Item("id")
    End Sub


    Private Sub DarFormato()

        ' Every column is hidden first and then the wanted ones are shown, so any other returned
        ' column stays hidden.
        Dim UltCol As Integer = grd_Datos.ColumnCount - 1
        For i = 0 To UltCol
            grd_Datos.Columns.Item(i).Visible = False
        Next

        grd_Datos.Columns.Item("CodArticulo").Visible = True
        grd_Datos.Columns.Item("NomArticulo").Visible = True
        grd_Datos.Columns.Item("NomGrpArticulo").Visible = True
        grd_Datos.Columns.Item("Existencia").Visible = True
        grd_Datos.Columns.Item("Costo").Visible = True
        grd_Datos.Columns.Item("Total").Visible = True

        ' Marca is shown only when this setting is on. DisplayIndex and HeaderText are still set
        ' for NomMarca below, so the result must always contain that column.
        If ConfigPOS.Interfaces.ReporteInvPorMarca = True Then grd_Datos.Columns.Item("NomMarca").Visible = True


        grd_Datos.Columns.Item("CodArticulo").DisplayIndex = 1
        grd_Datos.Columns.Item("NomArticulo").DisplayIndex = 2
        grd_Datos.Columns.Item("NomGrpArticulo").DisplayIndex = 3
        grd_Datos.Columns.Item("NomMarca").DisplayIndex = 4
        grd_Datos.Columns.Item("Existencia").DisplayIndex = 5
        grd_Datos.Columns.Item("Costo").DisplayIndex = 6
        grd_Datos.Columns.Item("Total").DisplayIndex = 7

        grd_Datos.Columns.Item("CodArticulo").HeaderText = "Cod. Artículo"
        grd_Datos.Columns.Item("NomArticulo").HeaderText = "Descripción"
        grd_Datos.Columns.Item("NomGrpArticulo").HeaderText = "Grp.Articulo"
        grd_Datos.Columns.Item("Existencia").HeaderText = "Existencia"
        grd_Datos.Columns.Item("Costo").HeaderText = "Costo"
        grd_Datos.Columns.Item("NomMarca").HeaderText = "Marca"

        grd_Datos.Columns.Item("Existencia").DefaultCellStyle.Format = "N2"
        ' USD uses en-US and any other currency uses Globales.VenezuelaFormat. With "C2", a cost
        ' of 1234.5 under en-US shows as "$1,234.50".
        grd_Datos.Columns.Item("Costo").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        grd_Datos.Columns.Item("Total").DefaultCellStyle.FormatProvider = If(Moneda = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        grd_Datos.Columns.Item("Costo").DefaultCellStyle.Format = "C2"
        grd_Datos.Columns.Item("Total").DefaultCellStyle.Format = "C2"
        grd_Datos.Columns.Item("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grd_Datos.Columns.Item("Costo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grd_Datos.Columns.Item("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        'Evita que los DataGridView que tienes anclados se retracten demasiado y desaparezcan
        grd_Datos.Columns.Item("NomArticulo").Width = 200
        ' Adds up the widths of the visible columns. For example, if they total 900 on an 800-wide
        ' grid, NomArticulo stays at a fixed 200 and the grid scrolls. Otherwise NomArticulo fills
        ' the spare width.
        If grd_Datos.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible = True).Select(Function(Col) Col.Width).Sum > grd_Datos.Width Then
            grd_Datos.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            grd_Datos.Columns("NomArticulo").Width = 200
        Else
            grd_Datos.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

    End Sub

    Private Sub Totalizar()

        Dim sumExistencia = 0D
        Dim sumCosto = 0D
        Dim sumTotal = 0D

        ' With no table or no rows, all three totals stay at zero.
        If ds_Datos.Tables.Count > 0 Then
            If ds_Datos.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds_Datos.Tables(0).Rows.Count - 1
                    sumExistencia += ds_Datos.Tables(0).Rows(i).Item("Existencia")
                    sumCosto += ds_Datos.Tables(0).Rows(i).Item("Costo")
                    sumTotal += ds_Datos.Tables(0).Rows(i).Item("Total")
                Next
            End If
        End If

        ' FormatNumber follows the current culture, not the currency provider used in the grid.
        txt_TotalExistencia.Text = FormatNumber(sumExistencia, 2)
        txt_TotalCosto.Text = FormatNumber(sumCosto, 2)
        txt_Total.Text = FormatNumber(sumTotal, 2)

    End Sub

    Private Function ValidarConsultar() As String

        ' Returns "0" when the query may run and "1" when it may not. The currency text is empty
        ' after Cancelar sets SelectedIndex to -1.
        ValidarConsultar = "0"
        If cmb_Moneda.Text = "" Then
            MsgBox("Debe elegir una moneda", MsgBoxStyle.Critical)
            Return "1"
        End If

    End Function

    Private Sub Consultar()

        Try
            Moneda = cmb_Moneda.Text
            ' The result goes into a new set, so an empty result leaves the current grid and
            ' ds_Datos unchanged.
            Dim ds_Nuevo As DataSet = Globales.Ws.GetInventarioFinancieroActual(Moneda, str_CodGrupo)

            If ds_Nuevo.Tables.Count > 0 Then
                If ds_Nuevo.Tables(0).Rows.Count > 0 Then
                    ds_Datos = ds_Nuevo
                    grd_Datos.DataSource = ds_Datos.Tables(0)
                    DarFormato()
                    ' Load does not call Totalizar, so the total boxes fill only after a query.
                    Totalizar()
                Else
                    MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
                End If
            Else
                MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            End If

        Catch ex As Exception
            ' Errors from the service call or the formatting are shown here and not rethrown.
            MsgBox("Error en Consultar" & ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub Cancelar()
        ' Clear removes the rows but keeps the tables, so ds_Datos.Tables(0) still exists for
        ' binding the empty grid.
        ds_Grupo.Clear()
        ds_Datos.Clear()
        grd_Datos.DataSource = ds_Datos.Tables(0)
        txt_Grupo.Text = ""
        str_CodGrupo = ""
        ' With no currency selected, ValidarConsultar blocks the next query until one is chosen.
        cmb_Moneda.SelectedIndex = -1
    End Sub

    Private Sub Imprimir(ByVal CasoReporte As String)

        If grd_Datos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Moneda = cmb_Moneda.Text
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = CasoReporte
        ' The report takes its data from Data_Reporte and Reporte, so both are set before
        ' ReportsLaunch is shown. The copy keeps a later query or Cancelar from changing that
        ' data.
        Data_Reporte = ds_Datos.Copy
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ' If the window already exists, it is closed and shown again rather than only shown.
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        Try
            ' Closes the progress display opened above. Any error while closing it is caught and
            ' not shown.
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try

    End Sub

#End Region


#Region "Seccion para los Botones"

    Private Sub btn_Buscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Buscar.Click
        BuscarGrupo()
        ' ds_Grupo keeps its earlier rows when a search finds nothing, so the previous group is
        ' assigned again.
        If ds_Grupo.Tables.Count > 0 Then
            If ds_Grupo.Tables(0).Rows.Count > 0 Then
                AsignarGrupo()
            End If
        End If
    End Sub

    Private Sub Btn_Consultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Consultar.Click
        If ValidarConsultar() = "0" Then Consultar()
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        Cancelar()
    End Sub

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' This case name is stored in Reporte for ReportsLaunch to read.
        Imprimir("ReporteInventarioFinanciero")
    End Sub

#End Region

End Class
