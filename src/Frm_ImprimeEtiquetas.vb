' Builds a queue of label jobs in Tabla1 and then prints each job. The entry path runs from
' Txt_CodArticulo (Enter calls BuscarProducto), through the format combo, to Txt_cantidad, where
' Enter calls Agregar to validate the input and append a row. Btn_Guardar or F2 calls Imprimir.
' For each queued row, Imprimir fetches price data, derives discount, tax and totals in two
' currency sets, and fills the row's label fields. It then either formats a ZPL template and sends
' it raw, or hands a copy of the data to ReportsLaunch. Load must run CrearDatatable before
' anything touches the grid, and LlenarCombo fills DatosEtiquetas, which both Agregar and Imprimir
' look up.
Imports System.Drawing.Imaging
Imports System.IO
Public Class Frm_ImprimeEtiquetas

    Dim DatosBusqueda As New DataSet
    Dim Correlativo As String
    ''' <summary>
    ''' Holds the last template string formatted by Imprimir, overwritten for every row printed
    ''' through the ZPL branch.
    ''' </summary>
    Dim CadenaXLine As String
    ''' <summary>
    ''' Set inside Imprimir from the FormatoCodeBar of each row's format, so after a run it holds
    ''' the value of the last row processed.
    ''' </summary>
    Public TipoEtiqueta As String
    ''' <summary>
    ''' PNG logo from LogoZPL.Png encoded as Base64 at Load; if loading fails it stays Nothing, and
    ''' that is what gets written into each row's base64 field.
    ''' </summary>
    Dim base64 As String 'imagen

    ''' <summary>
    ''' Article code (CodArticulo) of the last successful lookup, kept apart from the barcode that
    ''' BuscarProducto puts in Txt_CodArticulo; Agregar stores it in the queue row and then clears
    ''' it.
    ''' </summary>
    Public _CodigoArticulo As String = ""

    ''' <summary>
    ''' Print queue, one row per Agregar call, bound to Data_Auditoria by DarFormato and emptied by
    ''' LimpiarControles, including after every Imprimir run.
    ''' </summary>
    Dim Tabla1 As New DataTable("Grilla")
    ''' <summary>
    ''' Label formats with PorPeso false; serves as the combo's DataSource and as the lookup table
    ''' for FormatoCodeBar, the description lengths and ReporteCrystalEPL.
    ''' </summary>
    Private DatosEtiquetas As DataSet


    Private Sub Frm_ImprimeEtiquetas_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            ' PerformClick routes F2 through Btn_Guardar_Click, so the empty-grid check applies to
            ' the shortcut too.
            Case Keys.F2 : Btn_Guardar.PerformClick()
        End Select
    End Sub

    Private Sub Frm_ImprimeEtiquetas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With price lists off, the combo is locked; Agregar then takes the list from ConfigPOS
        ' instead of the combo.
        If ConfigPOS.ListaPrecio.ManejaListasdePrecios = False Then
            Cbo_ListaPrecio.Enabled = False
        End If
        ' Must come first: CrearDatatable ends in DarFormato, which binds the grid and addresses
        ' its columns by name, so the columns have to exist already.
        CrearDatatable()
        FormatearGrid(Data_Auditoria)
        LlenarCombo()
        LlenarListasPrecio()
        Txt_CodArticulo.Focus()
        Try
            ' The Using block disposes the Image, which releases the lock Image.FromFile holds on
            ' the file; a missing or unreadable file is silently ignored by the empty Catch.
            Using Image = Drawing.Image.FromFile(My.Application.Info.DirectoryPath + "\" + "LogoZPL.Png")
                base64 = ImageToBase64(Image, ImageFormat.Png)
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CrearDatatable()
        Tabla1.Columns.Add("Articulo", GetType(String))
        Tabla1.Columns.Add("Nombre", GetType(String))
        ' Typed Integer, so the quantity text assigned in Agregar is converted when the row value
        ' is set.
        Tabla1.Columns.Add("Cantidad", GetType(Integer))
        Tabla1.Columns.Add("CodigoFormato", GetType(String))
        Tabla1.Columns.Add("Formato", GetType(String))

        Tabla1.Columns.Add("CodListaPrecio", GetType(String))
        Tabla1.Columns.Add("NomListaPrecio", GetType(String))
        DarFormato()
    End Sub
    ''' <summary>
    ''' Clone copies only the schema; ImportRow then adds just the rows whose PorPeso is false, so
    ''' weight-based formats never reach the combo.
    ''' </summary>
    Private Sub LlenarCombo()

        Dim Datatipoetiqueta As DataSet = New DataSet
        Datatipoetiqueta = Ws.GetEtiquetasAll()
        DatosEtiquetas = Datatipoetiqueta.Clone
        For Each a In Datatipoetiqueta.Tables(0).AsEnumerable.Where(Function(r) Not r.Field(Of Boolean)("PorPeso")).ToArray
            DatosEtiquetas.Tables(0).ImportRow(a)
        Next
        Cbo_TipoEtiqueta.DataSource = DatosEtiquetas.Tables(0)
        ' Reading ColumnName back from the named column yields the same name, but throws if the
        ' table lacks that column, because the collection returns Nothing for an unknown name.
        Cbo_TipoEtiqueta.DisplayMember = Trim(DatosEtiquetas.Tables(0).Columns("Nombre").ColumnName)
        Cbo_TipoEtiqueta.ValueMember = Trim(DatosEtiquetas.Tables(0).Columns("Codigo").ColumnName)
        Try
            ' Setting index 0 throws when no formats were loaded; the fallback -1 then makes
            ' Agregar reject input until a format exists.
            Cbo_TipoEtiqueta.SelectedIndex = 0
        Catch
            Cbo_TipoEtiqueta.SelectedIndex = -1
        End Try
    End Sub
    Private Sub LlenarListasPrecio()

        Dim DataListasPrecio As DataSet = New DataSet
        DataListasPrecio = Globales.Ws.GetListasDePrecioVenta()
        Cbo_ListaPrecio.DataSource = DataListasPrecio.Tables(0)
        Cbo_ListaPrecio.DisplayMember = Trim(DataListasPrecio.Tables(0).Columns("NombreListaPrecio").ColumnName)
        Cbo_ListaPrecio.ValueMember = Trim(DataListasPrecio.Tables(0).Columns("CodigoListaPrecio").ColumnName)
        ' Starts on the configured default list; Agregar and LimpiarControles restore the same
        ' default after each row and after clearing.
        Cbo_ListaPrecio.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap
    End Sub
    ''' <summary>
    ''' Binds Tabla1 to the grid and hides the code columns; the list-name column is shown only when
    ''' ManejaListasdePrecios is on.
    ''' </summary>
    Private Sub DarFormato()
        Data_Auditoria.DataSource = Tabla1
        Data_Auditoria.Columns("CodigoFormato").Visible = False
        Data_Auditoria.Columns("CodListaPrecio").Visible = False
        Data_Auditoria.Columns("NomListaPrecio").Visible = ConfigPOS.ListaPrecio.ManejaListasdePrecios
        Data_Auditoria.Columns("Nombre").HeaderText = "Descripción"
        Data_Auditoria.Columns("NomListaPrecio").HeaderText = "Lista de Precio"
        Data_Auditoria.Columns("Nombre").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("Cantidad").Width = 100
        Data_Auditoria.Columns("Formato").Width = 120
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub
    ''' <summary>
    ''' Saves the image into a memory stream in the given format and Base64-encodes those bytes; n
    ''' bytes give 4 × ceiling(n / 3) characters, so 10 bytes become 16.
    ''' </summary>
    Friend Function ImageToBase64(image As System.Drawing.Image, format As System.Drawing.Imaging.ImageFormat) As String
        Using ms As New MemoryStream()
            image.Save(ms, format)
            Dim imageBytes As Byte() = ms.ToArray()
            Return Convert.ToBase64String(imageBytes)
        End Using
    End Function

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Data_Auditoria.Rows.Count = 0 Then
            MensajeLocal("No existen productos para generarle etiquetas", Globales.TipoMensaje.Advertencia)
            Txt_CodArticulo.Focus()
            Exit Sub
        End If
        ' Imprimir prints only when OrientacionEtiq equals "Horizontal", so this assignment must
        ' precede the call.
        OrientacionEtiq = "Horizontal"
        Imprimir("Etiqueta")
    End Sub

    ''' <summary>
    ''' For every queued row this fetches the article with its price list, computes the money
    ''' fields, writes them into the fetched row and prints. Rows with no data are skipped without
    ''' notice. An exception on a row is shown and the loop moves on. A missing format ends the
    ''' whole run.
    ''' </summary>
    Sub Imprimir(caso As String)
        Dim Impresora As String
        Dim CodAlmacen As String
        Dim EMPRESA As String = ConfigPOS.NomEmpresaEtiqueta
        For Each r As DataRow In Tabla1.Rows
            Dim PLANTILLA As String = ""
            Dim ds As New DataSet
            ds = Ws.GetArticuloConsultaEtiquetas(r("Articulo"), r("CodListaPrecio"))
            Impresora = ConfigPOS.ImpresoraEtiquetadora
            ' The first entry of ConfigAlmacenes flagged Principal supplies the warehouse code
            ' written into every label.
            CodAlmacen = ConfigPOS.ConfigAlmacenes.Where(Function(l) l.Principal).First.CodigoAlmacen
            If ds.Tables(0).Rows.Count > 0 Then
                Try

                    ' Two families of values: the Precio-based ones come from the Precio column,
                    ' and the SinForm Usd/Cop ones start from PrecioUsd and are converted with
                    ' TasaPesos.
                    Dim Descuento As Decimal = 0.0
                    Dim DescuentoOrig As Decimal = 0.0
                    Dim Iva As Decimal = 0.0
                    Dim PrecioSinIva As Decimal = 0.0
                    Dim Precio As Decimal = 0.0
                    Dim IvaOrig As Decimal = 0.0
                    Dim Total As Decimal = 0.0
                    Dim PrecioUsd As Decimal = 0.0
                    Dim DescuentoSinFormUsd As Decimal = 0.0
                    Dim IvaSinFormUsd As Decimal = 0.0
                    Dim TotalSinFormUsd As Decimal = 0.0
                    Dim PrecioSinFormCop As Decimal = 0.0
                    Dim DescuentSinFormCop As Decimal = 0.0
                    Dim IvaSinFormCop As Decimal = 0.0
                    Dim TotalSinFormCop As Decimal = 0.0

                    If ds.Tables(0).Rows.Count > 0 Then
                        ' A null Precio zeroes all three prices. Otherwise FormatNumber returns
                        ' text rounded to two places, which is converted back to Decimal on
                        ' assignment; under a culture using "." for decimals, 1234.567 becomes
                        ' 1234.57.
                        If IsDBNull(ds.Tables(0).Rows(0).Item("Precio")) Then
                            PrecioSinIva = 0.0
                            PrecioUsd = 0.0

                            Precio = 0.0
                        Else
                            PrecioSinIva = FormatNumber(ds.Tables(0).Rows(0).Item("Precio"), 2)
                            PrecioUsd = CDec(ds.Tables(0).Rows(0).Item("PrecioUsd"))
                            Precio = FormatNumber(ds.Tables(0).Rows(0).Item("Precio"), 2)
                        End If


                        ' The discount is a percentage of the unrounded Precio: a Precio of 200 at
                        ' a PorcDescAuto of 10 gives a Descuento of 20; a null PorcDescAuto leaves
                        ' Descuento at 0.
                        If IsDBNull(ds.Tables(0).Rows(0).Item("PorcDescAuto")) Then
                            DescuentoOrig = 0.0
                            DescuentoSinFormUsd = 0.0
                            DescuentSinFormCop = 0.0
                        Else
                            Descuento = ds.Tables(0).Rows(0).Item("Precio") * ds.Tables(0).Rows(0).Item("PorcDescAuto") / 100
                            DescuentoSinFormUsd = ds.Tables(0).Rows(0).Item("PrecioUsd") * ds.Tables(0).Rows(0).Item("PorcDescAuto") / 100
                            DescuentoOrig = CDec(FormatNumber(Descuento, 2))

                        End If

                        ' Iva is taken on the full Precio, while IvaOrig is taken on the
                        ' discounted price: with a Precio of 200, a 10% discount and a
                        ' PorcImpuesto of 19, Iva is 38 and IvaOrig is 34.2.
                        If ds.Tables(0).Rows(0).Item("PorcImpuesto") > 0 Then
                            Iva = ds.Tables(0).Rows(0).Item("Precio") * ds.Tables(0).Rows(0).Item("PorcImpuesto") / 100
                            IvaOrig = (PrecioSinIva - Descuento) * ds.Tables(0).Rows(0).Item("PorcImpuesto") / 100
                            IvaSinFormUsd = ds.Tables(0).Rows(0).Item("PrecioUsd") * ds.Tables(0).Rows(0).Item("PorcImpuesto") / 100
                            Try
                                IvaOrig = FormatNumber(IvaOrig, 2)
                            Catch

                            End Try
                        Else
                            Iva = 0.0
                            IvaOrig = Iva
                            IvaSinFormUsd = 0.0
                            IvaSinFormCop = 0.0
                            IvaOrig = FormatCurrency(IvaOrig, 2)

                        End If


                        ' Total adds Iva to the undiscounted price, so the example above gives
                        ' 238.
                        Total = PrecioSinIva + Iva
                        TotalSinFormUsd = PrecioUsd + IvaSinFormUsd
                        ' Captured before truncation or formatting of the total; it alone decides
                        ' whether the recomputation block below runs.
                        Dim RedondeoIvaSinFormatear As Boolean = IsRedondearMonto(TotalSinFormUsd)

                        'COLOMBIA SIN FORMATEAR
                        If ConfigPOS.RedondearPrecioEtiqueta = False Then
                            ' When RedondearPrecioEtiqueta is off, the total goes through
                            ' Picardecimales to two places; otherwise FormatNumber rounds it using
                            ' the regional digit count.
                            TotalSinFormUsd = Picardecimales(TotalSinFormUsd, 2)
                        Else
                            TotalSinFormUsd = FormatNumber(TotalSinFormUsd)
                        End If

                        ' These peso totals are replaced later by the final recomputation,
                        ' whichever branch runs.
                        TotalSinFormCop = TotalSinFormUsd * ConfigPOS.TasaCambio.TasaPesos
                        TotalSinFormCop = Picardecimales(TotalSinFormCop, 2)

                        ' Runs only when IsRedondearMonto flagged the raw total and label rounding
                        ' is off. It sets a target total PrecioSinFormateo, back-solves the
                        ' pre-tax price from that target and rewrites Precio and PrecioUsd in the
                        ' fetched row so that the steps below work from the new prices.
                        If RedondeoIvaSinFormatear = True And ConfigPOS.RedondearPrecioEtiqueta = False Then
                            Dim PrecioSinFormateo As Decimal
                            ' Tests the Precio-based discount from the first pass. With a
                            ' discount, one hundredth is added only if the recomputed total is
                            ' still flagged; without one, it is always added.
                            If Descuento > 0 Then

                                IvaSinFormUsd = ds.Tables(0).Rows(0).Item("PrecioUsd") * ds.Tables(0).Rows(0).Item("PorcImpuesto") / 100
                                TotalSinFormUsd = PrecioUsd + IvaSinFormUsd
                                TotalSinFormUsd = Picardecimales(TotalSinFormUsd, 2)

                                If IsRedondearMonto(TotalSinFormUsd) = True Then
                                    PrecioSinFormateo = TotalSinFormUsd + 0.01
                                Else

                                    PrecioSinFormateo = TotalSinFormUsd
                                End If
                            Else
                                PrecioSinFormateo = TotalSinFormUsd + 0.01
                            End If

                            ' Removes the tax from the target: a PrecioSinFormateo of 11.90 at a
                            ' PorcImpuesto of 19 gives 11.90 / 1.19 = 10.00; Precio is then that
                            ' value times TasaUsd, so a TasaUsd of 2 gives 20.
                            ds.Tables(0).Rows(0).Item("PrecioUsd") = PrecioSinFormateo / (1 + (CDec(ds.Tables(0).Rows(0).Item("PorcImpuesto")) / 100))
                            ds.Tables(0).Rows(0).Item("Precio") = ds.Tables(0).Rows(0).Item("PrecioUsd") * ConfigPOS.TasaCambio.TasaUsd

                            If IsDBNull(ds.Tables(0).Rows(0).Item("Precio")) Then
                                PrecioSinIva = ""
                            Else
                                ' Reload the locals from the rewritten row so the later totals and
                                ' label fields reflect the adjusted prices.
                                Precio = ds.Tables(0).Rows(0).Item("Precio")
                                PrecioUsd = ds.Tables(0).Rows(0).Item("PrecioUsd")
                                PrecioSinIva = FormatNumber(ds.Tables(0).Rows(0).Item("Precio"), 2)
                            End If


                            ' Repeats the first pass's discount and tax formulas on the adjusted
                            ' prices, so Descuento, Iva and their USD values stay consistent with
                            ' them.
                            If IsDBNull(ds.Tables(0).Rows(0).Item("PorcDescAuto")) Then
                                DescuentoOrig = 0.0
                                DescuentoSinFormUsd = 0.0
                                DescuentSinFormCop = 0.0
                            Else
                                Descuento = ds.Tables(0).Rows(0).Item("Precio") * ds.Tables(0).Rows(0).Item("PorcDescAuto") / 100
                                DescuentoSinFormUsd = ds.Tables(0).Rows(0).Item("PrecioUsd") * ds.Tables(0).Rows(0).Item("PorcDescAuto") / 100
                                DescuentoOrig = CDec(FormatCurrency(Descuento, 2))
                            End If

                            If ds.Tables(0).Rows(0).Item("PorcImpuesto") > 0 Then
                                Iva = ds.Tables(0).Rows(0).Item("Precio") * ds.Tables(0).Rows(0).Item("PorcImpuesto") / 100
                                IvaOrig = (PrecioSinIva - Descuento) * ds.Tables(0).Rows(0).Item("PorcImpuesto") / 100
                                IvaSinFormUsd = ds.Tables(0).Rows(0).Item("PrecioUsd") * ds.Tables(0).Rows(0).Item("PorcImpuesto") / 100
                                Try
                                    IvaOrig = CDec(FormatNumber(IvaOrig, 2))
                                Catch

                                End Try
                            Else
                                Iva = 0.0
                                IvaOrig = Iva
                                IvaSinFormUsd = 0.0
                                IvaSinFormCop = 0.0
                                IvaOrig = CDec(FormatCurrency(IvaOrig, 2))
                            End If
                        End If

                        'Colombia
                        Total = PrecioSinIva + Iva
                        ' Final USD total from PrecioUsd plus its tax, whether or not the
                        ' adjustment block ran.
                        TotalSinFormUsd = PrecioUsd + IvaSinFormUsd

                        ' If the final total is still flagged and label rounding is off, it goes
                        ' through Picardecimales and gains one hundredth before formatting;
                        ' otherwise it is only formatted.
                        If IsRedondearMonto(TotalSinFormUsd) = True And ConfigPOS.RedondearPrecioEtiqueta = False Then
                            TotalSinFormUsd = Picardecimales(TotalSinFormUsd, 2)
                            TotalSinFormUsd = TotalSinFormUsd + 0.01
                            TotalSinFormUsd = FormatNumber(TotalSinFormUsd)
                        Else
                            TotalSinFormUsd = FormatNumber(TotalSinFormUsd)
                        End If

                        ' Each peso value is its USD counterpart times TasaPesos, passed through
                        ' Picardecimales to two places; for example, a PrecioUsd of 10 at a
                        ' TasaPesos of 3 gives 30 before that call.
                        TotalSinFormCop = TotalSinFormUsd * ConfigPOS.TasaCambio.TasaPesos
                        TotalSinFormCop = Picardecimales(TotalSinFormCop, 2)
                        PrecioSinFormCop = Picardecimales(PrecioUsd * ConfigPOS.TasaCambio.TasaPesos, 2)
                        DescuentSinFormCop = Picardecimales(DescuentoSinFormUsd * ConfigPOS.TasaCambio.TasaPesos, 2)
                        IvaSinFormCop = Picardecimales(IvaSinFormUsd * ConfigPOS.TasaCambio.TasaPesos, 2)

                    End If
                    ' Used below as a String.Format pattern: each {n} takes the nth column of the
                    ' fetched row, so the templates depend on that column order, and any literal
                    ' brace must be doubled or Format throws.
                    PLANTILLA = Ws.GetEtiquetaZPLByCodigo(r("CodigoFormato"))

                    Dim LongDescripcion1, LongDescripcion2, LongDescripcion3 As Integer
                    LongDescripcion1 = 0
                    LongDescripcion2 = 0
                    LongDescripcion3 = 0
                    Dim CadenaRep As String

                    ' The row's CodigoFormato picks its format; the first match supplies the
                    ' barcode type, the three description slice lengths and the report name.
                    Dim ArrayTipoEtiqueta = DatosEtiquetas.Tables(0).Select(String.Format("Codigo='{0}'", r("CodigoFormato")))
                    If ArrayTipoEtiqueta.Length > 0 Then
                        TipoEtiqueta = ArrayTipoEtiqueta.First.Item("FormatoCodeBar")
                        LongDescripcion1 = ArrayTipoEtiqueta.First.Item("LongDescripcion1")
                        LongDescripcion2 = ArrayTipoEtiqueta.First.Item("LongDescripcion2")
                        LongDescripcion3 = ArrayTipoEtiqueta.First.Item("LongDescripcion3")
                        Dim PrecioEPL As Boolean = ArrayTipoEtiqueta.First.Item("ImprimePrecioEPL")
                        CadenaRep = ArrayTipoEtiqueta.First.Item("ReporteCrystalEPL")

                    Else
                        ' Exit Sub stops the whole run: later rows are not printed and
                        ' LimpiarControles is not reached, so the queue stays as it is.
                        MensajeLocal("Error: Formato No Encontrado", Globales.TipoMensaje.Advertencia)
                        Exit Sub
                    End If
                    Dim Magnificacion As Integer = 7
                    Dim LargoCodigo As Integer = Len(ds.Tables(0).Rows(0).Item("CodArticulo"))
                    ' Cases are tested top to bottom, so longer article codes get a smaller
                    ' factor: more than 43 characters gives 4, 28–43 gives 5, 16–27 gives 6 and up
                    ' to 15 gives 7; a 20-character code gives 6.
                    Select Case LargoCodigo
                        Case Is > 43 : Magnificacion = 4
                        Case Is > 27 : Magnificacion = 5
                        Case Is > 15 : Magnificacion = 6
                        Case Else : Magnificacion = 7
                    End Select

                    ' The fetched table must already contain every column assigned here, because
                    ' setting a column that does not exist throws.
                    ds.Tables(0).Rows(0).Item("EMPRESA") = EMPRESA
                    ds.Tables(0).Rows(0).Item("CodAlmacen") = CodAlmacen
                    Dim NomArticuloCompleto As String = ds.Tables(0).Rows(0).Item("NomArticulo")
                    ' Splits the name into three consecutive slices using the format's lengths;
                    ' with lengths 10, 10 and 10, a 25-character name gives characters 1–10, 11–20
                    ' and 21–25, and Mid returns "" for a slice beyond the end.
                    ds.Tables(0).Rows(0).Item("NomArticulo") = Mid(NomArticuloCompleto, 1, LongDescripcion1)

                    ds.Tables(0).Rows(0).Item("NomArticulo2") = Mid(NomArticuloCompleto, LongDescripcion1 + 1, LongDescripcion2)

                    ds.Tables(0).Rows(0).Item("NomArticulo3") = Mid(NomArticuloCompleto, LongDescripcion1 + LongDescripcion2 + 1, LongDescripcion3)
                    ds.Tables(0).Rows(0).Item("CodBarra") = ds.Tables(0).Rows(0).Item("CodBarra")
                    ' Money fields receive FormatNumber text with two decimals, grouped per the
                    ' current culture, which is the text the template or report prints.
                    ds.Tables(0).Rows(0).Item("Precio") = FormatNumber(Precio, 2)
                    ds.Tables(0).Rows(0).Item("Descuento") = FormatNumber(Descuento, 2)
                    ds.Tables(0).Rows(0).Item("Iva") = FormatNumber(Iva, 2)
                    ds.Tables(0).Rows(0).Item("Total") = FormatNumber(Total, 2)
                    ds.Tables(0).Rows(0).Item("PrecioUSD") = FormatNumber(PrecioUsd, 2)
                    ds.Tables(0).Rows(0).Item("DescuentoUSD") = FormatNumber(DescuentoSinFormUsd, 2)
                    ds.Tables(0).Rows(0).Item("IvaUSD") = FormatNumber(IvaSinFormUsd, 2)
                    ds.Tables(0).Rows(0).Item("TotalUSD") = FormatNumber(TotalSinFormUsd, 2)
                    ds.Tables(0).Rows(0).Item("PrecioCOP") = FormatNumber(PrecioSinFormCop, 2)
                    ds.Tables(0).Rows(0).Item("DescuentoCOP") = FormatNumber(DescuentSinFormCop, 2)
                    ds.Tables(0).Rows(0).Item("IvaCOP") = FormatNumber(IvaSinFormCop, 2)
                    ds.Tables(0).Rows(0).Item("TotalCOP") = FormatNumber(TotalSinFormCop, 2)
                    ' A one-character value gets a leading zero, so "5" becomes "05"; longer
                    ' values are kept.
                    ds.Tables(0).Rows(0).Item("FechaM") = If(Len(ds.Tables(0).Rows(0).Item("FechaM")) = 1, "0" & ds.Tables(0).Rows(0).Item("FechaM").ToString, ds.Tables(0).Rows(0).Item("FechaM"))
                    ds.Tables(0).Rows(0).Item("FechaD") = If(Len(ds.Tables(0).Rows(0).Item("FechaD")) = 1, "0" & ds.Tables(0).Rows(0).Item("FechaD").ToString, ds.Tables(0).Rows(0).Item("FechaD"))
                    ds.Tables(0).Rows(0).Item("MagnificacionQR") = Magnificacion


                    ds.Tables(0).Rows(0).Item("base64") = base64
                    ' The copy count from the queue row, converted back to Integer for the
                    ' template data.
                    ds.Tables(0).Rows(0).Item("Cantidad") = CInt(Replace(r("Cantidad"), ".", ","))

                    ' Commits the edits, and ItemArray then yields the row's values in column
                    ' order, which line up with the template's {n} placeholders.
                    ds.AcceptChanges()
                    Dim DatosBarras As Object() = ds.Tables(0).Rows(0).ItemArray
                    If OrientacionEtiq = "Horizontal" Then
                        If ConfigPOS.ImpresoraZPL Then
                            CadenaXLine = String.Format(PLANTILLA, DatosBarras)
                            ' The formatted string goes unchanged to the printer named by
                            ' ImpresoraEtiquetadora.
                            RawPrinterHelper.SendStringToPrinter(Impresora, CadenaXLine)
                        Else

                            Try
                                Dim reports As New ReportsLaunch

                                ' The report gets its own copy of the data, with schema and rows
                                ' duplicated, and the shared Reporte key is set before the report
                                ' form is shown.
                                Data_Reporte = ds.Copy

                                reports.ReporteEtiqueta = CadenaRep

                                reports.Copias = Replace(r("Cantidad"), ".", ",")
                                reports.Fecha = Today
                                reports.Imprime = Impresora
                                Reporte = "ETIQUETA"
                                ' Show is modeless, so one report form opens per queued row
                                ' without waiting; any error in this branch is swallowed.
                                reports.Show()
                            Catch ex As Exception

                            End Try

                        End If

                    End If

                Catch ex As Exception
                    ' A failure on one row is reported and the loop goes on to the next row.
                    MsgBox(ex.ToString())
                End Try
            End If
        Next
        ' Empties the queue after every completed run, including rows that failed or were skipped.
        LimpiarControles()
    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub
    Private Sub LimpiarControles()
        ' Resets the lookup state, the inputs, the queue and both combos to their defaults, then
        ' returns focus to the code box for a new entry.
        _CodigoArticulo = ""
        Txt_CodArticulo.Text = ""
        Txt_descripcion.Text = ""
        Txt_cantidad.Text = "1"
        Tabla1.Rows.Clear()
        Try
            Cbo_TipoEtiqueta.SelectedIndex = 0
        Catch
            Cbo_TipoEtiqueta.SelectedIndex = -1
        End Try
        Cbo_ListaPrecio.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap
        Txt_CodArticulo.Focus()
    End Sub
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        ' The search form opens modeless, so this handler returns at once, leaving focus in the
        ' search form's filter box.
        Dim Busqueda As New Frm_BusquedaArtEtiquetas With {.StartPosition = FormStartPosition.CenterScreen, .Caso = "ARTICULOETIQUETA", .Text = "Buscar articulo"}
        Busqueda.ToolStripLabel1.Text = "Código/Descripción"
        Busqueda.Show()
        Busqueda.Txt_Filtro.Focus()
    End Sub
    Private Sub Txt_CodArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking the key as handled keeps Enter from being processed further by the text box.
            e.Handled = True
            BuscarProducto(Txt_CodArticulo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Looks the code up against the default price list, not the combo's choice. On a hit, it
    ''' stores CodArticulo, replaces the typed text with the barcode and drops down the format combo
    ''' for the next step; on a miss, it clears every field.
    ''' </summary>
    Private Sub BuscarProducto(codigo As String)
        Dim ds As New DataSet
        ds = Ws.GetArticuloConsultaPrecioByListaPrecio(codigo, ConfigPOS.ListaPrecio.CodListaPrecioSap)
        If ds.Tables(0).Rows.Count > 0 Then
            _CodigoArticulo = ds.Tables(0).Rows(0).Item("CodArticulo")
            Txt_CodArticulo.Text = ds.Tables(0).Rows(0).Item("CodBarra")
            Txt_CodBarra.Text = ds.Tables(0).Rows(0).Item("CodBarra")
            Txt_descripcion.Text = ds.Tables(0).Rows(0).Item("NomArticulo")
            Cbo_TipoEtiqueta.Focus()
            Cbo_TipoEtiqueta.DroppedDown = True
        Else
            MensajeLocal("El código de articulo ingresado no existe", Globales.TipoMensaje.Advertencia)
            _CodigoArticulo = ""
            Txt_descripcion.Text = ""
            Txt_CodBarra.Text = ""
            Txt_CodArticulo.Text = ""
            Txt_CodArticulo.Focus()
        End If
    End Sub

    Private Sub Cbo_TipoEtiqueta_KeyDown(sender As Object, e As KeyEventArgs) Handles Cbo_TipoEtiqueta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter advances the entry sequence from format to quantity.
            Txt_cantidad.Focus()
        End If
    End Sub

    Private Sub Txt_cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_cantidad.KeyDown
        ' SoloNumEntero runs first for every key; Enter then adds the row.
        SoloNumEntero(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Agregar()
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order (article found, quantity present, format chosen, then price list
    ''' when lists are enabled), and the first failure shows a warning and focuses the offending
    ''' control. A passing entry becomes a queue row and the inputs reset for the next one.
    ''' </summary>
    Sub Agregar()
        ' An empty description means no successful lookup, since BuscarProducto fills it only on a
        ' hit.
        If String.IsNullOrWhiteSpace(Txt_descripcion.Text.Trim) Then
            MensajeLocal("Debe seleccionar el articulo", Globales.TipoMensaje.Advertencia)
            Txt_descripcion.Focus()
            Exit Sub
        End If
        If String.IsNullOrWhiteSpace(Txt_cantidad.Text.Trim) Then
            MensajeLocal("Debe ingresar la cantidad de copias a imprimir", Globales.TipoMensaje.Advertencia)
            Txt_cantidad.Focus()
            Exit Sub
        End If

        If Cbo_TipoEtiqueta.SelectedIndex = -1 Then
            MensajeLocal("Debe seleccionar el tipo de código de barras a imprimir", Globales.TipoMensaje.Advertencia)
            Cbo_TipoEtiqueta.Focus()
            Exit Sub
        End If
        Dim codListaPrecio As String = ""
        Dim NomListaPrecio As String = ""

        If ConfigPOS.ListaPrecio.ManejaListasdePrecios Then
            If Cbo_ListaPrecio.SelectedIndex = -1 Then
                MensajeLocal("Debe seleccionar la lista de precio para el articulo a imprimir", Globales.TipoMensaje.Advertencia)
                Cbo_ListaPrecio.Focus()
                Exit Sub
            Else
                codListaPrecio = Cbo_ListaPrecio.SelectedValue
                NomListaPrecio = Cbo_ListaPrecio.Text
            End If
        Else
            ' With price lists disabled, every row carries the configured default list.
            codListaPrecio = ConfigPOS.ListaPrecio.CodListaPrecioSap
            NomListaPrecio = ConfigPOS.ListaPrecio.NomListaPrecioSap
        End If
        Dim TipoBarra As String
        Dim ArrayTipoEtiqueta = DatosEtiquetas.Tables(0).Select(String.Format("Codigo='{0}'", Cbo_TipoEtiqueta.SelectedValue))
        If ArrayTipoEtiqueta.Length > 0 Then
            TipoBarra = ArrayTipoEtiqueta.First.Item("FormatoCodeBar")
        Else
            MensajeLocal("Formato No Encontrado", Globales.TipoMensaje.Advertencia)
            Cbo_TipoEtiqueta.Focus()
            Exit Sub
        End If

        ' The comparison trims and upper-cases the type, so " ean13 " also matches; these two
        ' types need a numeric barcode, so "ABC123" is rejected.
        If UCase(Trim(TipoBarra)) = "EAN13" Or UCase(Trim(TipoBarra)) = "UPC-A" Then
            If IsNumeric(Txt_CodBarra.Text) = False Then
                MensajeLocal("El tipo de formato seleccionado no es válido para codigo de barra no numerico", Globales.TipoMensaje.Advertencia)
                Cbo_TipoEtiqueta.Focus()
                Exit Sub
            End If
        End If
        Dim NewRow As DataRow = Tabla1.NewRow
        NewRow.Item("Articulo") = _CodigoArticulo
        NewRow.Item("Nombre") = Txt_descripcion.Text
        NewRow.Item("Cantidad") = Txt_cantidad.Text
        NewRow.Item("CodigoFormato") = Cbo_TipoEtiqueta.SelectedValue
        NewRow.Item("Formato") = Cbo_TipoEtiqueta.Text

        NewRow.Item("CodListaPrecio") = codListaPrecio
        NewRow.Item("NomListaPrecio") = NomListaPrecio

        Tabla1.Rows.Add(NewRow)
        ' Clearing _CodigoArticulo and the description forces a new lookup before the next
        ' Agregar.
        _CodigoArticulo = ""
        Txt_descripcion.Text = ""
        Txt_cantidad.Text = "1"
        Txt_CodArticulo.Text = ""
        Txt_CodBarra.Text = ""
        Try
            Cbo_TipoEtiqueta.SelectedIndex = 0
        Catch
            Cbo_TipoEtiqueta.SelectedIndex = -1
        End Try
        Cbo_ListaPrecio.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap
        Txt_CodArticulo.Focus()
    End Sub
    Private Sub Btn_Del_Click(sender As Object, e As EventArgs) Handles Btn_Del.Click
        Try
            ' An empty grid exits at once; any other failure, such as no current cell, is
            ' swallowed by the Catch, so the click does nothing.
            If Data_Auditoria.Rows.Count = 0 Then
                Exit Sub
            End If

            ' The grid row is mapped to its Tabla1 row through the bound DataRowView, so the
            ' order shown in the grid does not matter.
            Dim index As Integer = Data_Auditoria.CurrentCell.RowIndex
            ' Rows here were never accepted, so Delete removes them from Rows at once.
            CType(Data_Auditoria.Rows(index).DataBoundItem, DataRowView).Row.Delete()
            ' Redraws the grid after the row leaves the bound table.
            Data_Auditoria.Refresh()
        Catch
        End Try
    End Sub
    'MENSAJE  MENSAJE
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Hides the banner once the interval passes, and stopping the timer makes each message
        ' fire it only once.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' The parameter Mensaje shadows the banner control, hence Me.Mensaje. Advertencia shows red
    ''' for 10 s and Exito green for 5 s; any other Tipo value shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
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

End Class
