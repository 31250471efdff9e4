' Adds lot and location list dialogs, a CSV template export and a bulk CSV import of lines to the
' goods-entry form. The import has several steps. Btn_Importar_Click checks the warehouse, branch,
' exchange rate and currency, then reads a semicolon-separated file into a string DataTable keyed
' by its header row. After the required-column check it clears the document tables and hands the
' table to ProcesarCargaMasivaEntrada. That method looks up each article and builds a LINE row per
' accepted CSV row, with an optional LOTES row and location assignment. It then fills nulls, binds
' the grid, locks rate and currency, totals and accepts changes. Both steps share ds_Entrada and
' the form fields dec_CostoBs, dec_CostoOM and ds_Articulo.
Imports System.Data.SqlClient
Imports System.Text
Imports System.Drawing.Bitmap

Partial Public Class Frm_EntradaDeMercancia
    Inherits System.Windows.Forms.Form

#Region "Seccion Menu lote"
    ''' <summary>
    ''' DataSet.Copy gives the dialog its own DataSet, so edits made through DatosDocumento do not
    ''' reach ds_Entrada.
    ''' </summary>
    Private Sub MenuItemListaLotes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemListaLotes.Click
        Dim VentanaListaLotes As New Frm_ListaLotesDocumento

        VentanaListaLotes.StartPosition = FormStartPosition.CenterScreen
        VentanaListaLotes.DatosDocumento = ds_Entrada.Copy
        VentanaListaLotes.FormOrigen = Me.Name
        VentanaListaLotes.TopMost = True

        VentanaListaLotes.BringToFront()

        '' Se carga la vista del formulario
        VentanaListaLotes.ShowDialog()
    End Sub
#End Region

