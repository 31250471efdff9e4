' Adds bulk loading of inventory-adjustment lines from a semicolon-separated file to the
' adjustment form. The export handler writes a header-only template with either a target-stock
' column or a quantity column. The import handler checks the form's header fields, reads the
' chosen file into a DataTable, and clears the line, serial, lot and location tables of
' DatosAjuste. It then hands the rows to ProcesarCargaMasivaAjuste, which looks up each article
' and its stock through the web service, builds one LINE row per accepted article, adds location
' and lot records, normalises nulls, rebinds the grid and locks the type, rate and currency
' fields. The form-level fields ds_Articulo, dec_Costo, dec_CostoUsd, dec_Total and dec_TotalUsd
' are overwritten for every accepted row.
Imports ClosedXML.Excel
Imports ExcelDataReader
Imports BELRINIA.NORVALOR_Serializacion_Lib
Imports System.IO

Partial Public Class Frm_AjusteInventario
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region
#Region "Manejo de Archivos"
    ''' <summary>
    ''' Writes only the header line. The user's answer picks StockFinal (an absolute target per
    ''' article) or Cantidad (a movement amount), and the lot columns appear only when the
    ''' point-of-sale configuration handles lots. The importer below reads these same column names.
    ''' </summary>
    Private Sub MenuItemExportarPlantilla_Click(sender As Object, e As EventArgs) Handles MenuItemExportarPlantilla.Click
        Dim sb As New Text.StringBuilder

        If MsgBox("¿Desea cargar la plantilla por el stock final?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            sb.AppendLine($"CodArticulo;StockFinal{If(ConfigPOS.ManejaLotes, ";Lote;FechaVencimiento", "")}")
        Else
            sb.AppendLine($"CodArticulo;Cantidad{If(ConfigPOS.ManejaLotes, ";Lote;FechaVencimiento", "")}")
        End If
        Dim sfd As New SaveFileDialog()
        sfd.Filter = "Archivos CSV (*.csv)|*.csv|Archivos de Texto (*.txt)|*.txt"
        sfd.Title = "Guardar archivo"
        sfd.FileName = "PlantillaAjusteInventario.csv"

        If sfd.ShowDialog() = DialogResult.OK Then
            Try
                ' The StreamWriter overwrites any existing file at the chosen path, and write
                ' errors are shown in a message rather than rethrown.
                Using sw As New IO.StreamWriter(sfd.FileName)
                    sw.Write(sb.ToString())
                End Using
            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Every check below returns before the file dialog opens, so the dataset is untouched when a
    ''' header field is missing. A non-numeric rate makes CDec throw, which lands in the final Catch
    ''' as an import error.
    ''' </summary>
    Private Sub Btn_Importar_Click(sender As Object, e As EventArgs) Handles Btn_Importar.Click, MenuItemImportarPlantilla.Click

        Try
            ' 1. Validaciones previas (similares a Recepción)
            If Cbo_TipoDoc.SelectedIndex = -1 OrElse String.IsNullOrEmpty(Cbo_TipoDoc.Text) Then
                MensajeLocal("Debe seleccionar un Tipo de Ajuste antes de importar el archivo.", Globales.TipoMensaje.Advertencia)
                Cbo_TipoDoc.Focus()
                Exit Sub
            End If

            If String.IsNullOrEmpty(Txt_CodAlmacen.Text) Then
                MensajeLocal("Debe seleccionar un Almacén de destino.", Globales.TipoMensaje.Advertencia)
                Txt_CodAlmacen.Focus()
                Exit Sub
            End If

            If String.IsNullOrEmpty(Txt_Referencia.Text) Then
                MensajeLocal("Debe ingresar un número de Referencia para el ajuste.", Globales.TipoMensaje.Advertencia)
                Txt_Referencia.Focus()
                Exit Sub
            End If

            If String.IsNullOrEmpty(Txt_Tasa.Text) OrElse CDec(Txt_Tasa.Text) <= 0 Then
                MensajeLocal("Debe definir una tasa de cambio válida.", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' The previous check already rejects zero and negatives; this one also rejects tiny
            ' positive rates such as 0.0000005.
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

            ' 2. Selección del Archivo
            Dim ofd As New OpenFileDialog With {
            .Title = "Seleccionar CSV para Ajuste de Inventario",
            .Filter = "Archivos CSV (*.csv)|*.csv"
        }

            If ofd.ShowDialog() = DialogResult.OK Then
                ' Lectura del archivo y conversión a DataTable
                Dim dt As New DataTable
                ' The first non-blank line becomes the column set, with trimmed names. Later lines
                ' are split on ';' and added by position with untrimmed cells. A data line with
                ' more fields than header columns makes Rows.Add throw and ends the whole import
                ' in the Catch, while a shorter line leaves its trailing cells empty.
                Using reader As New StreamReader(ofd.FileName)
                    Dim first As Boolean = True
                    While Not reader.EndOfStream
                        Dim line As String = reader.ReadLine()
                        If String.IsNullOrWhiteSpace(line) Then Continue While
                        Dim fila As String() = line.Split(";"c)

                        If first Then
                            For Each campo In fila
                                dt.Columns.Add(campo.Trim())
                            Next
                            first = False
                        Else
                            dt.Rows.Add(fila)
                        End If
                    End While
                End Using

                ' Validación de encabezados (Requiere CodArticulo y Cantidad o StockFinal)
                If Not dt.Columns.Contains("CodArticulo") Or Not (dt.Columns.Contains("Cantidad") Or dt.Columns.Contains("StockFinal")) Then
                    ' The file must have CodArticulo plus at least one of Cantidad or StockFinal.
                    ' The lot columns are optional.
                    MsgBox("Formato inválido. El CSV requiere: CodArticulo y la Cantidad u Stock Final", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                ' Limpieza de Dataset
                DatosAjuste.Tables("LINE").Clear()
                ' The tables are cleared only after the file passes the header check, so an import
                ' replaces the current adjustment lines instead of appending to them.
                DatosAjuste.Tables("SERIAL").Clear()
                DatosAjuste.Tables("LOTES").Clear()
                DatosAjuste.Tables("UBICACIONES").Clear()

                ' Llamar al procesador masivo
                ProcesarCargaMasivaAjuste(dt)

            End If
        Catch ex As Exception
            MsgBox("Error al importar: " & ex.Message)
        End Try
    End Sub

    Public Sub ProcesarCargaMasivaAjuste(dtCSV As DataTable)
        Try
            ' The grid is unbound while rows are added and is rebound only at the end. If an
            ' exception occurs, it stays unbound.
            Call Show_Progress("Procesando Ajuste de Inventario y validando stock...", 10)

            ' Se elimina el RemoveAll para evitar el error de "Destino de solo lectura"
            Grd_Articulos.DataSource = Nothing

            For Each rowCSV As DataRow In dtCSV.Rows
                Dim codArt As String = rowCSV("CodArticulo").ToString().Trim()
                Dim cant As Decimal = 0

                ' Lógica de validación: Prioriza StockFinal, pero acepta Cantidad
                If dtCSV.Columns.Contains("StockFinal") Then
                    ' When both columns exist, StockFinal wins and Cantidad is ignored. An
                    ' unparsable value skips the row without any message.
                    If Not Decimal.TryParse(rowCSV("StockFinal").ToString(), cant) Then Continue For
                    ' A negative target is skipped; a target of zero writes off the remaining stock.
                    If cant < 0 Then Continue For
                Else
                    ' In quantity mode, zero and negative values are skipped, so the amount is a
                    ' positive movement whose direction comes from the adjustment type.
                    If Not Decimal.TryParse(rowCSV("Cantidad").ToString(), cant) OrElse cant <= 0 Then Continue For
                End If

                ' Validación de Artículo usando el WS
                ds_Articulo = Ws.GetArticuloAByCodBusqueda(codArt)

                ' Unknown codes, blocked articles and codes already in LINE are skipped, so only
                ' the first row of a repeated code is kept.
                If ds_Articulo.Tables.Count > 0 AndAlso ds_Articulo.Tables(0).Rows.Count > 0 Then
                    Dim rowArtInfo As DataRow = ds_Articulo.Tables(0).Rows(0)

                    If CBool(rowArtInfo("Bloqueado")) Then Continue For
                    If DatosAjuste.Tables("LINE").Select(String.Format("CodArticulo='{0}'", codArt.Replace("'", "''"))).Length > 0 Then Continue For

                    Dim existActual As Decimal = 0
                    Dim dsExist As DataSet = Ws.GetArticuloExistenciaPorAlmacen(codArt, Txt_CodAlmacen.Text)
                    ' A missing or null stock record counts as zero existence.
                    If dsExist.Tables.Count > 0 AndAlso dsExist.Tables(0).Rows.Count > 0 AndAlso Not IsDBNull(dsExist.Tables(0).Rows(0)("Existencia")) Then
                        existActual = CDec(dsExist.Tables(0).Rows(0)("Existencia"))
                    End If

                    'Calculo del Costo segun la moneda
                    Dim TasaBs As Decimal = CDec(Txt_Tasa.Text)
                    ' Both costs derive from the article's USD cost. For example, CostoUsd 2.50 at
                    ' rate 40 gives dec_CostoUsd 2.50 and dec_Costo 100 in either currency mode. A
                    ' null cost gives 0.
                    Dim CostoUsdOrigen As Decimal = If(IsDBNull(rowArtInfo("CostoUsd")), 0, CDec(rowArtInfo("CostoUsd")))

                    If Cmb_Moneda.Text = "Bs" Then
                        ' Modo Bolívares: El precio base (USD) se multiplica por la tasa
                        dec_Costo = CostoUsdOrigen * TasaBs
                        dec_CostoUsd = CostoUsdOrigen
                    Else
                        ' Modo Dólares: El precio base es USD y se convierte a Bs para el sistema interno
                        dec_CostoUsd = CostoUsdOrigen
                        dec_Costo = dec_CostoUsd * TasaBs
                    End If

                    ' Ajuste de cantidad por stock final: variación respecto a la existencia según el tipo de ajuste
                    If dtCSV.Columns.Contains("StockFinal") Then
                        ' A target stock is turned into a movement in purchase units. With
                        ' existence 18, target 30, factor 12 and type EMI, (30-18)×1/12 = 1; with
                        ' another type and target 6, (6-18)×-1/12 = 1. Serial or IMEI items use
                        ' factor 1. A zero variation is kept as a line, and a target on the other
                        ' side of existence from the type's direction gives a negative quantity. A
                        ' zero factor raises an error that ends the whole load in the Catch.
                        Dim varicion As Decimal = cant - existActual
                        Dim factorFinal As Decimal = If(UCase(rowArtInfo("Serial").ToString()) = "SI" OrElse rowArtInfo("HasImei") = True, 1D, CDec(rowArtInfo("FactorUMCompra")))
                        cant = varicion * If(UCase(Cbo_TipoDoc.SelectedValue) = "EMI", 1, -1) / factorFinal
                    End If

                    dec_Total = cant * dec_Costo
                    dec_TotalUsd = cant * dec_CostoUsd
                    ' --- LÓGICA DE CONFIGURACIÓN DEL ARTÍCULO (IGUAL A RECEPCIÓN) ---
                    Dim r_Art As DataRow = DatosAjuste.Tables("LINE").NewRow
                    ' The line is numbered before it is added, so lines run 1, 2, 3 in acceptance
                    ' order. The same number links the location and lot records below.
                    Dim nroLinea As Integer = DatosAjuste.Tables("LINE").Rows.Count + 1

                    ' 1. Datos de Identificación
                    r_Art("NumDoc") = Correlativo
                    r_Art("NroLinea") = nroLinea
                    r_Art("NroLineaDocBase") = -1
                    r_Art("CodArticulo") = rowArtInfo("CodArticulo")
                    r_Art("NombreArticulo") = rowArtInfo("NomArticulo")
                    r_Art("Cantidad") = cant
                    r_Art("Existencia") = existActual

                    ' 2. Definir Unidades de Medida (Evaluando Serialización por IMEI)
                    Dim aplicaSerial As Boolean = (UCase(rowArtInfo("Serial").ToString()) = "SI" OrElse rowArtInfo("HasImei") = True)
                    Dim manejaLote As Boolean = (Not IsDBNull(rowArtInfo("Perecedero")) AndAlso CBool(rowArtInfo("Perecedero")))

                    ' Serial and IMEI items are held in pieces with factor 1, and other items use
                    ' their purchase unit and factor. CantidadXUndMed is therefore the quantity in
                    ' base units, e.g. 1 × 12 = 12.
                    r_Art("UndMed") = If(aplicaSerial, "PZA", rowArtInfo("UMCompra"))
                    r_Art("FactorUM") = If(aplicaSerial, 1, rowArtInfo("FactorUMCompra"))
                    r_Art("CantidadXUndMed") = cant * CDec(r_Art("FactorUM"))

                    ' 3. Indicadores de Control (Lotes, Pesos, Seriales, IMEI)
                    r_Art("Estatus") = False
                    r_Art("ArtMedible") = (UCase(rowArtInfo("Pesable").ToString()) = "SI")
                    r_Art("ArtLote") = manejaLote
                    ' Defaults to 2999-01-30. The date is replaced only for lot-managed articles
                    ' whose CSV date parses.
                    r_Art("FechaExpiracion") = New Date(2999, 1, 30)

                    Dim loteArti As String = "N/A"
                    If dtCSV.Columns.Contains("Lote") Then loteArti = rowCSV("Lote").ToString().Trim()
                    ' A blank or missing lot becomes "N/A", and that value means no LOTES row is
                    ' created below.
                    r_Art("Lote") = If(String.IsNullOrEmpty(loteArti), "N/A", loteArti)

                    Dim dtVenc As DateTime
                    If manejaLote AndAlso dtCSV.Columns.Contains("FechaVencimiento") AndAlso DateTime.TryParse(rowCSV("FechaVencimiento").ToString(), dtVenc) Then
                        r_Art("FechaExpiracion") = dtVenc
                    End If

                    r_Art("Serializado") = (UCase(rowArtInfo("Serial").ToString()) = "SI")
                    r_Art("IMEI") = rowArtInfo("HasImei")
                    r_Art("CantSeriales") = If(aplicaSerial, cant, 0)

                    ' 4. Ubicación y Almacén
                    r_Art("CodAlmacen") = Txt_CodAlmacen.Text
                    r_Art("NomAlmacen") = Lbl_Almacen.Text
                    r_Art("RequiereUbicacion") = Almacen.UbicacionesActivas
                    r_Art("Ubicacion") = ""

                    r_Art("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
                    r_Art("Sucursal") = ConfigPOS.Sucursal.NombreSucursal


                    ' 5. Costos y Marcas según Moneda
                    r_Art("Costo") = dec_Costo
                    r_Art("CostoUsd") = dec_CostoUsd
                    ' Per-unit costs divide the line cost by FactorUM, e.g. 100 / 12.
                    r_Art("Costo_UM") = dec_Costo / r_Art("FactorUM")
                    r_Art("CostoUsd_UM") = dec_CostoUsd / r_Art("FactorUM")
                    r_Art("Total") = dec_Total
                    r_Art("TotalUsd") = dec_TotalUsd

                    r_Art("CodMarca") = ds_Articulo.Tables(0).Rows(0)("CodMarca")
                    r_Art("NomMarca") = ds_Articulo.Tables(0).Rows(0)("NomMarca")

                    ' Resulting stock in base units is existence plus CantidadXUndMed for EMI, and
                    ' minus it otherwise. Continuing the example, 18 + 12 = 30 for EMI and 18 - 12
                    ' = 6 for the other type, matching the requested targets.
                    r_Art("StockFinal") = r_Art("Existencia") + If(UCase(Cbo_TipoDoc.SelectedValue) = "EMI", r_Art("CantidadXUndMed"), (r_Art("CantidadXUndMed") * -1))

                    DatosAjuste.Tables("LINE").Rows.Add(r_Art)

                    ' Asignar Ubicacion de entrada
                    If Almacen.UbicacionesActivas AndAlso (UCase(Cbo_TipoDoc.SelectedValue.ToString()) <> "SPI") Then
                        ' Asignar Ubicacion (Ejecutando procesos de Recepción)
                        Dim tmpCant As String = Txt_Cantidad.Text
                        ' Txt_Cantidad holds this line's quantity only while
                        ' AsignarUbicacionEntrada runs for this line number, then gets back the
                        ' user's value. Locations are skipped for type SPI and for warehouses
                        ' without active locations.
                        Txt_Cantidad.Text = cant.ToString()
                        AsignarUbicacionEntrada(nroLinea)
                        Txt_Cantidad.Text = tmpCant
                    End If

                    ' 6. Registro automático de Lotes (Sincronización obligatoria)
                    If manejaLote AndAlso r_Art("Lote") <> "N/A" Then
                        ' Creates exactly one lot record per line, with NroLineaLote fixed at 1
                        ' and NroLineaDoc pointing back to the line's NroLinea. The record's own
                        ' NroLinea counts the rows in LOTES.
                        Dim r_Lote As DataRow = DatosAjuste.Tables("LOTES").NewRow
                        r_Lote("NumDoc") = Correlativo
                        r_Lote("NroLinea") = DatosAjuste.Tables("LOTES").Rows.Count + 1
                        r_Lote("NroLineaDoc") = r_Art("NroLinea")
                        r_Lote("NroLineaLote") = 1
                        r_Lote("CodArticulo") = rowArtInfo("CodArticulo")
                        r_Lote("Lote") = r_Art("Lote")
                        r_Lote("Cantidad") = cant
                        r_Lote("CantidadXUndMed") = cant * CDec(r_Art("FactorUM"))
                        r_Lote("FechaExpiracion") = r_Art("FechaExpiracion")
                        DatosAjuste.Tables("LOTES").Rows.Add(r_Lote)
                    End If
                End If
            Next

            ' Finalización de la carga
            LimpiarNulosDataSet(DatosAjuste)
            ' LimpiarNulosDataSet runs after all rows are in, so columns this loop never set carry
            ' typed defaults when the grid binds.
            Grd_Articulos.DataSource = DatosAjuste.Tables("LINE")
            ' Type, rate and currency are locked because the loaded costs, totals and signs were
            ' computed from them.
            Cbo_TipoDoc.Enabled = False
            Txt_Tasa.Enabled = False
            Cmb_Moneda.Enabled = False

            Call DarFormato()
            Call PintarCeldasEspeciales()
            Call TotalizarLineas()
            Call CerrarSplashRobusto()
            MensajeLocal("Importación Masiva de Ajuste Completada.", Globales.TipoMensaje.Exito)

        Catch ex As Exception
            ' On an error, lines added so far stay in DatosAjuste, but the grid remains unbound
            ' and the success message is not shown.
            CerrarSplashRobusto()
            MsgBox("Error en Masivo: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces each DBNull in every table with a default for its column type: an empty string; 0
    ''' for Decimal and Integer (-1 when the column name contains NroLineaDocBase); 2999-01-30 for
    ''' dates; and False for booleans. Columns of other types keep their nulls.
    ''' </summary>
    Private Sub LimpiarNulosDataSet(ByRef ds As DataSet)
        For Each tb As DataTable In ds.Tables
            For Each row As DataRow In tb.Rows
                For Each col As DataColumn In tb.Columns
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

        ' AcceptChanges leaves every row Unchanged, so the added state of the new rows no longer
        ' shows through RowState or GetChanges.
        ds.AcceptChanges()
    End Sub

#End Region

End Class
