' Handles the item lines of a merchandise transfer held in the DatosTraslados data set: it adds a
' line priced in bolívares and dollars, gives it a receiving location, deletes a line with its
' dependent rows, and totals the document. Each LINE row is tied to its rows in SERIAL, LOTES and
' UBICACIONES through NroLineaDoc, so line numbers must stay consecutive from 1. AgregarArticulo
' numbers a new line as the row count plus one, and EliminarArticulo renumbers everything after a
' removal to keep that true. The exchange rate and currency are locked while any line exists, so
' every line is priced at the same rate.
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.DataGridViewColumn
Imports NORVALOR_ComponentesVisuales
Imports System.Globalization

Partial Public Class Frm_TrasladoMercancia
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds one LINE row from the article loaded in row 0 of ds_Articulo and the quantity, rate
    ''' and warehouses on the form. Returns "0" on success; on any exception it adds nothing and
    ''' returns the exception message as the result.
    ''' </summary>
    Public Function AgregarArticulo() As String
        Try

            ' Both branches yield the same four values from the stored dollar cost. Example:
            ' CostoUsd 2, rate 40, quantity 3 gives Costo 80, CostoUsd 2, Total 240, TotalUsd 6.
            ' The Bs branch divides by the rate, so a zero rate there throws and is returned as
            ' the message.
            If Cmb_Moneda.Text = "Bs" Then
                dec_Costo = CDec(ds_Articulo.Tables(0).Rows(0).Item("CostoUsd")) * CDec(Txt_Tasa.Text)
                dec_CostoUsd = dec_Costo / CDec(Txt_Tasa.Text)
                dec_Total = CDec(Txt_Cantidad.Text) * dec_Costo
                dec_TotalUsd = dec_Total / CDec(Txt_Tasa.Text)
            Else
                dec_CostoUsd = ds_Articulo.Tables(0).Rows(0).Item("CostoUsd")
                dec_Costo = dec_CostoUsd * CDec(Txt_Tasa.Text)
                dec_TotalUsd = CDec(Txt_Cantidad.Text) * dec_CostoUsd
                dec_Total = dec_TotalUsd * CDec(Txt_Tasa.Text)
            End If

            Dim NewRowD As DataRow
            NewRowD = DatosTraslados.Tables("LINE").NewRow
            NewRowD("NumDoc") = Correlativo
            ' The count-plus-one numbering is valid only while EliminarArticulo keeps numbers
            ' consecutive; a gap would produce a duplicate NroLinea.
            NewRowD("NroLinea") = DatosTraslados.Tables("LINE").Rows.Count + 1
            NewRowD("NroLineaDocBase") = -1
            NewRowD("CodArticulo") = ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")
            NewRowD("NombreArticulo") = ds_Articulo.Tables(0).Rows(0).Item("NomArticulo")
            NewRowD("Cantidad") = CDec(Txt_Cantidad.Text)
            NewRowD("CantDoccBase") = 0D
            ' Serialized or IMEI articles are always counted in pieces with factor 1; any other
            ' article uses its purchase unit and factor. VB's Or evaluates both operands, so
            ' Serial and HasImei must both be readable on every article.
            NewRowD("UndMed") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0).Item("HasImei"), "PZA", ds_Articulo.Tables(0).Rows(0).Item("UMCompra"))
            NewRowD("FactorUM") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0).Item("HasImei"), 1, ds_Articulo.Tables(0).Rows(0).Item("FactorUMCompra"))
            ' Converts to base units. Example: 3 boxes with FactorUM 12 gives 36.
            NewRowD("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * NewRowD("FactorUM")
            NewRowD("CantDocBaseXUndMed") = 0D
            NewRowD("UndMedDocBase") = ""
            NewRowD("Existencia") = CDec(Txt_Existencia.Text)
            ' Stock limits are rounded to 3 decimals for articles that allow fractions and to
            ' whole numbers otherwise.
            NewRowD("StockMin") = CDec(Math.Round(ds_Articulo.Tables(0).Rows(0).Item("StockMin"), If(PermiteDecimales, 3, 0)))
            NewRowD("StockMax") = CDec(Math.Round(ds_Articulo.Tables(0).Rows(0).Item("StockMax"), If(PermiteDecimales, 3, 0)))
            NewRowD("Estatus") = False
            NewRowD("ArtMedible") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Pesable")) = "SI", True, False)
            NewRowD("ArtLote") = ds_Articulo.Tables(0).Rows(0).Item("Perecedero") '------------------7,
            ' Every new line gets this fixed expiration date and lot text, whatever the article.
            NewRowD("FechaExpiracion") = New Date(2999, 1, 30) '------------------------8,
            NewRowD("Lote") = "N/A" '---------------------------------------------------9,
            NewRowD("Serializado") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI", True, False) '---------------------------------------------------10,
            NewRowD("IMEI") = ds_Articulo.Tables(0).Rows(0).Item("HasImei") '----------------------------------------11,
            ' Sets how many serial numbers the line expects: one per unit for serialized or IMEI
            ' articles, none otherwise.
            NewRowD("CantSeriales") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0).Item("HasImei"), CDec(Txt_Cantidad.Text), 0D)
            NewRowD("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
            NewRowD("CodSucursalOrigen") = Txt_CodSucOrigen.Text
            NewRowD("CodAlmOrigen") = Txt_CodAlmOrigen.Text
            NewRowD("NomAlmOrigen") = Lbl_NomAlmOrigen.Text
            NewRowD("RequiereUbicacion") = Almacen.UbicacionesActivas
            NewRowD("Ubicacion") = ""
            NewRowD("CodSucursalDestino") = Txt_CodSucDestino.Text
            NewRowD("CodAlmDestino") = Txt_CodAlmDestino.Text
            NewRowD("NomAlmDestino") = Lbl_NomAlmDestino.Text
            NewRowD("Costo") = dec_Costo
            NewRowD("CostoUsd") = dec_CostoUsd
            ' Per-unit cost in base units. Example: Costo 24 with FactorUM 12 gives 2. A
            ' FactorUMCompra of 0 would make this division throw.
            NewRowD("Costo_UM") = dec_Costo / NewRowD("FactorUM")
            NewRowD("CostoUsd_UM") = dec_CostoUsd / NewRowD("FactorUM")
            NewRowD("Total") = dec_Total
            NewRowD("TotalUsd") = dec_TotalUsd
            NewRowD("CodMarca") = ds_Articulo.Tables(0).Rows(0).Item("CodMarca")
            NewRowD("NomMarca") = ds_Articulo.Tables(0).Rows(0).Item("NomMarca")


            DatosTraslados.Tables("LINE").Rows.Add(NewRowD)
            DatosTraslados.GetChanges()

            ' Clears the flag so the serial capture for a previous line does not carry over to
            ' this one.
            ContinuaAgregarSeriales = False

            'Si hay al menos un articulo el campo de la TASA si se deshabilita
            Txt_Tasa.Enabled = False
            Cmb_Moneda.Enabled = False

            DarFormato()
            PintarCeldasEspeciales()

            ' Clearing the entry fields also recalculates the document totals.
            LimpiarAgregar()
            Return "0"
        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Adds the first UBICACIONES row for line NroLineaDoc, choosing the location by the
    ''' warehouse's entry method. Errors are shown as a warning and not rethrown.
    ''' </summary>
    Private Sub AsignarUbicacionEntrada(NroLineaDoc As Integer)
        Try
            Dim CodUbicacionDestino As String = ""
            ' "0" always uses the default location. "1" uses the last entry location and falls
            ' back to the default. "2" leaves the choice to the user and adds no row. Any other
            ' value leaves the code empty and ends in the warning below.
            Select Case Almacen.MetodoAsigEntrada.ToUpper
                Case "0"
                    'Las entradas al inventario siempre se cargan el la ubicacion por defecto
                    CodUbicacionDestino = Almacen.UbicacionDefault
                    Exit Select
                Case "1"
                    'Aqui se buscara el Ultimo Surtido y sera cargado por defecto en el momento de agregar el producto en el grid
                    Dim CodUbicacion As New DataSet
                    ' The last entry location is looked up in the destination warehouse entered on the
                    ' form.
                    CodUbicacion = Ws.GetUltimaUbicacionDeEntradaByAlmacen(Txt_CodAlmDestino.Text, ds_Articulo.Tables(0).Rows(0).Item("CodArticulo"))
                    ' A missing data set, an empty table or a null column all fall back to the
                    ' warehouse default.
                    If CodUbicacion IsNot Nothing AndAlso CodUbicacion.Tables.Count > 0 AndAlso CodUbicacion.Tables(0).Rows.Count > 0 Then
                        If Not IsDBNull(CodUbicacion.Tables(0).Rows(0).Item("UltUbicacionDeEntrada")) Then
                            CodUbicacionDestino = CodUbicacion.Tables(0).Rows(0).Item("UltUbicacionDeEntrada")
                        Else
                            CodUbicacionDestino = Almacen.UbicacionDefault
                        End If
                    Else
                        CodUbicacionDestino = Almacen.UbicacionDefault
                    End If
                    Exit Select
                Case "2"
                    'Aqui se le deja al usuario que elija la ubicacion donde va queda lo que se cargo en entrada
                    Exit Sub
                Case Else
            End Select

            ' Also catches a default location that is blank, so no location row is written with an
            ' empty code.
            If String.IsNullOrEmpty(CodUbicacionDestino) Then
                MensajeLocal("No se ha podido asignar una ubicación para el artículo, por favor verifique", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim NewRowU As DataRow
            NewRowU = DatosTraslados.Tables("UBICACIONES").NewRow
            NewRowU("NumDoc") = Correlativo
            ' NroLinea numbers rows within UBICACIONES, while NroLineaDoc points to the owning
            ' LINE row.
            NewRowU("NroLinea") = DatosTraslados.Tables("UBICACIONES").Rows.Count + 1
            NewRowU("NroLineaDoc") = NroLineaDoc
            NewRowU("NroLineaUbic") = 1            'Siempre 1 porque es la primera ubicacion que se le va agregar
            NewRowU("CodArticulo") = ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")
            NewRowU("CodUbicacion") = CodUbicacionDestino
            NewRowU("Cantidad") = CDec(Txt_Cantidad.Text)
            ' Uses the same unit-factor rule as AgregarArticulo, so this quantity must match the
            ' line's CantidadXUndMed.
            NewRowU("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0).Item("HasImei"), 1, ds_Articulo.Tables(0).Rows(0).Item("FactorUMCompra"))
            DatosTraslados.Tables("UBICACIONES").Rows.Add(NewRowU)
            DatosTraslados.GetChanges()

        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    Private Sub Btn_Elimina_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        EliminarArticulo()
    End Sub

    ''' <summary>
    ''' Removes the selected line and its serial, lot and location rows, then renumbers all tables
    ''' so line numbers stay consecutive and links stay valid.
    ''' </summary>
    Private Sub EliminarArticulo()
        Try
            If Grd_Articulos.Rows.Count > 0 Then
                Dim R As DataGridViewRow
                Try
                    ' If reading the current row throws, the first row is deleted instead.
                    R = Grd_Articulos.CurrentRow
                Catch ex As Exception
                    R = Grd_Articulos.Rows(0)
                End Try

                Dim linea As Integer = R.Cells("NroLinea").Value
                'Elimina La Linea

                Dim Registro As DataRow
                ' First throws when no LINE row matches, and the outer handler shows that as a
                ' message box.
                Registro = DatosTraslados.Tables("LINE").[Select]((String.Format("NroLinea='{0}'", R.Cells("NroLinea").Value))).First
                DatosTraslados.Tables("LINE").Rows.Remove(Registro)
                DatosTraslados.GetChanges()

                'Tambien elimina las seriales, lotes y ubicaciones si tuviera..
                'seriales
                Dim RegistroS() As DataRow
                ' Dependent rows are removed before renumbering, so no orphan can later take the
                ' deleted number.
                RegistroS = DatosTraslados.Tables("SERIAL").[Select](String.Format("NroLineaDoc = {0}", linea))
                For Each seria As DataRow In RegistroS
                    DatosTraslados.Tables("SERIAL").Rows.Remove(seria)
                Next
                ''Lotes
                Dim RegistroL() As DataRow
                RegistroL = DatosTraslados.Tables("LOTES").[Select](String.Format("NroLineaDoc = {0}", linea))
                For Each Lote As DataRow In RegistroL
                    DatosTraslados.Tables("LOTES").Rows.Remove(Lote)
                Next
                ''Ubicaciones
                Dim RegistroU() As DataRow
                RegistroU = DatosTraslados.Tables("UBICACIONES").[Select](String.Format("NroLineaDoc = {0}", linea))
                For Each Ubicacion As DataRow In RegistroU
                    DatosTraslados.Tables("UBICACIONES").Rows.Remove(Ubicacion)
                Next

                Dim contador As Integer = 0
                For Each linea_ As DataRow In DatosTraslados.Tables("LINE").Rows
                    contador += 1
                    Dim lineadoc As Integer = linea_("NroLinea")
                    linea_("NroLinea") = contador
                    'Actualiza lineaDoc en seriales,lotes,ubicaciones
                    Dim seria As DataRow() = DatosTraslados.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", lineadoc))
                    If seria.Length > 0 Then
                        For Each Registro1 As DataRow In seria
                            Registro1("NroLineaDoc") = contador
                        Next
                        DatosTraslados.GetChanges()
                    End If

                    Dim Lote As DataRow() = DatosTraslados.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", lineadoc))
                    If Lote.Length > 0 Then
                        For Each Registro1 As DataRow In Lote
                            Registro1("NroLineaDoc") = contador
                        Next
                        DatosTraslados.GetChanges()
                    End If

                    Dim Ubicacion As DataRow() = DatosTraslados.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", lineadoc))
                    If Ubicacion.Length > 0 Then
                        For Each Registro1 As DataRow In Ubicacion
                            Registro1("NroLineaDoc") = contador
                        Next
                        DatosTraslados.GetChanges()
                    End If
                Next
                DatosTraslados.GetChanges()


                'Actualiza Consecutivo
                Dim ContadorSeria As Integer = 0
                ' These three loops renumber each dependent table's own NroLinea from 1,
                ' independent of the line it belongs to.
                For Each linea_ As DataRow In DatosTraslados.Tables("SERIAL").Rows
                    ContadorSeria += 1
                    linea_("NroLinea") = ContadorSeria
                Next
                Dim ContadorLote As Integer = 0
                For Each linea_ As DataRow In DatosTraslados.Tables("LOTES").Rows
                    ContadorLote += 1
                    linea_("NroLinea") = ContadorLote
                Next

                Dim ContadorUbi As Integer = 0
                For Each linea_ As DataRow In DatosTraslados.Tables("UBICACIONES").Rows
                    ContadorUbi += 1
                    linea_("NroLinea") = ContadorUbi
                Next
                ' Commits every removal and renumbering as the data set's current state.
                DatosTraslados.AcceptChanges()

                PintarCeldasEspeciales()

                TotalizarLineas()

            End If
            ' Runs even when the grid was already empty, so the rate and currency become editable
            ' again whenever no line remains.
            If Grd_Articulos.Rows.Count = 0 Then
                Txt_Tasa.Enabled = True
                Cmb_Moneda.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the entry fields for the next article. It restores decimal entry by default and
    ''' returns focus to the barcode box.
    ''' </summary>
    Private Sub LimpiarAgregar()
        Txt_Barra.Text = ""
        Txt_CodArticulo.Text = ""
        Txt_Descripcion.Text = ""
        PermiteDecimales = True
        Txt_Cantidad.Text = FormatNumber(0, 2)
        Txt_Existencia.Text = FormatNumber(0, 2)
        TotalizarLineas()
        Txt_Barra.Focus()
    End Sub

    ''' <summary>
    ''' True when any LINE row already carries this article code.
    ''' </summary>
    Private Function ExisteCodigoArticuloAgregadoDocumento(Codigo As String) As Boolean
        Return DatosTraslados.Tables("LINE").[Select]((String.Format("CodArticulo='{0}'", Codigo))).Length > 0
    End Function

    ''' <summary>
    ''' Sums quantity over all lines, and sums Total or TotalUsd by the selected currency. An empty
    ''' table gives zeros.
    ''' </summary>
    Public Sub TotalizarLineas()
        Dim Cantidad As Decimal = (From S In DatosTraslados.Tables("LINE") Select S.Field(Of Decimal)("Cantidad")).Sum
        Dim AcumTotal As Decimal

        If Cmb_Moneda.Text = "Bs" Then
            AcumTotal = (From S In DatosTraslados.Tables("LINE") Select S.Field(Of Decimal)("Total")).Sum
        Else
            AcumTotal = (From S In DatosTraslados.Tables("LINE") Select S.Field(Of Decimal)("TotalUsd")).Sum
        End If

        ' Bolívar totals use the VenezuelaFormat culture, and dollar totals use en-US currency
        ' formatting.
        Txt_total.Text = AcumTotal.ToString("C2", If(Cmb_Moneda.Text = "Bs", VenezuelaFormat, CultureInfo.GetCultureInfo("en-US")))
        txt_TPiezas.Text = FormatNumber(Cantidad, 2)

    End Sub

    Private Sub Txt_Cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        ' Integer-only input applies when the loaded article does not allow decimals.
        If PermiteDecimales Then
            SoloNum(sender, e)
        Else
            SoloNumEntero(sender, e)
        End If

        ' Enter in the quantity box adds the line as if the add button were clicked.
        If e.KeyCode = Keys.Enter Then
            Btn_Agregar.PerformClick()
        End If

    End Sub

    Private Sub Txt_Cantidad_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Cantidad.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps the grid's editing control in cellTextBox so its KeyDown handler runs during cell
    ''' edits. TryCast leaves it Nothing when the editor is not a text box.
    ''' </summary>
    Private Sub Grd_Articulos_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles Grd_Articulos.EditingControlShowing
        ' Referencia al control de edición.
        Try

            cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)

        Catch ex As Exception
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try

    End Sub

    ''' <summary>
    ''' Limits cell edits to numeric keys, and on Enter commits the edit and suppresses the key's
    ''' default handling. Any exception in that step is ignored.
    ''' </summary>
    Private Sub cellTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cellTextBox.KeyDown

        'permite solo numeros
        SoloNum(sender, e)

        'Esto es importante para capturar las teclas presionadas
        'Y para salir a buscar en la cuadricula.
        'En el celltextbox nos pasa las teclas presionadas
        'cuando el cursor esta sobre la celda

        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Grd_Articulos.EndEdit()

                Dim NroColumna As Integer
                Dim p As Point = Grd_Articulos.CurrentCellAddress
                NroColumna = p.X
                Dim NroFila As Integer = p.Y
                Dim nombreCol As String = Grd_Articulos.Columns.Item(NroColumna).Name

                DatosTraslados.GetChanges()
            End If
        Catch ex As Exception

        End Try

    End Sub


End Class
