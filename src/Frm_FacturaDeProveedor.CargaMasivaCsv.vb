' Imports a supplier invoice's lines from a CSV table into the form's invoice data set, then
' rebinds and totals the article grid. Each CSV row is matched to an article through the web
' service and passed through the article, quantity and duplicate checks. It is priced in both
' bolivars and dollars from the form's exchange rate and currency, discounted, taxed, and appended
' to the LINE table. Where warehouse locations or lots apply, it also gets a location or a LOTES
' row. After the loop, nulls are replaced with defaults across the whole data set before the grid
' is bound and formatted.
Imports System.Runtime.InteropServices
Imports NORVALOR_ComponentesVisuales
Imports NORVALOR_ComponentesVisuales.Formatos.GrillaFacturaProveedor
Imports NORVALOR_ComponentesVisuales.Formatos.ConstruccionGrillas.DataGridViewNORVALOR
Imports DevComponents.DotNetBar2
Imports BELRINIA.Globales
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

#Region "Carga Masiva desde CSV"

    ''' <summary>
    ''' Expects a table with at least CodArticulo and Cantidad columns; Precio, PorcDescuento, Lote
    ''' and FechaVencimiento are optional. Rows that fail any check are skipped without a message.
    ''' Any exception stops the import at that row, keeps the lines already added, closes the splash
    ''' and shows the error text.
    ''' </summary>
    Public Sub ProcesarCargaMasivaFactura(ByVal dtCSV As DataTable)
        Try
            ' The progress splash is closed on both the success path and the Catch path.
            Globales.Show_Progress("Importando artículos y calculando impuestos...", 10)

            'Aseguramos que la grilla esté vacía antes de iniciar
            Grd_Articulos.DataSource = Nothing

            ' The grid is unbound during the loop and rebound only after all rows are added.
            For Each row As DataRow In dtCSV.Rows
                Dim codArt As String = row("CodArticulo").ToString().Trim()
                Dim cant As Decimal = 0

                ' A quantity that does not parse, or is zero or negative, skips the row.
                If Decimal.TryParse(row("Cantidad").ToString(), cant) AndAlso cant > 0 Then

                    ' ds_Articulo is a form-level field and is overwritten for every CSV row; only
                    ' the first returned row is used.
                    ds_Articulo = Globales.Ws.GetArticuloAByCodBusqueda(codArt)

                    If ds_Articulo.Tables.Count > 0 AndAlso ds_Articulo.Tables(0).Rows.Count > 0 Then
                        Dim rowArt As DataRow = ds_Articulo.Tables(0).Rows(0)

                        ' Skips blocked articles and articles whose ArtCompra flag is false.
                        If Not CBool(rowArt("Bloqueado")) AndAlso Not CBool(Not rowArt("ArtCompra")) Then
                            ' Skips a code that is already in the LINE table, including one added
                            ' earlier from the same CSV, so each article appears only once. Single
                            ' quotes are doubled for the Select filter.
                            If DatosFactProveedor.Tables("LINE").Select(String.Format("CodArticulo='{0}'", codArt.Replace("'", "''"))).Length <= 0 Then

                                ' 1. BUSCAR Y VALIDAR ARTÍCULO

                                ' 2. VARIABLES DE PRECIO
                                Dim precio_Bs As Decimal = 0
                                Dim precioUsd As Decimal = 0
                                ' Txt_Tasa text is converted implicitly to Decimal, and that
                                ' single rate is used for every row.
                                Dim TasaDelDia As Decimal = Txt_Tasa.Text

                                ' A CSV price is read in the currency chosen in Cmb_Moneda. For
                                ' example, with USD selected, a price of 10 and a rate of 36 give
                                ' PrecioUsd 10 and Precio 360; with another currency, 360 gives
                                ' 10.
                                If dtCSV.Columns.Contains("Precio") AndAlso Decimal.TryParse(row("Precio").ToString(), precio_Bs) AndAlso precio_Bs > 0 Then
                                    If Cmb_Moneda.Text = "USD" Then
                                        precioUsd = precio_Bs
                                        precio_Bs = precioUsd * TasaDelDia
                                    Else
                                        precioUsd = precio_Bs / TasaDelDia
                                    End If

                                Else
                                    ' With no usable CSV price, the article's stored cost in the
                                    ' selected currency is used, and a null cost becomes 0.
                                    If Cmb_Moneda.Text = "USD" Then
                                        precioUsd = If(IsDBNull(rowArt("CostoUSD")), 0, rowArt("CostoUSD"))
                                        precio_Bs = precioUsd * TasaDelDia
                                    Else
                                        precio_Bs = If(IsDBNull(rowArt("CostoBs")), 0, rowArt("CostoBs"))
                                        precioUsd = precio_Bs / TasaDelDia
                                    End If
                                End If

                                ' 3. DESCUENTO
                                Dim descuento As Decimal = 0
                                ' The discount is clamped to the range 0–100; any negative value
                                ' or value below 0.000001 becomes 0.
                                If dtCSV.Columns.Contains("PorcDescuento") AndAlso Decimal.TryParse(row("PorcDescuento").ToString(), descuento) Then
                                    If descuento > 100 Then descuento = 100
                                    If descuento < 0.000001 Then descuento = 0
                                End If

                                Dim dRow As DataRow = DatosFactProveedor.Tables("LINE").NewRow()
                                ' Line numbers continue from the rows already in LINE, so they
                                ' stay sequential after a previous import.
                                Dim numLinea As Integer = DatosFactProveedor.Tables("LINE").Rows.Count + 1

                                ' 4. LLENADO DE DATOS BASE 
                                dRow("NumDoc") = Correlativo
                                dRow("NroLinea") = numLinea
                                dRow("NroLineaDocBase") = -1
                                dRow("CodArticulo") = rowArt("CodArticulo")
                                dRow("NombreArticulo") = rowArt("NomArticulo")
                                dRow("Cantidad") = cant
                                dRow("CantPedido") = 0D

                                ' Serial or IMEI articles are counted in pieces with factor 1.
                                ' Otherwise the purchase unit is used: 3 units with factor 12 give
                                ' CantidadXUndMed 36.
                                Dim esSerial As Boolean = (UCase(rowArt("Serial").ToString()) = "SI" OrElse rowArt("HasImei") = True)
                                Dim esPerecedero As Boolean = CBool(rowArt("Perecedero"))
                                dRow("UndMed") = If(esSerial, "PZA", rowArt("UMCompra"))
                                dRow("FactorUM") = If(esSerial, 1, rowArt("FactorUMCompra"))
                                dRow("CantidadXUndMed") = cant * dRow("FactorUM")
                                dRow("Estatus") = False
                                ' The article counts as measurable only when Pesable reads "SI" in
                                ' any case.
                                dRow("ArtMedible") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Pesable")) = "SI", True, False)
                                dRow("ArtLote") = esPerecedero
                                Dim LoteValue As String = "N/A"
                                ' Non-perishable lines keep lot "N/A" and this far-future date,
                                ' the same date LimpiarNulosDataSet uses for null dates.
                                Dim ExpValue As New Date(2999, 1, 30)

                                If esPerecedero Then
                                    If dtCSV.Columns.Contains("Lote") Then LoteValue = row("Lote").ToString().Trim()

                                    If dtCSV.Columns.Contains("FechaVencimiento") Then
                                        ' If the text does not parse, ExpValue keeps the default
                                        ' date.
                                        Dim fechaLeida As Date
                                        If Date.TryParse(row("FechaVencimiento").ToString(), fechaLeida) Then ExpValue = fechaLeida
                                    End If
                                End If
                                ' A perishable row with an empty Lote cell also falls back to
                                ' "N/A".
                                dRow("Lote") = If(String.IsNullOrEmpty(LoteValue), "N/A", LoteValue)
                                dRow("FechaExpiracion") = ExpValue

                                dRow("Serializado") = (UCase(rowArt("Serial").ToString()) = "SI")
                                dRow("IMEI") = rowArt("HasImei")
                                dRow("CantSeriales") = If(esSerial, cant, 0)

                                ' Almacen
                                dRow("CodAlmacen") = Txt_CodAlmacen.Text
                                dRow("NomAlmacen") = Lbl_Almacen.Text
                                dRow("RequiereUbicacion") = Almacen.UbicacionesActivas
                                dRow("Ubicacion") = ""
                                dRow("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
                                dRow("Sucursal") = ConfigPOS.Sucursal.NombreSucursal

                                ' 5. PRECIOS Y TOTALES POR LÍNEA
                                dRow("Precio") = precio_Bs
                                dRow("PrecioUsd") = precioUsd
                                ' Unit prices are divided by FactorUM. For example, 360 with
                                ' factor 12 gives Precio_UM 30.
                                dRow("Precio_UM") = dRow("Precio") / dRow("FactorUM")
                                dRow("PrecioUsd_UM") = dRow("PrecioUsd") / dRow("FactorUM")
                                dRow("TotalLinea") = cant * precio_Bs
                                dRow("TotalLineaUsd") = cant * precioUsd

                                'Desc. por renglon
                                dRow("PorcDescuento") = descuento
                                ' Worked chain: 2 units at 360 give TotalLinea 720. A 10% line
                                ' discount takes off 72, leaving 648. A global PorcDescFin of 5%
                                ' takes off 32.4, leaving 615.6. A 16% tax adds 98.496, for a
                                ' Total of 714.096. The same steps run on the USD figures.
                                dRow("MontoDescuento") = dRow("TotalLinea") * (dRow("PorcDescuento") / 100)
                                dRow("MontoDescuentoUsd") = dRow("TotalLineaUsd") * (dRow("PorcDescuento") / 100)
                                dRow("TotalLineaDespDesc") = dRow("TotalLinea") - dRow("MontoDescuento")
                                dRow("TotalLineaDespDescUsd") = dRow("TotalLineaUsd") - dRow("MontoDescuentoUsd")

                                'Desc. Global
                                dRow("PorcDescuentoFin") = PorcDescFin
                                ' The form's global discount percentage is applied to each line
                                ' after that line's own discount.
                                dRow("MontoDescuentoFin") = CDec(dRow("TotalLineaDespDesc")) * (dRow("PorcDescuentoFin") / 100)
                                dRow("MontoDescuentoFinUsd") = CDec(dRow("TotalLineaDespDescUsd")) * (dRow("PorcDescuentoFin") / 100)
                                dRow("TotalLineaDespDescFin") = CDec(dRow("TotalLineaDespDesc")) - CDec(dRow("MontoDescuentoFin"))
                                dRow("TotalLineaDespDescFinUsd") = CDec(dRow("TotalLineaDespDescUsd")) - CDec(dRow("MontoDescuentoFinUsd"))

                                ' Impuesto y Total Final
                                Dim tasaRow As Decimal = If(IsDBNull(rowArt("PorcImpuesto")), 0, rowArt("PorcImpuesto"))
                                dRow("CodImpuesto") = rowArt("Impuesto")
                                dRow("PorcImpuesto") = tasaRow
                                ' Tax is computed on the amount left after both discounts; a null
                                ' PorcImpuesto taxes at 0.
                                dRow("MontoImpuesto") = CDec(dRow("TotalLineaDespDescFin")) * (tasaRow / 100)
                                dRow("MontoImpuestoUsd") = CDec(dRow("TotalLineaDespDescFinUsd")) * (tasaRow / 100)
                                dRow("Total") = CDec(dRow("TotalLineaDespDescFin")) + CDec(dRow("MontoImpuesto"))
                                dRow("TotalUsd") = CDec(dRow("TotalLineaDespDescFinUsd")) + CDec(dRow("MontoImpuestoUsd"))

                                dRow("CodMarca") = ds_Articulo.Tables(0).Rows(0)("CodMarca")
                                dRow("NomMarca") = ds_Articulo.Tables(0).Rows(0)("NomMarca")

                                ' 6. INSERTAR LÍNEA Y UBICACIÓN

                                DatosFactProveedor.Tables("LINE").Rows.Add(dRow)

                                ' When warehouse locations are active, the quantity box holds this
                                ' row's quantity only while AsignarUbicacionFacturaProveedor runs
                                ' for the new line number. It then gets the user's text back. If
                                ' that call throws, the restore is skipped and the Catch ends the
                                ' import.
                                If Almacen.UbicacionesActivas Then
                                    ' 1. Backup temporal
                                    Dim cantOriginalTexto As String = Txt_Cantidad.Text
                                    ' 2. Forzar cantidad numérica para validación interna
                                    Txt_Cantidad.Text = cant.ToString()
                                    ' 3. Llamada de ubicación
                                    AsignarUbicacionFacturaProveedor(numLinea)
                                    ' 4. Restauración
                                    Txt_Cantidad.Text = cantOriginalTexto
                                End If

                                ' 7. INSERTAR LOTE (Si aplica)
                                If esPerecedero Then
                                    ' Each perishable line gets exactly one lot row, with
                                    ' NroLineaLote 1. The lot row is linked to its invoice line by
                                    ' NroLineaDoc, and its own NroLinea continues from the
                                    ' existing LOTES rows.
                                    Dim dRowLote As DataRow = DatosFactProveedor.Tables("LOTES").NewRow()
                                    dRowLote("NumDoc") = Correlativo
                                    dRowLote("NroLinea") = DatosFactProveedor.Tables("LOTES").Rows.Count + 1
                                    dRowLote("NroLineaDoc") = numLinea
                                    dRowLote("NroLineaLote") = 1
                                    dRowLote("CodArticulo") = rowArt("CodArticulo")
                                    dRowLote("Lote") = dRow("Lote")
                                    dRowLote("Cantidad") = cant
                                    dRowLote("CantidadXUndMed") = cant * CDec(dRow("FactorUM"))
                                    dRowLote("FechaExpiracion") = ExpValue
                                    DatosFactProveedor.Tables("LOTES").Rows.Add(dRowLote)
                                End If

                            End If

                        End If
                    End If
                End If
            Next

            ' --- PASO FINAL: LIMPIEZA MOLECULAR Y TOTALIZACIÓN ---
            LimpiarNulosDataSet(DatosFactProveedor)

            ' Rebinding the grid shows both the lines already in LINE and the lines just added.
            Grd_Articulos.DataSource = DatosFactProveedor.Tables("LINE")

            ' Rate and currency are locked because every imported price was converted with them.
            Txt_Tasa.Enabled = False
            Cmb_Moneda.Enabled = False

            ' The grid layout depends on whether the invoice is tied to an order, judged only by
            ' whether Txt_Orden is empty.
            If Txt_Orden.Text <> "" Then
                DarFormatoFacturaProveedorOrden()
            Else
                DarFormatoFacturaProveedor()
            End If

            ' Totals are computed after the grid is bound and formatted.
            TotalizarLineas()

            Globales.CerrarSplashRobusto()
            MensajeLocal("Importación de Factura completada.", Globales.TipoMensaje.Exito)

        Catch ex As Exception
            Globales.CerrarSplashRobusto()
            MsgBox("Error en carga masiva factura: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Walks every table, row and column and replaces DBNull by type. Strings become "", Decimal
    ''' and Integer columns become 0, and any column whose name contains NroLineaDocBase becomes -1.
    ''' Dates become 30 Jan 2999 and Booleans become False. Columns of other types are left null.
    ''' </summary>
    Private Sub LimpiarNulosDataSet(ByRef ds As DataSet)
        For Each tbl As DataTable In ds.Tables
            For Each row As DataRow In tbl.Rows
                For Each col As DataColumn In tbl.Columns
                    If IsDBNull(row(col)) Then
                        If col.DataType Is GetType(String) Then
                            row(col) = ""
                        ElseIf col.DataType Is GetType(Decimal) Or col.DataType Is GetType(Integer) Then
                            row(col) = If(col.ColumnName.Contains("NroLineaDocBase"), -1, 0)
                        ElseIf col.DataType Is GetType(Date) Then
                            row(col) = New Date(2999, 1, 30)
                        ElseIf col.DataType Is GetType(Boolean) Then
                            row(col) = False
                        End If
                    End If
                Next
            Next
        Next
        ' AcceptChanges marks every row in every table as Unchanged, so rows added by the import
        ' no longer show the Added row state.
        ds.AcceptChanges()
    End Sub

#End Region

End Class
