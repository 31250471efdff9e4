' Adds and removes article lines on a supplier invoice held in the DatosFactProveedor DataSet.
' AgregarArticulo reads the entry controls and the first row of ds_Articulo, converts the cost
' between Bs and USD with the rate, and cascades discounts and tax into a new LINE row. When the
' warehouse tracks locations it also adds a linked UBICACIONES row. It then reformats the grid and
' clears the inputs. EliminarArticulo removes a line and its SERIAL, LOTES and UBICACIONES rows,
' then renumbers everything from 1. Currency and rate stay locked while any line exists.
Imports NORVALOR_COMPRAS.FuncionesGlobales
Imports System.Math
Imports NORVALOR_ComponentesVisuales.NORVALORVentanas
Imports System.Data.SqlClient

Imports NORVALOR_ComponentesVisuales.DialogosLocal
Imports NORVALOR_ComponentesVisuales.AyudasLocal
Imports NORVALOR_ComponentesVisuales.ControlesLocales
Imports BELRINIA.Extensiones
Imports BusinessEntities
Imports DevComponents.DotNetBar.Controls

Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns "0" on success or the exception message on failure, so callers must compare the
    ''' result rather than expect an exception. It needs a loaded article in ds_Articulo and numeric
    ''' text in the quantity, cost, rate and margin boxes.
    ''' </summary>
    Public Function AgregarArticulo() As String
        Try
            Dim Costo As Decimal = 0.0
            Dim CostoUsd As Decimal = 0.0
            Dim PrecNvoDetalle As Decimal = 0.0


            ' The cost is entered in the chosen currency and the other one is derived: Bs 3600 at
            ' rate 36 gives USD 100, and USD 100 at rate 36 gives Bs 3600. A zero rate in Bs mode
            ' throws and ends in the Catch.
            If Cmb_Moneda.Text = "Bs" Then
                Costo = CDec(Txt_Costo.Text)
                CostoUsd = Costo / CDec(Txt_Tasa.Text)
            Else
                CostoUsd = CDec(Txt_Costo.Text)
                Costo = CostoUsd * CDec(Txt_Tasa.Text)
            End If

            ' Mode "1" applies the margin as markup on cost: USD 100 at 30 gives 130. Any other
            ' mode treats it as margin on price, so 100 / (1 - 0.30) gives 142.86. At 100 the
            ' divisor is zero and the Catch returns the message.
            If (ConfigPOS.TipoCalcPrecioMargenGanancia = "1") Then
                PrecNvoDetalle = CostoUsd * (1 + (CDec(Txt_Mganancia.Text) / 100))
            Else
                PrecNvoDetalle = CostoUsd / (1 - (CDec(Txt_Mganancia.Text) / 100))
            End If


            Dim dr As DataRow
            dr = DatosFactProveedor.Tables("LINE").NewRow
            dr("NumDoc") = Correlativo
            ' The next line number is the row count plus one, which holds only because
            ' EliminarArticulo keeps numbers contiguous from 1.
            dr("NroLinea") = DatosFactProveedor.Tables("LINE").Rows.Count + 1
            dr("NroLineaDocBase") = -1
            dr("CodArticulo") = ds_Articulo.Tables(0).Rows(0)("CodArticulo")
            dr("NombreArticulo") = ds_Articulo.Tables(0).Rows(0)("NomArticulo")
            dr("Cantidad") = CDec(Txt_Cantidad.Text)
            dr("CantPedido") = 0D
            ' Serialized or IMEI articles are received per piece with factor 1, so each unit
            ' matches one serial. Other articles use the purchase unit and its factor: 2 boxes of
            ' 12 give CantidadXUndMed 24.
            dr("UndMed") = If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0)("HasImei"), "PZA", ds_Articulo.Tables(0).Rows(0)("UMCompra"))
            dr("FactorUM") = If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0)("HasImei"), 1, ds_Articulo.Tables(0).Rows(0)("FactorUMCompra"))
            dr("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * dr("FactorUM")
            dr("Estatus") = False
            dr("ArtMedible") = If(UCase(ds_Articulo.Tables(0).Rows(0)("Pesable")) = "SI", True, False)
            dr("ArtLote") = ds_Articulo.Tables(0).Rows(0)("Perecedero")
            dr("FechaExpiracion") = New Date(2999, 1, 30)
            dr("Lote") = "N/A"
            dr("Serializado") = If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI", True, False)
            dr("IMEI") = ds_Articulo.Tables(0).Rows(0)("HasImei")
            dr("CantSeriales") = If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0)("HasImei"), CDec(Txt_Cantidad.Text), 0D)
            dr("CodAlmacen") = Txt_CodAlmacen.Text
            dr("NomAlmacen") = Lbl_Almacen.Text
            dr("RequiereUbicacion") = Almacen.UbicacionesActivas
            dr("Ubicacion") = ""
            dr("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
            dr("Sucursal") = ConfigPOS.Sucursal.NombreSucursal
            dr("Precio") = Costo
            dr("PrecioUsd") = CostoUsd
            ' The per-unit price divides by the factor, so a 120 Bs box with factor 12 gives 10 Bs
            ' per unit.
            dr("Precio_UM") = Costo / dr("FactorUM")
            dr("PrecioUsd_UM") = CostoUsd / dr("FactorUM")
            dr("TotalLinea") = CDec(Txt_Cantidad.Text) * Costo
            dr("TotalLineaUsd") = CDec(Txt_Cantidad.Text) * CostoUsd
            ' Amounts cascade in both currencies. The line discount is fixed at 0, PorcDescFin
            ' applies to the amount after it, and tax applies to the amount after both. For
            ' example 1000 with 10% gives 900, and 16% tax then gives a Total of 1044.
            dr("PorcDescuento") = 0
            dr("MontoDescuento") = dr("TotalLinea") * (dr("PorcDescuento") / 100)
            dr("MontoDescuentoUsd") = dr("TotalLineaUsd") * (dr("PorcDescuento") / 100)
            dr("TotalLineaDespDesc") = dr("TotalLinea") - dr("MontoDescuento")
            dr("TotalLineaDespDescUsd") = dr("TotalLineaUsd") - dr("MontoDescuentoUsd")
            dr("PorcDescuentoFin") = PorcDescFin
            dr("MontoDescuentoFin") = dr("TotalLineaDespDesc") * (dr("PorcDescuentoFin") / 100)
            dr("MontoDescuentoFinUsd") = dr("TotalLineaDespDescUsd") * (dr("PorcDescuentoFin") / 100)
            dr("TotalLineaDespDescFin") = dr("TotalLineaDespDesc") - dr("MontoDescuentoFin")
            dr("TotalLineaDespDescFinUsd") = dr("TotalLineaDespDescUsd") - dr("MontoDescuentoFinUsd")
            dr("CodImpuesto") = ds_Articulo.Tables(0).Rows(0)("Impuesto")
            dr("PorcImpuesto") = ds_Articulo.Tables(0).Rows(0)("PorcImpuesto")
            dr("MontoImpuesto") = dr("TotalLineaDespDescFin") * (dr("PorcImpuesto") / 100)
            dr("MontoImpuestoUsd") = dr("TotalLineaDespDescFinUsd") * (dr("PorcImpuesto") / 100)
            dr("Total") = dr("TotalLineaDespDescFin") + dr("MontoImpuesto")
            dr("TotalUsd") = dr("TotalLineaDespDescFinUsd") + dr("MontoImpuestoUsd")
            dr("CodMarca") = ds_Articulo.Tables(0).Rows(0)("CodMarca")
            dr("NomMarca") = ds_Articulo.Tables(0).Rows(0)("NomMarca")
            dr("Mganancia") = CDec(Txt_Mganancia.Text)
            dr("PrecNuevo") = PrecNvoDetalle
            ' Articles not kept in inventory are marked as services and as subject to ISLR.
            dr("ArtServicio") = Not CBool(ds_Articulo.Tables(0).Rows(0)("ArtInv"))
            dr("AplicaISLR") = Not CBool(ds_Articulo.Tables(0).Rows(0)("ArtInv"))
            dr("AplicaRRMM") = ds_Articulo.Tables(0).Rows(0)("AplicaRRMM")
            dr("CodRetISLR") = ""
            dr("CodRetRRMM") = ""
            DatosFactProveedor.Tables("LINE").Rows.Add(dr)
            DatosFactProveedor.GetChanges()

            ' The location row links back through this line's NroLinea.
            If Almacen.UbicacionesActivas Then
                AsignarUbicacionFacturaProveedor(dr("NroLinea"))
            End If

            ContinuaAgregarSeriales = False

            ' Every line amount was converted with this rate and currency, so both controls stay
            ' locked until EliminarArticulo empties the grid.
            Txt_Tasa.Enabled = False
            Cmb_Moneda.Enabled = False

            If Txt_Orden.Text <> "" Then
                DarFormatoFacturaProveedorOrden()
            Else
                DarFormatoFacturaProveedor()
            End If

            PintarCeldasEspeciales()
            LimpiarAgregar()
            Return "0"
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Picks a location by the warehouse's MetodoAsigEntrada. "0" uses the default location. "1"
    ''' uses the last entry location from the web service, falling back to the default when there is
    ''' no row or the value is null. "2" adds no row. Any other value leaves the code empty and
    ''' shows a warning. Errors are shown, not rethrown, so AgregarArticulo still returns "0".
    ''' </summary>
    Private Sub AsignarUbicacionFacturaProveedor(ByVal NroLineaDoc As Int32)
        Try
            Dim dr As DataRow
            Dim CodUbicacion As String = ""


            Select Case Almacen.MetodoAsigEntrada.ToUpper
                Case "0"
                    CodUbicacion = Almacen.UbicacionDefault
                Case "1"  'Última Ubicación de la Última Entrada
                    Dim ds_UltimaUbicacionEntrada = New DataSet
                    ds_UltimaUbicacionEntrada = Ws.GetUltimaUbicacionDeEntradaByAlmacen(Txt_CodAlmacen.Text, ds_Articulo.Tables(0).Rows(0)("CodArticulo"))
                    If ds_UltimaUbicacionEntrada IsNot Nothing AndAlso ds_UltimaUbicacionEntrada.Tables.Count > 0 AndAlso ds_UltimaUbicacionEntrada.Tables(0).Rows.Count > 0 Then
                        If Not IsDBNull(ds_UltimaUbicacionEntrada.Tables(0).Rows(0)("UltUbicacionDeEntrada")) Then
                            CodUbicacion = CStr(ds_UltimaUbicacionEntrada.Tables(0).Rows(0)("UltUbicacionDeEntrada"))
                        Else
                            CodUbicacion = Almacen.UbicacionDefault
                        End If
                    Else
                        CodUbicacion = Almacen.UbicacionDefault
                    End If

                Case "2"
                    Exit Sub
            End Select

            If String.IsNullOrEmpty(CodUbicacion) Then
                MensajeLocal("No se ha podido asignar una ubicación para el artículo, por favor verifique", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            dr = DatosFactProveedor.Tables("UBICACIONES").NewRow
            dr("NumDoc") = Correlativo
            ' NroLineaUbic is always 1 because this adds a single location row per line.
            ' CantidadXUndMed applies the same factor rule as the LINE row, so both quantities
            ' agree.
            dr("NroLinea") = DatosFactProveedor.Tables("UBICACIONES").Rows.Count + 1
            dr("NroLineaDoc") = NroLineaDoc
            dr("NroLineaUbic") = 1
            dr("CodArticulo") = ds_Articulo.Tables(0).Rows(0)("CodArticulo")
            dr("CodUbicacion") = CodUbicacion
            dr("Cantidad") = CDec(Txt_Cantidad.Text)
            dr("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0)("HasImei"), 1, ds_Articulo.Tables(0).Rows(0)("FactorUMCompra"))
            DatosFactProveedor.Tables("UBICACIONES").Rows.Add(dr)
            DatosFactProveedor.GetChanges()
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    Private Sub Btn_Elimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Eliminar.Click
        EliminarArticulo()
    End Sub

    ''' <summary>
    ''' Deletes the current grid line and its child rows, then renumbers everything and recomputes
    ''' totals. If the line number is not found, First throws and the message box reports it.
    ''' </summary>
    Private Sub EliminarArticulo()
        Try
            If Grd_Articulos.Rows.Count > 0 Then
                Dim rRow As DataGridViewRow

                Try
                    ' Falls back to the first grid row when there is no current row.
                    rRow = If(Grd_Articulos.CurrentRow, Grd_Articulos.Rows(0))
                Catch ex As Exception
                    rRow = Grd_Articulos.Rows(0)
                End Try
                Dim NroLinea As Integer = CInt(rRow.Cells("NroLinea").Value)
                Dim drEliminar As DataRow = DatosFactProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", rRow.Cells("NroLinea").Value)).First
                DatosFactProveedor.Tables("LINE").Rows.Remove(drEliminar)
                DatosFactProveedor.GetChanges()


                ' Child rows of the deleted line are removed before renumbering, so they cannot be
                ' relinked to a surviving line that takes over the old number.
                Dim SerialesEliminar() As DataRow = DatosFactProveedor.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", NroLinea))
                For Each row1 As DataRow In SerialesEliminar
                    DatosFactProveedor.Tables("SERIAL").Rows.Remove(row1)
                Next

                Dim LotesEliminar() As DataRow = DatosFactProveedor.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", NroLinea))
                For Each row2 As DataRow In LotesEliminar
                    DatosFactProveedor.Tables("LOTES").Rows.Remove(row2)
                Next

                Dim UbicacionesEliminar() As DataRow = DatosFactProveedor.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", NroLinea))
                For Each row3 As DataRow In UbicacionesEliminar
                    DatosFactProveedor.Tables("UBICACIONES").Rows.Remove(row3)
                Next


                Dim i As Integer = 0
                For Each dr As DataRow In DatosFactProveedor.Tables("LINE").Rows
                    i += 1
                    Dim Lineadr As Integer = CInt(dr("NroLinea"))
                    dr("NroLinea") = i

                    Dim SerialesLinea() As DataRow = DatosFactProveedor.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", Lineadr))
                    If SerialesLinea.Length > 0 Then
                        For Each row7 As DataRow In SerialesLinea
                            row7("NroLineaDoc") = i
                        Next
                        DatosFactProveedor.GetChanges()
                    End If

                    Dim LotesLinea() As DataRow = DatosFactProveedor.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", Lineadr))
                    If LotesLinea.Length > 0 Then
                        For Each row8 As DataRow In LotesLinea
                            row8("NroLineaDoc") = i
                        Next
                        DatosFactProveedor.GetChanges()
                    End If

                    Dim UbicacionesLinea() As DataRow = DatosFactProveedor.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", Lineadr))
                    If UbicacionesLinea.Length > 0 Then
                        For Each row9 As DataRow In UbicacionesLinea
                            row9("NroLineaDoc") = i
                        Next
                        DatosFactProveedor.GetChanges()
                    End If
                Next

                DatosFactProveedor.GetChanges()

                ' Each child table's own NroLinea is renumbered 1..n over the whole table,
                ' whatever line it belongs to.
                Dim j As Integer = 0
                For Each dr As DataRow In DatosFactProveedor.Tables("SERIAL").Rows
                    j += 1
                    dr("NroLinea") = j
                Next

                Dim k As Integer = 0
                For Each dr As DataRow In DatosFactProveedor.Tables("LOTES").Rows
                    k += 1
                    dr("NroLinea") = k
                Next

                Dim w As Integer = 0
                For Each dr As DataRow In DatosFactProveedor.Tables("UBICACIONES").Rows
                    w += 1
                    dr("NroLinea") = w
                Next

                ' Marks every remaining row as unchanged after the renumbering.
                DatosFactProveedor.AcceptChanges()


                PintarCeldasEspeciales()

                TotalizarLineas()
            End If
            ' Once no lines remain, currency and rate can be edited again.
            If Grd_Articulos.Rows.Count = 0 Then
                Txt_Tasa.Enabled = True
                Cmb_Moneda.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the entry fields to 0.00, recomputes totals and returns focus to the barcode box for
    ''' the next article.
    ''' </summary>
    Private Sub LimpiarAgregar()
        Txt_Barra.Text = ""
        Txt_CodArticulo.Text = ""
        txt_descripcion.Text = ""
        PermiteDecimales = True
        Txt_Cantidad.Text = FormatNumber(0, 2)
        Txt_Costo.Text = FormatNumber(0, 2)
        Txt_Mganancia.Text = FormatNumber(0, 2)
        TotalizarLineas()
        Txt_Barra.Focus()
    End Sub

    ''' <summary>
    ''' Returns True only when the article is already on the invoice and the user declines to add it
    ''' again. Answering Yes, or the article being absent, returns False, since VB returns the
    ''' default False when no Return runs. Single quotes are doubled so the code cannot break the
    ''' Select filter.
    ''' </summary>
    Private Function ExisteCodigoArticuloAgregadoDocumento(ByVal Codigo As String) As Boolean
        Dim CodArtAgregado = DatosFactProveedor.Tables("LINE").Select(String.Format("CodArticulo='{0}'", Replace(Codigo, "'", "''"))).Length > 0

        If CodArtAgregado Then
            If MessageBox.Show("El articulo ya se encuentra en el documento, ¿Desea agregar un nuevo registro?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Return False
            Else
                Return CodArtAgregado
            End If
        End If
    End Function

End Class
