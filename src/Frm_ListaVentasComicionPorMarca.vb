' Windows form that asks the web service for a sales-commission report by brand, shows it in a
' grid and totals it into text boxes. Load fills the brand, seller and currency combos, then runs
' Consultar, DarFormato and Totalizar in that order with both query dates set to 1 Jan 1990.
' Aceptar repeats that sequence with the picked dates after validation, and Salir repeats it with
' the 1990 dates. The shared DataSet Datos is replaced by each query and is read by the totals and
' by printing. Totalizar expects the result to carry a second table holding TotalRetenciones.
Imports System.Math
Imports System.Globalization

Public Class Frm_ListaVentasComicionPorMarca
    ''' <summary>
    ''' Last service result: table 0 holds the report rows and table 1 the retentions. Consultar
    ''' replaces it on every query, and printing hands a copy of it to the report.
    ''' </summary>
    Public Datos As New DataSet
    ''' <summary>
    ''' The query dates change only in Aceptar, Load and Salir, so the pickers can show other dates
    ''' than the ones last queried.
    ''' </summary>
    Dim FechaDesde As Date
    Dim FechaHasta As Date
    Public str_Periodo As String
    ''' <summary>
    ''' str_Moneda drives the query and the grid formats, while Moneda drives the total boxes;
    ''' Aceptar updates Moneda before validation but str_Moneda only after it passes.
    ''' </summary>
    Public str_Moneda As String
    Dim Loaded As Boolean = False
    Public Moneda As String


    Private Sub Frm_ListaVentasComicionMarcaArticulo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Loaded = True
            FormatearGrid(Data_Auditoria)
            DateDesde.Value = Date.Today
            DateHasta.Value = Date.Today
            ' Keeps the end date from being set past today.
            DateHasta.MaxDate = Date.Today
            ' The combos must be filled before Consultar, because it reads their SelectedValue.
            LlenarComboGrpArticulo()
            LlenarComboVendedor()
            LlenarComboMoneda()
            Moneda = cmb_Moneda.Text
            FechaDesde = New Date(1990, 1, 1)
            FechaHasta = New Date(1990, 1, 1)
            str_Moneda = cmb_Moneda.Text
            ' Order matters: Consultar rebinds the grid, DarFormato needs its columns, and
            ' Totalizar reads Datos.Tables(0) and Tables(1).
            Consultar()
            DarFormato()
            Totalizar()
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    Private Sub LlenarComboGrpArticulo()
        Try
            Dim DS As New DataSet
            Dim Row As DataRow

            DS = Ws.GetMarcaAll()

            Row = DS.Tables(0).NewRow()
            Row.Item("Nombre") = "TODOS"
            Row.Item("Codigo") = "TODOS"
            DS.Tables(0).Rows.InsertAt(Row, 0)

            Cbo_MarcaArt.DataSource = DS.Tables(0)
            Cbo_MarcaArt.DisplayMember = Trim(DS.Tables(0).Columns("Nombre").ColumnName)
            Cbo_MarcaArt.ValueMember = Trim(DS.Tables(0).Columns("Codigo").ColumnName)
            Cbo_MarcaArt.SelectedIndex = 0
        Catch ex As Exception
            ' The error is rethrown with context, so Load shows it in its message box.
            Throw New Exception("Error in llenarCombo: " + ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboVendedor()
        Dim DS As New DataSet
        Dim Row As DataRow

        DS = Ws.GetSapVendedoresAll()

        Row = DS.Tables(0).NewRow()
        Row.Item("CodigoVendedor") = "Todos"
        Row.Item("NombreVendedor") = "Todos"
        Row.Item("Activo") = True
        Row.Item("FechaCreacion") = New Date(1900, 1, 1)
        Row.Item("FechaModificacion") = New Date(1900, 1, 1)
        Row.Item("Usuario") = ""
        Row.Item("PorcComision") = 0
        DS.Tables(0).Rows.InsertAt(Row, 0)
        cmb_vendedor.DataSource = DS.Tables(0)
        cmb_vendedor.DisplayMember = Trim(DS.Tables(0).Columns("NombreVendedor").ColumnName)
        cmb_vendedor.ValueMember = Trim(DS.Tables(0).Columns("CodigoVendedor").ColumnName)
        cmb_vendedor.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboMoneda()

        ' Bs comes first, so it is the default; only the text "USD" switches formatting to en-US.
        cmb_Moneda.Items.Add("Bs")
        cmb_Moneda.Items.Add("USD")
        cmb_Moneda.SelectedIndex = 0
    End Sub

    Private Sub LlenarComboTipoReporte()
        Dim DS As New DataTable
        Dim Row As DataRow

        DS.Columns.Add("Display", GetType(String))
        DS.Columns.Add("Value", GetType(String))

        ' Consultar turns the value "R" into a TipoReporte of True; "D" or no selection gives
        ' False.
        DS.Rows.Add(New Object() {"Detallado", "D"})
        DS.Rows.Add(New Object() {"Resumido", "R"})

        Cbo_TipoReporte.DataSource = DS
        Cbo_TipoReporte.DisplayMember = Trim(DS.Columns("Display").ColumnName)
        Cbo_TipoReporte.ValueMember = Trim(DS.Columns("Value").ColumnName)
        Cbo_TipoReporte.SelectedIndex = 0

    End Sub

    Private Sub Consultar()

        If Datos IsNot Nothing Then
            If Datos.Tables.Count > 0 Then
                ' Removes the previous tables before Datos is replaced.
                Datos.Tables.Clear()
            End If
        End If

        Dim SlpCode = If(cmb_vendedor.SelectedValue Is Nothing, "Todos", cmb_vendedor.SelectedValue.ToString())
        Dim Marca = If(Cbo_MarcaArt.SelectedValue Is Nothing, "Todos", Cbo_MarcaArt.SelectedValue.ToString())
        Dim TipoReporte As Boolean = If(Cbo_TipoReporte.SelectedValue Is Nothing, False, Cbo_TipoReporte.SelectedValue.ToString() = "R")

        Datos = Ws.GetReporteComisionPorMarca(FechaDesde, FechaHasta, Marca, SlpCode, str_Moneda, TipoReporte)

        ' The grid is rebound only when the result has at least one table.
        If Datos IsNot Nothing Then
            If Datos.Tables.Count > 0 Then
                Data_Auditoria.DataSource = Datos.Tables(0)
            End If
        End If
    End Sub

    Private Sub DarFormato()
        ' The column count is used as a Boolean, so a grid with no columns skips all formatting.
        If Data_Auditoria.Columns.Count Then

            For Each column As DataGridViewColumn In Data_Auditoria.Columns
                column.Visible = False
            Next

            Dim columnsToShow As String()
            ' Verificar si existen las columnas antes de formatearlas
            If Not Data_Auditoria.Columns.Contains("CodArticulo") Then
                columnsToShow = {"NombreVendedorSAP", "NombreMarca", "Cantidad", "TotalLinea", "Descuento", "BI", "Impuesto", "Total",
                                "PorcComision", "Comision"}
            Else
                columnsToShow = {"NDoc", "Fecha", "NombreVendedorSAP", "CodArticulo", "Descripcion", "Cantidad", "Precio", "TotalLinea", "DescuentoArt", "DescuentoFidel",
                                "Descuento", "BI", "Impuesto", "Total", "Comision", "PorcComision", "NombreMarca"}
            End If

            For Each columnName As String In columnsToShow
                If Data_Auditoria.Columns.Contains(columnName) Then
                    Data_Auditoria.Columns(columnName).Visible = True
                End If
            Next


            ' Verificar moneda y la cultura
            Dim isUSD = str_Moneda = "USD"
            ' The "c" format takes its symbol and decimals from this culture: en-US for USD,
            ' otherwise VenezuelaFormat.
            Dim nfi As CultureInfo = If(isUSD, CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

            Dim currencyColumns As String() = {"Precio", "TotalLinea", "DescuentoArt", "DescuentoFidel", "Descuento", "BI", "Impuesto", "Total", "Comision"}

            For Each columnName As String In currencyColumns
                If Data_Auditoria.Columns.Contains(columnName) Then
                    With Data_Auditoria.Columns(columnName).DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleRight
                        .FormatProvider = nfi
                        .Format = "c"
                    End With
                End If
            Next

            ' No provider is set here, so "N2" uses the current culture, e.g. a PorcComision of
            ' 2.5 shows as 2.50 with local separators.
            Dim quantityColumns As String() = {"Cantidad", "TotalCantidadXUndMed", "PorcComision"}

            For Each columnName As String In quantityColumns
                If Data_Auditoria.Columns.Contains(columnName) Then
                    With Data_Auditoria.Columns(columnName).DefaultCellStyle
                        .Alignment = DataGridViewContentAlignment.MiddleRight
                        .Format = "N2"
                    End With
                End If
            Next


        End If
    End Sub

    Private Sub Totalizar()

        Dim TotalLinea As Decimal = 0.0, Descuento As Decimal = 0.0, BI As Decimal = 0.0, Impuesto As Decimal = 0.0, Total As Decimal = 0.0, Retencion As Decimal = 0.0, Comision As Decimal = 0.0

        'RECORRO EL PRIMER DATASET PARA OBTENER EL RESUMEN DE TODOS LOS DOCUMENTOS
        TotalLinea = (From S In Datos.Tables(0) Select S.Field(Of Decimal)("TotalLinea")).Sum
        ' Field(Of Decimal) raises on a DBNull cell, and a missing column or table raises as well;
        ' Load and Aceptar catch this in a message box, Salir does not.
        Descuento = (From S In Datos.Tables(0) Select S.Field(Of Decimal)("Descuento")).Sum
        BI = (From S In Datos.Tables(0) Select S.Field(Of Decimal)("BI")).Sum
        Impuesto = (From S In Datos.Tables(0) Select S.Field(Of Decimal)("Impuesto")).Sum

        'RECORRO EL DATASET DE RETENCIONES
        Retencion = (From S In Datos.Tables(1) Select S.Field(Of Decimal)("TotalRetenciones")).Sum

        ' Total and Comision are summed from table 0, while the retention sum comes from table 1.
        Total = (From s In Datos.Tables(0) Select s.Field(Of Decimal)("Total")).Sum
        Comision = (From s In Datos.Tables(0) Select s.Field(Of Decimal)("Comision")).Sum


        'ENVIO A LOS TEXTBOX LOS TOTALES DEL 1ER DATASET
        txt_SubTotal.Text = TotalLinea.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        ' All boxes format with Moneda rather than str_Moneda.
        txt_Descuento.Text = Descuento.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_bi.Text = BI.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        txt_impuesto.Text = Impuesto.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))

        'ENVIO A LOS TETX BOX EL TOTAL DE RETENCION
        Txt_Ret.Text = Retencion.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))

        'ENVIO A LOS TEXTBOX LOS TOTALES
        Txt_TotalVentas.Text = Total.ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        ' The amount collected is sales minus retentions, e.g. a total of 1,000 with 30 retained
        ' shows 970.
        Txt_TotalCobrado.Text = (Total - Retencion).ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))
        Txt_TotalComision.Text = (Comision).ToString("C2", If(Moneda = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat))

    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        Try
            FechaDesde = DateDesde.Value
            FechaHasta = DateHasta.Value
            Moneda = cmb_Moneda.Text

            ' "0" means every check passed; any other value leaves the grid and totals unchanged.
            If ValidarConsultar() = "0" Then
                str_Moneda = cmb_Moneda.Text
                Consultar()
                DarFormato()
                Data_Auditoria.Focus()
                Data_Auditoria.Select()
                Totalizar()
            End If
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try

    End Sub

    Private Function ValidarConsultar() As String

        If FechaDesde > FechaHasta Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If

        If cmb_vendedor.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar un vendedor", Globales.TipoMensaje.Advertencia)
            cmb_vendedor.DroppedDown = True
            cmb_vendedor.Focus()
            Return "1"
        End If

        If (cmb_Moneda.Text = "") Then
            MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
            cmb_Moneda.DroppedDown = True
            cmb_Moneda.Focus()
            Return "1"
        End If

        Return "0"
    End Function

    ''' <summary>
    ''' Tipo is matched against Globales.TipoMensaje: warnings show red for 10 s and successes green
    ''' for 5 s, and any other value does nothing. Stopping before Start gives each new message the
    ''' full interval.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case (Tipo)
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Stop()
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Stop()
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Does not close the form: it resets the dates, currency and seller and reruns the query with
    ''' the 1990 dates. The brand selection is kept.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        FechaDesde = New Date(1990, 1, 1)
        FechaHasta = New Date(1990, 1, 1)
        str_Moneda = cmb_Moneda.Text
        Moneda = cmb_Moneda.Text
        cmb_vendedor.SelectedIndex = 0
        ' Empties the rows first; Consultar then removes the tables themselves.
        Datos.Clear()
        Consultar()
        DarFormato()
        Totalizar()
    End Sub


    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' A nonzero row count is treated as True; an empty grid gets the message box.
        If Data_Auditoria.Rows.Count Then

            ' The period text comes from the last queried dates, not from the pickers.
            str_Periodo = "Desde " & FechaDesde.ToShortDateString() & " Hasta " & FechaHasta.ToShortDateString()
            Show_Progress(msg_loading, 30)
            Data_Reporte = Nothing
            Reporte = "Reporte_Comisiones_Por_Marca"
            ' The report reads the shared Reporte name and Data_Reporte, a copy of Datos, so a
            ' later query does not change the printed data.
            Data_Reporte = Datos.Copy()
            ' An already open report form is closed and shown again so it loads the new data.
            If Not My.Forms.ReportsLaunch.Created Then
                My.Forms.ReportsLaunch.Show()
            Else
                My.Forms.ReportsLaunch.Close()
                My.Forms.ReportsLaunch.Show()
            End If
            Try
                ' Any failure while closing the progress splash is ignored.
                CerrarSplashRobusto()
            Catch
            End Try
        Else
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
        End If
    End Sub

End Class
