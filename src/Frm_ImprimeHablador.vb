''' <summary>
''' Builds a queue of shelf labels and prints them through a report form. The user finds an article
''' by code with Enter, picks a label format and, when price lists are enabled, a price list, then
''' enters a copy count. Agregar checks these and adds a row to the in-memory table Tabla1, which
''' the grid shows. Printing (button or F2) asks for a printer, groups the queued rows by format,
''' fetches each article's label data from Ws, works out local, USD and peso prices, and repeats
''' each row once per copy before passing the set to ReportsLaunch. DatosEtiquetas, Tabla1 and
''' base64 are form state filled at load and read while printing, and the queue is cleared
''' afterwards.
''' </summary>
Public Class Frm_ImprimeHablador
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declared and created but not read by any of the methods shown here.
    ''' </summary>
    Dim DatosBusqueda As New Data.DataSet
    Dim Correlativo As String
    Dim CadenaXLine As String
    ''' <summary>
    ''' Set to the barcode format of each format group during printing, so after a print it holds
    ''' the last group's value.
    ''' </summary>
    Public TipoEtiqueta As String
    ''' <summary>
    ''' Base64 PNG of the logo, read once at load and copied into every label row. It stays Nothing
    ''' if the logo could not be loaded.
    ''' </summary>
    Dim base64 As String
    ''' <summary>
    ''' Internal article code of the article currently being entered. It is set by a successful
    ''' search and reset to empty after a failed search, after adding a row and after clearing.
    ''' </summary>
    Public _CodigoArticulo As String = ""

    ''' <summary>
    ''' F2 anywhere on the form runs the same path as the print button. Receiving the key here
    ''' depends on the form's KeyPreview setting.
    ''' </summary>
    Private Sub Frm_ImprimeHablador_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
        End Select
    End Sub
    Private Sub Frm_ImprimeHablador_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Without price-list support the list combo is locked, so Agregar falls back to the
        ' configured default list.
        If ConfigPOS.ListaPrecio.ManejaListasdePrecios = False Then

            Cbo_ListaPrecio.Enabled = False
        End If

        ' Order matters. The table's columns must exist before DarFormato binds it to the grid and
        ' styles columns by name, and the combos need the service data before the first entry.
        CrearDatatable()
        FormatearGrid(Data_Auditoria)
        LlenarCombo()
        LlenarListasPrecio()
        Txt_CodArticulo.Focus()

        ' A missing or unreadable logo file is ignored, and labels are then printed with an empty
        ' logo field.
        Try
            Using Logo As Image = Image.FromFile(My.Application.Info.DirectoryPath & "\LogoZPL.Png")
                base64 = ImageToBase64(Logo, System.Drawing.Imaging.ImageFormat.Png)
            End Using
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Queue of labels to print: one row per article, format and list, with Cantidad as the copy
    ''' count. The grid edits it through data binding.
    ''' </summary>
    Private Tabla1 As New Data.DataTable("Grilla")
    ''' <summary>
    ''' Label format definitions from the service. Agregar and Imprimir look up rows here by Codigo
    ''' to get the barcode type, the description lengths and the report to use.
    ''' </summary>
    Private DatosEtiquetas As Data.DataSet
    Private Sub CrearDatatable()

        Tabla1.Columns.Add("Articulo", GetType(System.String))
        Tabla1.Columns.Add("Nombre", GetType(System.String))
        Tabla1.Columns.Add("Cantidad", GetType(System.Int32))
        Tabla1.Columns.Add("CodigoFormato", GetType(System.String))
        Tabla1.Columns.Add("Formato", GetType(System.String))
        Tabla1.Columns.Add("CodListaPrecio", GetType(System.String))
        Tabla1.Columns.Add("NomListaPrecio", GetType(System.String))
        DarFormato()
    End Sub
    Private Sub LlenarCombo()

        ' Every format the service returns is offered. Column Codigo becomes the combo value that
        ' is later stored in each queued row.
        DatosEtiquetas = Ws.GetHabladoresAll()

        Cbo_TipoEtiqueta.DataSource = DatosEtiquetas.Tables(0)
        Cbo_TipoEtiqueta.DisplayMember = Trim(DatosEtiquetas.Tables(0).Columns("Nombre").ColumnName)
        Cbo_TipoEtiqueta.ValueMember = Trim(DatosEtiquetas.Tables(0).Columns("Codigo").ColumnName)


        ' Selecting index 0 throws when the service returned no formats, so the combo is left with
        ' no selection instead and Agregar will refuse to add rows.
        Try
            Cbo_TipoEtiqueta.SelectedIndex = 0
        Catch
            Cbo_TipoEtiqueta.SelectedIndex = -1
        End Try

    End Sub
    Private Sub LlenarListasPrecio()

        Dim DatosListas As New Data.DataSet

        DatosListas = Ws.GetListasDePrecioVenta()

        Cbo_ListaPrecio.DataSource = DatosListas.Tables(0)
        Cbo_ListaPrecio.DisplayMember = Trim(DatosListas.Tables(0).Columns("NombreListaPrecio").ColumnName)
        Cbo_ListaPrecio.ValueMember = Trim(DatosListas.Tables(0).Columns("CodigoListaPrecio").ColumnName)

        ' Preselects the configured default list. If that code is not in the returned table, the
        ' combo is left with no matching item.
        Cbo_ListaPrecio.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap

    End Sub
    Private Sub DarFormato()
        '---- Carga los datos consultados en el grid ----'
        Data_Auditoria.DataSource = Tabla1

        ' The codes stay in the table for printing but are hidden. The list name is shown only
        ' when price lists are in use.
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
    ''' Saves the image into a memory stream in the given format and returns the bytes as a Base64
    ''' string. Load calls it with PNG for the logo.
    ''' </summary>
    Friend Function ImageToBase64(ByVal image As Image, ByVal format As System.Drawing.Imaging.ImageFormat) As String
        Using ms As New System.IO.MemoryStream
            image.Save(ms, format)
            Return Convert.ToBase64String(ms.ToArray())
        End Using
    End Function

    Private Sub Btn_Busqueda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Busqueda.Click
        ' Opens the search form modelessly with the ARTICULOETIQUETA mode. This method does not
        ' read back any result from it.
        Dim Mantenedor As New Frm_BusquedaArtHabladores

        Mantenedor.StartPosition = FormStartPosition.CenterScreen

        Mantenedor.Form = "ARTICULOETIQUETA"
        Mantenedor.Text = "Buscar articulo"
        Mantenedor.ToolStripLabel1.Text = "Código/Descripción"

        Mantenedor.Show()
        Mantenedor.Txt_Filtro.Focus()
    End Sub

    Private Sub Txt_CodArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodArticulo.KeyDown
        ' Enter is consumed so the text box does not beep or act on it, and the typed text is
        ' searched at once.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            BuscarProducto(Txt_CodArticulo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Looks the article up in the configured default list, not the list chosen in the combo. On a
    ''' hit it fills the fields from the first row and opens the format combo for the next step. On
    ''' a miss it warns and clears every article field.
    ''' </summary>
    Private Sub BuscarProducto(ByVal codigo As String)

        Dim Datos As New Data.DataSet
        Datos = Ws.GetArticuloConsultaPrecioByListaPrecio(codigo, ConfigPOS.ListaPrecio.CodListaPrecioSap)
        If Datos.Tables(0).Rows.Count > 0 Then

            _CodigoArticulo = Datos.Tables(0).Rows(0).Item("CodArticulo")

            ' The code box is overwritten with the barcode, so after a search it shows the barcode
            ' even when an internal code was typed.
            Txt_CodArticulo.Text = Datos.Tables(0).Rows(0).Item("CodBarra")
            Txt_CodBarra.Text = Datos.Tables(0).Rows(0).Item("CodBarra")
            Txt_descripcion.Text = Datos.Tables(0).Rows(0).Item("NomArticulo")
            Cbo_TipoEtiqueta.Focus()
            Cbo_TipoEtiqueta.DroppedDown = True

        Else
            MensajeLocal("El código de articulo ingresado no existe", Globales.TipoMensaje.Advertencia)
            _CodigoArticulo = ""
            Txt_descripcion.Text = ""
            Txt_CodBarra.Text = ""
            Txt_CodArticulo.Text = ""
            Txt_CodArticulo.Focus()
            Exit Sub
        End If

    End Sub
    Private Sub Cbo_TipoEtiqueta_KeyDown(sender As Object, e As KeyEventArgs) Handles Cbo_TipoEtiqueta.KeyDown
        ' Enter moves from the format to the copy count, continuing the keyboard-only entry flow.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_cantidad.Focus()
        End If
    End Sub

    Private Sub Txt_cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_cantidad.KeyDown
        ' SoloNumEntero sees every key before Enter is checked, so the count box is filtered first
        ' and Enter then adds the row.
        SoloNumEntero(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Agregar()
        End If
    End Sub

    ''' <summary>
    ''' Checks in turn the article, the copy count, the format, the price list (only when lists are
    ''' used), that the format exists and that the barcode fits the format. The first failure shows
    ''' a warning, focuses the control to fix and adds nothing.
    ''' </summary>
    Sub Agregar()
        If Txt_descripcion.Text.Trim.Length = 0 Then
            MensajeLocal("Debe seleccionar el articulo", Globales.TipoMensaje.Advertencia)
            Txt_descripcion.Focus()
            Exit Sub
        End If
        If Txt_cantidad.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar la cantidad de copias a imprimir", Globales.TipoMensaje.Advertencia)
            Txt_cantidad.Focus()
            Exit Sub
        End If
        If Cbo_TipoEtiqueta.SelectedIndex = -1 Then
            MensajeLocal("Debe seleccionar el tipo de código de barras a imprimir", Globales.TipoMensaje.Advertencia)
            Cbo_TipoEtiqueta.Focus()
            Exit Sub
        End If

        ' Without list support the row gets the configured default list code and name, so every
        ' row always carries a list for the price lookup in Imprimir.
        Dim ListaPrecio As String = ""
        Dim NomListaPrecio As String = ""
        If ConfigPOS.ListaPrecio.ManejaListasdePrecios Then

            If Cbo_ListaPrecio.SelectedIndex = -1 Then
                MensajeLocal("Debe seleccionar la lista de precio para el articulo a imprimir", Globales.TipoMensaje.Advertencia)
                Cbo_ListaPrecio.Focus()
                Exit Sub
            End If

            ListaPrecio = Cbo_ListaPrecio.SelectedValue
            NomListaPrecio = Cbo_ListaPrecio.Text

        Else
            ListaPrecio = ConfigPOS.ListaPrecio.CodListaPrecioSap
            NomListaPrecio = ConfigPOS.ListaPrecio.NomListaPrecioSap
        End If


        Dim dr() As DataRow
        Dim Formato As String
        ' The selected format code is placed in quotes inside a DataTable filter expression to
        ' find its definition.
        dr = DatosEtiquetas.Tables(0).Select(String.Format("Codigo='{0}'", Cbo_TipoEtiqueta.SelectedValue))

        If dr.Length > 0 Then
            Formato = dr.First().Item("FormatoCodeBar")
        Else
            MensajeLocal("Formato No Encontrado", Globales.TipoMensaje.Advertencia)
            Cbo_TipoEtiqueta.Focus()
            Exit Sub
        End If

        ' EAN13 and UPC-A are only allowed for numeric barcodes, so an article with a barcode such
        ' as "AB12" is rejected for these formats. Other formats skip this check.
        If UCase(Trim(Formato)) = "EAN13" Or UCase(Trim(Formato)) = "UPC-A" Then
            If IsNumeric(Txt_CodBarra.Text) = False Then
                MensajeLocal("El tipo de formato seleccionado no es válido para codigo de barra no numerico", Globales.TipoMensaje.Advertencia)
                Cbo_TipoEtiqueta.Focus()
                Exit Sub
            End If
        End If

        ' Both the format code and its shown name are stored. Imprimir groups and looks up by
        ' code, while the grid shows the name.
        Dim row As DataRow
        row = Tabla1.NewRow()
        row("Articulo") = _CodigoArticulo
        row("Nombre") = Txt_descripcion.Text
        row("Cantidad") = Txt_cantidad.Text
        row("CodigoFormato") = Cbo_TipoEtiqueta.SelectedValue
        row("Formato") = Cbo_TipoEtiqueta.Text
        row("CodListaPrecio") = ListaPrecio
        row("NomListaPrecio") = NomListaPrecio

        Tabla1.Rows.Add(row)

        ' After adding, the entry fields go back to their starting values (count 1, first format,
        ' default list), ready for the next article.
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

    Private Sub Btn_Del_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Del.Click
        Try

            ' With an empty grid there is no current row to remove. Any other failure here, such
            ' as having no current row, is swallowed.
            If Data_Auditoria.Rows.Count = 0 Then
                Exit Sub
            End If

            ' The table row is taken from the current grid row's bound item, so the grid's sort
            ' order does not matter. Rows added here are in the Added state, so Delete removes
            ' them outright.
            Dim Fila As DataRowView = CType(Data_Auditoria.CurrentRow.DataBoundItem, DataRowView)
            Fila.Row.Delete()
            Data_Auditoria.Refresh()
        Catch
        End Try
    End Sub

    Private Sub Btn_Guardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Guardar.Click

        ' Printing needs at least one queued row. Otherwise it warns and goes back to the article
        ' field.
        If Data_Auditoria.Rows.Count = 0 Then
            MensajeLocal("No existen productos para generarle etiquetas", Globales.TipoMensaje.Advertencia)
            Txt_CodArticulo.Focus()
            Exit Sub
        End If

        ' Shared orientation value set before every print from this form.
        OrientacionEtiq = "Horizontal"

        Imprimir("Hablador")

    End Sub
    ''' <summary>
    ''' Prints the whole queue. Cancelling the printer dialog, or a queued format that is no longer
    ''' defined, leaves the sub before LimpiarControles, so the queue is kept. Any other exception
    ''' is shown in a message box, and then the queue is cleared.
    ''' </summary>
    Sub Imprimir(ByVal caso As String)
        Try

            Dim Empresa As String = ConfigPOS.NomEmpresaEtiqueta
            Dim Impresora As String = ConfigPOS.ImpresoraEtiquetadora
            ' Label rows take the code of the first warehouse flagged Principal. If none is
            ' flagged, First throws and the outer Catch reports it.
            Dim Almacen As String = ConfigPOS.ConfigAlmacenes.Where(Function(Alm) Alm.Principal).First.CodigoAlmacen
            ' The dialog is used only to choose a printer. Its printer name replaces the
            ' configured label printer for this run.
            Using PrintDialog1 As New PrintDialog(), PrintDocument As New System.Drawing.Printing.PrintDocument()
                PrintDialog1.Document = PrintDocument
                If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Impresora = PrintDialog1.PrinterSettings.PrinterName
                Else
                    Exit Sub
                End If
            End Using

            ' Builds the distinct format codes in queue order, so that each format is printed as
            ' its own batch. For example, queue rows with formats A, B, A give the batches A then
            ' B.
            Dim CodigoFormato As New List(Of String)
            For Each row As DataRow In Tabla1.Rows
                If Not CodigoFormato.Contains(row("CodigoFormato")) Then
                    CodigoFormato.Add(row("CodigoFormato"))
                End If
            Next

            For j As Integer = 0 To CodigoFormato.Count - 1
                Dim DatosArt As New Data.DataSet
                ' Called with a fixed code only to get a data set with the label schema. Clear
                ' then removes every row and keeps the tables, so DatosArt starts empty but can
                ' take imported rows.
                DatosArt = Ws.GetArticuloConsultaEtiquetas("XOXOXOX", ConfigPOS.ListaPrecio.CodListaPrecioSap)
                DatosArt.Clear()

                Dim dr() As DataRow
                Dim Long1 As Integer = 0
                Dim Long2 As Integer = 0
                Dim Long3 As Integer = 0
                dr = DatosEtiquetas.Tables(0).Select(String.Format("Codigo='{0}'", CodigoFormato(j)))

                Dim ReporteEtiquetaEPL As String
                Dim TiposImpresoras As String

                ' Reads the format's description split lengths, its report name and its printer
                ' type, which decides below whether labels go out one per report or all in one.
                If dr.Length > 0 Then
                    TipoEtiqueta = dr.First().Item("FormatoCodeBar")
                    Long1 = dr.First().Item("LongDescripcion1")
                    Long2 = dr.First().Item("LongDescripcion2")
                    Long3 = dr.First().Item("LongDescripcion3")
                    Dim chkprecio As Boolean = dr.First().Item("ImprimePrecioEPL")
                    ReporteEtiquetaEPL = dr.First().Item("ReporteCrystalEPL")
                    TiposImpresoras = dr.First().Item("TipoImpresora")
                Else
                    MensajeLocal("Error: Formato No Encontrado", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                ' Handles the queued rows of this format only. Each row gets its own service call
                ' with its own article and price list, and articles that return no row are
                ' silently skipped.
                For Each R As DataRow In Tabla1.Select(String.Format("CodigoFormato='{0}'", CodigoFormato(j)))
                    Dim Datos As New Data.DataSet
                    Datos = Ws.GetArticuloConsultaEtiquetas(R.Item("Articulo"), R.Item("CodListaPrecio"))
                    If Datos.Tables(0).Rows.Count > 0 Then
                        Try

                            ' The suffixes mark currencies: plain names are the local price from
                            ' column Precio, USD names come from PrecioUsd, and Pesos names are
                            ' USD values times TasaPesos.
                            Dim DescApli As Decimal = 0
                            Dim PrecioIvaDcto As Decimal = 0
                            Dim PrecioTotal As Decimal = 0
                            Dim Precio As Decimal = 0
                            Dim PrecioIva As Decimal = 0
                            Dim IvaApli As Decimal = 0
                            Dim DctoUSD As Decimal = 0
                            Dim IvaUSD As Decimal = 0
                            Dim PrecioTotalUSD As Decimal = 0
                            Dim PrecioUSD As Decimal = 0
                            Dim DctoPesos As Decimal = 0
                            Dim IvaPesos As Decimal = 0
                            Dim PrecioTotalPesos As Decimal = 0
                            Dim PrecioPesos As Decimal = 0
                            Dim CifraRedondeo As Decimal
                            ' A null price gives zero prices. Precio and PrecioIva are first
                            ' rounded to 2 decimals through FormatNumber and converted back to
                            ' Decimal.
                            If IsDBNull(Datos.Tables(0).Rows(0).Item("Precio")) Then
                                Precio = 0
                                PrecioUSD = 0
                                PrecioIva = 0
                            Else
                                Precio = FormatNumber(Datos.Tables(0).Rows(0).Item("Precio"), 2)
                                PrecioUSD = Datos.Tables(0).Rows(0).Item("PrecioUsd")
                                PrecioIva = FormatNumber(Datos.Tables(0).Rows(0).Item("Precio"), 2)
                            End If

                            If IsDBNull(Datos.Tables(0).Rows(0).Item("PorcDescAuto")) Then
                                DctoUSD = 0
                                DctoPesos = 0
                            Else
                                ' The discount is a percentage of the raw price. For example,
                                ' Precio 100 with PorcDescAuto 10 gives DescApli 10.
                                DescApli = (Datos.Tables(0).Rows(0).Item("Precio") * Datos.Tables(0).Rows(0).Item("PorcDescAuto")) / 100
                                DctoUSD = (Datos.Tables(0).Rows(0).Item("PrecioUsd") * Datos.Tables(0).Rows(0).Item("PorcDescAuto")) / 100
                                CifraRedondeo = FormatNumber(DescApli, 2)
                            End If

                            ' Tax is a percentage of the undiscounted price. For example, Precio
                            ' 100 with PorcImpuesto 19 gives PrecioIvaDcto 19 and PrecioTotal 119.
                            ' IvaApli is taxed on the discounted price instead: (100 - 10) * 19 /
                            ' 100 = 17.1.
                            If Datos.Tables(0).Rows(0).Item("PorcImpuesto") > 0 Then
                                PrecioIvaDcto = (Datos.Tables(0).Rows(0).Item("Precio") * Datos.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                IvaApli = ((PrecioIva - DescApli) * Datos.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                IvaUSD = (Datos.Tables(0).Rows(0).Item("PrecioUsd") * Datos.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                Try
                                    IvaApli = FormatNumber(IvaApli, 2)
                                Catch
                                End Try
                            Else
                                PrecioIvaDcto = 0
                                IvaApli = PrecioIvaDcto
                                IvaUSD = 0
                                IvaPesos = 0
                                IvaApli = FormatCurrency(IvaApli, 2)
                            End If

                            ' Totals are price plus tax. For example, PrecioUsd 10 with 19% tax
                            ' gives IvaUSD 1.9 and PrecioTotalUSD 11.9 before Picardecimales is
                            ' applied.
                            PrecioTotal = PrecioIva + PrecioIvaDcto
                            PrecioTotalUSD = PrecioUSD + IvaUSD

                            ' The rounding check runs on the unrounded USD total, before
                            ' Picardecimales trims it to 2 decimals.
                            Dim AplicaRedondeo As Boolean = IsRedondearMonto(PrecioTotalUSD)
                            PrecioTotalUSD = Picardecimales(PrecioTotalUSD, 2)
                            PrecioTotalPesos = PrecioTotalUSD * ConfigPOS.TasaCambio.TasaPesos
                            PrecioTotalPesos = Picardecimales(PrecioTotalPesos, 2)


                            ' When the check fires, the USD total is raised by one cent. With a
                            ' discount, this happens only if the check still fires on the
                            ' recomputed, trimmed total. The net USD price is then worked back out
                            ' of the new total.
                            If AplicaRedondeo = True Then
                                If DescApli > 0 Then
                                    IvaUSD = (Datos.Tables(0).Rows(0).Item("PrecioUsd") * Datos.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                    PrecioTotalUSD = PrecioUSD + IvaUSD
                                    PrecioTotalUSD = Picardecimales(PrecioTotalUSD, 2)
                                    Dim Redondeo As Boolean = IsRedondearMonto(PrecioTotalUSD)

                                    If Redondeo Then

                                        PrecioTotalUSD = PrecioTotalUSD + 0.01
                                    End If

                                Else
                                    PrecioTotalUSD = PrecioTotalUSD + 0.01
                                End If

                                ' Removes the tax from the adjusted total. For example, a total of
                                ' 11.91 at 19% gives 11.91 / 1.19 ≈ 10.008. The local price is
                                ' then that amount times TasaUsd, and the discount and tax steps
                                ' are repeated on this new base.
                                Datos.Tables(0).Rows(0).Item("PrecioUsd") = PrecioTotalUSD / (1 + (CDec(Datos.Tables(0).Rows(0).Item("PorcImpuesto")) / 100))
                                Datos.Tables(0).Rows(0).Item("Precio") = Datos.Tables(0).Rows(0).Item("PrecioUsd") * ConfigPOS.TasaCambio.TasaUsd
                                If IsDBNull(Datos.Tables(0).Rows(0).Item("Precio")) Then
                                    PrecioIva = ""
                                Else
                                    Precio = Datos.Tables(0).Rows(0).Item("Precio")
                                    PrecioUSD = Datos.Tables(0).Rows(0).Item("PrecioUsd")
                                    PrecioIva = FormatNumber(Datos.Tables(0).Rows(0).Item("Precio"), 2)
                                End If

                                If IsDBNull(Datos.Tables(0).Rows(0).Item("PorcDescAuto")) Then
                                    DctoUSD = 0
                                    DctoPesos = 0
                                Else
                                    DescApli = (Datos.Tables(0).Rows(0).Item("Precio") * Datos.Tables(0).Rows(0).Item("PorcDescAuto")) / 100
                                    DctoUSD = (Datos.Tables(0).Rows(0).Item("PrecioUsd") * Datos.Tables(0).Rows(0).Item("PorcDescAuto")) / 100
                                    CifraRedondeo = FormatCurrency(DescApli, 2)
                                End If

                                If Datos.Tables(0).Rows(0).Item("PorcImpuesto") > 0 Then
                                    PrecioIvaDcto = (Datos.Tables(0).Rows(0).Item("Precio") * Datos.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                    IvaApli = ((PrecioIva - DescApli) * Datos.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                    IvaUSD = (Datos.Tables(0).Rows(0).Item("PrecioUsd") * Datos.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                    Try
                                        IvaApli = FormatNumber(IvaApli, 2)
                                    Catch
                                    End Try
                                Else
                                    PrecioIvaDcto = 0
                                    IvaApli = PrecioIvaDcto
                                    IvaUSD = 0
                                    IvaPesos = 0
                                    IvaApli = FormatCurrency(IvaApli, 2)
                                End If

                            End If
                            ' The totals are recomputed from the final prices and taxes, whether
                            ' or not the adjustment block ran.
                            PrecioTotal = PrecioIva + PrecioIvaDcto
                            PrecioTotalUSD = PrecioUSD + IvaUSD

                            ' A second check on the recomputed USD total can add one more cent
                            ' before the peso values are derived.
                            Dim AplicaRedondeoPesos As Boolean = IsRedondearMonto(PrecioTotalUSD)
                            PrecioTotalUSD = Picardecimales(PrecioTotalUSD, 2)

                            If AplicaRedondeoPesos = True Then
                                PrecioTotalUSD = PrecioTotalUSD + 0.01
                                PrecioTotalUSD = FormatNumber(PrecioTotalUSD, -1)
                            End If


                            ' Each peso figure is the USD figure times TasaPesos, trimmed with
                            ' Picardecimales to 2 places. For example, 11.90 at a rate of 4000
                            ' gives 47600.
                            PrecioTotalPesos = PrecioTotalUSD * ConfigPOS.TasaCambio.TasaPesos
                            PrecioTotalPesos = Picardecimales(PrecioTotalPesos, 2)
                            PrecioPesos = Picardecimales(PrecioUSD * ConfigPOS.TasaCambio.TasaPesos, 2)
                            DctoPesos = Picardecimales(DctoUSD * ConfigPOS.TasaCambio.TasaPesos, 2)
                            IvaPesos = Picardecimales(IvaUSD * ConfigPOS.TasaCambio.TasaPesos, 2)

                            Dim MagnificacionQR As Integer = 7
                            'Variacion del Tamaño del Codigo QR
                            Dim LongCodigo As Integer = Len(Datos.Tables(0).Rows(0).Item("CodArticulo"))

                            ' The longer the article code, the smaller the QR magnification, so
                            ' that the code still fits the label. Codes up to 15 characters get 7,
                            ' 16-27 get 6, 28-43 get 5 and longer ones get 4. For example, a
                            ' 20-character code gets 6.
                            Select Case LongCodigo
                                Case Is > 43
                                    MagnificacionQR = 4
                                Case Is > 27
                                    MagnificacionQR = 5
                                Case Is > 15
                                    MagnificacionQR = 6
                                Case Else
                                    MagnificacionQR = 7
                            End Select

                            Datos.Tables(0).Rows(0).Item("EMPRESA") = Empresa
                            Datos.Tables(0).Rows(0).Item("CodAlmacen") = Almacen

                            Dim Descripcion As String = Datos.Tables(0).Rows(0).Item("NomArticulo")

                            ' Cuts the description into three lines by the format's lengths. With
                            ' lengths 10, 10, 10, a 25-character name gives characters 1-10, 11-20
                            ' and 21-25, and anything past the third length is dropped.
                            Datos.Tables(0).Rows(0).Item("NomArticulo") = Mid(Descripcion, 1, Long1)
                            Datos.Tables(0).Rows(0).Item("NomArticulo2") = Mid(Descripcion, Long1 + 1, Long2)
                            Datos.Tables(0).Rows(0).Item("NomArticulo3") = Mid(Descripcion, Long1 + Long2 + 1, Long3)
                            Datos.Tables(0).Rows(0).Item("CodBarra") = Datos.Tables(0).Rows(0).Item("CodBarra")
                            ' Price fields are written as text with 2 decimals through
                            ' FormatNumber, in three sets: local, USD and COP.
                            Datos.Tables(0).Rows(0).Item("Precio") = FormatNumber(Precio, 2)
                            Datos.Tables(0).Rows(0).Item("Descuento") = FormatNumber(DescApli, 2)
                            Datos.Tables(0).Rows(0).Item("Iva") = FormatNumber(PrecioIvaDcto, 2)
                            Datos.Tables(0).Rows(0).Item("Total") = FormatNumber(PrecioTotal, 2)

                            Datos.Tables(0).Rows(0).Item("PrecioUSD") = FormatNumber(PrecioUSD, 2)
                            Datos.Tables(0).Rows(0).Item("DescuentoUSD") = FormatNumber(DctoUSD, 2)
                            Datos.Tables(0).Rows(0).Item("IvaUSD") = FormatNumber(IvaUSD, 2)
                            Datos.Tables(0).Rows(0).Item("TotalUSD") = FormatNumber(PrecioTotalUSD, 2)

                            Datos.Tables(0).Rows(0).Item("PrecioCOP") = FormatNumber(PrecioPesos, 2)
                            Datos.Tables(0).Rows(0).Item("DescuentoCOP") = FormatNumber(DctoPesos, 2)
                            Datos.Tables(0).Rows(0).Item("IvaCOP") = FormatNumber(IvaPesos, 2)
                            Datos.Tables(0).Rows(0).Item("TotalCOP") = FormatNumber(PrecioTotalPesos, 2)

                            ' Pads a one-digit month or day with a leading zero. For example, 3
                            ' becomes 03, while 12 stays as it is.
                            Datos.Tables(0).Rows(0).Item("FechaM") = If(Len(Datos.Tables(0).Rows(0).Item("FechaM")) = 1, "0" + Datos.Tables(0).Rows(0).Item("FechaM").ToString, Datos.Tables(0).Rows(0).Item("FechaM"))
                            Datos.Tables(0).Rows(0).Item("FechaD") = If(Len(Datos.Tables(0).Rows(0).Item("FechaD")) = 1, "0" + Datos.Tables(0).Rows(0).Item("FechaD").ToString, Datos.Tables(0).Rows(0).Item("FechaD"))

                            Datos.Tables(0).Rows(0).Item("MagnificacionQR") = MagnificacionQR
                            Datos.Tables(0).Rows(0).Item("base64") = base64
                            Datos.Tables(0).Rows(0).Item("Cantidad") = CInt(R.Item("Cantidad"))
                            ' Accepting changes first makes each imported copy arrive in the
                            ' Unchanged state rather than Modified.
                            Datos.AcceptChanges()
                            ' The label row is repeated once per requested copy. A count of 3
                            ' imports three identical rows, and 0 imports none.
                            For index As Integer = 1 To R.Item("Cantidad")
                                DatosArt.Tables(0).ImportRow(Datos.Tables(0).Rows(0))
                            Next

                        Catch ex As Exception
                            ' A failure on one article is reported with its code, and the loop
                            ' goes on with the remaining articles.
                            MsgBox("Articulo " & R.Item("Articulo").ToString & ": " & ex.ToString)
                        End Try
                    End If
                Next

                If DatosArt.Tables.Count > 0 Then
                    If DatosArt.Tables(0).Rows.Count > 0 Then
                        ' For printer type T, every copy row is sent as its own one-row report
                        ' with Cantidad set to 1. Other types send the whole batch as one report.
                        If TiposImpresoras = "T" Then

                            For Each Fila As DataRow In DatosArt.Tables(0).Rows
                                Dim Cant As Integer = Fila.Item("Cantidad")
                                Try
                                    ' Clone copies only the schema, so each temporary set holds
                                    ' exactly the one row added below.
                                    Dim TablaTmp As DataSet = DatosArt.Clone

                                    Dim RowTmp As DataRow = TablaTmp.Tables(0).NewRow
                                    RowTmp.ItemArray = Fila.ItemArray.Clone
                                    RowTmp("Cantidad") = 1

                                    TablaTmp.Tables(0).Rows.Add(RowTmp)

                                    Dim MiReporte_ As New ReportsLaunch
                                    ' Data_Reporte and Reporte are shared values, overwritten
                                    ' before every report is shown.
                                    Data_Reporte = TablaTmp
                                    MiReporte_.ReporteEtiqueta = ReporteEtiquetaEPL
                                    MiReporte_.Copias = 1
                                    MiReporte_.Fecha = Date.Today
                                    MiReporte_.Imprime = Impresora
                                    Reporte = "HABLADOR"
                                    MiReporte_.Show()

                                Catch ex As Exception
                                End Try
                            Next

                        Else

                            Try
                                Dim MiReporte_ As New ReportsLaunch
                                ' A copy is handed over, so the report keeps its own data set
                                ' while the next format batch builds a new DatosArt.
                                Data_Reporte = DatosArt.Copy
                                MiReporte_.ReporteEtiqueta = ReporteEtiquetaEPL
                                MiReporte_.Copias = 1
                                MiReporte_.Fecha = Date.Today
                                MiReporte_.Imprime = Impresora
                                Reporte = "HABLADOR"
                                MiReporte_.Show()

                            Catch ex As Exception
                            End Try


                        End If
                    End If
                End If


            Next


        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Reached after a completed run or an exception reported by the outer Catch, so the queue
        ' is emptied even when some labels failed.
        LimpiarControles()

    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub
    ''' <summary>
    ''' Resets entry fields, empties the queue (the grid follows through binding) and restores the
    ''' default format and list. Txt_CodBarra is left as it is.
    ''' </summary>
    Private Sub LimpiarControles()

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

    ''' <summary>
    ''' Single shot: the first tick hides the message banner and stops the timer, until the next
    ''' call to MensajeLocal starts it again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' The parameter Mensaje hides the panel control of the same name, so the panel is reached
    ''' through Me. Warnings show in red for 10 seconds and successes in green for 5 seconds, and
    ''' any other type changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        '---- Tipos: 1-Advertencia; 2-Información; 3.Permiso denegado ----'

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                ' The interval is set again on each call, so a new message restarts the countdown
                ' with its own duration.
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
