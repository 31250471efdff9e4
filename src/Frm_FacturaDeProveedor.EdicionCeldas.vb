' Handles editing of the supplier-invoice article grid Grd_Articulos. ModificarCeldaSeleccionada
' looks at which column of the current row is selected and opens a matching modal dialog: amount
' entry, combo selector, discount, serial, lot or location editor, or the withholding selector.
' Each dialog gets the row's current values plus the position of the matching row in the "LINE"
' table, or for the serial, lot and location editors a detached copy of that line's child rows.
' Nothing here writes the edited value back to the grid or the DataSet. After a dialog closes the
' code only repaints the special cells with PintarCeldasEspeciales or calls TotalizarLineas.
Imports System.Data.SqlClient
Imports NORVALOR_ComponentesVisuales.StdPlugIns

Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Dispatches on the selected cell of the current row using a single If/ElseIf chain. If
    ''' several cells of the row are selected, only the first column tested wins, in this order:
    ''' Cantidad, CantSeriales, Lote, Ubicacion, prices, tax, margin, discounts, unit, ISLR, RRMM. A
    ''' selected column that is not in the chain does nothing.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()
        ' With no rows there is no current row to read, so the method returns before touching
        ' CurrentCell.
        If Grd_Articulos.RowCount = 0 Then Exit Sub
        Try
            Dim RowIdx As Integer = Grd_Articulos.CurrentCell.RowIndex
            Dim GrdRow As DataGridViewRow = Grd_Articulos.Rows(RowIdx)

            If GrdRow.Cells("Cantidad").Selected Then
                ' Serialized or IMEI articles never reach the quantity dialog; their quantity cell
                ' opens the serial editor instead. Lot articles open the lot editor. When both
                ' serial and lot flags are set, the serial editor takes precedence. The plain Or
                ' evaluates both cells.
                If GrdRow.Cells("Serializado").Value Or GrdRow.Cells("IMEI").Value Then
                    LlamarPantallaSeriales(GrdRow)
                    Exit Sub
                ElseIf GrdRow.Cells("ArtLote").Value Then
                    LlamarPantallaLotes(GrdRow)
                    Exit Sub
                End If

                ' Finds the DataTable row whose NroLinea equals the grid's value, quoted as text,
                ' e.g. "NroLinea='3'". First throws when no row matches, so control jumps to the
                ' Catch and no dialog opens.
                Dim DtRowLinea As DataRow = DatosFactProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", GrdRow.Cells("NroLinea").Value)).First

                Dim NuevoMonto As New Frm_Monto
                NuevoMonto.Caso = "CANTIDAD_FACTURA_PROVEEDOR"
                NuevoMonto.StartPosition = FormStartPosition.CenterScreen
                NuevoMonto.TopMost = True

                NuevoMonto.Text = "Ingrese Cantidad"
                NuevoMonto.txt_filtro.MaxLength = 15
                ' When ArtMedible is True, the label reads Peso/Medida, decimals are allowed and
                ' the quantity shows three decimals (1.25 becomes "1.250"). Otherwise the quantity
                ' shows no decimals (12 stays "12").
                NuevoMonto.Lbl_nombre.Text = If(GrdRow.Cells("ArtMedible").Value = True, "Peso/Medida", "Cantidad")
                NuevoMonto.Lbl_Codigo.Text = GrdRow.Cells("CodArticulo").Value
                NuevoMonto.Lbl_Descripcion.Text = GrdRow.Cells("NombreArticulo").Value
                NuevoMonto.PermiteDecimal = If(GrdRow.Cells("ArtMedible").Value = True, True, False)
                NuevoMonto.txt_filtro.Text = If(GrdRow.Cells("ArtMedible").Value = True, FormatNumber(CDec(GrdRow.Cells("Cantidad").Value), 3), FormatNumber(CDec(GrdRow.Cells("Cantidad").Value), 0))

                ' Fila is the row's position in the LINE table, not RowIdx, so the dialog
                ' addresses the table row even when the grid order differs from the table's.
                NuevoMonto.Fila = DatosFactProveedor.Tables("LINE").Rows.IndexOf(DtRowLinea)

                NuevoMonto.BringToFront()
                ' Preselecting the text before the modal call lets the first keystroke replace the
                ' old value.
                NuevoMonto.txt_filtro.SelectAll()
                NuevoMonto.txt_filtro.Focus()
                NuevoMonto.ShowDialog()
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here once the modal call returns.
                NuevoMonto.Dispose()

                ' Repaints serial, lot and location indicators, since the quantity may no longer
                ' match those child rows.
                PintarCeldasEspeciales()

            ElseIf GrdRow.Cells("CantSeriales").Selected Then
                If GrdRow.Cells("Serializado").Value Or GrdRow.Cells("IMEI").Value Then
                    LlamarPantallaSeriales(GrdRow)
                    Exit Sub
                End If
            ElseIf GrdRow.Cells("Lote").Selected Then
                If GrdRow.Cells("ArtLote").Value Then
                    LlamarPantallaLotes(GrdRow)
                    Exit Sub
                End If
            ElseIf GrdRow.Cells("Ubicacion").Selected Then
                If GrdRow.Cells("RequiereUbicacion").Value Then
                    ' Uses the form's default instance, which is reused between calls; every
                    ' property the editor depends on is therefore reassigned each time before it
                    ' is shown.
                    Frm_FacturaDeProveedorUbicaciones.Lbl_CodArticulo.Text = GrdRow.Cells("CodArticulo").Value
                    Frm_FacturaDeProveedorUbicaciones.Lbl_NomArticulo.Text = GrdRow.Cells("NombreArticulo").Value
                    Frm_FacturaDeProveedorUbicaciones.PermiteDecimales = GrdRow.Cells("ArtMedible").Value

                    ' Clone copies only the schema. ImportRow then adds the UBICACIONES rows of
                    ' this line, found with an unquoted numeric filter such as "NroLineaDoc = 3".
                    ' The editor receives a further Copy, so its changes do not reach
                    ' DatosFactProveedor directly.
                    Dim TablaClonada As New DataTable
                    TablaClonada = DatosFactProveedor.Tables("UBICACIONES").Clone
                    Dim Filas() As DataRow = DatosFactProveedor.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))
                    If Filas.Length > 0 Then
                        For Each r As DataRow In Filas
                            TablaClonada.ImportRow(r)
                        Next
                    End If

                    Frm_FacturaDeProveedorUbicaciones.Text = "Editar Ubicaciones"
                    Frm_FacturaDeProveedorUbicaciones.StartPosition = FormStartPosition.CenterScreen
                    Frm_FacturaDeProveedorUbicaciones.ModoEdicion = True
                    Frm_FacturaDeProveedorUbicaciones.NroLineaDoc = GrdRow.Cells("NroLinea").Value
                    ' FactorUM from the grid row is passed so the editor works with the same
                    ' unit-of-measure factor as the line.
                    Frm_FacturaDeProveedorUbicaciones.FactorUM = GrdRow.Cells("FactorUM").Value
                    Frm_FacturaDeProveedorUbicaciones.DatosUbicaciones = TablaClonada.Copy
                    Frm_FacturaDeProveedorUbicaciones.TopMost = True
                    Frm_FacturaDeProveedorUbicaciones.BringToFront()
                    Frm_FacturaDeProveedorUbicaciones.ShowDialog()

                    PintarCeldasEspeciales()
                    Exit Sub
                End If
            ElseIf GrdRow.Cells("Precio").Selected Or GrdRow.Cells("PrecioUsd").Selected Then
                ' The value shown follows the invoice currency. Exactly "Bs" in Cmb_Moneda shows
                ' Precio; any other text shows PrecioUsd. For example, with "USD" selected and
                ' PrecioUsd 4.5 the box shows "4.50".
                Dim Costo As Decimal = 0
                If Me.Cmb_Moneda.Text = "Bs" Then
                    Costo = CType(GrdRow.Cells("Precio").Value, Decimal)
                Else
                    Costo = CType(GrdRow.Cells("PrecioUsd").Value, Decimal)
                End If

                ' Same LINE lookup as for quantity; a missing NroLinea ends the method without
                ' opening the dialog.
                Dim DtRowLinea As DataRow = DatosFactProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", GrdRow.Cells("NroLinea").Value)).First

                Dim NuevoMonto As New Frm_Monto
                NuevoMonto.Caso = "COSTO_FACTURA_PROVEEDOR"
                NuevoMonto.StartPosition = FormStartPosition.CenterScreen
                NuevoMonto.TopMost = True
                ' The title is chosen by testing for "USD", while the value above is chosen by
                ' testing for "Bs".
                NuevoMonto.Text = If(Me.Cmb_Moneda.Text = "USD", "Ingrese Costo USD", "Ingrese Costo Bs")
                NuevoMonto.txt_filtro.MaxLength = 15
                NuevoMonto.Lbl_nombre.Text = "Costo Unid."
                NuevoMonto.Lbl_Codigo.Text = GrdRow.Cells("CodArticulo").Value
                NuevoMonto.Lbl_Descripcion.Text = GrdRow.Cells("NombreArticulo").Value
                NuevoMonto.PermiteDecimal = True
                ' The cost is always edited with two decimals, whatever ArtMedible says.
                NuevoMonto.txt_filtro.Text = FormatNumber(Costo, 2)

                NuevoMonto.Fila = DatosFactProveedor.Tables("LINE").Rows.IndexOf(DtRowLinea)

                NuevoMonto.BringToFront()
                NuevoMonto.txt_filtro.SelectAll()
                NuevoMonto.txt_filtro.Focus()
                NuevoMonto.ShowDialog()
                NuevoMonto.Dispose()
            ElseIf GrdRow.Cells("CodImpuesto").Selected Then
                ' The tax code is picked from a combo selector instead of typed; the current
                ' CodImpuesto is passed as the preselected value.
                Dim DtRowLinea As DataRow = DatosFactProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", GrdRow.Cells("NroLinea").Value)).First

                Dim NuevoSelector As New Frm_SelectorComboBox
                NuevoSelector.Caso = "TIPO_IMPUESTO_ARTICULO_FACTURA_PROVEEDOR"
                NuevoSelector.StartPosition = FormStartPosition.CenterScreen
                NuevoSelector.TopMost = True

                NuevoSelector.Text = "Seleccione Tipo de Impuesto"
                NuevoSelector.Lbl_nombre.Text = "Tipo de Impuesto"
                NuevoSelector.Lbl_Codigo.Text = GrdRow.Cells("CodArticulo").Value
                NuevoSelector.Lbl_Descripcion.Text = GrdRow.Cells("NombreArticulo").Value
                NuevoSelector.ValorSelecionado = GrdRow.Cells("CodImpuesto").Value

                NuevoSelector.Fila = DatosFactProveedor.Tables("LINE").Rows.IndexOf(DtRowLinea)

                NuevoSelector.BringToFront()
                NuevoSelector.ShowDialog()
                NuevoSelector.Dispose()
            ElseIf GrdRow.Cells("Mganancia").Selected Then
                Dim MGanancia As Decimal = 0

                ' CType throws if the cell holds DBNull or non-numeric text, which also ends the
                ' method through the Catch.
                MGanancia = CType(GrdRow.Cells("Mganancia").Value, Decimal)

                Dim DtRowLinea As DataRow = DatosFactProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", GrdRow.Cells("NroLinea").Value)).First

                Dim NuevoMonto As New Frm_Monto
                NuevoMonto.Caso = "MGANANCIA_FACTURA_PROVEEDOR"
                NuevoMonto.StartPosition = FormStartPosition.CenterScreen
                NuevoMonto.TopMost = True

                NuevoMonto.Text = "Ingrese Margen de Ganancia"
                NuevoMonto.txt_filtro.MaxLength = 15
                NuevoMonto.Lbl_nombre.Text = "Margen de Ganancia"
                NuevoMonto.Lbl_Codigo.Text = GrdRow.Cells("CodArticulo").Value
                NuevoMonto.Lbl_Descripcion.Text = GrdRow.Cells("NombreArticulo").Value
                NuevoMonto.PermiteDecimal = True
                ' The margin is shown with two decimals, e.g. 30 shows "30.00".
                NuevoMonto.txt_filtro.Text = FormatNumber(MGanancia, 2)

                NuevoMonto.Fila = DatosFactProveedor.Tables("LINE").Rows.IndexOf(DtRowLinea)

                NuevoMonto.BringToFront()
                NuevoMonto.txt_filtro.SelectAll()
                NuevoMonto.txt_filtro.Focus()
                NuevoMonto.ShowDialog()
                NuevoMonto.Dispose()
            ElseIf GrdRow.Cells("PorcDescuento").Selected Or GrdRow.Cells("MontoDescuento").Selected Or GrdRow.Cells("MontoDescuentoUsd").Selected Then
                ' Any of the three discount cells opens the same dialog. The amount box shows the
                ' Bs or USD discount according to Cmb_Moneda, while the percentage and both
                ' amounts are also passed unformatted through the dialog's properties.
                Dim Descuento As Decimal = 0
                If Me.Cmb_Moneda.Text = "Bs" Then
                    Descuento = CType(GrdRow.Cells("MontoDescuento").Value, Decimal)
                Else
                    Descuento = CType(GrdRow.Cells("MontoDescuentoUsd").Value, Decimal)
                End If

                Dim DtRowLinea As DataRow = DatosFactProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", GrdRow.Cells("NroLinea").Value)).First

                Dim NuevoDescuento As New Frm_Descuento
                NuevoDescuento.Caso = "DESCUENTO_ARTICULO_FACTURA_PROVEEDOR"
                NuevoDescuento.StartPosition = FormStartPosition.CenterScreen
                NuevoDescuento.TopMost = True

                NuevoDescuento.Text = "Ingrese Descuento"
                NuevoDescuento.Lbl_Codigo.Text = GrdRow.Cells("CodArticulo").Value
                NuevoDescuento.Lbl_Descripcion.Text = GrdRow.Cells("NombreArticulo").Value
                NuevoDescuento.PorcDescuento = CDec(GrdRow.Cells("PorcDescuento").Value)
                NuevoDescuento.MontoDescuento = CDec(GrdRow.Cells("MontoDescuento").Value)
                NuevoDescuento.MontoDescuentoUsd = CDec(GrdRow.Cells("MontoDescuentoUsd").Value)
                NuevoDescuento.Txt_Porcentaje.Text = FormatNumber(CDec(GrdRow.Cells("PorcDescuento").Value), 2)
                NuevoDescuento.Txt_Monto.Text = FormatNumber(Descuento, 2)

                NuevoDescuento.Fila = DatosFactProveedor.Tables("LINE").Rows.IndexOf(DtRowLinea)

                NuevoDescuento.BringToFront()
                ' Focus goes to the box of the clicked column: the percentage box for
                ' PorcDescuento, the amount box for either amount column.
                If GrdRow.Cells("PorcDescuento").Selected Then
                    NuevoDescuento.Txt_Porcentaje.SelectAll()
                    NuevoDescuento.Txt_Porcentaje.Focus()
                Else
                    NuevoDescuento.Txt_Monto.SelectAll()
                    NuevoDescuento.Txt_Monto.Focus()
                End If
                NuevoDescuento.ShowDialog()
                NuevoDescuento.Dispose()
            ElseIf GrdRow.Cells("UndMed").Selected Then
                ' The unit of measure cannot be changed for serialized or IMEI articles; clicking
                ' UndMed on such a line does nothing.
                If GrdRow.Cells("Serializado").Value OrElse GrdRow.Cells("IMEI").Value Then Exit Sub
                Dim DtRowLinea As DataRow = DatosFactProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", GrdRow.Cells("NroLinea").Value)).First

                Dim NuevoSelector As New Frm_SelectorComboBox
                NuevoSelector.Caso = "UNIDAD_MEDIDA_FACTURA_PROVEEDOR"
                NuevoSelector.StartPosition = FormStartPosition.CenterScreen
                NuevoSelector.TopMost = True

                NuevoSelector.Text = "Seleccione Unidad de Medida"
                NuevoSelector.Lbl_nombre.Text = "Unidad de Medida"
                NuevoSelector.Lbl_Codigo.Text = GrdRow.Cells("CodArticulo").Value
                NuevoSelector.Lbl_Descripcion.Text = GrdRow.Cells("NombreArticulo").Value
                NuevoSelector.ValorSelecionado = GrdRow.Cells("UndMed").Value

                NuevoSelector.Fila = DatosFactProveedor.Tables("LINE").Rows.IndexOf(DtRowLinea)

                NuevoSelector.BringToFront()
                NuevoSelector.ShowDialog()
                NuevoSelector.Dispose()
            ElseIf GrdRow.Cells("CodRetISLR").Selected Then

                ' ISLR withholding is only editable when the provider is flagged for it and has a
                ' non-blank Id_Proveedor. Otherwise focus silently returns to Txt_Barra.
                If Not InfoProveedor.RetencionISLR Then
                    Txt_Barra.Focus()
                    Exit Sub

                ElseIf String.IsNullOrWhiteSpace(InfoProveedor.Id_Proveedor) Then
                    Txt_Barra.Focus()
                    Exit Sub
                End If

                ' Even for a qualifying provider, the article itself must have AplicaISLR set;
                ' otherwise the user sees a message and focus returns to Txt_Barra.
                If Not GrdRow.Cells("AplicaISLR").Value Then
                    FrmMensaje_SoloAceptar.Show("Este Articulo no maneja ISLR ", "Informacion del Sistema")
                    Txt_Barra.Focus()
                    Exit Sub
                End If

                Dim DtRowLinea As DataRow = DatosFactProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", GrdRow.Cells("NroLinea").Value)).First


                'Abrimos la pantalla para selecionar la Retención ISLR
                With Frm_SelectorRetencion
                    ' Frm_SelectorRetencion is a default instance. It receives the provider id as
                    ' CodCliente, the LINE table position as RowSelected and the current code as
                    ' the starting text.
                    .StartPosition = FormStartPosition.CenterScreen
                    .Caso = "FACTURA"
                    .TipoRetencion = "ISLR"
                    Frm_SelectorRetencion.CodCliente = InfoProveedor.Id_Proveedor
                    Frm_SelectorRetencion.RowSelected = DatosFactProveedor.Tables("LINE").Rows.IndexOf(DtRowLinea)
                    .Txt_CodRetencion.Text = GrdRow.Cells("CodRetISLR").Value
                    .ShowDialog()
                End With

                ' Runs after the selector closes, however it was closed, so the totals are
                ' refreshed even when no code was chosen.
                Call TotalizarLineas()

            ElseIf GrdRow.Cells("CodRetRRMM").Selected Then

                ' Mirrors the ISLR branch for municipal withholding, using RetencionRRMM,
                ' AplicaRRMM and CodRetRRMM.
                If Not InfoProveedor.RetencionRRMM Then
                    Txt_Barra.Focus()
                    Exit Sub

                ElseIf String.IsNullOrWhiteSpace(InfoProveedor.Id_Proveedor) Then
                    Txt_Barra.Focus()
                    Exit Sub
                End If

                If Not GrdRow.Cells("AplicaRRMM").Value Then
                    FrmMensaje_SoloAceptar.Show("Este Articulo no maneja Retención Municipal ", "Informacion del Sistema")
                    Txt_Barra.Focus()
                    Exit Sub
                End If

                Dim DtRowLinea As DataRow = DatosFactProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", GrdRow.Cells("NroLinea").Value)).First


                'Abrimos la pantalla para selecionar la Retención Municipal
                With Frm_SelectorRetencion
                    .StartPosition = FormStartPosition.CenterScreen
                    .Caso = "FACTURA"
                    .TipoRetencion = "RRMM"
                    Frm_SelectorRetencion.CodCliente = InfoProveedor.Id_Proveedor
                    Frm_SelectorRetencion.RowSelected = DatosFactProveedor.Tables("LINE").Rows.IndexOf(DtRowLinea)
                    .Txt_CodRetencion.Text = GrdRow.Cells("CodRetRRMM").Value
                    .ShowDialog()
                End With

                ' As with ISLR, TotalizarLineas runs after every close of the selector.
                Call TotalizarLineas()

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the serial editor for one grid line. It passes the article's serial and IMEI flags and
    ''' only the SERIAL rows whose NroLineaDoc equals the line's NroLinea, copied into a detached
    ''' table. It then repaints the special cells after the modal editor closes.
    ''' </summary>
    Private Sub LlamarPantallaSeriales(ByVal GrdRow As DataGridViewRow)

        Frm_FacturaDeProveedorSerial.Lbl_CodArticulo.Text = GrdRow.Cells("CodArticulo").Value
        Frm_FacturaDeProveedorSerial.Lbl_NomArticulo.Text = GrdRow.Cells("NombreArticulo").Value
        Frm_FacturaDeProveedorSerial.Art_Serilizado = GrdRow.Cells("Serializado").Value
        Frm_FacturaDeProveedorSerial.Art_IMEI = GrdRow.Cells("IMEI").Value

        Dim TablaClonada As New DataTable
        TablaClonada = DatosFactProveedor.Tables("SERIAL").Clone
        Dim Filas() As DataRow = DatosFactProveedor.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))
        If Filas.Length > 0 Then
            For Each r As DataRow In Filas
                TablaClonada.ImportRow(r)
            Next
        End If

        Frm_FacturaDeProveedorSerial.Text = "Editar Seriales"
        Frm_FacturaDeProveedorSerial.StartPosition = FormStartPosition.CenterScreen
        Frm_FacturaDeProveedorSerial.ModoEdicion = True
        Frm_FacturaDeProveedorSerial.NroLineaDoc = GrdRow.Cells("NroLinea").Value
        ' The editor gets a copy of the cloned table, so its edits stay outside DatosFactProveedor
        ' unless it writes them back itself.
        Frm_FacturaDeProveedorSerial.DatosSerial = TablaClonada.Copy
        Frm_FacturaDeProveedorSerial.TopMost = True
        Frm_FacturaDeProveedorSerial.BringToFront()
        Frm_FacturaDeProveedorSerial.ShowDialog()

        ' Repainting after the editor closes lets the CantSeriales cell reflect the serials now
        ' stored.
        PintarCeldasEspeciales()

    End Sub

    ''' <summary>
    ''' Opens the lot editor for one grid line. It passes decimal permission from ArtMedible, the
    ''' line's FactorUM and a detached copy of only that line's LOTES rows, then repaints after the
    ''' editor closes.
    ''' </summary>
    Private Sub LlamarPantallaLotes(ByVal GrdRow As DataGridViewRow)

        Frm_FacturaDeProveedorLotes.Lbl_CodArticulo.Text = GrdRow.Cells("CodArticulo").Value
        Frm_FacturaDeProveedorLotes.Lbl_NomArticulo.Text = GrdRow.Cells("NombreArticulo").Value
        Frm_FacturaDeProveedorLotes.PermiteDecimales = GrdRow.Cells("ArtMedible").Value

        Dim TablaClonada As New DataTable
        TablaClonada = DatosFactProveedor.Tables("LOTES").Clone
        ' The lookup uses the same unquoted NroLineaDoc filter as serials and locations. Matching
        ' rows are imported into a schema-only clone.
        Dim Filas() As DataRow = DatosFactProveedor.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", GrdRow.Cells("NroLinea").Value))
        If Filas.Length > 0 Then
            For Each r As DataRow In Filas
                TablaClonada.ImportRow(r)
            Next
        End If

        Frm_FacturaDeProveedorLotes.Text = "Editar Lotes"
        Frm_FacturaDeProveedorLotes.StartPosition = FormStartPosition.CenterScreen
        Frm_FacturaDeProveedorLotes.ModoEdicion = True
        Frm_FacturaDeProveedorLotes.NroLineaDoc = GrdRow.Cells("NroLinea").Value
        Frm_FacturaDeProveedorLotes.FactorUM = GrdRow.Cells("FactorUM").Value
        Frm_FacturaDeProveedorLotes.DatosLotes = TablaClonada.Copy
        Frm_FacturaDeProveedorLotes.TopMost = True
        Frm_FacturaDeProveedorLotes.BringToFront()
        ' Because the default instance is reused, ModoEdicion, NroLineaDoc, FactorUM and
        ' DatosLotes are reassigned before every ShowDialog.
        Frm_FacturaDeProveedorLotes.ShowDialog()

        PintarCeldasEspeciales()

    End Sub


    ''' <summary>
    ''' Refreshes the indicator columns for special articles. Serial columns are processed only when
    ''' the POS configuration enables IMEI or serialized sales. Both the Serializado and IMEI flags
    ''' feed the same CantSeriales column from the SERIAL table. Lot and location columns are
    ''' refreshed on every call, and any exception ends the refresh without a message.
    ''' </summary>
    Private Sub PintarCeldasEspeciales()
        Try
            If Globales.ConfigPOS.VentArticIMEI Or Globales.ConfigPOS.VentArticSerializado Then
                ProcesarArticulosEspeciales("Serializado", "CantSeriales", "SERIAL")
                ProcesarArticulosEspeciales("IMEI", "CantSeriales", "SERIAL")
            End If
            ProcesarArticulosPorCantidad("ArtLote", "Lote", "LOTES")
            ProcesarArticulosPorCantidad("RequiereUbicacion", "Ubicacion", "UBICACIONES")
        Catch ex As Exception
        End Try
    End Sub



End Class
