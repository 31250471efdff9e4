' Keeps an article's cost in local currency and in USD in step through the exchange rate in
' ConfigPOS, and manages the article's supplier and warehouse grids on the item-master form. The
' two cost boxes convert into each other as the user types, presses Enter or leaves the box.
' Suppliers are picked through Frm_Busqueda, whose result comes back in the shared Ds_GBusqueda
' dataset, and are then added to or removed from the ART_PROVEEDORES table of DatosArticulo.
' DarFormatoAlmacenes lays out the warehouse grid and then calls TotalizarAlmacenes, which sums
' ART_ALMACENES and values the total stock at both costs, so both cost boxes must hold numeric
' text by then.
Imports BELRINIA.Globales

Partial Public Class Frm_MaestroArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Converts the local cost to USD by dividing by TasaUsd and showing 6 decimals. For example,
    ''' 3600 at a rate of 36 gives 100.000000.
    ''' </summary>
    Private Sub Txt_Costo_TextChanged(sender As Object, e As EventArgs) Handles Txt_Costo.TextChanged
        Dim Monto As Decimal = 0

        Try

            ' Only the box that holds focus drives the conversion. When this handler writes
            ' Txt_CostoUSD, that box's own TextChanged sees no focus and does not write back,
            ' which stops the two boxes from updating each other in a loop.
            If sender.ContainsFocus = True Then
                If IsNumeric(Txt_Costo.Text) = True Then
                    Monto = Txt_Costo.Text
                Else
                    ' Non-numeric text is replaced by 0. Setting Text raises this handler again,
                    ' which then converts 0.
                    Monto = 0
                    Txt_Costo.Text = Monto
                End If
                ' Any exception in the conversion, such as a division by a zero rate, ends in the
                ' empty Catch below, and Txt_CostoUSD keeps its previous text.
                Txt_CostoUSD.Text = FormatNumber((Monto / ConfigPOS.TasaCambio.TasaUsd), 6)

                If IsNumeric(Txt_CostoUSD.Text) = True Then
                    Dim CostoUsd As Decimal = Txt_CostoUSD.Text
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SoloNum receives every key first. Enter is then marked handled and the conversion is redone
    ''' from the committed text, whether or not the focus check in TextChanged let it run.
    ''' </summary>
    Private Sub Txt_Costo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Costo.KeyDown
        SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_CostoUSD.Text = FormatNumber((CDec(Txt_Costo.Text) / ConfigPOS.TasaCambio.TasaUsd), 6)
            Txt_Costo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Normalises the box when the user leaves it. Blank text becomes 0.00 and converts to a USD
    ''' cost of zero.
    ''' </summary>
    Private Sub Txt_Costo_LostFocus(sender As Object, e As EventArgs) Handles Txt_Costo.LostFocus
        If Len(Trim(Txt_Costo.Text)) = 0 Then
            Txt_Costo.Text = FormatNumber(0, 2)
            Txt_CostoUSD.Text = FormatNumber((CDec(Txt_Costo.Text) / ConfigPOS.TasaCambio.TasaUsd), 6)
        Else
            Try
                ' When the text is not valid input to CDec, or the rate makes the division fail,
                ' both cost boxes are reset to 0.00.
                Txt_CostoUSD.Text = FormatNumber((CDec(Txt_Costo.Text) / ConfigPOS.TasaCambio.TasaUsd), 6)
            Catch ex As Exception
                Txt_Costo.Text = FormatNumber(0, 2)
                Txt_CostoUSD.Text = FormatNumber(0, 2)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Mirror of Txt_Costo_TextChanged in the other direction: the USD cost is multiplied by
    ''' TasaUsd. For example, 100 at a rate of 36 gives 3600.000000 in Txt_Costo.
    ''' </summary>
    Private Sub Txt_CostoUSD_TextChanged(sender As Object, e As EventArgs) Handles Txt_CostoUSD.TextChanged
        Dim Monto As Decimal = 0

        Try

            ' The focus guard keeps the local-cost handler from feeding the value back here while
            ' this box is the one being edited.
            If sender.ContainsFocus = True Then
                If IsNumeric(Txt_CostoUSD.Text) = True Then
                    Monto = Txt_CostoUSD.Text
                Else
                    Monto = 0
                    Txt_CostoUSD.Text = Monto
                End If
                Txt_Costo.Text = FormatNumber((Monto * ConfigPOS.TasaCambio.TasaUsd), 6)

                If IsNumeric(Txt_Costo.Text) = True Then
                    Dim Costo As Decimal = Txt_Costo.Text
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same Enter handling as Txt_Costo_KeyDown, but it multiplies the USD cost into the local
    ''' cost.
    ''' </summary>
    Private Sub Txt_CostoUsd_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CostoUSD.KeyDown
        SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Costo.Text = FormatNumber((CDec(Txt_CostoUSD.Text) * ConfigPOS.TasaCambio.TasaUsd), 6)
            Txt_CostoUSD.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Blank text becomes 0.00 before converting, and any failure zeroes both boxes, so the pair is
    ''' never left holding one value and one error.
    ''' </summary>
    Private Sub Txt_CostoUsd_LostFocus(sender As Object, e As EventArgs) Handles Txt_CostoUSD.LostFocus
        If Len(Trim(Txt_CostoUSD.Text)) = 0 Then
            Txt_CostoUSD.Text = FormatNumber(0, 2)
            Txt_Costo.Text = FormatNumber((CDec(Txt_CostoUSD.Text) * ConfigPOS.TasaCambio.TasaUsd), 6)
        Else
            Try
                Txt_Costo.Text = FormatNumber((CDec(Txt_CostoUSD.Text) * ConfigPOS.TasaCambio.TasaUsd), 6)
            Catch ex As Exception
                Txt_Costo.Text = FormatNumber(0, 2)
                Txt_CostoUSD.Text = FormatNumber(0, 2)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Filters keys through SoloNum, and swallows Enter so it has no further effect in this box.
    ''' </summary>
    Private Sub Txt_MargGanancia_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_MargGanancia.KeyDown
        SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' An empty or whitespace-only margin becomes 0.00 when focus leaves, so later numeric reads of
    ''' the box see a number.
    ''' </summary>
    Private Sub Txt_MargGanancia_LostFocus(sender As Object, e As EventArgs) Handles Txt_MargGanancia.LostFocus
        If String.IsNullOrWhiteSpace(Txt_MargGanancia.Text) Then
            Txt_MargGanancia.Text = FormatNumber(0, 2)
        End If
    End Sub

    ''' <summary>
    ''' Every column is first hidden and set read-only. Only the three named columns are shown, and
    ''' Bloqueado is the only one the user can edit. A missing column name throws, and the message
    ''' box shows the error.
    ''' </summary>
    Private Sub DarFormatoProveedores()
        Try
            For i As Integer = 0 To Me.Grd_Proveedores.ColumnCount - 1
                Me.Grd_Proveedores.Columns(i).Visible = False
                Me.Grd_Proveedores.Columns(i).ReadOnly = True
            Next

            Me.Grd_Proveedores.Columns("Id_Proveedor").Visible = True
            Me.Grd_Proveedores.Columns("NombreProveedor").Visible = True
            Me.Grd_Proveedores.Columns("Bloqueado").Visible = True
            Me.Grd_Proveedores.Columns("Bloqueado").ReadOnly = False

            Me.Grd_Proveedores.Columns("Id_Proveedor").HeaderText = "Cód.Proveedor"
            Me.Grd_Proveedores.Columns("NombreProveedor").HeaderText = "Proveedor"
            Me.Grd_Proveedores.Columns("Bloqueado").HeaderText = "Bloqueado"

            ' When the visible columns are wider than the grid, the name column is fixed at 100
            ' pixels and the grid scrolls. Otherwise the name column fills the spare width.
            If Me.Grd_Proveedores.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Me.Grd_Proveedores.Width Then
                Me.Grd_Proveedores.Columns("NombreProveedor").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Me.Grd_Proveedores.Columns("NombreProveedor").Width = 100
            Else
                Me.Grd_Proveedores.Columns("NombreProveedor").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' BuscarProveedor fills the dataset through its ByRef parameter. A supplier is added only when
    ''' that dataset has at least one table with at least one row.
    ''' </summary>
    Private Sub Btn_AgregarProveedor_Click(sender As Object, e As EventArgs) Handles Btn_AgregarProveedor.Click
        Dim Ds_Proveedor As DataSet = New DataSet

        BuscarProveedor(Ds_Proveedor)

        If Ds_Proveedor.Tables.Count > 0 Then
            If Ds_Proveedor.Tables(0).Rows.Count > 0 Then
                AgregarProveedor(Ds_Proveedor)
            End If
        End If

    End Sub

    Private Sub BuscarProveedor(ByRef ds_Proveedor As DataSet)
        ' This web-service result stays as the outcome when the search dialog leaves no rows in
        ' Ds_GBusqueda.
        ds_Proveedor = Ws.GetProveedorByCodigo("")

        ' Frm_Busqueda is modal, and its result is read from the shared Ds_GBusqueda after the
        ' dialog closes.
        Dim _Servidor As New Frm_Busqueda()
        With _Servidor
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "PROVEEDOR"
            .Text = "Buscar Proveedor"
            .Lbl_Buscar.Text = "Codigo/Nombre"
            .ShowDialog()
        End With
        _Servidor.Dispose()

        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ' Copy is taken before the Reset below, so the caller keeps the rows after the
                ' shared dataset is cleared.
                ds_Proveedor = Ds_GBusqueda.Copy
            End If
        End If

        ' Clears the shared dataset so the next search starts with no tables.
        Ds_GBusqueda.Reset()

    End Sub

    ''' <summary>
    ''' Only the first row of the search result is used. The supplier is rejected when its
    ''' Id_Proveedor, compared as a string, is already in ART_PROVEEDORES, and a new supplier starts
    ''' unblocked.
    ''' </summary>
    Private Sub AgregarProveedor(ByVal ds_Proveedor As DataSet)
        If ds_Proveedor.Tables.Count > 0 Then
            If ds_Proveedor.Tables(0).Rows.Count > 0 Then
                If DatosArticulo.Tables("ART_PROVEEDORES").AsEnumerable.Any(Function(x) x.Field(Of String)("Id_Proveedor") = ds_Proveedor.Tables(0).Rows(0).Item("Id_Proveedor").ToString()) = True Then
                    MensajeLocal("El proveedor ya se encuentra agregado al articulo", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                Dim dr As DataRow = DatosArticulo.Tables("ART_PROVEEDORES").NewRow()
                dr("CodArticulo") = Me.Txt_CodArticulo.Text
                dr("Id_Proveedor") = ds_Proveedor.Tables(0).Rows(0).Item("Id_Proveedor")
                dr("NombreProveedor") = ds_Proveedor.Tables(0).Rows(0).Item("NombreProveedor")
                dr("Bloqueado") = False
                DatosArticulo.Tables("ART_PROVEEDORES").Rows.Add(dr)

            End If

        End If
    End Sub


    ''' <summary>
    ''' Removes the supplier on the grid's current row from ART_PROVEEDORES, matching it by
    ''' Id_Proveedor.
    ''' </summary>
    Private Sub Btn_EliminaProveedor_Click(sender As Object, e As EventArgs) Handles Btn_EliminaProveedor.Click
        Dim IdProveedorGrilla As String
        Dim fila As Integer = 0

        Try

            If DatosArticulo.Tables("ART_PROVEEDORES").Rows.Count = 0 Then Exit Sub

            ' With no current cell, the exception is swallowed and fila stays 0, so the first grid
            ' row is used.
            Try
                fila = Grd_Proveedores.CurrentCell.RowIndex
            Catch
            End Try

            IdProveedorGrilla = Grd_Proveedores.Rows(fila).Cells("Id_Proveedor").Value?.ToString()
            Dim cfilas As DataRow = DatosArticulo.Tables("ART_PROVEEDORES").AsEnumerable().FirstOrDefault(Function(x) x.Field(Of String)("Id_Proveedor") = IdProveedorGrilla)

            If cfilas IsNot Nothing Then
                ' AcceptChanges right after Delete removes the row from the table entirely. The
                ' table then keeps no Deleted row state for this supplier.
                cfilas.Delete()
                DatosArticulo.Tables("ART_PROVEEDORES").AcceptChanges()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A checkbox edit would otherwise stay uncommitted until the cell loses focus. Committing on
    ''' the dirty state makes CellValueChanged fire as soon as the box is clicked.
    ''' </summary>
    Private Sub Grd_Proveedores_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Proveedores.CurrentCellDirtyStateChanged
        If Grd_Proveedores.IsCurrentCellDirty Then
            Grd_Proveedores.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub Grd_Proveedores_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Proveedores.CellValueChanged
        ' Reacts only to the Bloqueado column of data rows. The header row has index -1 and is
        ' excluded.
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = Grd_Proveedores.Columns("Bloqueado").Index Then
                Try
                    Dim Fila As DataGridViewRow = Grd_Proveedores.Rows(e.RowIndex)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub Btn_BuscarUMVenta_Click(sender As Object, e As EventArgs) Handles Btn_BuscarUMVenta.Click
        ' A unit-of-measure group must be chosen first, because the sales-unit search depends on
        ' GrpUMActual.
        If GrpUMActual = "" Then
            MensajeLocal("Debe seleccionar un grupo de unidades de medida", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' The Caso value tells Frm_Busqueda which search to run. The dialog is disposed as soon as
        ' it returns.
        Dim frm As Frm_Busqueda = New Frm_Busqueda() With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "BUSQUEDA_UND_MED_VENTA_MAESTROARTICULO",
            .Text = "Buscar Uniddad Medida"
        }
        frm.Lbl_Buscar.Text = "Código/Descripción"

        frm.Txt_Filtro.Focus()
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Turning the warranty off also clears the warranty time, so a stale value is not left in the
    ''' disabled box.
    ''' </summary>
    Private Sub Chk_Garantia_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Garantia.CheckedChanged
        If Chk_Garantia.Checked = True Then
            Me.Txt_TiempoGarantia.Enabled = True
        Else
            Me.Txt_TiempoGarantia.Enabled = False
            Me.Txt_TiempoGarantia.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Same hide-then-show layout as DarFormatoProveedores. UbicacionDefault is visible only when
    ''' ConfigPOS.ManejaUbicaciones is on.
    ''' </summary>
    Private Sub DarFormatoAlmacenes()
        Try
            For i As Integer = 0 To Me.Grd_Almacenes.ColumnCount - 1
                Me.Grd_Almacenes.Columns(i).Visible = False
            Next

            Me.Grd_Almacenes.Columns("CodigoAlmacen").Visible = True
            Me.Grd_Almacenes.Columns("NombreAlmacen").Visible = True
            Me.Grd_Almacenes.Columns("AlmBloqueado").Visible = True
            Me.Grd_Almacenes.Columns("Existencia").Visible = True
            Me.Grd_Almacenes.Columns("StockComprometido").Visible = True
            Me.Grd_Almacenes.Columns("StockEnPedidoComp").Visible = True
            Me.Grd_Almacenes.Columns("StockDisponible").Visible = True
            Me.Grd_Almacenes.Columns("StockMin").Visible = True
            Me.Grd_Almacenes.Columns("StockMax").Visible = True
            Me.Grd_Almacenes.Columns("UbicacionDefault").Visible = ConfigPOS.ManejaUbicaciones

            Me.Grd_Almacenes.Columns("CodigoAlmacen").HeaderText = "Código"
            Me.Grd_Almacenes.Columns("NombreAlmacen").HeaderText = "Almacén"
            Me.Grd_Almacenes.Columns("AlmBloqueado").HeaderText = "Bloqueado"
            Me.Grd_Almacenes.Columns("Existencia").HeaderText = "Stock"
            Me.Grd_Almacenes.Columns("StockComprometido").HeaderText = "Stock Comprometido"
            Me.Grd_Almacenes.Columns("StockEnPedidoComp").HeaderText = "Stock en Pedido Comp."
            Me.Grd_Almacenes.Columns("StockDisponible").HeaderText = "Stock Disponible"
            Me.Grd_Almacenes.Columns("StockMin").HeaderText = "Stock Mínimo"
            Me.Grd_Almacenes.Columns("StockMax").HeaderText = "Stock Máximo"
            Me.Grd_Almacenes.Columns("UbicacionDefault").HeaderText = "Ubicación Default"

            ' Weighable articles show quantities with the configured number of decimals. For
            ' example, 3 gives "N3" and shows 12.500, while other articles use "N0" and show whole
            ' units.
            Me.Grd_Almacenes.Columns("Existencia").DefaultCellStyle.Format = If(Chk_Pesable.Checked = True, String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad), "N0")
            Me.Grd_Almacenes.Columns("StockComprometido").DefaultCellStyle.Format = If(Chk_Pesable.Checked = True, String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad), "N0")
            Me.Grd_Almacenes.Columns("StockEnPedidoComp").DefaultCellStyle.Format = If(Chk_Pesable.Checked = True, String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad), "N0")
            Me.Grd_Almacenes.Columns("StockDisponible").DefaultCellStyle.Format = If(Chk_Pesable.Checked = True, String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad), "N0")
            Me.Grd_Almacenes.Columns("StockMin").DefaultCellStyle.Format = If(Chk_Pesable.Checked = True, String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad), "N0")
            Me.Grd_Almacenes.Columns("StockMax").DefaultCellStyle.Format = If(Chk_Pesable.Checked = True, String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad), "N0")

            Me.Grd_Almacenes.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.Grd_Almacenes.Columns("StockComprometido").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.Grd_Almacenes.Columns("StockEnPedidoComp").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.Grd_Almacenes.Columns("StockDisponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.Grd_Almacenes.Columns("StockMin").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.Grd_Almacenes.Columns("StockMax").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' The width is set before the visible widths are summed, so the 200 pixels count
            ' toward the overflow check.
            Me.Grd_Almacenes.Columns("NombreAlmacen").Width = 200

            If Me.Grd_Almacenes.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Me.Grd_Almacenes.Width Then
                Me.Grd_Almacenes.Columns("NombreAlmacen").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Me.Grd_Almacenes.Columns("NombreAlmacen").Width = 200
            Else
                Me.Grd_Almacenes.Columns("NombreAlmacen").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If

            ' Totals are refreshed every time the grid is formatted. Any exception from them is
            ' shown by the Catch below.
            TotalizarAlmacenes()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sums the stock columns over every row of ART_ALMACENES, and each summed field must hold a
    ''' non-null Decimal. Quantities use the same format rule as the grid.
    ''' </summary>
    Public Sub TotalizarAlmacenes()
        Dim StockTotal As Decimal = 0
        Dim StockComprometido As Decimal = 0
        Dim StockEnPedido As Decimal = 0
        Dim StockDisponible As Decimal = 0

        StockTotal = DatosArticulo.Tables("ART_ALMACENES").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("Existencia"))
        StockComprometido = DatosArticulo.Tables("ART_ALMACENES").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("StockComprometido"))
        StockEnPedido = DatosArticulo.Tables("ART_ALMACENES").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("StockEnPedidoComp"))
        StockDisponible = DatosArticulo.Tables("ART_ALMACENES").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("StockDisponible"))

        Txt_StockTotal.Text = StockTotal.ToString(If(Chk_Pesable.Checked = True, String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad), "N0"))
        Txt_StockComprometido.Text = StockComprometido.ToString(If(Chk_Pesable.Checked = True, String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad), "N0"))
        Txt_StockPedido.Text = StockEnPedido.ToString(If(Chk_Pesable.Checked = True, String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad), "N0"))
        Txt_StockDisponible.Text = StockDisponible.ToString(If(Chk_Pesable.Checked = True, String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad), "N0"))

        ' Stock is valued at the cost in each currency. For example, 10 units at a cost of 3600
        ' gives 36,000 formatted with VenezuelaFormat, and at 100 USD gives 1,000 formatted with
        ' USAFormat.
        Txt_CostoTotalStock.Text = (StockTotal * CDec(RemCurSymbol(Txt_Costo.Text))).ToString("C2", VenezuelaFormat)
        Txt_CostoTotalStockUsd.Text = (StockTotal * CDec(RemCurSymbol(Txt_CostoUSD.Text))).ToString("C2", USAFormat)
    End Sub

    ''' <summary>
    ''' Commits checkbox edits at once, as the supplier grid does, so AlmBloqueado changes reach
    ''' CellValueChanged without waiting for the cell to lose focus.
    ''' </summary>
    Private Sub Grd_Almacenes_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Almacenes.CurrentCellDirtyStateChanged
        If Grd_Almacenes.IsCurrentCellDirty Then
            Grd_Almacenes.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Handles changes to the AlmBloqueado column only, and ignores header-row events whose index
    ''' is -1.
    ''' </summary>
    Private Sub Grd_Almacenes_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Almacenes.CellValueChanged
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = Grd_Almacenes.Columns("AlmBloqueado").Index Then
                Try
                    Dim Fila As DataGridViewRow = Grd_Almacenes.Rows(e.RowIndex)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub


End Class
