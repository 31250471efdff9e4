' Loads the label lines of a receiving guide into a checkable grid, lets the user pick rows and
' quantities and a label format, then builds one data row per article and prints it, either as a
' raw ZPL string filled from that row or through a report launcher. On load, CrearDatatable binds
' Tabla1 to the grid, llenarcombo fills DatosEtiquetas with formats not sold by weight, and the
' logo PNG is encoded into base64. Enter in Txt_iddepartamento calls BuscarProducto, F2 or
' Btn_Guardar calls Imprimir, and Btn_Borrar asks for authorization before removing lines. Tabla1,
' DatosEtiquetas, base64 and OrientacionEtiq are shared across these steps. After printing or
' deleting, Refrescarlista reloads the guide so the grid shows what the service returns next.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Public Class Frm_ImprimeEtiquetasRecepcion
    ''' <summary>
    ''' BuscarProducto and Refrescarlista each declare a local DataSet with this same name, so
    ''' neither of them reads or writes this field.
    ''' </summary>
    Dim DatosBusqueda As New DataSet
    Dim Correlativo As String
    ''' <summary>
    ''' Holds the last ZPL text that Imprimir built and sent to the label printer.
    ''' </summary>
    Dim CadenaXLine As String
    ''' <summary>
    ''' Set by Imprimir from the FormatoCodeBar column of the chosen label format.
    ''' </summary>
    Public TipoEtiqueta As String
    ''' <summary>
    ''' PNG logo as Base64, filled once in Frm_Imprime_Load. It stays Nothing if the file cannot be
    ''' read, and Imprimir copies it into every label row's base64 column.
    ''' </summary>
    Private base64 As String
    ''' <summary>
    ''' Backing table for Data_Auditoria. Its column order matters, because BuscarProducto and
    ''' Refrescarlista add rows by position: Checked, Articulo, Barra, Nombre, Cantidad.
    ''' </summary>
    Dim Tabla1 As New DataTable("Grilla")
    ''' <summary>
    ''' Saves the image into an in-memory stream in the given format and returns those bytes as a
    ''' Base64 string. The stream is disposed when the Using block ends.
    ''' </summary>
    Friend Function ImageToBase64(ByVal image As Image,
  ByVal format As ImageFormat) As String
        Using ms As New MemoryStream()
            image.Save(ms, format)
            Return Convert.ToBase64String(ms.ToArray())
        End Using
    End Function
    ''' <summary>
    ''' Must run only once, at load. Adding the same column names to Tabla1 a second time throws a
    ''' DuplicateNameException.
    ''' </summary>
    Private Sub CrearDatatable()
        ' Typed Boolean so the grid shows a check-box column and the LINQ queries in Imprimir and
        ' Btn_Borrar_Click can read it with Field(Of Boolean).
        Tabla1.Columns.Add("Checked", GetType(Boolean))
        Tabla1.Columns.Add("Articulo", Type.GetType("System.String"))
        Tabla1.Columns.Add("Barra", Type.GetType("System.String"))
        Tabla1.Columns.Add("Nombre", Type.GetType("System.String"))
        ' Kept as text. Imprimir turns it into a copy count with CInt after replacing "." with
        ' ",".
        Tabla1.Columns.Add("Cantidad", Type.GetType("System.String"))
        llenargrid()
    End Sub
    ''' <summary>
    ''' Binds Tabla1 and leaves only Checked and Cantidad editable. The grid itself must allow
    ''' edits, or the per-column ReadOnly settings have no effect.
    ''' </summary>
    Private Sub llenargrid()
        Data_Auditoria.DataSource = Tabla1

        Data_Auditoria.ReadOnly = False
        ' Every column is locked first and then two are unlocked, so any other column the binding
        ' generates stays read-only.
        For i As Integer = 0 To Data_Auditoria.Columns.Count - 1
            Data_Auditoria.Columns(i).ReadOnly = True
        Next

        Data_Auditoria.Columns("Checked").ReadOnly = False
        Data_Auditoria.Columns("Cantidad").ReadOnly = False


        Data_Auditoria.Columns("Nombre").HeaderText = "Descripción"
        ' Fill makes the description take up whatever width the fixed-width columns leave.
        Data_Auditoria.Columns("Nombre").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Data_Auditoria.Columns("Cantidad").Width = 100
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub
    ''' <summary>
    ''' For each selected row, fetches the article's label data, computes local, USD and COP prices,
    ''' splits the name over three lines, fills the template or report, and finally reloads the
    ''' guide. An unknown format ends the whole run early, before the reload.
    ''' </summary>
    Public Sub Imprimir(ByVal caso As String)

        Dim impresora As String
        Dim bodega As String
        Dim txt_Empresa As String = Globales.ConfigPOS.NomEmpresaEtiqueta

        ' Commits the row changes in Tabla1 before the Checked values are counted below.
        Tabla1.AcceptChanges()

        '' Valido que esten todos los selected
        Dim results = From r In Tabla1 Where r.Field(Of Boolean)("Checked") = True
        ' Nothing is printed, and the list is not reloaded, when no row in Tabla1 is checked.
        If results.Count = 0 Then
            FrmMensaje_SoloAceptar.Show("Debe seleccionar un articulo para Imprimir", "Información de sistema")
            Exit Sub
        End If

        ' FilasSeleccionadas is built from the grid's rows, not from Tabla1. When Txt_Filtro narrows the grid,
        ' only the visible checked rows are printed, while the check above counts every checked
        ' row in Tabla1. If all checked rows are filtered out, nothing prints and the list still
        ' reloads.
        Dim FilasSeleccionadas As New DataTable
        ' Every grid column is copied as a String column under the same name, so later reads of
        ' Articulo and Cantidad use the grid's column names.
        For Each dgvColumn As DataGridViewColumn In Data_Auditoria.Columns
            FilasSeleccionadas.Columns.Add(dgvColumn.Name, GetType(String))
        Next


        For Each dgvRow As DataGridViewRow In Data_Auditoria.Rows
            If Not dgvRow.IsNewRow Then
                If CBool(dgvRow.Cells("Checked").Value) = True Then
                    ' Crear una nueva fila en el DataTable y llenarla con los datos del DataGridViewRow
                    Dim dtRow As DataRow = FilasSeleccionadas.NewRow()
                    For Each dgvColumn As DataGridViewColumn In Data_Auditoria.Columns
                        dtRow(dgvColumn.Name) = dgvRow.Cells(dgvColumn.Name).Value
                    Next

                    ' Agregar la nueva fila al DataTable
                    FilasSeleccionadas.Rows.Add(dtRow)
                End If

            End If
        Next
        ' One service lookup and one print job per selected row, in grid order.
        For i As Integer = 0 To FilasSeleccionadas.Rows.Count - 1 Step 1

            Dim CadPrecio As String = ""
            Dim Titulo As String = ""
            Dim DatosEtiqueta As New DataSet
            ' Only Rows(0) of Tables(0) from this result is used. Its columns are both inputs for
            ' the price math and the values later passed to the template.
            DatosEtiqueta = Ws.GetArticuloConsultaEtiquetas(FilasSeleccionadas.Rows(i).Item("Articulo"), Globales.ConfigPOS.ListaPrecio.CodListaPrecioSap)

            impresora = ConfigPOS.ImpresoraEtiquetadora
            ' First throws InvalidOperationException when no warehouse is flagged Principal. This
            ' line runs outside the Try, so the error leaves Imprimir.
            bodega = (From a As Almacen In ConfigPOS.ConfigAlmacenes Where a.Principal).First.CodigoAlmacen

            ' An article for which the service returns no row is skipped without a message.
            If DatosEtiqueta.Tables(0).Rows.Count > 0 Then
                ' Any failure while building or printing this article is shown in a MsgBox, and
                ' the loop goes on with the next selected row.
                Try
                    ' Of these values, only twelve reach the label: precio_con_iva,
                    ' descuento_unit, precio_iva, PU, the four USD values precio_base_usd,
                    ' descuento_usd, precio_iva_usd and total_usd, preciocop, descuento_cop,
                    ' precio_iva_cop and precio_pesos.
                    Dim descuento_unit As Decimal = 0.0
                    Dim descuento_total As Decimal = 0.0
                    Dim precio_con_iva As Decimal = 0.0
                    Dim precio_sin_iva As Decimal = 0.0
                    Dim precio_iva As Decimal = 0.0
                    Dim descuento_con_iva As Decimal = 0.0
                    Dim descuento_sin_iva As Decimal = 0.0
                    Dim descuento_sin_iva_unit As Decimal = 0.0
                    Dim descuento_iva As Decimal = 0.0
                    Dim PU As Decimal = 0.0
                    Dim total_usd As Decimal = 0.0
                    Dim TUS As Decimal = 0.0
                    Dim precio_base_usd As Decimal = 0.0
                    Dim IA3 As Decimal = 0.0
                    Dim PRUNIT As Decimal = 0.0
                    Dim postotal As Decimal = 0.0
                    Dim descuento_unit_usd As Decimal = 0.0
                    Dim precio_con_iva_usd As Decimal = 0.0
                    Dim precio_sin_iva_usd As Decimal = 0.0
                    Dim precio_iva_usd As Decimal = 0.0
                    Dim descuento_con_iva_usd As Decimal = 0.0
                    Dim descuento_sin_iva_usd As Decimal = 0.0
                    Dim descuento_iva_usd As Decimal = 0.0
                    Dim descuento_total_usd As Decimal = 0.0
                    Dim postotalusd As Decimal = 0.0
                    Dim postotalcop As Decimal = 0.0
                    Dim desca As Decimal = 0.0
                    Dim preciocop As Decimal = 0.0
                    Dim descuento_usd As Decimal = 0.0
                    Dim precio_pesos As Decimal = 0.0
                    Dim precio_con_iva_cop As Decimal = 0.0
                    Dim descuento_con_iva_cop As Decimal = 0.0
                    Dim precio_sin_iva_cop As Decimal = 0.0
                    Dim precio_iva_cop As Decimal = 0.0
                    Dim descuento_total_cop As Decimal = 0.0
                    Dim descuento_unit_cop As Decimal = 0.0
                    Dim descuento_sin_iva_cop As Decimal = 0.0
                    Dim descuento_iva_cop As Decimal = 0.0
                    Dim descuento_cop As Decimal = 0.0

                    '' CALCULOS PRECIOS
                    If DatosEtiqueta.Tables(0).Rows.Count > 0 Then

                        ' A null Precio zeroes the price inputs without reading PrecioUsd.
                        If IsDBNull(DatosEtiqueta.Tables(0).Rows(0).Item("Precio")) Then
                            precio_con_iva = 0
                            precio_base_usd = 0
                            precio_sin_iva = 0
                        Else
                            ' Both variables get the same Precio value. FormatNumber returns a
                            ' grouped text that is converted back to Decimal under the current
                            ' culture, and tax is added on top later through precio_iva.
                            precio_con_iva = FormatNumber(DatosEtiqueta.Tables(0).Rows(0).Item("Precio"), 2)
                            ' CDec throws when PrecioUsd is DBNull while Precio is not. The outer
                            ' Catch reports it.
                            precio_base_usd = CDec(DatosEtiqueta.Tables(0).Rows(0).Item("PrecioUsd"))
                            precio_sin_iva = FormatNumber(DatosEtiqueta.Tables(0).Rows(0).Item("Precio"), 2)
                        End If
                        '' Validar 
                        '' El valor de los Porcentaje de Descuentos es en base a la lista de precio es 0(Cero) 
                        '' Lista de precio es diferente de 0(Cero) el valor Se busca igual siempre o bien puede ser [L-1]
                        If IsDBNull(DatosEtiqueta.Tables(0).Rows(0).Item("PorcDescAuto")) Then
                            descuento_unit = "0,00"
                            IA3 = "0,00"
                            descuento_usd = "0,00"
                        Else
                            ' Discount in local currency, e.g. Precio 100 at PorcDescAuto 10 gives
                            ' 10. descuento_usd holds the USD discount amount and goes
                            ' to DescuentoUSD.
                            descuento_unit = DatosEtiqueta.Tables(0).Rows(0).Item("Precio") * DatosEtiqueta.Tables(0).Rows(0).Item("PorcDescAuto") / 100
                            descuento_usd = (DatosEtiqueta.Tables(0).Rows(0).Item("PrecioUsd")) * (DatosEtiqueta.Tables(0).Rows(0).Item("PorcDescAuto")) / 100
                            TUS = FormatNumber(descuento_unit, 2)
                        End If

                        ' Late-bound comparison on the row value. For example, Precio 100,
                        ' PorcImpuesto 16 and a discount of 10 give precio_iva 16 and
                        ' descuento_iva (100 - 10) * 16 / 100 = 14.4.
                        If DatosEtiqueta.Tables(0).Rows(0).Item("PorcImpuesto") > 0 Then 'Tiene impuesto
                            precio_iva = DatosEtiqueta.Tables(0).Rows(0).Item("Precio") * DatosEtiqueta.Tables(0).Rows(0).Item("PorcImpuesto") / 100
                            descuento_iva = ((precio_sin_iva - descuento_unit) * DatosEtiqueta.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                            precio_iva_usd = (DatosEtiqueta.Tables(0).Rows(0).Item("PrecioUsd")) * (DatosEtiqueta.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                            Try
                                descuento_iva = FormatNumber(descuento_iva, 2)
                            Catch
                            End Try
                        Else 'Exento
                            ' An exempt article carries zero tax in local currency and in USD.
                            precio_iva = "0,00"
                            descuento_iva = precio_iva
                            precio_iva_usd = "0,00"
                            descuento_iva_usd = "0,00"
                            descuento_iva = FormatCurrency(descuento_iva, 2)
                        End If

                        ' PU is price plus tax without the discount, e.g. 100 + 16 = 116. total_usd is
                        ' the same sum in USD.
                        PU = precio_sin_iva + precio_iva
                        total_usd = precio_base_usd + precio_iva_usd

                        ' total_usd goes through Picardecimales(…, 2) on both branches here,
                        ' before pesos are derived from it.
                        If IsRedondearMonto(total_usd) Then
                            total_usd = Picardecimales(total_usd, 2)
                        Else
                            total_usd = Picardecimales(total_usd, 2)
                        End If
                        ' Pesos come from the USD total, e.g. total_usd 11.60 at TasaPesos 4000 gives
                        ' 46400.
                        precio_pesos = total_usd * Globales.ConfigPOS.TasaCambio.TasaPesos
                        precio_pesos = Picardecimales(precio_pesos, 2)

                        ' The second pass runs only when the cut total qualifies for rounding and
                        ' there is a discount. It rebuilds the USD base price from the rounded-up
                        ' total with tax removed, then derives the local price from TasaUsd.
                        If IsRedondearMonto(total_usd) Then
                            If descuento_unit > 0 Then
                                precio_iva_usd = (DatosEtiqueta.Tables(0).Rows(0).Item("PrecioUsd")) * (DatosEtiqueta.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                total_usd = precio_base_usd + precio_iva_usd
                                total_usd = Picardecimales(total_usd, 2)
                                ' The Boolean result is stored in a Decimal (True becomes -1,
                                ' False 0), and If treats any nonzero value as True. So 11.59
                                ' becomes 11.60 only when IsRedondearMonto holds for the
                                ' recomputed total.
                                postotalusd = IsRedondearMonto(total_usd)
                                postotalcop = If(postotalusd, CDec(total_usd + 0.01), total_usd)
                                ' Tax is backed out of the rounded total. For example, 11.60 at
                                ' 16% gives 11.60 / 1.16 = 10.00. The value is written into the
                                ' row, so every step below and the final ItemArray use it.
                                DatosEtiqueta.Tables(0).Rows(0).Item("PrecioUsd") = postotalcop / (1 + (CDec(DatosEtiqueta.Tables(0).Rows(0).Item("PorcImpuesto")) / 100))
                                ' The local price comes from TasaUsd, while the peso amounts
                                ' further down use TasaPesos.
                                DatosEtiqueta.Tables(0).Rows(0).Item("Precio") = DatosEtiqueta.Tables(0).Rows(0).Item("PrecioUsd") * Globales.ConfigPOS.TasaCambio.TasaUsd

                                If IsDBNull(DatosEtiqueta.Tables(0).Rows(0).Item("Precio")) Then
                                    precio_sin_iva = CDec("")
                                Else
                                    precio_con_iva = DatosEtiqueta.Tables(0).Rows(0).Item("Precio")
                                    precio_base_usd = DatosEtiqueta.Tables(0).Rows(0).Item("PrecioUsd")
                                    precio_sin_iva = FormatNumber(DatosEtiqueta.Tables(0).Rows(0).Item("Precio"), 2)
                                End If

                                ' Discounts are recomputed from the adjusted Precio and PrecioUsd,
                                ' with the same rule as the first pass.
                                If IsDBNull(DatosEtiqueta.Tables(0).Rows(0).Item("PorcDescAuto")) Then
                                    desca = "0,00"
                                    IA3 = "0,00"
                                    descuento_usd = "0,00"
                                Else
                                    descuento_unit = DatosEtiqueta.Tables(0).Rows(0).Item("Precio") * DatosEtiqueta.Tables(0).Rows(0).Item("PorcDescAuto") / 100
                                    descuento_usd = (DatosEtiqueta.Tables(0).Rows(0).Item("PrecioUsd")) * (DatosEtiqueta.Tables(0).Rows(0).Item("PorcDescAuto")) / 100
                                    TUS = FormatCurrency(descuento_unit)
                                End If

                                ' Tax is likewise recomputed on the adjusted price, using the same
                                ' tax or exempt split as before.
                                If DatosEtiqueta.Tables(0).Rows(0).Item("PorcImpuesto") > 0 Then 'Tiene impuesto
                                    precio_iva = DatosEtiqueta.Tables(0).Rows(0).Item("Precio") * DatosEtiqueta.Tables(0).Rows(0).Item("PorcImpuesto") / 100
                                    descuento_iva = ((precio_sin_iva - descuento_unit) * DatosEtiqueta.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                    precio_iva_usd = (DatosEtiqueta.Tables(0).Rows(0).Item("PrecioUsd")) * (DatosEtiqueta.Tables(0).Rows(0).Item("PorcImpuesto")) / 100
                                    Try
                                        descuento_iva = FormatNumber(descuento_iva, 2)
                                    Catch
                                    End Try
                                Else 'Exento
                                    precio_iva = "0,00"
                                    descuento_iva = precio_iva
                                    precio_iva_usd = "0,00"
                                    descuento_iva_usd = "0,00"
                                    descuento_iva = FormatCurrency(descuento_iva, 2)
                                End If

                            End If

                        End If
                        ' Final local total and USD total, taken from whichever pass ran last.
                        PU = precio_sin_iva + precio_iva
                        total_usd = precio_base_usd + precio_iva_usd

                        ' When IsRedondearMonto holds, 0.01 is added after cutting to two
                        ' decimals, e.g. 11.59 becomes 11.60. Pesos are then recomputed from this
                        ' final total_usd.
                        If IsRedondearMonto(total_usd) Then
                            total_usd = Picardecimales(total_usd, 2)
                            total_usd += 0.01
                            total_usd = FormatNumber(total_usd)
                        Else
                            total_usd = Picardecimales(total_usd, 2)
                        End If

                        ' Pesos follow the final total_usd, including any 0.01 added above.
                        precio_pesos = total_usd * Globales.ConfigPOS.TasaCambio.TasaPesos
                        precio_pesos = Picardecimales(precio_pesos, 2)
                        ' Each COP component comes from its own USD part times TasaPesos and is
                        ' cut to two decimals. For example, 10.00 at 4000 gives 40000. The parts
                        ' are cut separately from TotalCOP, so they need not add up to it exactly.
                        preciocop = Picardecimales(precio_base_usd * Globales.ConfigPOS.TasaCambio.TasaPesos, 2)
                        descuento_cop = Picardecimales(descuento_usd * Globales.ConfigPOS.TasaCambio.TasaPesos, 2)
                        precio_iva_cop = Picardecimales(precio_iva_usd * Globales.ConfigPOS.TasaCambio.TasaPesos, 2)
                    End If

                    ' The template is used as a .NET composite format string. Its {n} placeholders
                    ' are indexes into the label row's ItemArray, so they depend on the column
                    ' order the service returns.
                    Dim txt_PresentacionEtiq As String = Ws.GetEtiquetaZPLByCodigo(Cbo_TipoEtiqueta.SelectedValue)

                    Dim maxglosa1 As Integer = 0
                    Dim maxglosa2 As Integer = 0
                    Dim maxglosa3 As Integer = 0
                    Dim imprimeprecio As Boolean

                    Dim formatoNM As String
                    Dim rpt As String
                    ' Looks up the selected format in DatosEtiquetas. With nothing selected, or no
                    ' match, a warning is shown and Exit Sub skips the remaining articles and the
                    ' reload.
                    Dim resultados() As DataRow = DatosEtiquetas.Tables(0).Select(String.Format("Codigo='{0}'", Cbo_TipoEtiqueta.SelectedValue))
                    If resultados.Length > 0 Then

                        TipoEtiqueta = resultados.First.Item("FormatoCodeBar")
                        ' These widths control how NomArticulo is split into up to three label
                        ' lines.
                        maxglosa1 = resultados.First.Item("LongDescripcion1")                       '' cargo maximo glosa
                        maxglosa2 = resultados.First.Item("LongDescripcion2")                       '' cargo maximo glosa
                        maxglosa3 = resultados.First.Item("LongDescripcion3")                       '' cargo maximo glosa
                        formatoNM = resultados.First.Item("FormatoCodeBar")          '' formato a imprimir
                        imprimeprecio = resultados.First.Item("ImprimePrecioEPL")                   '' si imprime precio u no
                        rpt = resultados.First.Item("ReporteCrystalEPL")
                    Else
                        MensajeLocal("Error: Formato No Encontrado", Globales.TipoMensaje.Advertencia)
                        Exit Sub
                    End If

                    Dim magnificacion_qr As Integer = 7
                    Dim longitud_codigo As Integer = 7

                    ' The QR magnification shrinks as the article code gets longer: up to 15
                    ' characters gives 7, 16–27 gives 6, 28–43 gives 5, and more gives 4. For
                    ' example, a 20-character code gets 6.
                    longitud_codigo = Len(DatosEtiqueta.Tables(0).Rows(0).Item("CodArticulo"))

                    If longitud_codigo > 43 Then
                        magnificacion_qr = 4
                    ElseIf longitud_codigo > 27 Then
                        magnificacion_qr = 5
                    ElseIf longitud_codigo > 15 Then
                        magnificacion_qr = 6
                    Else
                        magnificacion_qr = 7
                    End If

                    ' The following assignments overwrite columns of the row, so each template
                    ' placeholder or report field receives the value computed here.
                    DatosEtiqueta.Tables(0).Rows(0).Item("EMPRESA") = txt_Empresa
                    DatosEtiqueta.Tables(0).Rows(0).Item("CodAlmacen") = bodega

                    Dim texto As String = DatosEtiqueta.Tables(0).Rows(0).Item("NomArticulo")
                    ' Mid returns an empty string when the start is past the end. For example, a
                    ' 30-character name with widths 20 and 20 gives characters 1–20, then 21–30,
                    ' and an empty third line.
                    DatosEtiqueta.Tables(0).Rows(0).Item("NomArticulo") = (Mid(texto, 1, maxglosa1))         '' POS COD  
                    DatosEtiqueta.Tables(0).Rows(0).Item("NomArticulo2") = (Mid(texto, (maxglosa1 + 1), maxglosa2))         '' POS COD  
                    DatosEtiqueta.Tables(0).Rows(0).Item("NomArticulo3") = (Mid(texto, (maxglosa1 + maxglosa2 + 1), maxglosa3))

                    DatosEtiqueta.Tables(0).Rows(0).Item("CodBarra") = DatosEtiqueta.Tables(0).Rows(0).Item("CodBarra")

                    ' Price columns receive two-decimal text produced by FormatNumber, not raw
                    ' decimals.
                    DatosEtiqueta.Tables(0).Rows(0).Item("Precio") = FormatNumber(precio_con_iva, 2)

                    DatosEtiqueta.Tables(0).Rows(0).Item("Descuento") = FormatNumber(descuento_unit, 2)
                    DatosEtiqueta.Tables(0).Rows(0).Item("Iva") = FormatNumber(precio_iva, 2)
                    DatosEtiqueta.Tables(0).Rows(0).Item("Total") = FormatNumber(PU, 2)

                    DatosEtiqueta.Tables(0).Rows(0).Item("PrecioUSD") = FormatNumber(precio_base_usd, 2)
                    DatosEtiqueta.Tables(0).Rows(0).Item("DescuentoUSD") = FormatNumber(descuento_usd, 2)
                    DatosEtiqueta.Tables(0).Rows(0).Item("IvaUSD") = FormatNumber(precio_iva_usd, 2)
                    DatosEtiqueta.Tables(0).Rows(0).Item("TotalUSD") = FormatNumber(total_usd, 2)

                    DatosEtiqueta.Tables(0).Rows(0).Item("PrecioCOP") = FormatNumber(preciocop, 2)

                    DatosEtiqueta.Tables(0).Rows(0).Item("DescuentoCOP") = FormatNumber(descuento_cop, 2)
                    DatosEtiqueta.Tables(0).Rows(0).Item("IvaCOP") = FormatNumber(precio_iva_cop, 2)
                    DatosEtiqueta.Tables(0).Rows(0).Item("TotalCOP") = FormatNumber(precio_pesos, 2)

                    ' Pads a one-digit month or day with a leading zero, for example 5 becomes
                    ' "05". Values that are already two digits are kept.
                    DatosEtiqueta.Tables(0).Rows(0).Item("FechaM") = If(Len(DatosEtiqueta.Tables(0).Rows(0).Item("FechaM")) = 1, "0" + DatosEtiqueta.Tables(0).Rows(0).Item("FechaM").ToString, DatosEtiqueta.Tables(0).Rows(0).Item("FechaM"))
                    DatosEtiqueta.Tables(0).Rows(0).Item("FechaD") = If(Len(DatosEtiqueta.Tables(0).Rows(0).Item("FechaD")) = 1, "0" + DatosEtiqueta.Tables(0).Rows(0).Item("FechaD").ToString, DatosEtiqueta.Tables(0).Rows(0).Item("FechaD"))

                    DatosEtiqueta.Tables(0).Rows(0).Item("MagnificacionQR") = magnificacion_qr

                    DatosEtiqueta.Tables(0).Rows(0).Item("base64") = base64
                    ' The copy count comes from the grid's Cantidad text. Text that CInt cannot
                    ' convert throws and is reported by the outer Catch.
                    DatosEtiqueta.Tables(0).Rows(0).Item("Cantidad") = CInt(Replace(FilasSeleccionadas.Rows(i).Item("Cantidad"), ".", ","))
                    DatosEtiqueta.AcceptChanges()

                    Dim ParametrosImprimir() As Object
                    ' The ItemArray follows the table's column order. Placeholder {0} takes the
                    ' first column, {1} the second, and so on.
                    ParametrosImprimir = DatosEtiqueta.Tables(0).Rows(0).ItemArray

                    ' Btn_Guardar_Click sets this to "Horizontal" before calling. With any other
                    ' value the row is built but nothing is printed.
                    If OrientacionEtiq = "Horizontal" Then

                        If ConfigPOS.ImpresoraZPL Then

                            ' Any literal brace in the template must be written doubled, or
                            ' String.Format throws a FormatException.
                            CadenaXLine = String.Format(txt_PresentacionEtiq, ParametrosImprimir)
                            RawPrinterHelper.SendStringToPrinter(impresora, CadenaXLine)
                            ' Only this ZPL branch reports the printed article and quantity for
                            ' the guide number. The report branch below makes no such call.
                            Ws.DeleteorUpdate_EtiquetasListaGuia(Txt_iddepartamento.Text, DatosEtiqueta.Tables(0).Rows(0).Item("CodArticulo"), DatosEtiqueta.Tables(0).Rows(0).Item("Cantidad"))

                        Else
                            ' Report path: a copy of the label data is handed over, the copy count
                            ' is set from Cantidad, and the launcher is shown. Any exception here
                            ' is swallowed without a message.
                            Try
                                Dim Rp As New ReportsLaunch
                                Data_Reporte = DatosEtiqueta.Copy
                                Rp.ReporteEtiqueta = rpt
                                Rp.Copias = CInt(Replace(FilasSeleccionadas.Rows(i).Item("Cantidad"), ".", ","))
                                Rp.Fecha = Date.Today
                                Rp.Imprime = impresora
                                Reporte = "ETIQUETA"
                                Rp.Show()
                            Catch ex As Exception
                            End Try

                        End If
                    End If

                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If
        Next
        ' Reloads the guide from the service, so the grid reflects what remains after printing.
        Tabla1.Rows.Clear()
        Refrescarlista(Txt_iddepartamento.Text)
    End Sub
    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        ' Refuses to print when the grid has no rows, then returns focus to the guide number box.
        If Data_Auditoria.Rows.Count = 0 Then
            MensajeLocal("No existen productos para generarle etiquetas", Globales.TipoMensaje.Advertencia)
            Txt_iddepartamento.Focus()
            Exit Sub
        End If
        OrientacionEtiq = "Horizontal"
        Imprimir("Etiqueta")
    End Sub
    ''' <summary>
    ''' Resets the form. With SelectedIndex -1, Imprimir would stop at the format lookup until a
    ''' format is chosen again.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_iddepartamento.Text = ""
        Tabla1.Rows.Clear()
        Cbo_TipoEtiqueta.SelectedIndex = -1
        Txt_iddepartamento.Focus()
    End Sub
    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub
    ''' <summary>
    ''' Opens the guide search form without blocking this one. Its Caso value selects the kind of
    ''' search that form performs.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Busqueda.Click
        Dim Frm_Busq As New Frm_Busqueda
        With Frm_Busq
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "NROGUIAETIQUETA"
            .Text = "Buscar Guia"
            .Lbl_Buscar.Text = "Numero de Guia"
            .Show()

            .Txt_Filtro.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Hides the message banner once the interval set by MensajeLocal has passed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Advertencia shows red for 10 seconds and Exito shows green for 5 seconds. Any other Tipo
    ''' value changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        '' Tipo 1 Error
        '' Tipo 2 Informacion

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

    ''' <summary>
    ''' A form's KeyDown sees keys pressed in its child controls only when KeyPreview is enabled on
    ''' the form.
    ''' </summary>
    Private Sub Frm_Imprime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Actualizar.PerformClick()
            Case Keys.F4
                Btn_Borrar.PerformClick()
            Case Keys.F5
                Btn_Cancelar.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' The order matters: Tabla1 must be bound before the grid is formatted, and DatosEtiquetas
    ''' must be filled before Imprimir can look up a format. A missing or unreadable logo file is
    ''' ignored, and base64 stays Nothing.
    ''' </summary>
    Private Sub Frm_Imprime_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CrearDatatable()
        FormatearGrid(Data_Auditoria)
        llenarcombo()
        Txt_iddepartamento.Focus()
        Try
            Using image As Image = Image.FromFile(My.Application.Info.DirectoryPath & "\LogoZPL.Png")
                base64 = ImageToBase64(image, ImageFormat.Png)
            End Using
        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Replaces the grid contents with the lines of the guide. On success it opens the format list
    ''' for the next step; on an empty result it shows a red warning and clears the input.
    ''' </summary>
    Public Sub BuscarProducto(ByVal codigo As String)

        Tabla1.Rows.Clear()
        Dim DatosBusqueda As New DataSet
        DatosBusqueda = Ws.GetGuiaEtiqueta_byNum(codigo)

        If DatosBusqueda.Tables(0).Rows.Count > 0 Then

            For i As Integer = 0 To DatosBusqueda.Tables(0).Rows.Count - 1
                ' Values are passed by position in Tabla1's column order, and the service's
                ' CodArticulo, CodBarra and NomArticulo map to Articulo, Barra and Nombre.
                Tabla1.Rows.Add(DatosBusqueda.Tables(0).Rows(i).Item("Checked"),
                                DatosBusqueda.Tables(0).Rows(i).Item("CodArticulo"),
                                DatosBusqueda.Tables(0).Rows(i).Item("CodBarra"),
                                DatosBusqueda.Tables(0).Rows(i).Item("NomArticulo"),
                                DatosBusqueda.Tables(0).Rows(i).Item("Cantidad"))
            Next

            Cbo_TipoEtiqueta.Focus()
            Cbo_TipoEtiqueta.DroppedDown = True
        Else
            MensajeLocal("No existe etiquetas a imprimir en el numero de guia", Globales.TipoMensaje.Advertencia)
            Txt_iddepartamento.Text = ""
            Txt_iddepartamento.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Same reload as BuscarProducto, but used after printing or deleting. An empty guide is
    ''' reported with the green Exito banner, and on success the grid is selected instead of the
    ''' combo.
    ''' </summary>
    Private Sub Refrescarlista(ByVal codigo As String)


        Tabla1.Rows.Clear()
        Dim DatosBusqueda As New DataSet
        DatosBusqueda = Ws.GetGuiaEtiqueta_byNum(codigo)

        If DatosBusqueda.Tables(0).Rows.Count > 0 Then

            For i As Integer = 0 To DatosBusqueda.Tables(0).Rows.Count - 1
                Tabla1.Rows.Add(DatosBusqueda.Tables(0).Rows(i).Item("Checked"),
                                DatosBusqueda.Tables(0).Rows(i).Item("CodArticulo"),
                                DatosBusqueda.Tables(0).Rows(i).Item("CodBarra"),
                                DatosBusqueda.Tables(0).Rows(i).Item("NomArticulo"),
                                DatosBusqueda.Tables(0).Rows(i).Item("Cantidad"))
            Next

            Data_Auditoria.Select()

        Else
            MensajeLocal("No existe etiquetas a imprimir en el numero de guia", Globales.TipoMensaje.Exito)
            Txt_iddepartamento.Text = ""
            Txt_iddepartamento.Focus()

        End If

    End Sub
    Private Sub Txt_iddepartamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_iddepartamento.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            BuscarProducto(Txt_iddepartamento.Text)
        End If
    End Sub
    ''' <summary>
    ''' Deletes the Tabla1 row at the grid's current row index. Any exception, such as having no
    ''' current cell, is swallowed.
    ''' </summary>
    Private Sub Btn_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Data_Auditoria.Rows.Count = 0 Then Exit Sub

            Dim I As Integer = Data_Auditoria.CurrentCell.RowIndex
            Tabla1.Rows(I).Delete()
            Data_Auditoria.Refresh()
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Clone copies only the schema, and only formats whose PorPeso is False are imported. Formats
    ''' sold by weight are therefore never offered or found by Imprimir.
    ''' </summary>
    Private Sub llenarcombo()
        Dim dataSet As New DataSet
        dataSet = Ws.GetEtiquetasAll()
        DatosEtiquetas = dataSet.Clone
        Dim results() As DataRow = (From r In dataSet.Tables(0) Where r.Field(Of Boolean)("PorPeso") = False).ToArray()

        For Each row In results
            DatosEtiquetas.Tables(0).ImportRow(row)
        Next


        Cbo_TipoEtiqueta.DataSource = DatosEtiquetas.Tables(0)
        Cbo_TipoEtiqueta.DisplayMember = Trim(DatosEtiquetas.Tables(0).Columns.Item("Nombre").ColumnName)
        Cbo_TipoEtiqueta.ValueMember = Trim(DatosEtiquetas.Tables(0).Columns.Item("Codigo").ColumnName)
        Cbo_TipoEtiqueta.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Label formats shown in Cbo_TipoEtiqueta. Imprimir queries it by Codigo to get line widths,
    ''' the barcode format and the report name.
    ''' </summary>
    Private DatosEtiquetas As DataSet
    Private Sub Btn_Actualizar_Click(sender As Object, e As EventArgs) Handles Btn_Actualizar.Click
        Tabla1.Rows.Clear()
        Refrescarlista(Txt_iddepartamento.Text)
    End Sub

    ''' <summary>
    ''' Commits a check-box click at once, so Tabla1 holds the new Checked value before Imprimir or
    ''' Btn_Borrar reads it. Without this, the last click stays pending until the cell loses focus.
    ''' </summary>
    Private Sub Data_Auditoria_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Data_Auditoria.CurrentCellDirtyStateChanged
        If Data_Auditoria.IsCurrentCellDirty AndAlso TypeOf Data_Auditoria.CurrentCell Is DataGridViewCheckBoxCell Then
            Data_Auditoria.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the Checked header unchecks all rows if every row is already checked, and
    ''' otherwise checks all. It walks grid rows, so only rows visible through the current filter
    ''' change.
    ''' </summary>
    Private Sub Grd_Busqueda_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Data_Auditoria.ColumnHeaderMouseDoubleClick
        If Not Data_Auditoria.Columns(e.ColumnIndex).Name = "Checked" Then Exit Sub

        Dim Filas As DataGridViewRow() = (From Row In Data_Auditoria.Rows.OfType(Of DataGridViewRow)() Select Row).ToArray()

        If Filas.All(Function(c) c.Cells("Checked").Value = True) Then
            For Each row In Filas
                row.Cells("Checked").Value = False
            Next
        Else
            For Each row In Filas
                row.Cells("Checked").Value = True
            Next
        End If

        ' CurrentRow is Nothing when the grid is empty. The resulting exception is ignored.
        Try
            Data_Auditoria.UpdateCellValue(e.ColumnIndex, Data_Auditoria.CurrentRow.Index)
            Data_Auditoria.InvalidateRow(Data_Auditoria.CurrentRow.Index)
        Catch ex As Exception
        End Try
        Data_Auditoria.Refresh()
        Data_Auditoria.Update()

        Txt_iddepartamento.Select()
        Data_Auditoria.Select()
    End Sub

    ''' <summary>
    ''' The Space key flips the Checked cell of the current row, whichever column has focus.
    ''' </summary>
    Private Sub Data_Auditoria_KeyDown(sender As Object, e As KeyEventArgs) Handles Data_Auditoria.KeyDown
        If e.KeyCode = Keys.Space Then
            ' Verifica si la grilla tiene filas y si hay una fila seleccionada
            If Data_Auditoria.CurrentRow IsNot Nothing Then
                ' Obtiene el estado del CheckBox en la fila seleccionada
                Dim currentCheckBoxCell As DataGridViewCheckBoxCell = DirectCast(Data_Auditoria.CurrentRow.Cells("Checked"), DataGridViewCheckBoxCell)
                Dim currentValue As Boolean = Convert.ToBoolean(currentCheckBoxCell.Value)

                ' Cambia el estado del CheckBox
                currentCheckBoxCell.Value = Not currentValue

                ' Evita que la tecla de espacio tenga otro comportamiento en la grilla
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Txt_Filtro_TextChanged_1(sender As Object, e As EventArgs) Handles Txt_Filtro.TextChanged
        Buscar()
    End Sub
    ''' <summary>
    ''' Filters Tabla1 through a DataView and rebinds the grid to it. For example, typing "abc"
    ''' gives " (Articulo Like '%abc%' or Barra LIKE '%abc%' or Nombre Like '%abc%')", and empty
    ''' text gives an empty filter that shows all rows.
    ''' </summary>
    Private Sub Buscar()
        Try
            Dim Filtro2 As String = ""
            Dim FiltroFinal As New DataView

            Dim aux As String = ""
            FiltroFinal.Table = Tabla1
            If Not Txt_Filtro.Text = "" Then
                aux = Txt_Filtro.Text
                ' Wildcard characters and quotes are passed through EscapeLikeValueWildcards
                ' before they go into the LIKE expression.
                If aux.Contains("*") Or aux.Contains("%") Or aux.Contains("[") Or aux.Contains("]") Then aux = EscapeLikeValueWildcards(aux)
                If aux.Contains("'") Then aux = EscapeLikeValueWildcards(aux)

                Filtro2 &= If(Len(Filtro2) > 0, String.Format(" and (Articulo Like '%{0}%' or Barra LIKE '%{1}%' or Nombre Like '%{2}%')", aux, aux, aux), String.Format(" (Articulo Like '%{0}%' or Barra LIKE '%{1}%' or Nombre Like '%{2}%')", aux, aux, aux))

            End If

            FiltroFinal.RowFilter = Filtro2
            Data_Auditoria.DataSource = FiltroFinal
            Data_Auditoria.Update()
        Catch ex As Exception
            ' A RowFilter that cannot be parsed is reported here, and the grid keeps its previous
            ' data source.
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    ''' <summary>
    ''' Requires a successful authorization dialog. Autorizado is reset right away, so each delete
    ''' needs a new authorization.
    ''' </summary>
    Private Sub Btn_Borrar_Click(sender As Object, e As EventArgs) Handles Btn_Borrar.Click

        Frm_Autorizacion.Caso = "Borrar articulo EtiquetaGuia"
        Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
        Frm_Autorizacion.ShowDialog()
        Frm_Autorizacion.TopMost = True

        If Autorizado = True Then
            Autorizado = False

            ' The selection rules match Imprimir: the count is taken from Tabla1, but the rows
            ' acted on come from the grid as it is shown.
            Tabla1.AcceptChanges()

            '' Valido que esten todos los selected
            Dim results = From r In Tabla1 Where r.Field(Of Boolean)("Checked") = True
            If results.Count = 0 Then
                FrmMensaje_SoloAceptar.Show("Debe seleccionar un articulo a Borrar", "Información de sistema")
                Exit Sub
            End If

            Dim FilasSeleccionadas As New DataTable
            For Each dgvColumn As DataGridViewColumn In Data_Auditoria.Columns
                FilasSeleccionadas.Columns.Add(dgvColumn.Name, GetType(String))
            Next


            For Each dgvRow As DataGridViewRow In Data_Auditoria.Rows
                If Not dgvRow.IsNewRow Then
                    If CBool(dgvRow.Cells("Checked").Value) = True Then
                        ' Crear una nueva fila en el DataTable y llenarla con los datos del DataGridViewRow
                        Dim dtRow As DataRow = FilasSeleccionadas.NewRow()
                        For Each dgvColumn As DataGridViewColumn In Data_Auditoria.Columns
                            dtRow(dgvColumn.Name) = dgvRow.Cells(dgvColumn.Name).Value
                        Next

                        ' Agregar la nueva fila al DataTable
                        FilasSeleccionadas.Rows.Add(dtRow)
                    End If

                End If
            Next
            For i As Integer = 0 To FilasSeleccionadas.Rows.Count - 1 Step 1
                Try
                    ' Each checked line is sent with the guide number, article and quantity. A
                    ' failure on one line is shown, and the loop continues with the rest.
                    Ws.DeleteorUpdate_EtiquetasListaGuia(Txt_iddepartamento.Text, FilasSeleccionadas.Rows(i).Item("Articulo"), FilasSeleccionadas.Rows(i).Item("Cantidad"))
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            Next
            Tabla1.Rows.Clear()
            Refrescarlista(Txt_iddepartamento.Text)
        End If
    End Sub
    ''' <summary>
    ''' The grid reuses one editing TextBox across cells, so the handler is removed before it is
    ''' added to keep it attached only once. The other text columns are read-only and never open an
    ''' editor.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles Data_Auditoria.EditingControlShowing
        If Data_Auditoria.CurrentCell.ColumnIndex = Data_Auditoria.Columns("Cantidad").Index Then
            Dim textBox As TextBox = TryCast(e.Control, TextBox)
            If textBox IsNot Nothing Then
                RemoveHandler textBox.KeyPress, AddressOf TextBox_KeyPress
                AddHandler textBox.KeyPress, AddressOf TextBox_KeyPress
            End If
        End If
    End Sub

    ''' <summary>
    ''' Control characters such as Backspace still pass, so the user can correct the quantity.
    ''' </summary>
    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Dejar pasar solo números
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
End Class
