' Builds and removes the detail lines of an inventory adjustment held in the DatosAjuste DataSet.
' Its LINE table has one row per article, and its SERIAL, LOTES and UBICACIONES tables point back
' to a line through NroLineaDoc. AgregarArticulo prices the first row of ds_Articulo in both
' currencies from the form's quantity and rate, appends it, and may add a location row through
' AsignarUbicacionEntrada; document type, rate and currency then stay locked until the grid is
' empty again. EliminarArticulo removes the current line and its child rows, renumbers LINE from
' 1, re-points the children and renumbers each child table. TotalizarLineas refreshes the footer
' after either path.
Imports System.Globalization
Imports System.Drawing
Imports System.Windows.Forms
Imports NORVALOR_ComponentesVisuales
Imports BELRINIA.Clases
Imports System.Linq

Partial Public Class Frm_AjusteInventario
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Funciones"

    ''' <summary>
    ''' Returns "0" on success or the exception message on failure, so callers must test the string
    ''' rather than catch. It expects ds_Articulo to hold at least one row and Txt_Tasa and
    ''' Txt_Cantidad to parse as decimals. Both currency branches reach the same figures from
    ''' CostoUsd: with CostoUsd 2, Tasa 40 and Cantidad 3, Costo is 80, Total 240 and TotalUsd 6.
    ''' Only the Bs branch divides by the rate, so a zero rate fails there but gives zero Bs amounts
    ''' in the other branch.
    ''' </summary>
    Public Function AgregarArticulo() As String
        Try

            If Cmb_Moneda.Text = "Bs" Then
                dec_Costo = CDec(ds_Articulo.Tables(0).Rows(0)("CostoUsd")) * CDec(Txt_Tasa.Text)
                dec_CostoUsd = dec_Costo / CDec(Txt_Tasa.Text)
                dec_Total = CDec(Txt_Cantidad.Text) * dec_Costo
                dec_TotalUsd = dec_Total / CDec(Txt_Tasa.Text)
            Else
                dec_CostoUsd = CDec(ds_Articulo.Tables(0).Rows(0)("CostoUsd"))
                dec_Costo = dec_CostoUsd * CDec(Txt_Tasa.Text)
                dec_TotalUsd = CDec(Txt_Cantidad.Text) * dec_CostoUsd
                dec_Total = dec_TotalUsd * CDec(Txt_Tasa.Text)
            End If

            Dim row As DataRow = DatosAjuste.Tables("LINE").NewRow
            row("NumDoc") = Correlativo
            ' The new number is count + 1, which stays unique only because EliminarArticulo keeps
            ' the lines numbered 1..n without gaps.
            row("NroLinea") = DatosAjuste.Tables("LINE").Rows.Count + 1
            row("NroLineaDocBase") = -1
            row("CodArticulo") = ds_Articulo.Tables(0).Rows(0)("CodArticulo")
            row("NombreArticulo") = ds_Articulo.Tables(0).Rows(0)("NomArticulo")
            row("Cantidad") = CDec(Txt_Cantidad.Text)
            ' Articles that are serialized or have an IMEI are always counted in pieces with
            ' factor 1; any other article uses its purchase unit and factor. The same test is
            ' repeated for FactorUM, CantSeriales and the location quantity.
            row("UndMed") = If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0)("HasImei"), "PZA", ds_Articulo.Tables(0).Rows(0)("UMCompra"))
            row("FactorUM") = If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0)("HasImei"), 1, ds_Articulo.Tables(0).Rows(0)("FactorUMCompra"))
            ' Converts to base units, so 2 units with a factor of 12 become 24.
            row("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * row("FactorUM")
            row("Existencia") = CDec(Txt_Existencia.Text)
            ' Only EMI adds to stock and every other type subtracts: with Existencia 10 and 24
            ' base units, EMI gives 34 and any other type gives -14. CalcularStockFinal applies
            ' the same rule.
            row("StockFinal") = row("Existencia") + If(UCase(Cbo_TipoDoc.SelectedValue) = "EMI", row("CantidadXUndMed"), row("CantidadXUndMed") * -1)
            row("Estatus") = False
            row("ArtMedible") = If(UCase(ds_Articulo.Tables(0).Rows(0)("Pesable")) = "SI", True, False)
            row("ArtLote") = ds_Articulo.Tables(0).Rows(0)("Perecedero")
            row("FechaExpiracion") = #1/30/2999#
            row("Lote") = "N/A"
            row("Serializado") = If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI", True, False)
            row("IMEI") = ds_Articulo.Tables(0).Rows(0)("HasImei")
            row("CantSeriales") = If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0)("HasImei"), CDec(Txt_Cantidad.Text), 0)
            row("CodAlmacen") = Txt_CodAlmacen.Text
            row("NomAlmacen") = Lbl_Almacen.Text
            row("RequiereUbicacion") = Almacen.UbicacionesActivas
            row("Ubicacion") = ""
            row("CodSucursal") = Globales.ConfigPOS.Sucursal.CodSucursal
            row("Sucursal") = Globales.ConfigPOS.Sucursal.NombreSucursal
            row("Costo") = dec_Costo
            row("CostoUsd") = dec_CostoUsd
            ' Per-unit costs divide by FactorUM, so 80 with a factor of 12 gives about 6.67; a
            ' zero factor would throw and be returned as the message.
            row("Costo_UM") = dec_Costo / row("FactorUM")
            row("CostoUsd_UM") = dec_CostoUsd / row("FactorUM")
            row("Total") = dec_Total
            row("TotalUsd") = dec_TotalUsd
            row("CodMarca") = ds_Articulo.Tables(0).Rows(0)("CodMarca")
            row("NomMarca") = ds_Articulo.Tables(0).Rows(0)("NomMarca")

            DatosAjuste.Tables("LINE").Rows.Add(row)
            DatosAjuste.GetChanges()

            If Almacen.UbicacionesActivas Then
                ' A location row is created only when the warehouse uses locations and the
                ' document type is not SPI.
                If If(UCase(Cbo_TipoDoc.SelectedValue) = "SPI", False, True) = True Then

                    AsignarUbicacionEntrada(row("NroLinea"))

                End If
            End If

            ' Locking these controls keeps the currency and rate that priced this line fixed while
            ' lines exist; EliminarArticulo re-enables them once the grid is empty.
            ContinuaAgregarSeriales = False
            Cbo_TipoDoc.Enabled = False
            Txt_Tasa.Enabled = False
            Cmb_Moneda.Enabled = False

            DarFormato()
            PintarCeldasEspeciales()
            LimpiarAgregar()
            AgregarArticulo = "0"

        Catch ex As Exception
            AgregarArticulo = ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Picks the entry location by MetodoAsigEntrada. "0" uses the warehouse default. "1" asks the
    ''' web service for the article's last entry location and falls back to the default when it gets
    ''' no table, no row or a null. "2" adds nothing. Any other value leaves the location empty and
    ''' ends in the warning. Errors are only shown, so AgregarArticulo still reports success.
    ''' </summary>
    Private Sub AsignarUbicacionEntrada(NroLineaDoc As Integer)
        Try
            Dim ubicacionEntrada As String = ""

            Select Case Almacen.MetodoAsigEntrada.ToString.ToUpper
                Case "0"
                    ubicacionEntrada = Almacen.UbicacionDefault
                Case "1"
                    Dim dsubic As New DataSet
                    dsubic = Globales.Ws.GetUltimaUbicacionDeEntradaByAlmacen(Txt_CodAlmacen.Text,
                                                                              ds_Articulo.Tables(0).Rows(0)("CodArticulo"))

                    If Not IsNothing(dsubic) AndAlso dsubic.Tables.Count > 0 AndAlso dsubic.Tables(0).Rows.Count > 0 Then
                        If Not IsDBNull(dsubic.Tables(0).Rows(0).Item("UltUbicacionDeEntrada")) Then
                            ubicacionEntrada = dsubic.Tables(0).Rows(0).Item("UltUbicacionDeEntrada")

                        Else
                            ubicacionEntrada = Almacen.UbicacionDefault
                        End If
                    Else
                        ubicacionEntrada = Almacen.UbicacionDefault
                    End If
                Case "2"
                    Exit Sub
            End Select

            If String.IsNullOrEmpty(ubicacionEntrada) Then
                MensajeLocal("No se ha podido asignar una ubicación para el artículo, por favor verifique", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim row As DataRow
            row = DatosAjuste.Tables("UBICACIONES").NewRow
            row("NumDoc") = Correlativo
            ' NroLinea numbers rows within UBICACIONES, while NroLineaDoc ties the row to its LINE
            ' row. Every row added here is that line's first location.
            row("NroLinea") = DatosAjuste.Tables("UBICACIONES").Rows.Count + 1
            row("NroLineaDoc") = NroLineaDoc
            row("NroLineaUbic") = 1
            row("CodArticulo") = ds_Articulo.Tables(0).Rows(0)("CodArticulo")
            row("CodUbicacion") = ubicacionEntrada
            row("Cantidad") = CDec(Txt_Cantidad.Text)
            row("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0)("HasImei"), 1, ds_Articulo.Tables(0).Rows(0)("FactorUMCompra"))
            DatosAjuste.Tables("UBICACIONES").Rows.Add(row)
            DatosAjuste.GetChanges()

        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

#End Region

    Private Sub Btn_Elimina_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        EliminarArticulo()
    End Sub
    Private Sub EliminarArticulo()
        Try
            If Grd_Articulos.Rows.Count > 0 Then
                Dim dgvRow As DataGridViewRow
                Try
                    ' Falls back to the first grid row if reading CurrentRow throws.
                    dgvRow = Grd_Articulos.CurrentRow
                Catch eex As Exception
                    dgvRow = Grd_Articulos.Rows(0)
                End Try
                Dim Linea As Integer = dgvRow.Cells("NroLinea").Value
                ' First throws when no LINE row matches, and the outer handler shows that error.
                Dim Row = DatosAjuste.Tables("LINE").Select(String.Format("NroLinea='{0}'", dgvRow.Cells("NroLinea").Value))
                DatosAjuste.Tables("LINE").Rows.Remove(Row.First)
                DatosAjuste.GetChanges()
                ''Eliminar las afiliaciones secundarias segun la linea eliminada
                Dim Sec = DatosAjuste.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", Linea))
                For Each Rowdos In Sec
                    DatosAjuste.Tables("SERIAL").Rows.Remove(Rowdos)
                Next


                Dim sec1 = DatosAjuste.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", Linea))
                For Each Rowdos In sec1
                    DatosAjuste.Tables("LOTES").Rows.Remove(Rowdos)
                Next

                Dim secUbic = DatosAjuste.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", Linea))
                For Each Rowdos In secUbic
                    DatosAjuste.Tables("UBICACIONES").Rows.Remove(Rowdos)
                Next
                Dim idrow As Integer = 0
                For Each rw As DataRow In DatosAjuste.Tables("LINE").Rows
                    idrow += 1
                    Dim NroLinInt = CInt(rw.Item("NroLinea"))
                    rw.Item("NroLinea") = idrow
                    Dim detailDet = DatosAjuste.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", NroLinInt))
                    If detailDet.Length > 0 Then
                        For Each row1 In detailDet
                            row1("NroLineaDoc") = idrow
                        Next
                        DatosAjuste.GetChanges()
                    End If
                    Dim detailDet1 = DatosAjuste.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", NroLinInt))
                    If detailDet1.Length > 0 Then
                        For Each row1 In detailDet1
                            row1("NroLineaDoc") = idrow
                        Next
                        DatosAjuste.GetChanges()
                    End If
                    Dim detailDet2 = DatosAjuste.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", NroLinInt))
                    If detailDet2.Length > 0 Then
                        For Each row1 In detailDet2
                            row1("NroLineaDoc") = idrow
                        Next
                        DatosAjuste.GetChanges()
                    End If
                Next
                DatosAjuste.GetChanges()

                ' Each child table then renumbers its own NroLinea 1..n in row order, independent
                ' of the parent line numbers.
                Dim idrowDet As Integer = 0
                For Each rw As DataRow In DatosAjuste.Tables("SERIAL").Rows
                    idrowDet += 1
                    rw.Item("NroLinea") = idrowDet
                Next
                Dim idrowDet1 As Integer = 0
                For Each rw As DataRow In DatosAjuste.Tables("LOTES").Rows
                    idrowDet1 += 1
                    rw.Item("NroLinea") = idrowDet1
                Next

                Dim idrowDet2 As Integer = 0
                For Each rw As DataRow In DatosAjuste.Tables("UBICACIONES").Rows
                    idrowDet2 += 1
                    rw.Item("NroLinea") = idrowDet2
                Next


                ' Marks all remaining rows as unchanged, so the dataset reports no pending edits
                ' after a deletion.
                DatosAjuste.AcceptChanges()
                PintarCeldasEspeciales()
                TotalizarLineas()
            End If

            If Grd_Articulos.Rows.Count = 0 Then
                Cbo_TipoDoc.Enabled = True
                Txt_Tasa.Enabled = True
                Cmb_Moneda.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the entry fields, allows decimals again, refreshes the totals and returns focus to
    ''' the barcode box for the next article.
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
    ''' True when any line already holds this article code.
    ''' </summary>
    Private Function ExisteCodigoArticuloAgregadoDocumento(Codigo As String) As Boolean
        Return DatosAjuste.Tables("LINE").Select(String.Format("CodArticulo='{0}'", Codigo)).Length > 0
    End Function
    Public Sub TotalizarLineas()
        Dim TotalGen As Decimal = 0
        ' Pieces add up Cantidad in each line's own unit, not the converted CantidadXUndMed.
        ' Field(Of Decimal) fails on a null value.
        Dim TotalPiezas As Decimal = DatosAjuste.Tables("LINE").AsEnumerable().Sum(Function(S) CDec(S.Field(Of Decimal)("Cantidad")))
        If Cmb_Moneda.Text = "Bs" Then
            TotalGen = DatosAjuste.Tables("LINE").AsEnumerable().Sum(Function(S) CDec(S.Field(Of Decimal)("Total")))
        Else
            TotalGen = DatosAjuste.Tables("LINE").AsEnumerable().Sum(Function(S) CDec(S.Field(Of Decimal)("TotalUsd")))
        End If
        ' Bs totals use the VenezuelaFormat culture; any other currency is shown in en-US currency
        ' format.
        Txt_total.Text = TotalGen.ToString("C2", If(Cmb_Moneda.Text = "Bs", VenezuelaFormat, CultureInfo.GetCultureInfo("en-US")))
        txt_TPiezas.Text = FormatNumber(TotalPiezas, 2)
        Txt_cArticulos.Text = DatosAjuste.Tables("LINE").Rows.Count
    End Sub
    ''' <summary>
    ''' Recomputes StockFinal on every line with the rule used when adding. A missing document type
    ''' counts as an entry here, and any error is ignored.
    ''' </summary>
    Private Sub CalcularStockFinal()
        Try
            Dim esEntrada As Boolean = Cbo_TipoDoc.SelectedValue Is Nothing OrElse Cbo_TipoDoc.SelectedValue.ToString.ToUpper = "EMI"

            For Each r As DataRow In DatosAjuste.Tables("LINE").Rows

                Dim ExistenciaAlmacen As Decimal = r("Existencia")
                Dim CantidadMovida As Decimal = CDec(r("CantidadXUndMed")) * If(esEntrada, 1, -1)

                r("StockFinal") = ExistenciaAlmacen + CantidadMovida
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Filters keys by whether decimals are currently allowed. Enter triggers the add button, so
    ''' the quantity can be confirmed from the keyboard.
    ''' </summary>
    Private Sub Txt_Cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        If PermiteDecimales Then
            SoloNum(sender, e)
        Else
            SoloNumEntero(sender, e)
        End If

        If e.KeyCode = Keys.Enter Then Btn_Agregar.PerformClick()
    End Sub
    Private Sub Txt_Cantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Cantidad.KeyPress
        DecimalPointComa(sender, e)
    End Sub
#Region "GridEvenst Formato"

    ''' <summary>
    ''' TryCast leaves cellTextBox as Nothing when the active editor is not a text box.
    ''' </summary>
    Private Sub Grd_Articulos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles Grd_Articulos.EditingControlShowing
        Try
            cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Catch ex As Exception
            'Si deja de funcionar este evento BORRA el manejador que esta en done se llama
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try
    End Sub

#End Region


End Class