#Region "Seccion Menu ubicacion"
    ''' <summary>
    ''' Same pattern as the lot list: the dialog works on a copy of ds_Entrada and is shown modally.
    ''' </summary>
    Private Sub MenuItemListaUbicaciones_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemListaUbicaciones.Click
        Dim VentanaListaUbicaciones As New Frm_ListaUbicacionesDocumento

        VentanaListaUbicaciones.StartPosition = FormStartPosition.CenterScreen
        VentanaListaUbicaciones.DatosDocumento = ds_Entrada.Copy
        VentanaListaUbicaciones.FormOrigen = Me.Name
        VentanaListaUbicaciones.TopMost = True

        VentanaListaUbicaciones.BringToFront()

        '' Se carga la vista del formulario
        VentanaListaUbicaciones.ShowDialog()
    End Sub
#End Region

#Region "Carga masiva CSV"
    ''' <summary>
    ''' The template holds only the header line, using the same semicolon separator the import
    ''' splits on. With lots enabled it reads "CodArticulo;Cantidad;Costo;Lote;FechaVencimiento";
    ''' otherwise it stops after Costo.
    ''' </summary>
    Private Sub MenuItemExportarPlantilla_Click(sender As Object, e As EventArgs) Handles MenuItemExportarPlantilla.Click
        Dim csv As New StringBuilder()
        csv.AppendLine($"CodArticulo;Cantidad;Costo{If(Globales.ConfigPOS.ManejaLotes, ";Lote;FechaVencimiento", "")}")

        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Archivos CSV (*.csv)|*.csv|Archivos de Texto (*.txt)|*.txt"
        saveFileDialog.Title = "Guardar archivo"
        saveFileDialog.FileName = "PlantillaEntradaDeMercancia.csv"

        If saveFileDialog.ShowDialog() = DialogResult.OK Then
            Try
                ' The Using block closes the file even if Write throws; any error is shown and
                ' swallowed, so nothing is returned to the caller.
                Using file As New IO.StreamWriter(saveFileDialog.FileName)
                    file.Write(csv.ToString())
                End Using

            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shared by the button and the menu item; every failure below, including a CDec on non-numeric
    ''' rate text, lands in the Catch at the end.
    ''' </summary>
    Private Sub Btn_Importar_Click(sender As Object, e As EventArgs) Handles Btn_Importar.Click, MenuItemImportarPlantilla.Click
        Try
            '' 1. Validar elementos previos
            If Txt_CodAlmacen.TextLength = 0 Then
                MensajeLocal("Debe seleccionar un almacén antes de importar.", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            ' The import continues only when BuscarSucursal returns the exact string "1".
            If BuscarSucursal() <> "1" Then
                MensajeLocal("No se pudo obtener la información de la sucursal.", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            If String.IsNullOrEmpty(Txt_Tasa.Text) OrElse CDec(Txt_Tasa.Text) <= 0 Then
                MensajeLocal("Debe definir una tasa de cambio válida.", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            ' A positive rate that passes the check above can still stop here when it is below
            ' 0.000001, for example 0.0000005.
            If CDec(Txt_Tasa.Text) = 0 Or CDbl(CDec(Txt_Tasa.Text)) < 0.000001 Then
                Call MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
                Txt_Tasa.Focus()
                Exit Sub
            End If
            If Len(Trim(Cmb_Moneda.Text)) = 0 Then
                Call MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
                Cmb_Moneda.Focus()
                Exit Sub
            End If
            '' 2. Seleccionar archivo
            Dim ofd As New OpenFileDialog With {
            .Title = "Seleccionar CSV de Entrada de Mercancía",
            .Filter = "Archivos CSV (*.csv)|*.csv"
        }
            ' Cancelling the dialog exits before any table is touched.
            If ofd.ShowDialog() <> DialogResult.OK Then Exit Sub

            ' All columns are added by name only, so every CSV value stays a string until parsed
            ' below. A data line with more fields than headers makes Rows.Add throw; a shorter
            ' line leaves the missing columns null.
            Dim dtCSV As New DataTable
            Using reader As New IO.StreamReader(ofd.FileName)
                Dim firstLine As Boolean = True
                While Not reader.EndOfStream
                    Dim line = reader.ReadLine()
                    ' Blank lines are skipped anywhere, so the header is the first non-blank line,
                    ' not necessarily the first line of the file.
                    If String.IsNullOrWhiteSpace(line) Then Continue While
                    Dim values = line.Split(";"c)
                    If firstLine Then
                        For Each col In values
                            dtCSV.Columns.Add(col.Trim())
                        Next
                        firstLine = False
                    Else
                        dtCSV.Rows.Add(values)
                    End If
                End While
            End Using

            '' 3. Validar columnas obligatorias
            If Not dtCSV.Columns.Contains("CodArticulo") Or
           Not dtCSV.Columns.Contains("Cantidad") Then
                ' Only CodArticulo and Cantidad are required; Costo, Lote and FechaVencimiento may
                ' be absent and get fallbacks in ProcesarCargaMasivaEntrada.
                MsgBox("El archivo debe contener 'CodArticulo' y 'Cantidad'.", vbCritical)
                Exit Sub
            End If

            '' 4. Limpiar grilla y DS
            ds_Entrada.Tables("LINE").Clear()
            ds_Entrada.Tables("SERIAL").Clear()
            ds_Entrada.Tables("LOTES").Clear()
            ds_Entrada.Tables("UBICACIONES").Clear()
            ' Clearing happens only after the file parsed and passed the column check, so a
            ' cancelled or rejected file leaves the current lines intact; a successful import
            ' replaces them rather than appending.
            ProcesarCargaMasivaEntrada(dtCSV)

        Catch ex As Exception
            MsgBox("Error al leer el CSV: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads row 0 of ds_DatosSucursal first, so an empty branch table raises an error that the
    ''' Catch reports.
    ''' </summary>
    Public Sub ProcesarCargaMasivaEntrada(dtCSV As DataTable)
        Try
            Dim CodSucursal As String = ds_DatosSucursal.Tables(0).Rows(0)("IdSucursal").ToString()

            ' The progress splash is closed by CerrarSplashRobusto on both the success path and in
            ' the Catch.
            Globales.Show_Progress("Importando artículos, lotes y vencimientos...", 10)

            '' 5. Limpieza de grilla temporal
            Grd_Articulos.DataSource = Nothing

            For Each row As DataRow In dtCSV.Rows
                Dim Codigo As String = row("CodArticulo").ToString().Trim()
                Dim Cantidad As Decimal = 0

                ' Rows whose quantity does not parse or is zero or negative, such as "abc" or "0",
                ' are dropped without a message.
                If Not Decimal.TryParse(row("Cantidad").ToString(), Cantidad) OrElse Cantidad <= 0 Then Continue For

                '' Buscar el artículo
                ds_Articulo = Globales.Ws.GetArticuloAByCodBusqueda(Codigo)

                ' The lookup result replaces the form field ds_Articulo on every row; codes that
                ' return no table or no row are skipped silently.
                If ds_Articulo.Tables.Count > 0 AndAlso ds_Articulo.Tables(0).Rows.Count > 0 Then
                    Dim drw_Articulo = ds_Articulo.Tables(0).Rows(0)

                    '' Validaciones (mismas que el flujo SCAN o FORM)
                    Dim bloqueado As Boolean = Not IsDBNull(drw_Articulo("Bloqueado")) AndAlso drw_Articulo("Bloqueado")
                    Dim compra As Boolean = Not IsDBNull(drw_Articulo("ArtCompra")) AndAlso drw_Articulo("ArtCompra")
                    Dim perecedero As Boolean = Not IsDBNull(drw_Articulo("Perecedero")) AndAlso drw_Articulo("Perecedero")
                    Dim hasIMEI As Boolean = Not IsDBNull(drw_Articulo("HasImei")) AndAlso drw_Articulo("HasImei")

                    ' Flags stored as DBNull count as False, so an article with a null ArtCompra
                    ' is skipped as not purchasable.
                    If bloqueado Then Continue For
                    If Not compra Then Continue For
                    If ExisteCodigoArticuloAgregadoDocumento(Codigo) Then Continue For

                    '' 6. Inicializaciones equivalentes al otro flujo
                    Dim FechVence As Date = New DateTime(2999, 1, 30)

                    '' Fecha de vencimiento del CSV para artículos perecederos
                    If perecedero AndAlso dtCSV.Columns.Contains("FechaVencimiento") Then
                        ' The CSV date is used only for perishable articles; an empty or
                        ' unparseable value keeps the far-future default set above without
                        ' warning.
                        Dim FechaTexto As String = row("FechaVencimiento").ToString().Trim()
                        If Not String.IsNullOrEmpty(FechaTexto) Then
                            Dim FechaLeida As Date
                            If DateTime.TryParse(FechaTexto, FechaLeida) Then FechVence = FechaLeida
                        End If
                    End If

                    Dim CostoBsArt As Decimal

                    '' 7. Definir costo con friendly fallback
                    CostoBsArt = 0D

                    ' CSV cost wins only when it is numeric and above zero. For "0", "" or "abc"
                    ' the master cost is used instead.
                    If dtCSV.Columns.Contains("Costo") AndAlso IsNumeric(row("Costo")) AndAlso CDec(row("Costo")) > 0 Then
                        '' Se usa el valor del CSV
                        CostoBsArt = CDec(row("Costo"))
                    Else
                        '' Fallback al costo del maestro
                        Dim costoUSD As Decimal = If(IsDBNull(drw_Articulo("CostoUSD")), 0D, CDec(drw_Articulo("CostoUSD")))
                        ' Null master costs become 0. The USD cost is chosen only when the
                        ' currency text is exactly "USD"; any other text takes CostoBs.
                        Dim costoBs As Decimal = If(IsDBNull(drw_Articulo("CostoBs")), 0D, CDec(drw_Articulo("CostoBs")))

                        '' Se toma el costo según moneda del documento
                        CostoBsArt = If(Cmb_Moneda.Text = "USD", costoUSD, costoBs)
                    End If

                    '' Conversión a Bs y OM según la moneda del documento y la tasa
                    Dim CostoFormulario As Decimal = CDec(Txt_Tasa.Text)

                    ' With rate 40: a Bs document and cost 200 gives OM 200 / 40 = 5; otherwise
                    ' cost 5 is taken as OM and Bs becomes 5 × 40 = 200. Any currency text other
                    ' than "Bs" follows the Else branch.
                    If Cmb_Moneda.Text = "Bs" Then
                        dec_CostoBs = CostoBsArt
                        dec_CostoOM = If(CostoFormulario > 0, CDec(dec_CostoBs / CostoFormulario), 0)
                    Else
                        dec_CostoOM = CostoBsArt
                        dec_CostoBs = CDec(dec_CostoOM * CostoFormulario)
                    End If

                    '' 8. Crear nueva fila en LINE
                    Dim newRow As DataRow = ds_Entrada.Tables("LINE").NewRow
                    ' Because LINE was cleared before the call from the import, lines are numbered
                    ' 1, 2, 3… in the order accepted. nLinea also links the location and LOTES
                    ' rows below.
                    Dim nLinea As Integer = ds_Entrada.Tables("LINE").Rows.Count + 1

                    newRow("NumDoc") = Correlativo
                    newRow("NroLinea") = nLinea
                    newRow("NroLineaDocBase") = -1
                    newRow("CodArticulo") = drw_Articulo("CodArticulo")
                    newRow("NombreArticulo") = drw_Articulo("NomArticulo")
                    newRow("Cantidad") = Cantidad
                    newRow("CantPedido") = 0D
                    newRow("CantPedidoXUndMed") = 0D
                    newRow("UndMedPedido") = ""

                    ' The Serial flag counts as set for "SI" after trimming and upper-casing; null
                    ' counts as "NO". An IMEI article is also treated as serialized for unit and
                    ' serial count.
                    Dim serializadoVal As String = If(IsDBNull(drw_Articulo("Serial")), "NO", drw_Articulo("Serial").ToString().Trim().ToUpper())
                    Dim serializado As Boolean = (serializadoVal = "SI") OrElse hasIMEI
                    newRow("UndMed") = If(serializado, "PZA", drw_Articulo("UMCompra"))
                    ' Serialized items are forced to unit PZA with factor 1. Others use the
                    ' purchase unit, so 3 boxes with factor 12 give CantidadXUndMed 36.
                    newRow("FactorUM") = If(serializado, 1, drw_Articulo("FactorUMCompra"))
                    newRow("CantidadXUndMed") = Cantidad * CDec(newRow("FactorUM"))
                    newRow("Estatus") = False
                    newRow("ArtMedible") = If(UCase(drw_Articulo("Pesable")) = "SI", True, False)
                    newRow("ArtLote") = perecedero
                    newRow("FechaExpiracion") = FechVence

                    Dim lote As String = "N/A"
                    If dtCSV.Columns.Contains("Lote") Then lote = row("Lote").ToString().Trim()
                    ' A missing Lote column or blank value both store "N/A", and that text is
                    ' copied into the LOTES row.
                    newRow("Lote") = If(String.IsNullOrEmpty(lote), "N/A", lote)
                    ' Serializado reflects only the Serial flag, while CantSeriales above also
                    ' counts IMEI articles.
                    newRow("Serializado") = If(serializadoVal = "SI", True, False)
                    newRow("IMEI") = drw_Articulo("HasImei")
                    newRow("CantSeriales") = If(serializado, Cantidad, 0)
                    newRow("CodAlmacen") = Txt_CodAlmacen.Text
                    newRow("NomAlmacen") = Lbl_Almacen.Text
                    newRow("RequiereUbicacion") = Almacen.UbicacionesActivas
                    newRow("Ubicacion") = ""
                    newRow("CodSucursal") = CodSucursal
                    newRow("Sucursal") = Globales.ConfigPOS.Sucursal.NombreSucursal

                    '' 9. Asignar costo, factor, unidades seriales y totales
                    newRow("CostoBs") = dec_CostoBs
                    newRow("CostoOM") = dec_CostoOM
                    ' Per-base-unit cost: Bs 120 per box with factor 12 gives Costo_UM 10.
                    newRow("Costo_UM") = dec_CostoBs / newRow("FactorUM")
                    newRow("CostoOM_UM") = dec_CostoOM / newRow("FactorUM")
                    ' With all surcharge rates zero, the unit total equals the unit cost, so
                    ' TotalBs for 3 units at 200 is 600.
                    newRow("AlicuotaTransporte") = 0
                    newRow("AlicuotaImpuesto") = 0
                    newRow("AlicuotaOtros") = 0
                    newRow("CostoUnitarioTotalBs") = dec_CostoBs
                    newRow("CostoUnitarioTotalOM") = dec_CostoOM
                    newRow("TotalBs") = Cantidad * dec_CostoBs
                    newRow("TotalOM") = Cantidad * dec_CostoOM
                    newRow("CodMarca") = drw_Articulo("CodMarca")
                    newRow("NomMarca") = drw_Articulo("NomMarca")

                    ' The row is added before AsignarUbicacionEntrada is called with its line
                    ' number.
                    ds_Entrada.Tables("LINE").Rows.Add(newRow)

                    '' Ubicación
                    If Almacen.UbicacionesActivas Then
                        ' Txt_Cantidad is temporarily set to this row's quantity for the
                        ' AsignarUbicacionEntrada call, then restored to what the user had typed.
                        Dim OldCant = Txt_Cantidad.Text
                        Txt_Cantidad.Text = Cantidad.ToString()
                        AsignarUbicacionEntrada(nLinea)
                        Txt_Cantidad.Text = OldCant
                    End If

                    '' Lote
                    If perecedero Then
                        ' Each perishable line gets exactly one LOTES row carrying the full
                        ' quantity, lot text and expiry date, linked back through NroLineaDoc and
                        ' numbered 1 within the line.
                        Dim newRowLote As DataRow = ds_Entrada.Tables("LOTES").NewRow
                        newRowLote("NumDoc") = Correlativo
                        newRowLote("NroLinea") = ds_Entrada.Tables("LOTES").Rows.Count + 1
                        newRowLote("NroLineaDoc") = nLinea
                        newRowLote("NroLineaLote") = 1
                        newRowLote("CodArticulo") = drw_Articulo("CodArticulo")
                        newRowLote("Lote") = newRow("Lote")
                        newRowLote("Cantidad") = Cantidad
                        newRowLote("CantidadXUndMed") = Cantidad * CDec(newRow("FactorUM"))
                        newRowLote("FechaExpiracion") = FechVence
                        ds_Entrada.Tables("LOTES").Rows.Add(newRowLote)
                    End If

                End If
            Next

            ' Fills nulls left by columns this method never sets, across every table in the
            ' document.
            LimpiarNulosDataSet(ds_Entrada)

            '' 10. Asignar la tabla limpia al grid
            Grd_Articulos.DataSource = ds_Entrada.Tables("LINE")

            ' Rate and currency are locked because every imported cost was already converted with
            ' their current values.
            Txt_Tasa.Enabled = False
            Cmb_Moneda.Enabled = False

            ' The flag passed is True only when an order number is present in Txt_Orden.
            DarFormatoEntrada(If(Txt_Orden.Text <> "", True, False))

            TotalizarLineas()

            ' All rows become Unchanged, so later change tracking starts from the imported state.
            ds_Entrada.AcceptChanges()

            Globales.CerrarSplashRobusto()

            MensajeLocal("Importación masiva finalizada correctamente.", Globales.TipoMensaje.Exito)

        Catch ex As Exception
            Globales.CerrarSplashRobusto()
            MsgBox("Error en el proceso de carga masiva: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces DBNull by column type. Strings become "" and Boolean becomes False. Decimal or
    ''' Integer become 0, except columns whose name contains NroLineaDocBase, which get -1. DateTime
    ''' gets the far-future default. Columns of other types, such as Double or Long, keep their
    ''' nulls.
    ''' </summary>
    Private Sub LimpiarNulosDataSet(ByRef ds As DataSet)
        For Each tabla As DataTable In ds.Tables
            For Each fila As DataRow In tabla.Rows
                For Each col As DataColumn In tabla.Columns
                    ' Only values are assigned inside the loops, with no rows added or removed, so
                    ' iterating Rows with For Each stays valid.
                    If IsDBNull(fila(col)) Then
                        If col.DataType Is GetType(String) Then
                            fila(col) = ""
                        ElseIf col.DataType Is GetType(Decimal) Or col.DataType Is GetType(Integer) Then

                            fila(col) = If(col.ColumnName.Contains("NroLineaDocBase"), -1, 0)
                        ElseIf col.DataType Is GetType(DateTime) Then
                            fila(col) = New DateTime(2999, 1, 30)
                        ElseIf col.DataType Is GetType(Boolean) Then
                            fila(col) = False
                        End If
                    End If
                Next
            Next
        Next
        ' Commits the replacements in every table so they are not reported as pending changes.
        ds.AcceptChanges()
    End Sub
#End Region

End Class
