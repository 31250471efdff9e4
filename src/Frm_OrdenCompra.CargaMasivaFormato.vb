' Lets the purchase-order form load its item lines from a semicolon-separated file or add single
' articles by barcode or a search dialog, and formats the item grid. An import reads the file into
' an all-text DataTable whose first line supplies the column names. It then clears the LINE table
' of ds_Orden and rebuilds it through ProcesarCargaMasiva, which looks up each article through Ws
' and converts its cost with the rate in Txt_Tasa. Each entry point first requires a warehouse, a
' rate and a currency, and the grid is re-bound and formatted with DarFormato after loading.
Imports System.Globalization
Imports System.Text
Imports System.IO

Partial Public Class Frm_OrdenCompra
    Inherits System.Windows.Forms.Form

    Private Sub MenuItemExportarPlantilla_Click(sender As Object, e As EventArgs) Handles MenuItemExportarPlantilla.Click
        ' Only the header row is written, with the same semicolon-separated column names the
        ' import checks for, so a filled template can be loaded back directly.
        Dim sb = New StringBuilder()
        sb.AppendLine("CodArticulo;Cantidad;Costo")
        Dim sfd = New SaveFileDialog()
        sfd.Filter = "Archivos CSV (*.csv)|*.csv|Archivos de Texto (*.txt)|*.txt"
        sfd.Title = "Guardar archivo"
        sfd.FileName = "PlantillaOrdenDeCompra.csv"
        If sfd.ShowDialog() = DialogResult.OK Then
            Try
                Using sw As New StreamWriter(sfd.FileName)
                    sw.Write(sb.ToString())
                End Using
            Catch ex As Exception
                ' A write failure, such as a locked or read-only target, is reported here and
                ' leaves no partial template behind the dialog.
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub Btn_Importar_Click(sender As Object, e As EventArgs) Handles Btn_Importar.Click, MenuItemImportarPlantilla.Click
        Try
            ' The three checks below match those in BuscarArtCodBarra, because each imported line
            ' copies the warehouse, rate and currency into its columns.
            If Txt_CodAlmacen.TextLength = 0 Then
                MensajeLocal("Debe de seleccionar una sucursal", Globales.TipoMensaje.Advertencia)
                Txt_CodAlmacen.Focus()
                Exit Sub
            End If

            If Len(Trim(Txt_Tasa.Text)) = 0 Then
                MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
                Txt_Tasa.Focus()
                Exit Sub
            End If
            ' CDec parses with the current culture and throws on non-numeric text; that lands in
            ' the outer Catch instead of this message. Any rate below 0.000001, including
            ' negatives, is rejected, for example 0.0000005.
            If CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001 Then
                MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
                Txt_Tasa.Focus()
                Exit Sub
            End If

            If Len(Trim(Cmb_Moneda.Text)) = 0 Then
                MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
                Cmb_Moneda.Focus()
                Exit Sub
            End If

            ' Only one file may be picked; cancelling leaves the current lines untouched because
            ' the LINE table is cleared only after a valid file is read.
            Dim ofd As New OpenFileDialog With {
            .Title = "Seleccionar archivo de carga masiva (CSV)",
            .Filter = "Archivos CSV (*.csv)|*.csv",
            .Multiselect = False
        }
            If ofd.ShowDialog() = DialogResult.OK Then
                Dim filePath As String = ofd.FileName
                Dim dt As New DataTable
                ' Lines are read to the end of the stream, and the first line becomes the header;
                ' every column added by name is of type String.
                Using sr As New StreamReader(filePath)
                    Dim isFirstLine As Boolean = True
                    While Not sr.EndOfStream
                        Dim line As String = sr.ReadLine()
                        ' There is no quote handling, so a value containing a semicolon shifts the
                        ' values after it into the wrong columns.
                        Dim values As String() = line.Split(";"c)
                        If isFirstLine Then
                            For Each col As String In values
                                ' Header names are trimmed so " Cantidad " still matches, but a
                                ' repeated header name makes Columns.Add throw and aborts the
                                ' import.
                                dt.Columns.Add(col.Trim)
                            Next
                            isFirstLine = False
                        Else
                            ' Rows.Add fills columns in order: a line with fewer values leaves the
                            ' rest DBNull, and one with more values than headers throws. A blank
                            ' line becomes a row with an empty code and a null Cantidad, which
                            ' ProcesarCargaMasiva later skips.
                            dt.Rows.Add(values)
                        End If
                    End While
                End Using
                ' Costo is optional; without it ProcesarCargaMasiva falls back to the catalog cost
                ' for the selected currency.
                If Not dt.Columns.Contains("CodArticulo") Or Not dt.Columns.Contains("Cantidad") Then
                    MsgBox("El archivo no tiene el formato correcto. Debe contener 'CodArticulo' y 'Cantidad'.", MsgBoxStyle.Critical)
                    Return
                End If
                ' Existing lines are discarded so the import replaces the order's items and
                ' NroLinea numbering restarts at 1.
                ds_Orden.Tables("LINE").Clear()
                ProcesarCargaMasiva(dt)
            End If
        Catch ex As Exception
            MsgBox("Error al importar el archivo: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one LINE row per usable CSV row, skipping silently any row whose quantity is not a
    ''' positive number, whose article is not found, is blocked or not for purchase, or whose code
    ''' ExisteCodigoArticuloAgregadoDocumento reports as present. It uses the form fields
    ''' dec_CostoBs, dec_CostoOM, dec_TotalBs and dec_TotalOM as scratch values for each row.
    ''' </summary>
    Public Sub ProcesarCargaMasiva(dtCSV As DataTable)
        Try
            Show_Progress("Procesando artículos del archivo...", 10)
            ' Unbinding the grid while rows are added keeps it from reacting to each new row. Both
            ' exit paths bind it again.
            Grd_Articulos.DataSource = Nothing
            For Each csvRow As DataRow In dtCSV.Rows
                Dim codArticulo As String = csvRow("CodArticulo").ToString().Trim()
                Dim Cantidad As Decimal = 0
                Dim CostoCSV As Decimal = 0
                Dim Costo As Decimal = 0
                ' TryParse uses the current culture, so the file's decimal separator must match
                ' the machine's settings; zero, negative or unparseable quantities drop the row.
                If Decimal.TryParse(csvRow("Cantidad").ToString(), Cantidad) AndAlso Cantidad > 0 Then
                    Dim ds = Ws.GetArticuloAByCodBusqueda(codArticulo)
                    If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                        Dim CodArticuloA = ds.Tables(0).Rows(0)
                        ' An article passes only if Bloqueado is false and ArtCompra is true.
                        If Not CBool(CodArticuloA("Bloqueado")) AndAlso Not CBool(Not CodArticuloA("ArtCompra")) Then
                            If Not ExisteCodigoArticuloAgregadoDocumento(codArticulo) Then
                                ' A CSV cost is used only when the column exists and holds a
                                ' number above zero. Otherwise the catalog cost for the chosen
                                ' currency is used, with null read as 0.
                                If dtCSV.Columns.Contains("Costo") AndAlso Not IsDBNull(csvRow("Costo")) AndAlso Decimal.TryParse(csvRow("Costo").ToString(), CostoCSV) AndAlso CostoCSV > 0D Then
                                    Costo = CostoCSV
                                ElseIf Cmb_Moneda.Text = "USD" Then
                                    Costo = If(IsDBNull(CodArticuloA("CostoUSD")), 0D, CDec(CodArticuloA("CostoUSD")))
                                Else
                                    Costo = If(IsDBNull(CodArticuloA("CostoBs")), 0D, CDec(CodArticuloA("CostoBs")))
                                End If

                                Dim Tasa As Decimal = CDec(Txt_Tasa.Text)
                                ' With Bs the cost is taken as bolivars and divided by the rate;
                                ' otherwise it is the foreign amount and is multiplied. Example:
                                ' Bs, cost 50, rate 10 gives CostoBs 50 and CostoOM 5. Quantity 3
                                ' then gives TotalBs 150 and TotalOM 15.
                                If Cmb_Moneda.Text = "Bs" Then
                                    dec_CostoBs = Costo
                                    dec_CostoOM = dec_CostoBs / Tasa
                                Else
                                    dec_CostoOM = Costo
                                    dec_CostoBs = dec_CostoOM * Tasa
                                End If

                                dec_TotalBs = Cantidad * dec_CostoBs
                                dec_TotalOM = Cantidad * dec_CostoOM

                                Dim newRow = ds_Orden.Tables("LINE").NewRow()
                                newRow("NumDoc") = Correlativo
                                ' Sequential numbering holds because the table was cleared before
                                ' the loop.
                                newRow("NroLinea") = ds_Orden.Tables("LINE").Rows.Count() + 1
                                ' -1 marks a line with no base document. LimpiarNulosDataSet uses
                                ' the same value for a null NroLineaDocBase.
                                newRow("NroLineaDocBase") = -1
                                newRow("CodArticulo") = CodArticuloA("CodArticulo")
                                newRow("NombreArticulo") = CodArticuloA("NomArticulo")
                                newRow("Cantidad") = Cantidad
                                newRow("CantPendiente") = Cantidad
                                ' Articles with serials or IMEI are forced to the piece unit with
                                ' factor 1. Each unit is then counted singly, whatever purchase
                                ' unit the catalog gives.
                                Dim artBloqueado As Boolean = (UCase(CodArticuloA("Serial").ToString()) = "SI") OrElse (CodArticuloA("HasImei") = True)
                                newRow("UndMed") = If(artBloqueado, "PZA", CodArticuloA("UMCompra"))
                                newRow("FactorUM") = If(artBloqueado, 1, CodArticuloA("FactorUMCompra"))
                                ' Quantities are also stored in base units. Example: 2 units with
                                ' FactorUMCompra 12 gives CantidadXUndMed 24.
                                newRow("CantidadXUndMed") = Cantidad * CDec(newRow("FactorUM"))
                                newRow("CantPendienteXUndMed") = Cantidad * CDec(newRow("FactorUM"))
                                newRow("Estatus") = False
                                newRow("ArtMedible") = (UCase(CodArticuloA("Pesable").ToString()) = "SI")
                                newRow("ArtLote") = CodArticuloA("Perecedero")
                                ' A fixed far-future expiry and lot "N/A" stand for no lot. This
                                ' is the same date LimpiarNulosDataSet writes into null date
                                ' columns.
                                newRow("FechaExpiracion") = New Date(2999, 1, 30)
                                newRow("Lote") = "N/A"
                                newRow("Serializado") = (UCase(CodArticuloA("Serial").ToString()) = "SI")
                                newRow("IMEI") = CodArticuloA("HasImei")
                                newRow("CantSeriales") = 0
                                newRow("CodAlmacen") = Txt_CodAlmacen.Text
                                newRow("NomAlmacen") = Lbl_Almacen.Text
                                newRow("RequiereUbicacion") = Me.Almacen.UbicacionesActivas
                                newRow("Ubicacion") = ""
                                newRow("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
                                newRow("Sucursal") = ConfigPOS.Sucursal.NombreSucursal
                                newRow("CostoBs") = dec_CostoBs
                                newRow("CostoOM") = dec_CostoOM
                                ' Per-base-unit cost: CostoBs 120 with factor 12 gives Costo_UM
                                ' 10. A factor of 0 makes the division throw, and the Catch keeps
                                ' the rows added before it.
                                newRow("Costo_UM") = dec_CostoBs / CDec(newRow("FactorUM"))
                                newRow("CostoOM_UM") = dec_CostoOM / CDec(newRow("FactorUM"))
                                newRow("AlicuotaTransporte") = 0
                                newRow("AlicuotaImpuesto") = 0
                                newRow("AlicuotaOtros") = 0
                                ' With all aliquots at zero, the total unit cost equals the plain
                                ' cost.
                                newRow("CostoUnitarioTotalBs") = dec_CostoBs
                                newRow("CostoUnitarioTotalOM") = dec_CostoOM
                                newRow("TotalBs") = dec_TotalBs
                                newRow("TotalOM") = dec_TotalOM
                                newRow("CodMarca") = CodArticuloA("CodMarca")
                                newRow("NomMarca") = CodArticuloA("NomMarca")
                                ds_Orden.Tables("LINE").Rows.Add(newRow)
                            End If
                        End If
                    End If
                End If
            Next
            ' Nulls are replaced before binding. The AcceptChanges inside it also marks every new
            ' row as Unchanged, so change tracking no longer reports them as Added.
            LimpiarNulosDataSet(ds_Orden)
            Grd_Articulos.DataSource = ds_Orden.Tables("LINE")
            ' Rate and currency are locked once lines exist, since every line's costs were
            ' converted with them; an import that adds nothing unlocks them.
            Txt_Tasa.Enabled = (ds_Orden.Tables("LINE").Rows.Count = 0)
            Cmb_Moneda.Enabled = (ds_Orden.Tables("LINE").Rows.Count = 0)
            DarFormato()
            TotalizarLineas()
            CerrarSplashRobusto()
            MensajeLocal("Carga masiva procesada exitosamente.", Globales.TipoMensaje.Exito)
        Catch ex As Exception
            ' On failure the splash is closed and the grid is re-bound to whatever rows were added
            ' before the exception.
            CerrarSplashRobusto()
            Grd_Articulos.DataSource = ds_Orden.Tables("LINE")
            MsgBox("Error procesando carga: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Walks every table of the dataset and replaces DBNull by type: "" for strings, 0 for Decimal
    ''' and Integer, the far-future date for DateTime, and False for Boolean. Columns of other types
    ''' such as Double or Long keep their nulls.
    ''' </summary>
    Private Sub LimpiarNulosDataSet(ByRef ds As DataSet)
        For Each dt As DataTable In ds.Tables
            For Each row As DataRow In dt.Rows
                For Each col As DataColumn In dt.Columns
                    If IsDBNull(row(col)) Then
                        If col.DataType Is GetType(String) Then
                            row(col) = ""
                        ElseIf col.DataType Is GetType(Decimal) Or col.DataType Is GetType(Integer) Then
                            ' Any numeric column whose name contains NroLineaDocBase gets -1, the
                            ' value meaning no base-document line, instead of 0.
                            row(col) = If(col.ColumnName.Contains("NroLineaDocBase"), -1, 0)
                        ElseIf col.DataType Is GetType(DateTime) Then
                            row(col) = New Date(2999, 1, 30)
                        ElseIf col.DataType Is GetType(Boolean) Then
                            row(col) = False
                        End If
                    End If
                Next
            Next
        Next
        ' Commits every pending change in the whole dataset, not only in the tables touched here.
        ds.AcceptChanges()
    End Sub

    Private Sub DarFormato()
        ' Everything is hidden and made read-only first, then only the listed columns are shown.
        ' Each listed column, including Existencia, StockMin and StockMax, must exist in the bound
        ' table.
        Grd_Articulos.ReadOnly = True
        For i = 0 To Grd_Articulos.Columns.Count - 1
            Grd_Articulos.Columns(i).ReadOnly = True
            Grd_Articulos.Columns(i).Visible = False
        Next

        Grd_Articulos.Columns("NroLinea").Visible = True
        Grd_Articulos.Columns("CodArticulo").Visible = True
        Grd_Articulos.Columns("NombreArticulo").Visible = True
        Grd_Articulos.Columns("Cantidad").Visible = True
        Grd_Articulos.Columns("UndMed").Visible = True
        Grd_Articulos.Columns("CantidadXUndMed").Visible = True
        Grd_Articulos.Columns("Existencia").Visible = True
        Grd_Articulos.Columns("StockMin").Visible = True
        Grd_Articulos.Columns("StockMax").Visible = True
        ' The pending quantity is shown only once the order's status label reads "Guardado".
        Grd_Articulos.Columns("CantPendiente").Visible = If(Lbl_Estatus.Text = "Guardado", True, False)

        ' Only the cost and total of the selected currency are shown. Both pairs share the headers
        ' "Costo" and "Total".
        If Cmb_Moneda.Text = "Bs" Then
            Grd_Articulos.Columns("CostoBs").Visible = True
            Grd_Articulos.Columns("TotalBs").Visible = True
        Else
            Grd_Articulos.Columns("CostoOM").Visible = True
            Grd_Articulos.Columns("TotalOM").Visible = True
        End If

        Grd_Articulos.Columns("NroLinea").HeaderText = "Nro.Linea"
        Grd_Articulos.Columns("CodArticulo").HeaderText = "Cod Articulo"
        Grd_Articulos.Columns("NombreArticulo").HeaderText = "Articulo"
        Grd_Articulos.Columns("CantPendiente").HeaderText = "Cant. Pendiente"
        Grd_Articulos.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Articulos.Columns("UndMed").HeaderText = "Und.Med"
        Grd_Articulos.Columns("CantidadXUndMed").HeaderText = "Cant. x Und.Med"
        Grd_Articulos.Columns("Existencia").HeaderText = "Stock Actual"
        Grd_Articulos.Columns("StockMin").HeaderText = "Stock Min."
        Grd_Articulos.Columns("StockMax").HeaderText = "Stock Max."
        Grd_Articulos.Columns("CostoBs").HeaderText = "Costo"
        Grd_Articulos.Columns("TotalBs").HeaderText = "Total"
        Grd_Articulos.Columns("CostoOM").HeaderText = "Costo"
        Grd_Articulos.Columns("TotalOM").HeaderText = "Total"

        Grd_Articulos.Columns("NroLinea").DisplayIndex = 0
        Grd_Articulos.Columns("CodArticulo").DisplayIndex = 1
        Grd_Articulos.Columns("NombreArticulo").DisplayIndex = 2
        Grd_Articulos.Columns("CantPendiente").DisplayIndex = 3
        Grd_Articulos.Columns("Cantidad").DisplayIndex = 4
        Grd_Articulos.Columns("UndMed").DisplayIndex = 5
        Grd_Articulos.Columns("CantidadXUndMed").DisplayIndex = 6
        Grd_Articulos.Columns("Existencia").DisplayIndex = 7
        Grd_Articulos.Columns("StockMin").DisplayIndex = 8
        Grd_Articulos.Columns("StockMax").DisplayIndex = 9
        Grd_Articulos.Columns("CostoBs").DisplayIndex = 10
        Grd_Articulos.Columns("TotalBs").DisplayIndex = 11
        Grd_Articulos.Columns("CostoOM").DisplayIndex = 12
        Grd_Articulos.Columns("TotalOM").DisplayIndex = 13

        ' The "c" format below takes its currency symbol and separators from this provider: en-US
        ' for USD and VenezuelaFormat for anything else.
        Grd_Articulos.Columns("CostoBs").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("CostoOM").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("TotalBs").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)
        Grd_Articulos.Columns("TotalOM").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", CultureInfo.GetCultureInfo("en-US"), VenezuelaFormat)

        Grd_Articulos.Columns("NroLinea").DefaultCellStyle.Format = "N0"
        ' Quantity columns use the configured number of decimals; for example, 2 gives format
        ' "N2".
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("CantPendiente").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("Existencia").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("StockMin").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("StockMax").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("CostoBs").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("CostoOM").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("TotalBs").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("TotalOM").DefaultCellStyle.Format = "c"

        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Format = "N0"
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantPendiente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("StockMin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("StockMax").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CostoBs").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CostoOM").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("TotalBs").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("TotalOM").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Articulos.Columns("NroLinea").Width = 60
        Grd_Articulos.Columns("NumDoc").Width = 60
        Grd_Articulos.Columns("Cantidad").Width = 70
        Grd_Articulos.Columns("CantPendiente").Width = 70
        Grd_Articulos.Columns("CantidadXUndMed").Width = 70
        Grd_Articulos.Columns("Existencia").Width = 70
        Grd_Articulos.Columns("StockMin").Width = 70
        Grd_Articulos.Columns("StockMax").Width = 70
        Grd_Articulos.Columns("CostoBs").Width = 60
        Grd_Articulos.Columns("CostoOM").Width = 60

        ' The name column starts at a fixed 300 px so the width sum below includes it.
        Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Grd_Articulos.Columns("NombreArticulo").Width = 300

        ' If the visible columns together exceed the grid width, the name keeps its fixed width
        ' and the grid scrolls horizontally. Otherwise the name column fills the spare space.
        Dim totalIzquierda = Grd_Articulos.Columns.OfType(Of DataGridViewColumn)() _
            .Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum()
        If totalIzquierda > Grd_Articulos.Width Then
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Articulos.Columns("NombreArticulo").Width = 300
        Else
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub

    Private Sub Txt_Barra_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Barra.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking Enter as handled keeps the key from being processed further by the text box.
            e.Handled = True
            Dim CodBarra As String = Trim(Txt_Barra.Text)

            ' A lone "*" opens the search dialog instead of a barcode lookup.
            If CodBarra = "*" Then
                btn_BusquedaArticulo.PerformClick() ' Llamar al botón de búsqueda avanzada
                Txt_Barra.Text = ""
            Else
                If CodBarra.Length > 0 Then
                    BuscarArtCodBarra(CodBarra)
                    ' Clearing the box after the lookup means the Leave handler finds it empty and
                    ' does not repeat the lookup.
                    Txt_Barra.Text = ""
                End If
            End If
        End If
    End Sub

    Private Sub Txt_Barra_Leave(sender As Object, e As EventArgs) Handles Txt_Barra.Leave
        ' A code typed and left without pressing Enter is still looked up when focus moves away.
        Dim CodBarra As String = Trim(Txt_Barra.Text)
        If CodBarra.Length > 0 Then
            BuscarArtCodBarra(CodBarra)
            Txt_Barra.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Resolves a barcode or code to a catalog article and hands its CodArticulo and warehouse to
    ''' AsignarArticulo. If no article is found, nothing happens and no message is shown.
    ''' </summary>
    Private Sub BuscarArtCodBarra(Codigo)
        If Txt_CodAlmacen.TextLength = 0 Then
            MensajeLocal("Debe de seleccionar un almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            Exit Sub
        End If
        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If

        ' IsNumeric runs first so that OrElse skips CDec on text that would make it throw.
        If Not IsNumeric(Txt_Tasa.Text) OrElse (CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001) Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If

        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Exit Sub
        End If
        Dim CodBarraEquiv As String = Ws.GetBarrasPOS(CStr(Codigo))
        ' When GetBarrasPOS returns a non-empty equivalent code, that code replaces the scanned
        ' one for the catalog lookup.
        If Not CodBarraEquiv = "" Then Codigo = CodBarraEquiv
        ds_Articulo = Ws.GetArticuloAByCodBusqueda(CStr(Codigo))
        If ds_Articulo.Tables.Count > 0 AndAlso ds_Articulo.Tables(0).Rows.Count > 0 Then
            ' The code passed on is the catalog's CodArticulo, not the typed or scanned one.
            AsignarArticulo(CStr(ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")), Txt_CodAlmacen.Text)
        End If
    End Sub

    Private Sub Btn_BusquedaArticulo_Click(sender As Object, e As EventArgs) Handles btn_BusquedaArticulo.Click
        ' The same four checks as the barcode path, so both routes into AsignarArticulo require a
        ' warehouse, a positive rate and a currency.
        If Trim(Txt_CodAlmacen.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            Exit Sub
        End If

        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If
        If Not IsNumeric(Txt_Tasa.Text) OrElse (CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001) Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If

        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Exit Sub
        End If
        ' BuscarArticulo leaves its result in ds_Articulo, and the check below reads that field.
        BuscarArticulo()
        If ds_Articulo.Tables.Count > 0 AndAlso ds_Articulo.Tables(0).Rows.Count > 0 Then
            AsignarArticulo(CStr(ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")), Txt_CodAlmacen.Text)
        End If
    End Sub

    Private Sub BuscarArticulo()
        ' ds_Articulo is first replaced by this lookup, so a cancelled dialog never leaves the
        ' previous article's data for the caller to assign.
        ds_Articulo = Ws.GetArticuloAByCodBusqueda("0x0x0")
        Dim oFrm = New Frm_Busqueda()
        oFrm.StartPosition = FormStartPosition.CenterScreen
        ' The dialog is set up for the article-by-warehouse search and is scoped to the current
        ' warehouse and supplier.
        oFrm.Caso = "ARTICULO_BYALMACEN"
        oFrm.AlmacenBusqueda = Txt_CodAlmacen.Text
        oFrm.ProveedorBusqueda = Txt_CodProveedor.Text
        oFrm.Text = "Buscar Articulos"
        oFrm.Lbl_Buscar.Text = "Código/Nombre"
        oFrm.ShowDialog()
        ' The dialog's selection arrives in the shared Ds_GBusqueda. It is copied so that the
        ' Reset below does not also empty ds_Articulo.
        If Ds_GBusqueda.Tables.Count > 0 AndAlso Ds_GBusqueda.Tables(0).Rows.Count > 0 Then ds_Articulo = Ds_GBusqueda.Copy() 'Solo se requiere el código del articulo
        ' Clearing the shared dataset makes the next search start empty.
        Ds_GBusqueda.Reset()
    End Sub
End Class
