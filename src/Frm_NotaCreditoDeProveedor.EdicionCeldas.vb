' Routes an edit on the note's article grid to the matching modal editor: quantity, serials, lots,
' locations, unit cost, tax code, discount, or ISLR and municipal withholding. Each editor is
' seeded from the selected grid row, and most also get the position of that line's row in a LINE
' table (Fila or RowSelected) rather than the grid index. The SERIAL, LOTES and UBICACIONES detail
' tables link to LINE through NroLineaDoc = NroLinea. The serial, lot and location editors receive
' only that line's detail rows, as a separate table. After the quantity, serial, lot and location
' dialogs close, PintarCeldasEspeciales recolours the grid, and after the withholding selectors
' TotalizarLineas recomputes totals.
Imports InterconectadosLib

Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

#Region "Varaiables Globales"

#End Region
#Region "Metodos Modificar Cantidades Grilla"
    ''' <summary>
    ''' Opens the editor that matches the selected cell of the current row. Branches are tested in
    ''' order, so if several cells are selected the first matching column wins. Any exception,
    ''' including a LINE row not being found, ends the edit in the Catch, which shows its message.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()
        ' With no rows there is no current cell to read, so the method returns without opening
        ' anything.
        If Grd_Articulos.RowCount = 0 Then
            Exit Sub
        End If
        Try
            ' The branch is chosen from the current cell's row and whichever of its cells are
            ' selected, not from the grid's whole selection.
            Dim rowIndex As Integer = Grd_Articulos.CurrentCell.RowIndex
            Dim selectedRow As DataGridViewRow = Grd_Articulos.Rows(rowIndex)
            If selectedRow.Cells("Cantidad").Selected Then
                ' Serialized or IMEI articles have their quantity edited through the serial
                ' screen, and lot articles through the lot screen. Only other articles reach the
                ' plain numeric quantity dialog.
                If selectedRow.Cells("Serializado").Value Or selectedRow.Cells("IMEI").Value Then
                    LlamarPantallaSeriales(selectedRow)
                Else
                    If selectedRow.Cells("ArtLote").Value Then
                        LlamarPantallaLotes(selectedRow)
                    Else
                        ' The line is found by NroLinea. First throws when no LINE row matches,
                        ' which ends the edit in the Catch with that message.
                        Dim DataRow = DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", selectedRow.Cells("NroLinea").Value)).First()
                        Dim form As New Frm_Monto
                        form.Caso = "CANTIDAD_NOTA_CREDITO_PROVEEDOR"
                        form.StartPosition = FormStartPosition.CenterScreen
                        form.TopMost = True
                        form.Text = "Ingrese Cantidad"
                        form.txt_filtro.MaxLength = 15
                        ' Measurable articles are labelled and edited as weight or measure, with
                        ' decimals allowed.
                        form.Lbl_nombre.Text = If(selectedRow.Cells("ArtMedible").Value = True, "Peso/Medida", "Cantidad")
                        form.Lbl_Codigo.Text = selectedRow.Cells("CodArticulo").Value
                        form.Lbl_Descripcion.Text = selectedRow.Cells("NombreArticulo").Value
                        form.PermiteDecimal = If(selectedRow.Cells("ArtMedible").Value = True, True, False)
                        ' Measurable quantities show three decimals and others none. For example,
                        ' 2.5 is shown as 2.500, and 3 is shown as 3. Separators follow the
                        ' regional settings used by FormatNumber.
                        form.txt_filtro.Text = If(selectedRow.Cells("ArtMedible").Value = True, FormatNumber(CDec(selectedRow.Cells("Cantidad").Value), 3), FormatNumber(CDec(selectedRow.Cells("Cantidad").Value), 0))
                        ' Fila is the row's position inside the LINE table, so the dialog
                        ' addresses the data row even if grid order differs from table order.
                        form.Fila = DatosNotaCreditoProveedor.Tables("LINE").Rows.IndexOf(DataRow)
                        form.BringToFront()
                        form.txt_filtro.SelectAll()
                        form.txt_filtro.Focus()
                        form.ShowDialog()
                        ' Cell colours are refreshed after the dialog closes, so the markers for
                        ' serial, lot and location counts are recomputed against the current data.
                        PintarCeldasEspeciales()
                    End If
                End If

            ElseIf selectedRow.Cells("CantSeriales").Selected Then
                ' Selecting the serial count column opens the serial editor only for serialized or
                ' IMEI articles. For any other article nothing happens.
                If selectedRow.Cells("Serializado").Value Or selectedRow.Cells("IMEI").Value Then
                    LlamarPantallaSeriales(selectedRow)
                End If

            ElseIf selectedRow.Cells("Lote").Selected Then
                ' The lot column opens the lot editor only for lot-tracked articles.
                If selectedRow.Cells("ArtLote").Value Then
                    LlamarPantallaLotes(selectedRow)
                End If

            ElseIf selectedRow.Cells("Ubicacion").Selected Then
                If selectedRow.Cells("RequiereUbicacion").Value Then
                    ' The location editor is used through its default instance, so every property
                    ' it needs is reassigned on each opening.
                    Frm_NotaCreditoDeProveedorUbicaciones.Lbl_CodArticulo.Text = selectedRow.Cells("CodArticulo").Value
                    Frm_NotaCreditoDeProveedorUbicaciones.Lbl_NomArticulo.Text = selectedRow.Cells("NombreArticulo").Value
                    Frm_NotaCreditoDeProveedorUbicaciones.PermiteDecimales = CBool(selectedRow.Cells("ArtMedible").Value)

                    Dim DatosDocu As New DataTable
                    ' Clone copies only the schema. The matching rows are then imported, so
                    ' DatosDocu holds just this line's locations.
                    DatosDocu = DatosNotaCreditoProveedor.Tables("UBICACIONES").Clone
                    ' The unquoted filter compares NroLineaDoc numerically with the grid's
                    ' NroLinea.
                    Dim rowd As DataRow() = DatosNotaCreditoProveedor.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", selectedRow.Cells("NroLinea").Value))
                    If rowd.Length > 0 Then
                        For Each row As DataRow In rowd
                            DatosDocu.ImportRow(row)
                        Next
                    End If

                    Frm_NotaCreditoDeProveedorUbicaciones.Text = "Editar Ubicaciones"
                    Frm_NotaCreditoDeProveedorUbicaciones.StartPosition = FormStartPosition.CenterScreen
                    Frm_NotaCreditoDeProveedorUbicaciones.ModoEdicion = True
                    Frm_NotaCreditoDeProveedorUbicaciones.NroLineaDoc = CInt(selectedRow.Cells("NroLinea").Value)
                    Frm_NotaCreditoDeProveedorUbicaciones.NroLineaDocBase = CInt(selectedRow.Cells("NroLineaDocBase").Value)
                    Frm_NotaCreditoDeProveedorUbicaciones.FactorUM = CInt(selectedRow.Cells("FactorUM").Value)
                    ' The editor is handed a copy of the filtered table, never the shared
                    ' UBICACIONES table itself.
                    Frm_NotaCreditoDeProveedorUbicaciones.DatosUbicaciones = DatosDocu.Copy
                    Frm_NotaCreditoDeProveedorUbicaciones.TopMost = True
                    Frm_NotaCreditoDeProveedorUbicaciones.BringToFront()
                    Frm_NotaCreditoDeProveedorUbicaciones.ShowDialog()

                    PintarCeldasEspeciales()
                End If

                'Columna Precio
                'columna PrecioUsd
            ElseIf selectedRow.Cells("Precio").Selected Or selectedRow.Cells("PrecioUsd").Selected Then
                ' Once a factura number is entered, price, tax and discount columns stay locked:
                ' these branches return before any dialog opens.
                If Not String.IsNullOrWhiteSpace(Txt_Factura.Text) Then
                    Exit Sub
                End If
                Dim Costo As Decimal = 0
                ' Only the exact text "Bs" selects the bolivar price. Any other currency text
                ' shows the USD price.
                If Cmb_Moneda.Text = "Bs" Then
                    Costo = selectedRow.Cells("Precio").Value
                Else
                    Costo = selectedRow.Cells("PrecioUsd").Value
                End If
                Dim DataRow = DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", selectedRow.Cells("NroLinea").Value)).First()
                Dim form As New Frm_Monto
                form.Caso = "COSTO_NOTA_CREDITO_PROVEEDOR"
                form.StartPosition = FormStartPosition.CenterScreen
                form.TopMost = True
                form.Text = If(Cmb_Moneda.Text = "USD", "Ingrese Costo USD", "Ingrese Costo Bs")
                form.txt_filtro.MaxLength = 15
                form.Lbl_nombre.Text = "Costo Unid."
                form.Lbl_Codigo.Text = selectedRow.Cells("CodArticulo").Value
                form.Lbl_Descripcion.Text = selectedRow.Cells("NombreArticulo").Value
                form.PermiteDecimal = True
                ' The cost is always shown with two decimals, whatever the currency.
                form.txt_filtro.Text = FormatNumber(Costo, 2)
                form.Fila = DatosNotaCreditoProveedor.Tables("LINE").Rows.IndexOf(DataRow)
                form.BringToFront()
                form.txt_filtro.SelectAll()
                form.txt_filtro.Focus()
                form.ShowDialog()
            ElseIf selectedRow.Cells("CodImpuesto").Selected Then
                If Not String.IsNullOrWhiteSpace(Txt_Factura.Text) Then
                    Exit Sub
                End If
                Dim DataRow = DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", selectedRow.Cells("NroLinea").Value)).First()
                Dim form As New Frm_SelectorComboBox
                form.Caso = "TIPO_IMPUESTO_ARTICULO_NOTA_CREDITO_PROVEEDOR"
                form.StartPosition = FormStartPosition.CenterScreen
                form.TopMost = True
                form.Text = "Seleccione Tipo de Impuesto"
                form.Lbl_nombre.Text = "Tipo de Impuesto"
                form.Lbl_Codigo.Text = selectedRow.Cells("CodArticulo").Value
                form.Lbl_Descripcion.Text = selectedRow.Cells("NombreArticulo").Value
                ' The selector opens with the line's current tax code preselected.
                form.ValorSelecionado = selectedRow.Cells("CodImpuesto").Value
                form.Fila = DatosNotaCreditoProveedor.Tables("LINE").Rows.IndexOf(DataRow)
                form.BringToFront()
                form.ShowDialog()
                'descuento
            ElseIf selectedRow.Cells("PorcDescuento").Selected Or selectedRow.Cells("MontoDescuento").Selected Or selectedRow.Cells("MontoDescuentoUsd").Selected Then
                If Not String.IsNullOrWhiteSpace(Txt_Factura.Text) Then
                    Exit Sub
                End If
                Dim Descuento As Decimal = 0
                ' The discount amount follows the same currency rule as the cost: the bolivar
                ' amount for "Bs", and the USD amount for anything else. The percentage is shown
                ' either way.
                If Cmb_Moneda.Text = "Bs" Then
                    Descuento = selectedRow.Cells("MontoDescuento").Value
                Else
                    Descuento = selectedRow.Cells("MontoDescuentoUsd").Value
                End If

                Dim DataRow = DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", selectedRow.Cells("NroLinea").Value)).First()
                Dim form As New Frm_Descuento
                form.Caso = "DESCUENTO_ARTICULO_NOTA_CREDITO_PROVEEDOR"
                form.StartPosition = FormStartPosition.CenterScreen
                form.TopMost = True
                form.Text = "Ingrese Descuento"
                form.Lbl_Codigo.Text = selectedRow.Cells("CodArticulo").Value
                form.Lbl_Descripcion.Text = selectedRow.Cells("NombreArticulo").Value

                ' All three current discount values go to the dialog, while its text boxes show
                ' only the percentage and the amount in the active currency.
                form.PorcDescuento = CDec(selectedRow.Cells("PorcDescuento").Value)
                form.MontoDescuento = CDec(selectedRow.Cells("MontoDescuento").Value)
                form.MontoDescuentoUsd = CDec(selectedRow.Cells("MontoDescuentoUsd").Value)
                form.Txt_Porcentaje.Text = FormatNumber(CDec(selectedRow.Cells("PorcDescuento").Value), 2)
                form.Txt_Monto.Text = FormatNumber(Descuento, 2)

                form.Fila = DatosNotaCreditoProveedor.Tables("LINE").Rows.IndexOf(DataRow)
                form.BringToFront()
                ' Focus lands on the box matching the clicked column. The percentage column
                ' focuses the percentage box, and either amount column focuses the amount box.
                If selectedRow.Cells("PorcDescuento").Selected Then
                    form.Txt_Porcentaje.SelectAll()
                    form.Txt_Porcentaje.Focus()
                Else
                    form.Txt_Monto.SelectAll()
                    form.Txt_Monto.Focus()
                End If

                form.ShowDialog()

            ElseIf selectedRow.Cells("UndMed").Selected Then

            ElseIf selectedRow.Cells("CodRetISLR").Selected Then
                ' Both withholding branches run three guards: the supplier must allow this
                ' withholding, must have an Id, and the article must apply it. Failing any guard
                ' sends focus back to the article code box.
                If InfoProveedor.RetencionISLR = False Then
                    Txt_CodArticulo.Focus()
                    Exit Sub
                End If
                If String.IsNullOrWhiteSpace(InfoProveedor.Id_Proveedor) Then
                    Txt_CodArticulo.Focus()
                    Exit Sub
                End If
                If Not selectedRow.Cells("AplicaISLR").Value Then
                    FrmMensaje_SoloAceptar.Show("Este Articulo no maneja ISLR ", "Informacion del Sistema")
                    Txt_CodArticulo.Focus()
                    Exit Sub
                End If
                ' For withholding, the row is looked up in DatosFactProveedor's LINE table, and
                ' its index there becomes RowSelected.
                Dim DataRow = DatosFactProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", selectedRow.Cells("NroLinea").Value)).First()
                Frm_SelectorRetencion.StartPosition = FormStartPosition.CenterScreen
                Frm_SelectorRetencion.Caso = "NOTA_CREDITO"
                Frm_SelectorRetencion.TipoRetencion = "ISLR"
                Frm_SelectorRetencion.CodCliente = InfoProveedor.Id_Proveedor
                Frm_SelectorRetencion.RowSelected = DatosFactProveedor.Tables("LINE").Rows.IndexOf(DataRow)
                Frm_SelectorRetencion.Txt_CodRetencion.Text = selectedRow.Cells("CodRetISLR").Value
                Frm_SelectorRetencion.ShowDialog()
                ' Line totals are recomputed after the selector closes.
                TotalizarLineas()
            ElseIf selectedRow.Cells("CodRetRRMM").Selected Then
                If InfoProveedor.RetencionRRMM = False Then
                    Txt_CodArticulo.Focus()
                    Exit Sub
                End If
                If String.IsNullOrWhiteSpace(InfoProveedor.Id_Proveedor) Then
                    Txt_CodArticulo.Focus()
                    Exit Sub
                End If
                If Not selectedRow.Cells("AplicaRRMM").Value Then
                    FrmMensaje_SoloAceptar.Show("Este Articulo no maneja Retención Municipal ", "Informacion del Sistema")
                    Txt_CodArticulo.Focus()
                    Exit Sub
                End If
                Dim DataRow = DatosFactProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", selectedRow.Cells("NroLinea").Value)).First()
                Frm_SelectorRetencion.StartPosition = FormStartPosition.CenterScreen
                Frm_SelectorRetencion.Caso = "NOTA_CREDITO"
                Frm_SelectorRetencion.TipoRetencion = "RRMM"
                Frm_SelectorRetencion.CodCliente = InfoProveedor.Id_Proveedor
                Frm_SelectorRetencion.RowSelected = DatosFactProveedor.Tables("LINE").Rows.IndexOf(DataRow)
                Frm_SelectorRetencion.Txt_CodRetencion.Text = selectedRow.Cells("CodRetRRMM").Value
                Frm_SelectorRetencion.ShowDialog()
                TotalizarLineas()
            End If
        Catch ex As Exception
            ' Any failure in the branches above, including a missing LINE row or a failed
            ' conversion, is reported to the user instead of propagating.
            FrmMensaje_SoloAceptar.Show(ex.Message, "Informacion del Sistema")
        End Try

    End Sub

    ''' <summary>
    ''' Fills the serial editor with the article's code, name, serialized and IMEI flags, and this
    ''' line's SERIAL rows, then shows it modally and repaints the grid. Unlike the lot and location
    ''' editors, it receives no FactorUM.
    ''' </summary>
    Private Sub LlamarPantallaSeriales(ByVal GrdRow As DataGridViewRow)

        Frm_NotaCreditoDeProveedorSerial.Lbl_CodArticulo.Text = CStr(GrdRow.Cells("CodArticulo").Value)
        Frm_NotaCreditoDeProveedorSerial.Lbl_NomArticulo.Text = CStr(GrdRow.Cells("NombreArticulo").Value)
        Frm_NotaCreditoDeProveedorSerial.Art_Serilizado = CBool(GrdRow.Cells("Serializado").Value)
        Frm_NotaCreditoDeProveedorSerial.Art_IMEI = CBool(GrdRow.Cells("IMEI").Value)

        Dim DatosDocu As New DataTable
        DatosDocu = DatosNotaCreditoProveedor.Tables("SERIAL").Clone
        ' Rows are matched numerically on NroLineaDoc against the grid row's NroLinea, so an empty
        ' result simply gives the editor an empty table with the SERIAL schema.
        Dim rowd As DataRow() = DatosNotaCreditoProveedor.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))
        If rowd.Length > 0 Then
            For Each Row As DataRow In rowd
                DatosDocu.ImportRow(Row)
            Next
        End If

        Frm_NotaCreditoDeProveedorSerial.Text = "Editar Seriales"
        Frm_NotaCreditoDeProveedorSerial.StartPosition = FormStartPosition.CenterScreen
        Frm_NotaCreditoDeProveedorSerial.ModoEdicion = True
        Frm_NotaCreditoDeProveedorSerial.NroLineaDoc = CInt(GrdRow.Cells("NroLinea").Value)
        Frm_NotaCreditoDeProveedorSerial.NroLineaDocBase = CInt(GrdRow.Cells("NroLineaDocBase").Value)
        ' The editor gets a copy of this line's serial rows, not the shared SERIAL table.
        Frm_NotaCreditoDeProveedorSerial.DatosSerialDocumento = DatosDocu.Copy
        Frm_NotaCreditoDeProveedorSerial.TopMost = True
        Frm_NotaCreditoDeProveedorSerial.BringToFront()
        Frm_NotaCreditoDeProveedorSerial.ShowDialog()

        PintarCeldasEspeciales()

    End Sub

#Region "Control Modulo de Lotes"
    ''' <summary>
    ''' Same sequence as the serial editor, but for LOTES. ArtMedible decides whether decimal lot
    ''' quantities are allowed, and FactorUM is passed along with the line numbers.
    ''' </summary>
    Private Sub LlamarPantallaLotes(ByVal GrdRow As DataGridViewRow)
        Frm_NotaCreditoDeProveedorLotes.Lbl_CodArticulo.Text = CStr(GrdRow.Cells("CodArticulo").Value)
        Frm_NotaCreditoDeProveedorLotes.Lbl_NomArticulo.Text = CStr(GrdRow.Cells("NombreArticulo").Value)
        Frm_NotaCreditoDeProveedorLotes.PermiteDecimales = CBool(GrdRow.Cells("ArtMedible").Value)

        Dim DatosDocu As New DataTable
        DatosDocu = DatosNotaCreditoProveedor.Tables("LOTES").Clone
        Dim rowd As DataRow() = DatosNotaCreditoProveedor.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))
        If rowd.Length > 0 Then
            For Each Row As DataRow In rowd
                DatosDocu.ImportRow(Row)
            Next
        End If

        Frm_NotaCreditoDeProveedorLotes.Text = "Editar Lotes"
        Frm_NotaCreditoDeProveedorLotes.StartPosition = FormStartPosition.CenterScreen
        Frm_NotaCreditoDeProveedorLotes.ModoEdicion = True
        Frm_NotaCreditoDeProveedorLotes.NroLineaDoc = CInt(GrdRow.Cells("NroLinea").Value)
        Frm_NotaCreditoDeProveedorLotes.NroLineaDocBase = CInt(GrdRow.Cells("NroLineaDocBase").Value)
        Frm_NotaCreditoDeProveedorLotes.FactorUM = CInt(GrdRow.Cells("FactorUM").Value)
        Frm_NotaCreditoDeProveedorLotes.DatosLotes = DatosDocu.Copy
        Frm_NotaCreditoDeProveedorLotes.TopMost = True
        Frm_NotaCreditoDeProveedorLotes.BringToFront()
        Frm_NotaCreditoDeProveedorLotes.ShowDialog()
        ' The grid is repainted after the lot dialog closes, so the Lote cell colour reflects any
        ' lot changes.
        PintarCeldasEspeciales()
    End Sub
#End Region


#End Region
#Region "Procesamiento Celdas Grilla"
    ''' <summary>
    ''' Recolours every flagged line's marker cell. Serial checks run only when the POS
    ''' configuration enables IMEI or serialized sales, while lot and location checks always run.
    ''' </summary>
    Private Sub PintarCeldasEspeciales()
        Try
            ' Serialized and IMEI lines share the CantSeriales cell and the SERIAL table, so the
            ' two passes differ only in the flag column they filter on.
            If Globales.ConfigPOS.VentArticIMEI = True Or Globales.ConfigPOS.VentArticSerializado = True Then
                ProcesarArticulosEspeciales("Serializado", "CantSeriales", "SERIAL")
                ProcesarArticulosEspeciales("IMEI", "CantSeriales", "SERIAL")
            End If

            ProcesarArticulosPorCantidad("ArtLote", "Lote", "LOTES")
            ProcesarArticulosPorCantidad("RequiereUbicacion", "Ubicacion", "UBICACIONES")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' For each LINE row whose flag column is True, this chooses green or orange and passes it to
    ''' PintarFilaEnGrid along with the flag and cell names. The filter "{0} = True" relies on that
    ''' flag being a boolean column.
    ''' </summary>
    Private Sub ProcesarArticulosEspeciales(campoTablaLinea As String, campoCeldaGrid As String, tablaDetalle As String)
        Dim rowsSerial As DataRow() = DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("{0} = True", campoTablaLinea))
        For Each drSerial As DataRow In rowsSerial
            Dim NroLinea As Integer = CInt(drSerial("NroLinea"))
            ' In grouped mode a line carries a quantity matched against detail rows. Otherwise
            ' each line holds a single serial in its own Serial column.
            If Globales.ConfigPOS.AgruparArtSerializados Then
                '''''''Modo Agrupado
                Dim Cantidad As Decimal = CDec(drSerial("Cantidad"))
                ' The sign is dropped, so a negative quantity is compared with the detail count by
                ' magnitude.
                If Cantidad < 0 Then
                    Cantidad = Cantidad * -1
                End If
                ' The count scans the whole detail table for rows whose NroLineaDoc equals this
                ' line. A null NroLineaDoc makes CInt throw, and that is swallowed by
                ' PintarCeldasEspeciales.
                Dim CantSeriales As Integer = DatosNotaCreditoProveedor.Tables(tablaDetalle).AsEnumerable().Count(Function(rowDetalle) CInt(rowDetalle("NroLineaDoc")) = NroLinea)
                ' The line is green only when the quantity equals the detail count exactly. For
                ' example, quantity -3 with three serial rows is green, while with two rows it is
                ' orange. A fractional quantity such as 2.5 can never match an integer count.
                Dim colorFila As System.Drawing.Color = If(Cantidad = CantSeriales, System.Drawing.Color.LightGreen, System.Drawing.Color.Orange)
                PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, NroLinea, colorFila)
            Else
                'Verificar si la linea tiene seriales asignados
                Dim colorFila As System.Drawing.Color = If(Not String.IsNullOrEmpty(drSerial("Serial").ToString.Trim), System.Drawing.Color.LightGreen, System.Drawing.Color.Orange)
                PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, NroLinea, colorFila)
            End If
        Next
    End Sub

#End Region
End Class
