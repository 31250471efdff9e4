Imports System.Data.DataTableExtensions
Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns "0" on success or the exception message on any failure, so callers must compare the
    ''' string. Reads every article field from row 0 of ds_Articulo, which must already hold the
    ''' article being added. NroLineaDocBase of -1 means no base document line; any other value
    ''' takes discount and pending quantity from the article row instead of the quantity box.
    ''' </summary>
    Public Function AgregarArticulo(ByVal NroLineaDocBase As Integer) As String
        Try
            Dim Precio As Decimal = 0.0
            Dim PrecioUsd As Decimal = 0.0
            Dim PorcDesc As Decimal = 0.0
            ' Implicit text-to-Decimal conversion; non-numeric text throws and comes back as the
            ' returned message.
            Dim CantPend As Decimal = Txt_Cantidad.Text


            ' The cost box is read in the selected currency and the other amount is derived with
            ' Txt_Tasa: cost 100 under "Bs" with rate 4 gives PrecioUsd 25, while cost 25
            ' otherwise gives Precio 100. A zero rate throws on the "Bs" branch and is returned as
            ' the message.
            If Me.Cmb_Moneda.Text = "Bs" Then
                Precio = Me.Txt_Costo.Text
                PrecioUsd = Precio / CDec(Txt_Tasa.Text)
            Else
                PrecioUsd = Txt_Costo.Text
                Precio = PrecioUsd * CDec(Txt_Tasa.Text)
            End If

            If NroLineaDocBase <> -1 Then
                PorcDesc = ds_Articulo.Tables(0).Rows.Item(0)("PorcDescuento")
                CantPend = ds_Articulo.Tables(0).Rows.Item(0)("CantPendiente")
            End If

            Dim NewRowLine As DataRow = DatosNotaCreditoProveedor.Tables("LINE").NewRow
            NewRowLine("NumDoc") = Correlativo
            ' Count + 1 assumes the existing lines are numbered 1..n without gaps, which
            ' EliminarArticulo keeps by renumbering after every removal.
            NewRowLine("NroLinea") = DatosNotaCreditoProveedor.Tables("LINE").Rows.Count + 1
            NewRowLine("NroLineaDocBase") = NroLineaDocBase
            NewRowLine("CodArticulo") = ds_Articulo.Tables(0).Rows.Item(0)("CodArticulo")
            NewRowLine("NombreArticulo") = ds_Articulo.Tables(0).Rows.Item(0)("NomArticulo")
            NewRowLine("Cantidad") = CDec(Me.Txt_Cantidad.Text)
            NewRowLine("CantPendiente") = CantPend
            ' Serial or IMEI articles are handled in single pieces ("PZA", factor 1); others use
            ' the purchase unit and its factor, so quantity 3 with factor 12 gives CantidadXUndMed
            ' 36.
            NewRowLine("UndMed") = If(UCase(ds_Articulo.Tables(0).Rows.Item(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows.Item(0)("HasImei"), "PZA", ds_Articulo.Tables(0).Rows.Item(0)("UMCompra"))
            NewRowLine("FactorUM") = If(UCase(ds_Articulo.Tables(0).Rows.Item(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows.Item(0)("HasImei"), 1, ds_Articulo.Tables(0).Rows.Item(0)("FactorUMCompra"))
            NewRowLine("CantidadXUndMed") = CDec(Me.Txt_Cantidad.Text) * NewRowLine("FactorUM")
            NewRowLine("Existencia") = CDec(Me.Txt_Existencia.Text)
            NewRowLine("Estatus") = False
            NewRowLine("ArtMedible") = If(UCase(ds_Articulo.Tables(0).Rows.Item(0)("Pesable")) = "SI", True, False)
            NewRowLine("ArtLote") = ds_Articulo.Tables(0).Rows.Item(0)("Perecedero")
            NewRowLine("FechaExpiracion") = New Date(2999, 01, 30)
            NewRowLine("Lote") = "N/A"
            NewRowLine("Serializado") = If(UCase(ds_Articulo.Tables(0).Rows.Item(0)("Serial")) = "SI", True, False)
            NewRowLine("IMEI") = ds_Articulo.Tables(0).Rows.Item(0)("HasImei")
            ' Serial or IMEI articles expect one serial per unit of quantity; other articles
            ' expect none.
            NewRowLine("CantSeriales") = If(UCase(ds_Articulo.Tables(0).Rows.Item(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows.Item(0)("HasImei"), CDec(Txt_Cantidad.Text), 0)
            NewRowLine("CodAlmacen") = Me.Txt_CodAlmacen.Text
            NewRowLine("NomAlmacen") = Me.Lbl_Almacen.Text
            NewRowLine("RequiereUbicacion") = Me.Almacen.UbicacionesActivas
            NewRowLine("Ubicacion") = ""
            NewRowLine("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
            NewRowLine("Sucursal") = ConfigPOS.Sucursal.NombreSucursal
            NewRowLine("Precio") = Precio
            NewRowLine("PrecioUsd") = PrecioUsd
            ' Unit-of-measure price is the line price divided by the factor, e.g. Precio 120 with
            ' factor 12 gives 10.
            NewRowLine("Precio_UM") = Precio / NewRowLine("FactorUM")
            NewRowLine("PrecioUsd_UM") = PrecioUsd / NewRowLine("FactorUM")
            ' Totals cascade in both currencies: quantity times price, then the item discount,
            ' then PorcDescFin on the discounted amount, then tax on that result. Example: 2 x 50
            ' = 100; 10% leaves 90; 5% removes 4.5 leaving 85.5; 16% tax adds 13.68 for a Total of
            ' 99.18.
            NewRowLine("TotalLinea") = CDec(Me.Txt_Cantidad.Text) * Precio
            NewRowLine("TotalLineaUsd") = CDec(Me.Txt_Cantidad.Text) * PrecioUsd
            NewRowLine("PorcDescuento") = PorcDesc
            NewRowLine("MontoDescuento") = NewRowLine("TotalLinea") * (NewRowLine("PorcDescuento") / 100)
            NewRowLine("MontoDescuentoUsd") = NewRowLine("TotalLineaUsd") * (NewRowLine("PorcDescuento") / 100)
            NewRowLine("TotalLineaDespDesc") = NewRowLine("TotalLinea") - NewRowLine("MontoDescuento")
            NewRowLine("TotalLineaDespDescUsd") = NewRowLine("TotalLineaUsd") - NewRowLine("MontoDescuentoUsd")
            NewRowLine("PorcDescuentoFin") = PorcDescFin
            NewRowLine("MontoDescuentoFin") = NewRowLine("TotalLineaDespDesc") * (NewRowLine("PorcDescuentoFin") / 100)
            NewRowLine("MontoDescuentoFinUsd") = NewRowLine("TotalLineaDespDescUsd") * (NewRowLine("PorcDescuentoFin") / 100)
            NewRowLine("TotalLineaDespDescFin") = NewRowLine("TotalLineaDespDesc") - NewRowLine("MontoDescuentoFin")
            NewRowLine("TotalLineaDespDescFinUsd") = NewRowLine("TotalLineaDespDescUsd") - NewRowLine("MontoDescuentoFinUsd")
            NewRowLine("CodImpuesto") = ds_Articulo.Tables(0).Rows.Item(0)("Impuesto")
            NewRowLine("PorcImpuesto") = ds_Articulo.Tables(0).Rows.Item(0)("PorcImpuesto")
            NewRowLine("MontoImpuesto") = NewRowLine("TotalLineaDespDescFin") * (NewRowLine("PorcImpuesto") / 100)
            NewRowLine("MontoImpuestoUsd") = NewRowLine("TotalLineaDespDescFinUsd") * (NewRowLine("PorcImpuesto") / 100)
            NewRowLine("Total") = NewRowLine("TotalLineaDespDescFin") + NewRowLine("MontoImpuesto")
            NewRowLine("TotalUsd") = NewRowLine("TotalLineaDespDescFinUsd") + NewRowLine("MontoImpuestoUsd")
            NewRowLine("CodMarca") = ds_Articulo.Tables(0).Rows.Item(0)("CodMarca")
            NewRowLine("NomMarca") = ds_Articulo.Tables(0).Rows.Item(0)("NomMarca")
            ' ArtServicio and AplicaISLR are both true exactly when the article's ArtInv is false.
            NewRowLine("ArtServicio") = If(CBool(ds_Articulo.Tables(0).Rows.Item(0)("ArtInv")) = True, False, True)
            NewRowLine("AplicaISLR") = If(CBool(ds_Articulo.Tables(0).Rows.Item(0)("ArtInv")) = True, False, True)
            NewRowLine("AplicaRRMM") = ds_Articulo.Tables(0).Rows.Item(0)("AplicaRRMM")
            NewRowLine("CodRetISLR") = ""
            NewRowLine("CodRetRRMM") = ""
            DatosNotaCreditoProveedor.Tables("LINE").Rows.Add(NewRowLine)
            DatosNotaCreditoProveedor.GetChanges()
            ' Locations are copied only for base-document lines in a warehouse with active
            ' locations; the new line's number is passed so the location row points to it.
            If NroLineaDocBase <> -1 Then
                If Almacen.UbicacionesActivas = True Then
                    Call AsignarUbicacionNotaCreditoProveedor(NewRowLine("NroLinea"), NroLineaDocBase)
                End If
            End If
            ' Once a line exists, rate, currency and document type are locked so every line shares
            ' them; EliminarArticulo unlocks them when the grid empties.
            ContinuaAgregarSeriales = False
            Me.Txt_Tasa.Enabled = False
            Me.Cmb_Moneda.Enabled = False
            Me.Cbo_TipoDoc.Enabled = False
            DarFormatoNotaCreditoProveedor()
            PintarCeldasEspeciales()
            LimpiarAgregar()

            Return "0"
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Gives the new line the location of the base document line by matching NroLineaDoc in
    ''' DatosFactProveedor's UBICACIONES. Only when exactly one location row matches is a row added;
    ''' none or several return with no location and no message. The whole entered quantity goes to
    ''' that single location.
    ''' </summary>
    Private Sub AsignarUbicacionNotaCreditoProveedor(ByVal NroLineaDoc As Integer, ByVal NroLineaDocBase As Integer)
        Try
            Dim CodUbicacion As String = ""
            Dim NewRowUbic As DataRow
            Dim DrRowsUbic As DataRow()
            DrRowsUbic = DatosFactProveedor.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", NroLineaDocBase))
            If DrRowsUbic.Count > 0 Then
                If DrRowsUbic.Count <= 1 Then
                    CodUbicacion = DrRowsUbic.First.Item("CodUbicacion")
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            ' A matched row with an empty location code warns the user and adds nothing.
            If String.IsNullOrEmpty(CodUbicacion) Then
                MensajeLocal("No se ha podido asignar una ubicación para el artículo, por favor verifique", Globales.TipoMensaje.Advertencia)
                Exit Sub
            Else
                NewRowUbic = DatosNotaCreditoProveedor.Tables("UBICACIONES").NewRow
                NewRowUbic("NumDoc") = Correlativo
                ' NroLinea numbers the row within the whole UBICACIONES table, while NroLineaUbic
                ' is 1 because the line gets exactly one location.
                NewRowUbic("NroLinea") = DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows.Count + 1
                NewRowUbic("NroLineaDoc") = NroLineaDoc
                NewRowUbic("NroLineaUbic") = 1
                NewRowUbic("CodArticulo") = ds_Articulo.Tables(0).Rows.Item(0)("CodArticulo")
                NewRowUbic("CodUbicacion") = CodUbicacion
                NewRowUbic("Cantidad") = CDec(Me.Txt_Cantidad.Text)
                ' Recomputes the same unit factor rule used for FactorUM in AgregarArticulo,
                ' straight from the article row.
                NewRowUbic("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * If(UCase(ds_Articulo.Tables(0).Rows.Item(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows.Item(0)("HasImei"), 1, ds_Articulo.Tables(0).Rows.Item(0)("FactorUMCompra"))
                DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows.Add(NewRowUbic)
                DatosNotaCreditoProveedor.GetChanges()
            End If
        Catch ex As Exception
            ' Errors are only shown as a warning and not passed on, so AgregarArticulo still
            ' returns "0" after a failed location copy.
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub
    Private Sub Btn_Elimina_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        EliminarArticulo()
    End Sub
    ''' <summary>
    ''' Removes the grid's current line and its serial, lot and location rows, then renumbers
    ''' everything and totals again; errors are shown in a message box.
    ''' </summary>
    Private Sub EliminarArticulo()
        Try
            Dim rIndex As Integer
            If Me.Grd_Articulos.Rows.Count > 0 Then
                Dim Grillas As DataGridViewRow
                ' Falls back to the first grid row when reading CurrentRow throws.
                Try
                    Grillas = Grd_Articulos.CurrentRow
                Catch ex As Exception
                    Grillas = Grd_Articulos.Rows.Item(0)
                End Try
                '***************RESEAR LINEAS*******************
                rIndex = Grillas.Cells("NroLinea").Value
                ' First throws when no LINE row has that number, which ends in the outer message
                ' box.
                Dim DeletedRow As DataRow = DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", Grillas.Cells("NroLinea").Value)).First
                DatosNotaCreditoProveedor.Tables("LINE").Rows.Remove(DeletedRow)
                DatosNotaCreditoProveedor.GetChanges()
                ' Children are removed by the old number before renumbering, because afterwards
                ' another line may have taken that number and would lose its rows.
                For Each ItmS In DatosNotaCreditoProveedor.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", rIndex))
                    DatosNotaCreditoProveedor.Tables("SERIAL").Rows.Remove(ItmS)
                Next
                For Each ItmL In DatosNotaCreditoProveedor.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", rIndex))
                    DatosNotaCreditoProveedor.Tables("LOTES").Rows.Remove(ItmL)
                Next
                For Each ItmU In DatosNotaCreditoProveedor.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", rIndex))
                    DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows.Remove(ItmU)
                Next
                '******************RE-ENUMERAR LINEAS************************
                Dim Z As Integer = 0
                For Each Item As DataRow In DatosNotaCreditoProveedor.Tables("LINE").Rows
                    Z = Z + 1
                    Dim index As Integer = Item("NroLinea")
                    Item("NroLinea") = Z

                    Dim RowsS As DataRow() = DatosNotaCreditoProveedor.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", index))
                    If RowsS.Length > 0 Then
                        For Each R In RowsS
                            R("NroLineaDoc") = Z
                        Next
                        DatosNotaCreditoProveedor.GetChanges()
                    End If

                    Dim RowsL As DataRow() = DatosNotaCreditoProveedor.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", index))
                    If RowsL.Length > 0 Then
                        For Each R In RowsL
                            R("NroLineaDoc") = Z
                        Next
                        DatosNotaCreditoProveedor.GetChanges()
                    End If

                    Dim RowsU As DataRow() = DatosNotaCreditoProveedor.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", index))
                    If RowsU.Length > 0 Then
                        For Each R In RowsU
                            R("NroLineaDoc") = Z
                        Next
                        DatosNotaCreditoProveedor.GetChanges()
                    End If
                Next
                DatosNotaCreditoProveedor.GetChanges()
                Dim J As Integer = 0
                ' Each child table's own NroLinea is then renumbered 1..n in table order, closing
                ' the gaps left by removed rows.
                For Each ItmS As DataRow In DatosNotaCreditoProveedor.Tables("SERIAL").Rows
                    J = J + 1
                    ItmS("NroLinea") = J
                Next
                Dim k As Integer = 0
                For Each ItmL As DataRow In DatosNotaCreditoProveedor.Tables("LOTES").Rows
                    k = k + 1
                    ItmL("NroLinea") = k
                Next
                Dim LU As Integer = 0
                For Each ItmU As DataRow In DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows
                    LU = LU + 1
                    ItmU("NroLinea") = LU
                Next
                ' Marks all rows unchanged so later change tracking starts from this renumbered
                ' state.
                DatosNotaCreditoProveedor.AcceptChanges()
                Call PintarCeldasEspeciales()
                Call TotalizarLineas()
            End If
            ' With no lines left the document type is editable again; rate and currency unlock
            ' only when no invoice number is entered.
            If Me.Grd_Articulos.Rows.Count = 0 Then
                Me.Cbo_TipoDoc.Enabled = True
                If Len(Trim(Me.Txt_Factura.Text)) = 0 Then
                    Txt_Tasa.Enabled = True
                    Cmb_Moneda.Enabled = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Renumbers non-deleted LINE rows 1..n and moves child rows whose DocLineColumn equals a
    ''' line's old number, though the new number is always written to NroLineaDoc. Afterwards each
    ''' child table's own NroLinea is renumbered.
    ''' </summary>
    Private Sub ReindexarLineas(ByRef DatosDocumento As DataSet, ByVal DocLineColumn As String)
        Dim NumLinea As Integer = 1
        For Each Linea As DataRow In DatosDocumento.Tables("LINE").AsEnumerable.Where(Function(r) r.RowState <> DataRowState.Deleted)
            Dim NumLineaAnterior As Integer = Linea("NroLinea")
            Linea("NroLinea") = NumLinea

            'REINDEXAR NUMERO DE LINEA EN SERIALES
            DatosDocumento.Tables("SERIAL").AsEnumerable.Where(Function(f) f(DocLineColumn) = NumLineaAnterior).ToList.ForEach(Sub(RowSerial) RowSerial("NroLineaDoc") = NumLinea)

            'REINDEXAR NUMERO DE LINEA EN LOTES
            DatosDocumento.Tables("LOTES").AsEnumerable.Where(Function(f) f(DocLineColumn) = NumLineaAnterior).ToList.ForEach(Sub(RowLote) RowLote("NroLineaDoc") = NumLinea)

            'REINDEXAR NUMERO DE LINEA EN UBICACIONES
            DatosDocumento.Tables("UBICACIONES").AsEnumerable.Where(Function(f) f(DocLineColumn) = NumLineaAnterior).ToList.ForEach(Sub(RowUbicacion) RowUbicacion("NroLineaDoc") = NumLinea)

            ' The counter grows only for non-deleted lines, so deleted rows leave no gaps.
            NumLinea = NumLinea + 1
        Next
        ReindexarTabla(DatosDocumento.Tables("SERIAL"), "NroLinea")
        ReindexarTabla(DatosDocumento.Tables("LOTES"), "NroLinea")
        ReindexarTabla(DatosDocumento.Tables("UBICACIONES"), "NroLinea")
    End Sub
    ''' <summary>
    ''' Numbers the non-deleted rows 1..n in table order in the given column; an empty table is left
    ''' as it is.
    ''' </summary>
    Private Sub ReindexarTabla(ByVal dt As DataTable, ByVal lineColumn As String)
        If dt.Rows.Count > 0 Then
            Dim NumLinea As Integer = 1
            For Each Linea As DataRow In dt.AsEnumerable.Where(Function(r) r.RowState <> DataRowState.Deleted)
                Linea(lineColumn) = NumLinea
                NumLinea = NumLinea + 1
            Next
        End If
    End Sub
End Class
