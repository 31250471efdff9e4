' Collects weighed articles into a grid and prints one label per row, with a barcode that carries
' the weight and prices in two currencies. On load, ConfigBalanza is filled from the service
' first, because DarFormato reads CantValoresDecimales to format the Peso column. DatosEtiquetas
' then holds the label formats with PorPeso set; Agregar and Imprimir both look formats up in it
' by Codigo. BuscarProducto and Agregar append rows to Tabla1, and Imprimir walks Tabla1 to fill
' each article's data row and print it. After the walk, LimpiarControles empties Tabla1.
Imports System.Drawing.Imaging
Public Class Frm_ImprimeEtiquetasPeso
    Private DatosBusqueda As New DataSet
    Private Correlativo As String
    Private CadenaXLine As String
    ''' <summary>
    ''' Set by Imprimir to the FormatoCodeBar of the format of the row being printed.
    ''' </summary>
    Public TipoEtiqueta As String
    ''' <summary>
    ''' PNG logo as a Base64 string, read once on load and written into each label row's base64
    ''' column. It stays Nothing when LogoZPL.Png cannot be read.
    ''' </summary>
    Private base64 As String
    ''' <summary>
    ''' Internal article code of the article last found by BuscarProducto. Agregar stores it in the
    ''' Articulo column, while Txt_CodArticulo shows the barcode instead.
    ''' </summary>
    Public _CodigoArticulo As String = ""
    ''' <summary>
    ''' Holds the barcode layout and weight digit limits, used by DarFormato, ValidarPesoIngresado,
    ''' the barcode builder and Imprimir.
    ''' </summary>
    Private ConfigBalanza As New ConfiguracionBalanza

    ''' <summary>
    ''' Backing table of Data_Auditoria, with one row per label to print. Rows are never accepted,
    ''' so they stay in the Added state until cleared.
    ''' </summary>
    Private Tabla1 As New DataTable("Grilla")

    ''' <summary>
    ''' Label formats that are marked for weight (PorPeso), with the same schema as the service
    ''' result. The combo binds to its first table.
    ''' </summary>
    Private DatosEtiquetas As DataSet

    ''' <summary>
    ''' F2 runs the same path as clicking Btn_Guardar.
    ''' </summary>
    Private Sub Frm_ImprimeEtiquetasPeso_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
        End Select
    End Sub

    Private Sub Frm_ImprimeEtiquetasPeso_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Without price list support, the list combo is locked, and Agregar takes the default list
        ' from ConfigPOS instead.
        If ConfigPOS.ListaPrecio.ManejaListasdePrecios = False Then
            Cbo_ListaPrecio.Enabled = False
        End If

        ' Must run before CrearDatatable, because DarFormato builds the Peso column format from
        ' ConfigBalanza.CantValoresDecimales.
        CargarConfiguracionBalanza()
        CrearDatatable()

        FormatearGrid(Data_Auditoria)

        LlenarCombo()
        LlenarListasPrecio()
        Txt_CodArticulo.Focus()

        Try
            ' A missing or unreadable logo file is ignored, so labels are still printed with an
            ' empty base64 field.
            Using image1 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "\LogoZPL.Png")
                base64 = ImageToBase64(image1, ImageFormat.Png)
            End Using
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Column order here is the grid's column order. Cantidad is Int32 and Peso is Decimal, which
    ''' matches what Agregar writes.
    ''' </summary>
    Private Sub CrearDatatable()
        Tabla1.Columns.Add("Articulo", GetType(System.String))
        Tabla1.Columns.Add("Nombre", GetType(System.String))
        Tabla1.Columns.Add("Cantidad", GetType(System.Int32))
        Tabla1.Columns.Add("Peso", GetType(System.Decimal))
        Tabla1.Columns.Add("CodigoFormato", GetType(System.String))
        Tabla1.Columns.Add("Formato", GetType(System.String))
        Tabla1.Columns.Add("CodListaPrecio", GetType(System.String))
        Tabla1.Columns.Add("NomListaPrecio", GetType(System.String))
        DarFormato()
    End Sub

    Private Sub LlenarCombo()

        ' Clone copies only the schema, so DatosEtiquetas starts empty and receives just the rows
        ' whose PorPeso field is True.
        Dim Data As New DataSet
        Data = Ws.GetEtiquetasAll

        DatosEtiquetas = Data.Clone()

        ' Field(Of Boolean) throws when PorPeso is DBNull, so the service must return a value for
        ' every format.
        Dim filas = Data.Tables(0).AsEnumerable().Where(Function(r) r.Field(Of Boolean)("PorPeso"))

        For Each row As DataRow In filas.ToArray()
            DatosEtiquetas.Tables(0).ImportRow(row)
        Next

        Cbo_TipoEtiqueta.DataSource = DatosEtiquetas.Tables(0)
        Cbo_TipoEtiqueta.DisplayMember = Trim(DatosEtiquetas.Tables(0).Columns("Nombre").ColumnName)
        Cbo_TipoEtiqueta.ValueMember = Trim(DatosEtiquetas.Tables(0).Columns("Codigo").ColumnName)
        Try
            ' Setting index 0 throws when no weighed formats exist, and the catch then leaves the
            ' combo with nothing selected.
            Cbo_TipoEtiqueta.SelectedIndex = 0
        Catch ex As Exception
            Cbo_TipoEtiqueta.SelectedIndex = -1
        End Try
    End Sub

    Private Sub LlenarListasPrecio()

        Dim DataListas As New DataSet
        DataListas = Ws.GetListasDePrecioVenta

        Cbo_ListaPrecio.DataSource = DataListas.Tables(0)
        Cbo_ListaPrecio.DisplayMember = Trim(DataListas.Tables(0).Columns("NombreListaPrecio").ColumnName)
        Cbo_ListaPrecio.ValueMember = Trim(DataListas.Tables(0).Columns("CodigoListaPrecio").ColumnName)
        ' Preselects the terminal's default price list. LimpiarControles and Agregar restore it
        ' the same way.
        Cbo_ListaPrecio.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap
    End Sub

    Private Sub DarFormato()
        Data_Auditoria.DataSource = Tabla1
        ' Cantidad is hidden because Agregar always writes 1. CodigoFormato and CodListaPrecio are
        ' hidden keys that Imprimir reads back.
        Data_Auditoria.Columns("CodigoFormato").Visible = False
        Data_Auditoria.Columns("Cantidad").Visible = False
        Data_Auditoria.Columns("CodListaPrecio").Visible = False
        Data_Auditoria.Columns("NomListaPrecio").Visible = ConfigPOS.ListaPrecio.ManejaListasdePrecios
        Data_Auditoria.Columns("Nombre").HeaderText = "Descripción"
        Data_Auditoria.Columns("NomListaPrecio").HeaderText = "Lista de Precio"
        Data_Auditoria.Columns("Nombre").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("Cantidad").Width = 100
        Data_Auditoria.Columns("Peso").Width = 100
        Data_Auditoria.Columns("Formato").Width = 120
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Peso").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' With the default of 3 decimals the format is "N3", so a weight of 1.5 shows as 1.500.
        Data_Auditoria.Columns("Peso").DefaultCellStyle.Format = String.Format("N{0}", ConfigBalanza.CantValoresDecimales)
    End Sub

    ''' <summary>
    ''' Saves the image into memory in the given format and returns those bytes as Base64.
    ''' </summary>
    Friend Function ImageToBase64(ByVal image As Image, ByVal format As System.Drawing.Imaging.ImageFormat) As String
        Using ms As New System.IO.MemoryStream()
            ' Convert Image to byte[]
            image.Save(ms, format)
            Dim imageBytes As Byte() = ms.ToArray()

            ' Convert byte[] to Base64 String
            Return Convert.ToBase64String(imageBytes)
        End Using
    End Function

    ''' <summary>
    ''' Each column falls back to its default on DBNull. With no row, or on any exception, the full
    ''' default set is loaded. If the service returns no table, nothing is assigned here.
    ''' </summary>
    Friend Sub CargarConfiguracionBalanza()
        Try
            Dim Data As New DataSet
            Data = Ws.GetParametrizacionBalanzasSelectByCodigo("1")
            If Data.Tables.Count > 0 Then
                If Data.Tables(0).Rows.Count > 0 Then
                    ConfigBalanza.CodModeloBalanza = If(IsDBNull(Data.Tables(0).Rows(0)("CodModeloBalanza")), "1", Data.Tables(0).Rows(0)("CodModeloBalanza"))
                    ConfigBalanza.ModeloBalanza = If(IsDBNull(Data.Tables(0).Rows(0)("ModeloBalanza")), "Defalut", Data.Tables(0).Rows(0)("ModeloBalanza"))
                    ' With the defaults, a 13-digit code holds 5 article digits at positions 3 to
                    ' 7 and 5 weight digits at positions 8 to 12. The 5 weight digits equal 2
                    ' integer plus 3 decimal digits.
                    ConfigBalanza.LongCodBarra = If(IsDBNull(Data.Tables(0).Rows(0)("LongCodBarra")), 13, Data.Tables(0).Rows(0)("LongCodBarra"))
                    ConfigBalanza.CodInicio = If(IsDBNull(Data.Tables(0).Rows(0)("CodInicio")), "2", Data.Tables(0).Rows(0)("CodInicio"))
                    ConfigBalanza.PosicionIniCodArt = If(IsDBNull(Data.Tables(0).Rows(0)("PosicionIniCodArt")), 3, Data.Tables(0).Rows(0)("PosicionIniCodArt"))
                    ConfigBalanza.LongCodArt = If(IsDBNull(Data.Tables(0).Rows(0)("LongCodArt")), 5, Data.Tables(0).Rows(0)("LongCodArt"))
                    ConfigBalanza.PosicionIniPesoArt = If(IsDBNull(Data.Tables(0).Rows(0)("PosicionIniPesoArt")), 8, Data.Tables(0).Rows(0)("PosicionIniPesoArt"))
                    ConfigBalanza.LongPesoArt = If(IsDBNull(Data.Tables(0).Rows(0)("LongPesoArt")), 5, Data.Tables(0).Rows(0)("LongPesoArt"))
                    ConfigBalanza.CantValoresEnteros = If(IsDBNull(Data.Tables(0).Rows(0)("CantValoresEnteros")), 2, Data.Tables(0).Rows(0)("CantValoresEnteros"))
                    ConfigBalanza.CantValoresDecimales = If(IsDBNull(Data.Tables(0).Rows(0)("CantValoresDecimales")), 3, Data.Tables(0).Rows(0)("CantValoresDecimales"))
                Else
                    'Cargar parmetros por defecto
                    ConfigBalanza.CodModeloBalanza = "1"
                    ConfigBalanza.ModeloBalanza = "Defalut"
                    ConfigBalanza.LongCodBarra = 13
                    ConfigBalanza.CodInicio = "2"
                    ConfigBalanza.PosicionIniCodArt = 3
                    ConfigBalanza.LongCodArt = 5
                    ConfigBalanza.PosicionIniPesoArt = 8
                    ConfigBalanza.LongPesoArt = 5
                    ConfigBalanza.CantValoresEnteros = 2
                    ConfigBalanza.CantValoresDecimales = 3
                End If
            End If
        Catch ex As Exception
            'Cargar parmetros por defecto
            ConfigBalanza.CodModeloBalanza = "1"
            ConfigBalanza.ModeloBalanza = "Defalut"
            ConfigBalanza.LongCodBarra = 13
            ConfigBalanza.CodInicio = "2"
            ConfigBalanza.PosicionIniCodArt = 3
            ConfigBalanza.LongCodArt = 5
            ConfigBalanza.PosicionIniPesoArt = 8
            ConfigBalanza.LongPesoArt = 5
            ConfigBalanza.CantValoresEnteros = 2
            ConfigBalanza.CantValoresDecimales = 3
        End Try
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' This checks the grid rather than Tabla1. A row deleted with Btn_Del leaves both, so the
        ' counts agree.
        If Data_Auditoria.Rows.Count = 0 Then
            MensajeLocal("No existen productos para generarle etiquetas", Globales.TipoMensaje.Advertencia)
            Txt_CodArticulo.Focus()
            Exit Sub
        Else
            ' Imprimir only prints when OrientacionEtiq is "Horizontal", so this must be set
            ' before the call.
            OrientacionEtiq = "Horizontal"
            Imprimir("Etiqueta")
        End If
    End Sub

    ''' <summary>
    ''' For each row of Tabla1, this fetches the article's data under the row's price list and works
    ''' out prices, discount, tax and totals in local, USD and COP amounts. It writes them into the
    ''' article's data row and then sends a ZPL string or opens a report. An exception inside one
    ''' article is shown and the loop moves on to the next row.
    ''' </summary>
    Sub Imprimir(ByVal caso As String)
        Dim Imprime As String
        Dim CodAlmacenEtq As String
        Dim NomEmpresa As String
        NomEmpresa = ConfigPOS.NomEmpresaEtiqueta

        For Each Row_Articulo As DataRow In Tabla1.Rows 'For para cada articulo del data grid de etiquetas a imprimir
            Dim Formato As String = ""
            Dim DataEtiquetas As New DataSet

            ' Uses the article code and price list saved by Agregar, not the barcode shown in the
            ' text box.
            DataEtiquetas = Ws.GetArticuloConsultaEtiquetas(Row_Articulo!Articulo, Row_Articulo!CodListaPrecio)  'Buscamos si el articulo existe

            Imprime = ConfigPOS.ImpresoraEtiquetadora
            ' First throws when no warehouse is marked Principal. This sits outside the per-row
            ' Try, so that exception ends Imprimir.
            CodAlmacenEtq = ConfigPOS.ConfigAlmacenes.Where(Function(a) a.Principal).First.CodigoAlmacen
            'imprimimos la etiqueta individualmente
            If DataEtiquetas.Tables(0).Rows.Count > 0 Then
                Try
                    Dim NuevoPrecio As Decimal = 0
                    Dim Precio As Decimal = 0
                    Dim Total As Decimal = 0
                    Dim Iva As Decimal = 0
                    Dim Descuento As Decimal = 0
                    Dim DescuentoUSD As Decimal = 0
                    Dim IvaUSD As Decimal = 0
                    Dim TotalUSD As Decimal = 0
                    Dim PrecioUsd As Decimal = 0
                    Dim PrecioCOP As Decimal = 0
                    Dim DescuentoCOP As Decimal = 0
                    Dim IvaCOP As Decimal = 0
                    Dim IvaNeto As Decimal = 0
                    Dim TotalCOP As Decimal = 0
                    If DataEtiquetas.Tables(0).Rows.Count > 0 Then
                        'Precio del Producto
                        If IsDBNull(DataEtiquetas.Tables(0).Rows(0).Item("Precio")) Then
                            Precio = 0
                            PrecioUsd = 0
                            NuevoPrecio = 0
                        Else
                            Precio = FormatNumber(DataEtiquetas.Tables(0).Rows(0).Item("Precio"), 2)
                            PrecioUsd = DataEtiquetas.Tables(0).Rows(0).Item("PrecioUsd")
                            NuevoPrecio = FormatNumber(DataEtiquetas.Tables(0).Rows(0).Item("Precio"), 2)
                        End If

                        If IsDBNull(DataEtiquetas.Tables(0).Rows(0).Item("PorcDescAuto")) Then
                            DescuentoUSD = 0
                            DescuentoCOP = 0
                        Else
                            ' Descuento only gets a value when PorcDescAuto is present. Otherwise
                            ' it keeps its initial 0, which later makes the no-discount branch
                            ' run.
                            Descuento = DataEtiquetas.Tables(0).Rows(0).Item("Precio") * DataEtiquetas.Tables(0).Rows(0).Item("PorcDescAuto") / 100
                            DescuentoUSD = DataEtiquetas.Tables(0).Rows(0).Item("PrecioUsd") * DataEtiquetas.Tables(0).Rows(0).Item("PorcDescAuto") / 100
                            FormatNumber(Descuento, 2)
                        End If

                        'Hacer el calculo del iva
                        If DataEtiquetas.Tables(0).Rows(0).Item("PorcImpuesto") > 0 Then
                            Iva = (DataEtiquetas.Tables(0).Rows(0).Item("Precio") * DataEtiquetas.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                            IvaNeto = ((NuevoPrecio - Descuento) * DataEtiquetas.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                            IvaUSD = (DataEtiquetas.Tables(0).Rows(0).Item("PrecioUsd") * DataEtiquetas.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                            Try
                                IvaNeto = FormatNumber(IvaNeto, 2)
                            Catch
                            End Try
                        Else
                            Iva = 0
                            IvaNeto = Iva
                            IvaUSD = 0
                            IvaCOP = 0
                            IvaNeto = FormatCurrency(IvaNeto, 2)
                        End If

                        ' The totals add tax to the price without subtracting the discount.
                        Total = NuevoPrecio + Iva
                        TotalUSD = PrecioUsd + IvaUSD
                        ' The rounding decision is taken on the raw USD total, before
                        ' Picardecimales or FormatNumber change it below.
                        Dim Redondeo As Boolean = IsRedondearMonto(TotalUSD)
                        If Not ConfigPOS.RedondearPrecioEtiqueta Then
                            TotalUSD = Picardecimales(TotalUSD, 2)
                        Else
                            TotalUSD = FormatNumber(TotalUSD)
                        End If
                        ' COP amounts come from the USD total times TasaPesos, not from the local
                        ' Precio.
                        TotalCOP = TotalUSD * ConfigPOS.TasaCambio.TasaPesos
                        TotalCOP = Picardecimales(TotalCOP, 2)
                        ' When the total needs rounding and the label setting does not round, the
                        ' total is raised by 0.01. The net price is then worked back from it. For
                        ' example, with tax 16 a target of 11.61 gives PrecioUsd 11.61 / 1.16,
                        ' about 10.0086, and Precio becomes that times TasaUsd.
                        If Redondeo And Not ConfigPOS.RedondearPrecioEtiqueta Then
                            Dim monto As Decimal
                            If Descuento > 0 Then
                                IvaUSD = (DataEtiquetas.Tables(0).Rows(0).Item("PrecioUsd") * DataEtiquetas.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                TotalUSD = PrecioUsd + IvaUSD
                                TotalUSD = Picardecimales(TotalUSD, 2)
                                ' With a discount, the USD total is rebuilt from PrecioUsd and
                                ' tested again, and 0.01 is added only if it still needs rounding.
                                monto = (If(IsRedondearMonto(TotalUSD), TotalUSD + 0.01, TotalUSD))
                            Else
                                monto = TotalUSD + 0.01
                            End If
                            ' The row's PrecioUsd and Precio are overwritten here, so the discount
                            ' and tax recalculated below start from the adjusted price.
                            DataEtiquetas.Tables(0).Rows(0).Item("PrecioUsd") = monto / (1 + (CDec(DataEtiquetas.Tables(0).Rows(0).Item("PorcImpuesto")) / 100))
                            DataEtiquetas.Tables(0).Rows(0).Item("Precio") = DataEtiquetas.Tables(0).Rows(0).Item("PrecioUsd") * ConfigPOS.TasaCambio.TasaUsd

                            'Precio del Producto
                            If IsDBNull(DataEtiquetas.Tables(0).Rows(0).Item("Precio")) Then
                                NuevoPrecio = ""
                            Else
                                Precio = DataEtiquetas.Tables(0).Rows(0).Item("Precio")
                                PrecioUsd = DataEtiquetas.Tables(0).Rows(0).Item("PrecioUsd")
                                NuevoPrecio = FormatNumber(DataEtiquetas.Tables(0).Rows(0).Item("Precio"), 2)
                            End If

                            If IsDBNull(DataEtiquetas.Tables(0).Rows(0).Item("PorcDescAuto")) Then
                                DescuentoUSD = 0
                                DescuentoCOP = 0
                            Else
                                Descuento = DataEtiquetas.Tables(0).Rows(0).Item("Precio") * DataEtiquetas.Tables(0).Rows(0).Item("PorcDescAuto") / 100
                                DescuentoUSD = DataEtiquetas.Tables(0).Rows(0).Item("PrecioUsd") * DataEtiquetas.Tables(0).Rows(0).Item("PorcDescAuto") / 100
                                FormatCurrency(Descuento, 2)
                            End If

                            'Hacer el calculo del iva
                            If DataEtiquetas.Tables(0).Rows(0).Item("PorcImpuesto") > 0 Then
                                Iva = (DataEtiquetas.Tables(0).Rows(0).Item("Precio") * DataEtiquetas.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                IvaNeto = ((NuevoPrecio - Descuento) * DataEtiquetas.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                IvaUSD = (DataEtiquetas.Tables(0).Rows(0).Item("PrecioUsd") * DataEtiquetas.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                Try
                                    IvaNeto = FormatNumber(IvaNeto, 2)
                                Catch ex As Exception

                                End Try
                            Else
                                Iva = 0
                                IvaNeto = Iva
                                IvaUSD = 0
                                IvaCOP = 0
                                IvaNeto = FormatCurrency(IvaNeto, 2)
                            End If
                        End If

                        ' The totals are recomputed after the optional adjustment. A second check
                        ' can add another 0.01 when the adjusted USD total still needs rounding.
                        Total = NuevoPrecio + Iva
                        TotalUSD = PrecioUsd + IvaUSD

                        If IsRedondearMonto(TotalUSD) And Not ConfigPOS.RedondearPrecioEtiqueta Then
                            TotalUSD = Picardecimales(TotalUSD, 2)
                            TotalUSD = TotalUSD + 0.01
                            TotalUSD = FormatNumber(TotalUSD)
                        Else
                            TotalUSD = FormatNumber(TotalUSD)
                        End If
                        TotalCOP = TotalUSD * ConfigPOS.TasaCambio.TasaPesos
                        TotalCOP = Picardecimales(TotalCOP, 2)
                        ' The COP price, discount and tax are each converted from their USD values
                        ' with TasaPesos and passed through Picardecimales with 2.
                        PrecioCOP = Picardecimales(PrecioUsd * ConfigPOS.TasaCambio.TasaPesos, 2)
                        DescuentoCOP = Picardecimales(DescuentoUSD * ConfigPOS.TasaCambio.TasaPesos, 2)
                        IvaCOP = Picardecimales(IvaUSD * ConfigPOS.TasaCambio.TasaPesos, 2)
                    End If
                    ' The returned template is later filled with String.Format against the data
                    ' row's ItemArray. Each {n} placeholder therefore refers to column n of the
                    ' service result, and the column order must match the template.
                    Formato = Ws.GetEtiquetaZPLByCodigo(Row_Articulo!CodigoFormato)

                    Dim _longitud1 As Integer = 0
                    Dim _longitud2 As Integer = 0
                    Dim _longitud3 As Integer = 0
                    Dim ReporteCrystalEPL As String
                    ' Format metadata comes from the local DatosEtiquetas, matched on the format
                    ' code stored in the grid row.
                    Dim filas = DatosEtiquetas.Tables(0).Select($"Codigo='{Row_Articulo!CodigoFormato}'")
                    If filas.Length > 0 Then
                        TipoEtiqueta = filas.First.Item("FormatoCodeBar")
                        _longitud1 = filas.First.Item("LongDescripcion1")
                        _longitud2 = filas.First.Item("LongDescripcion2")
                        _longitud3 = filas.First.Item("LongDescripcion3")
                        Dim ImprimePrecioEPL As Boolean = filas.First.Item("ImprimePrecioEPL")
                        ReporteCrystalEPL = filas.First.Item("ReporteCrystalEPL")
                    Else
                        MensajeLocal("Error: Formato No Encontrado", Globales.TipoMensaje.Advertencia)
                        ' Exit Sub leaves Imprimir entirely. Later rows are not printed and
                        ' LimpiarControles is not reached.
                        Exit Sub
                    End If

                    Dim _magnificacionQR As Integer = 7

                    ' Longer article codes get a smaller QR magnification. A 10-character code
                    ' gives 7, 20 gives 6, 30 gives 5 and 50 gives 4.
                    Select Case Len(DataEtiquetas.Tables(0).Rows(0).Item("CodArticulo"))
                        Case Is > 43
                            _magnificacionQR = 4
                        Case Is > 27
                            _magnificacionQR = 5
                        Case Is > 15
                            _magnificacionQR = 6
                        Case Else
                            _magnificacionQR = 7
                    End Select


                    DataEtiquetas.Tables(0).Rows(0).Item("EMPRESA") = NomEmpresa
                    DataEtiquetas.Tables(0).Rows(0).Item("CodAlmacen") = CodAlmacenEtq
                    Dim nombreArticulo As String = DataEtiquetas.Tables(0).Rows(0).Item("NomArticulo")
                    ' Splits the name over three label lines by the format's lengths. With lengths
                    ' 20, 20 and 20, a 45-character name becomes characters 1 to 20, 21 to 40 and
                    ' 41 to 45. A part past the end of the name comes out empty.
                    DataEtiquetas.Tables(0).Rows(0).Item("NomArticulo") = Mid(nombreArticulo, 1, _longitud1)
                    DataEtiquetas.Tables(0).Rows(0).Item("NomArticulo2") = Mid(nombreArticulo, _longitud1 + 1, _longitud2)
                    DataEtiquetas.Tables(0).Rows(0).Item("NomArticulo3") = Mid(nombreArticulo, _longitud1 + _longitud2 + 1, _longitud3)


                    Dim codigobarras As String = ""

                    Dim _codigobarra As String = Trim(DataEtiquetas.Tables(0).Rows(0).Item("CodArticulo").ToString)
                    ' When the article code is too long for the article field, the barcode is used
                    ' instead. It is cut to LongCodArt when it is longer, or when it is blank. For
                    ' example, with LongCodArt 5, CodBarra 7801234567890 gives 78012 and CodBarra
                    ' 45678 is kept whole.
                    If Len(Trim(DataEtiquetas.Tables(0).Rows(0).Item("CodArticulo").ToString)) > ConfigBalanza.LongCodArt Then ' por defecto los instalados con 13 digitos 2 ident + 5 cod arti + 5 val peso + 1 val control
                        If Len(Trim(DataEtiquetas.Tables(0).Rows(0).Item("CodBarra").ToString)) > ConfigBalanza.LongCodArt OrElse String.IsNullOrWhiteSpace(DataEtiquetas.Tables(0).Rows(0).Item("CodBarra").ToString) Then
                            _codigobarra = Mid(DataEtiquetas.Tables(0).Rows(0).Item("CodBarra").ToString.Trim, 1, ConfigBalanza.LongCodArt)
                        Else
                            _codigobarra = DataEtiquetas.Tables(0).Rows(0).Item("CodBarra").ToString.Trim
                        End If
                    End If

                    codigobarras = CodeBars.CrearCodigoBarrasPeso(ConfigBalanza, _codigobarra, Row_Articulo("Peso"))

                    ' If the weight barcode comes back blank, the label falls back to the plain
                    ' CodBarra, or to CodArticulo when that is also blank.
                    If codigobarras.Trim.Length = 0 Then
                        If DataEtiquetas.Tables(0).Rows(0).Item("CodBarra").ToString.Trim.Length = 0 Then
                            codigobarras = DataEtiquetas.Tables(0).Rows(0).Item("CodArticulo").ToString.Trim
                        Else
                            codigobarras = DataEtiquetas.Tables(0).Rows(0).Item("CodBarra").ToString.Trim
                        End If
                    End If
                    DataEtiquetas.Tables(0).Rows(0).Item("CodBarra") = codigobarras

                    ''Campos con el formato ya aplicado
                    DataEtiquetas.Tables(0).Rows(0).Item("Precio") = FormatNumber(Precio, 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("Descuento") = FormatNumber(Descuento, 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("Iva") = FormatNumber(Iva, 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("Total") = FormatNumber(Total, 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("PrecioUSD") = FormatNumber(PrecioUsd, 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("DescuentoUSD") = FormatNumber(DescuentoUSD, 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("IvaUSD") = FormatNumber(IvaUSD, 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("TotalUSD") = FormatNumber(TotalUSD, 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("PrecioCOP") = FormatNumber(PrecioCOP, 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("DescuentoCOP") = FormatNumber(DescuentoCOP, 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("IvaCOP") = FormatNumber(IvaCOP, 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("TotalCOP") = FormatNumber(TotalCOP, 2)

                    ' Pads a one-character month or day with a zero, so 7 becomes 07. Longer
                    ' values are left as they are.
                    DataEtiquetas.Tables(0).Rows(0).Item("FechaM") = If(Len(DataEtiquetas.Tables(0).Rows(0).Item("FechaM")) = 1, "0" & DataEtiquetas.Tables(0).Rows(0).Item("FechaM").ToString, DataEtiquetas.Tables(0).Rows(0).Item("FechaM"))
                    DataEtiquetas.Tables(0).Rows(0).Item("FechaD") = If(Len(DataEtiquetas.Tables(0).Rows(0).Item("FechaD")) = 1, "0" & DataEtiquetas.Tables(0).Rows(0).Item("FechaD").ToString, DataEtiquetas.Tables(0).Rows(0).Item("FechaD"))

                    DataEtiquetas.Tables(0).Rows(0).Item("MagnificacionQR") = _magnificacionQR
                    DataEtiquetas.Tables(0).Rows(0).Item("base64") = base64
                    'Caso ZPL  ------------------------------------------------------------------
                    DataEtiquetas.Tables(0).Rows(0).Item("Cantidad") = CInt(Row_Articulo!Cantidad)
                    ' Weight is stored with the scale's decimal count, and each XPeso amount
                    ' multiplies a unit value by that stored weight. For example, Precio 5.00 at
                    ' weight 1.250 gives PrecioXPeso 6.25.
                    DataEtiquetas.Tables(0).Rows(0).Item("Peso") = FormatNumber(Row_Articulo!Peso, ConfigBalanza.CantValoresDecimales)
                    DataEtiquetas.Tables(0).Rows(0).Item("PrecioXPeso") = FormatNumber(Precio * DataEtiquetas.Tables(0).Rows(0).Item("Peso"), 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("DescuentoXPeso") = FormatNumber(Descuento * DataEtiquetas.Tables(0).Rows(0).Item("Peso"), 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("IvaXPeso") = FormatNumber(Iva * DataEtiquetas.Tables(0).Rows(0).Item("Peso"), 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("TotalXPeso") = FormatNumber(Total * DataEtiquetas.Tables(0).Rows(0).Item("Peso"), 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("PrecioUSDXPeso") = FormatNumber(PrecioUsd * DataEtiquetas.Tables(0).Rows(0).Item("Peso"), 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("DescuentoUSDXPeso") = FormatNumber(DescuentoUSD * DataEtiquetas.Tables(0).Rows(0).Item("Peso"), 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("IvaUSDXPeso") = FormatNumber(IvaUSD * DataEtiquetas.Tables(0).Rows(0).Item("Peso"), 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("TotalUSDXPeso") = FormatNumber(TotalUSD * DataEtiquetas.Tables(0).Rows(0).Item("Peso"), 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("PrecioCOPXPeso") = FormatNumber(PrecioCOP * DataEtiquetas.Tables(0).Rows(0).Item("Peso"), 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("DescuentoCOPXPeso") = FormatNumber(DescuentoCOP * DataEtiquetas.Tables(0).Rows(0).Item("Peso"), 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("IvaCOPXPeso") = FormatNumber(IvaCOP * DataEtiquetas.Tables(0).Rows(0).Item("Peso"), 2)
                    DataEtiquetas.Tables(0).Rows(0).Item("TotalCOPXPeso") = FormatNumber(TotalCOP * DataEtiquetas.Tables(0).Rows(0).Item("Peso"), 2)

                    DataEtiquetas.AcceptChanges()

                    ' The column values in column order are the arguments for the ZPL template
                    ' placeholders.
                    Dim word As Object() = DataEtiquetas.Tables(0).Rows(0).ItemArray

                    If OrientacionEtiq = "Horizontal" Then
                        'Nueva impresión etiquetas por laser
                        If ConfigPOS.ImpresoraZPL = True Then 'Si la configuracion esta en zpl ** De lo contrario se ira por reportes de crystal
                            ' The ZPL path sends the filled template as raw text to the configured
                            ' label printer.
                            CadenaXLine = String.Format(Formato, word)
                            RawPrinterHelper.SendStringToPrinter(Imprime, CadenaXLine)
                        Else
                            Try
                                Dim _reportes As New ReportsLaunch

                                ' The report path passes a copy of the filled dataset through
                                ' Data_Reporte and sets Reporte to ETIQUETA before showing the
                                ' ReportsLaunch window. The copy count is taken from the row's
                                ' Cantidad.
                                Data_Reporte = DataEtiquetas.Copy
                                _reportes.ReporteEtiqueta = ReporteCrystalEPL
                                _reportes.Copias = Replace(Row_Articulo!Cantidad, ".", ",")
                                _reportes.Fecha = Date.Today
                                _reportes.Imprime = Imprime
                                Reporte = "ETIQUETA"
                                _reportes.Show()
                            Catch ex As Exception

                            End Try

                        End If
                    End If
                Catch ex As Exception
                    ' Shows the exception for this article and continues with the next row of
                    ' Tabla1.
                    MsgBox(ex.ToString)
                End Try
            End If
        Next
        ' Empties Tabla1 once the loop completes, so each print run starts from an empty list.
        LimpiarControles()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub LimpiarControles()
        _CodigoArticulo = ""
        Txt_CodArticulo.Text = ""
        Txt_descripcion.Text = ""
        ' The cantidad box holds the weight and is reset to zero with three decimals.
        Txt_cantidad.Text = FormatNumber(0, 3)

        Tabla1.Rows.Clear()

        Try
            Cbo_TipoEtiqueta.SelectedIndex = 0
        Catch ex As Exception
            Cbo_TipoEtiqueta.SelectedIndex = -1
        End Try

        Cbo_ListaPrecio.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap
        Txt_CodArticulo.Focus()
    End Sub

    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click

        ' Opens the article search modally, with the weighed article case and no lot selection.
        Dim _Busqueda As New Frm_BusquedaArtEtiquetas With {.StartPosition = FormStartPosition.CenterScreen, .Caso = "ARTICULOETIQUETA_PESO", .Text = "Buscar articulo"}
        _Busqueda.ToolStripLabel1.Text = "Código/Descripción"
        _Busqueda.Chk_SeleccionLote.Visible = False
        _Busqueda.Txt_Filtro.Focus()
        _Busqueda.ShowDialog()
    End Sub

    Private Sub Txt_CodArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            BuscarProducto(Txt_CodArticulo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Looks the code up under the default price list only. Articles whose Pesable field is NO are
    ''' rejected. A found article replaces the typed text with its barcode, and the dropdown opens
    ''' so Enter can move on to the weight.
    ''' </summary>
    Private Sub BuscarProducto(codigo As String)
        Dim Datos As New DataSet

        Datos = Ws.GetArticuloConsultaPrecioByListaPrecio(codigo, ConfigPOS.ListaPrecio.CodListaPrecioSap)
        If Datos.Tables(0).Rows.Count > 0 Then
            If UCase(Datos.Tables(0).Rows(0).Item("Pesable")) = "NO" Then
                MensajeLocal("El código de articulo ingresado no esta marcado para venta por peso  u otra unidad medible", Globales.TipoMensaje.Advertencia)
            Else
                _CodigoArticulo = Datos.Tables(0).Rows(0).Item("CodArticulo")
                Txt_CodArticulo.Text = Datos.Tables(0).Rows(0).Item("CodBarra")
                ' Txt_CodBarra is what Agregar later checks as numeric for EAN13 and UPC-A
                ' formats.
                Txt_CodBarra.Text = Datos.Tables(0).Rows(0).Item("CodBarra")
                Txt_descripcion.Text = Datos.Tables(0).Rows(0).Item("NomArticulo")
                Cbo_TipoEtiqueta.Focus()
                Cbo_TipoEtiqueta.DroppedDown = True
            End If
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
            Txt_cantidad.Focus()
        End If
    End Sub

    ''' <summary>
    ''' SoloNum runs on every key before the Enter check, and Enter then adds the row.
    ''' </summary>
    Private Sub Txt_cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_cantidad.KeyDown
        SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Agregar()
        End If
    End Sub

    Private Sub Txt_cantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_cantidad.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Checks, in order, the article, the weight text, the price list, the weight digits, the label
    ''' format, and the format against a numeric barcode. Each failure shows a warning, moves focus
    ''' to the field involved and exits without adding a row. On success one row is appended and the
    ''' inputs are reset for the next article.
    ''' </summary>
    Sub Agregar()
        If String.IsNullOrWhiteSpace(Txt_descripcion.Text.Trim()) Then
            MensajeLocal("Debe seleccionar el articulo", Globales.TipoMensaje.Advertencia)
            Txt_descripcion.Focus()
            Exit Sub
        End If

        If String.IsNullOrWhiteSpace(Txt_cantidad.Text.Trim()) Then
            MensajeLocal("Debe ingresar la cantidad de copias a imprimir", Globales.TipoMensaje.Advertencia)
            Txt_cantidad.Focus()
            Exit Sub
        End If

        Dim CodListaPrecio As String = ""
        Dim NomListaPrecio As String = ""
        If ConfigPOS.ListaPrecio.ManejaListasdePrecios = True Then
            If Cbo_ListaPrecio.SelectedIndex = -1 Then
                MensajeLocal("Debe seleccionar la lista de precio para el articulo a imprimir", Globales.TipoMensaje.Advertencia)
                Cbo_ListaPrecio.Focus()
                Exit Sub
            End If

            CodListaPrecio = Cbo_ListaPrecio.SelectedValue
            NomListaPrecio = Cbo_ListaPrecio.Text
        Else
            CodListaPrecio = ConfigPOS.ListaPrecio.CodListaPrecioSap
            NomListaPrecio = ConfigPOS.ListaPrecio.NomListaPrecioSap
        End If

        Dim MensajeError = ""
        ' CDec converts with the current culture and throws on text it cannot parse. Nothing here
        ' catches that.
        If ValidarPesoIngresado(ConfigBalanza, CDec(Txt_cantidad.Text), MensajeError) = False Then
            MensajeLocal(MensajeError, Globales.TipoMensaje.Advertencia)
            Txt_cantidad.Focus()
            Exit Sub
        End If

        If Cbo_TipoEtiqueta.SelectedIndex = -1 Then
            MensajeLocal("Debe seleccionar el tipo de código de barras a imprimir", Globales.TipoMensaje.Advertencia)
            Cbo_TipoEtiqueta.Focus()
            Exit Sub
        End If

        Dim filas = DatosEtiquetas.Tables(0).Select($"Codigo='{Cbo_TipoEtiqueta.SelectedValue}'")
        Dim Formato As String
        If filas.Length > 0 Then
            Formato = filas.First.Item("FormatoCodeBar")
        Else
            MensajeLocal("Formato No Encontrado", Globales.TipoMensaje.Advertencia)
            Cbo_TipoEtiqueta.Focus()
            Exit Sub
        End If

        ' EAN13 and UPC-A can only encode digits, so a barcode that is not numeric is refused for
        ' those formats.
        If UCase(Trim(Formato)) = "EAN13" Or UCase(Trim(Formato)) = "UPC-A" Then
            If Not IsNumeric(Txt_CodBarra.Text) Then
                MensajeLocal("El tipo de formato seleccionado no es válido para codigo de barra no numerico", Globales.TipoMensaje.Advertencia)
                Cbo_TipoEtiqueta.Focus()
                Exit Sub
            End If
        End If
        Dim dr As DataRow = Tabla1.NewRow
        dr("Articulo") = _CodigoArticulo
        dr("Nombre") = Txt_descripcion.Text
        ' Each grid row stands for one label, with the weight kept separately in Peso.
        dr("Cantidad") = 1
        dr("Peso") = CDec(Txt_cantidad.Text)
        dr("CodigoFormato") = Cbo_TipoEtiqueta.SelectedValue
        dr("Formato") = Cbo_TipoEtiqueta.Text
        dr("CodListaPrecio") = CodListaPrecio
        dr("NomListaPrecio") = NomListaPrecio
        Tabla1.Rows.Add(dr)

        Txt_descripcion.Text = ""
        Txt_cantidad.Text = FormatNumber(0, 3)
        Txt_CodArticulo.Text = ""
        Txt_CodBarra.Text = ""

        Try
            Cbo_TipoEtiqueta.SelectedIndex = 0
        Catch ex As Exception
            Cbo_TipoEtiqueta.SelectedIndex = -1
        End Try

        Cbo_ListaPrecio.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap
        Txt_CodArticulo.Focus()
    End Sub

    ''' <summary>
    ''' Splits the weight's invariant-culture text at the decimal point and compares digit counts
    ''' with the scale limits. Trailing zeros and a leading sign are ignored. For example, with
    ''' limits 2 and 3: 12.500 passes with "12" and "5"; 123.4 fails on the integer part; 1.2345
    ''' fails on the decimal part; -5 passes as "5".
    ''' </summary>
    Private Function ValidarPesoIngresado(config As ConfiguracionBalanza, peso As Decimal, ByRef mensajeError As String) As Boolean
        mensajeError = ""
        Dim pesoString As String = peso.ToString(System.Globalization.CultureInfo.InvariantCulture)
        Dim indexPunto As Integer = pesoString.IndexOf("."c)

        Dim parteEntera As String
        Dim parteDecimal As String

        If indexPunto = -1 Then
            parteEntera = pesoString
            parteDecimal = ""
        Else
            parteEntera = pesoString.Substring(0, indexPunto)
            ' Decimal text keeps the value's scale, so 1.500 would otherwise count as three
            ' decimals.
            parteDecimal = pesoString.Substring(indexPunto + 1).TrimEnd("0"c) ' Elimina ceros finales
        End If

        ' Quitar signo negativo o positivo al inicio para facilitar longitud
        If parteEntera.StartsWith("-") OrElse parteEntera.StartsWith("+") Then
            parteEntera = parteEntera.Substring(1)
        End If

        ' Protección contra cadena vacía
        If String.IsNullOrEmpty(parteEntera) Then parteEntera = "0"

        ' Validación de tamaños
        If parteEntera.Length > config.CantValoresEnteros Then
            mensajeError = $"La parte entera del peso ({parteEntera}) tiene {parteEntera.Length} dígitos, " &
                        $"excediendo el máximo permitido de {config.CantValoresEnteros}."
            Return False
        ElseIf parteDecimal.Length > config.CantValoresDecimales Then
            mensajeError = $"La parte decimal del peso ({parteDecimal}) tiene {parteDecimal.Length} dígitos, " &
                        $"excediendo el máximo permitido de {config.CantValoresDecimales}."
            Return False
        End If

        Return True
    End Function

    Private Sub Btn_Del_Click(sender As Object, e As EventArgs) Handles Btn_Del.Click
        Try
            If Data_Auditoria.Rows.Count = 0 Then Exit Sub
            ' The grid row is mapped to its Tabla1 row through the bound DataRowView, so the
            ' order shown in the grid does not matter.
            Dim Fila As Integer = Data_Auditoria.CurrentCell.RowIndex
            ' Deleting a row in the Added state removes it from Tabla1 at once, so Imprimir no
            ' longer sees it.
            CType(Data_Auditoria.Rows(Fila).DataBoundItem, DataRowView).Row.Delete()
            Data_Auditoria.Refresh()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Hides the message banner when the delay set by MensajeLocal runs out, and stops the timer so
    ''' it fires once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Warnings show in red for 10 seconds and successes in green for 5 seconds. Any other Tipo
    ''' value shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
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
