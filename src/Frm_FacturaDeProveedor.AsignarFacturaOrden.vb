' Fills the supplier-invoice form from a loaded invoice dataset (tables "HDR" and "LINE") or from
' a purchase order picked in a search dialog, and lets the user pick a supplier or warehouse. Each
' search opens Frm_Busqueda with a Caso string, copies the shared Ds_GBusqueda result into a form
' field (ds_Orden, ds_Almacen) or a ByRef parameter, then resets Ds_GBusqueda. The assign methods
' read only the first HDR row. They map DBNull to empty text, today's date or combo index -1, set
' button states and finish with TotalizarLineas. BanderaCambioMoneda is False while loading an
' invoice and is set True only after its lines are shown.
Imports System.Data.SqlClient

Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only row 0 of HDR drives the header. When HDR has no rows the method returns without
    ''' touching any control, so the form keeps whatever it showed before.
    ''' </summary>
    Private Sub AsignarFacturaProveedor()
        If (DatosFactProveedor.Tables("HDR").Rows.Count > 0) Then
            ' This flag goes back to True only at the end of the LINE branch. If the invoice has
            ' no lines, it stays False after this method returns.
            BanderaCambioMoneda = False

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("NumDoc")) Then
                Txt_NumDocumento.Text = ""
            Else
                Txt_NumDocumento.Text = DatosFactProveedor.Tables("HDR").Rows(0).Item("NumDoc")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("Id_Proveedor")) Then
                Txt_CodProveedor.Text = ""
            Else
                Txt_CodProveedor.Text = DatosFactProveedor.Tables("HDR").Rows(0).Item("Id_Proveedor")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("NombreProvedor")) Then
                lbl_NombreProveedor.Text = ""
            Else
                lbl_NombreProveedor.Text = DatosFactProveedor.Tables("HDR").Rows(0).Item("NombreProvedor")
            End If
            'buncar porcentaje RetIVA
            Dim DsProveedor As DataSet
            ' The supplier is looked up by the code just written into Txt_CodProveedor, which is
            ' an empty string when Id_Proveedor is DBNull. AsignarProveedor reloads InfoProveedor,
            ' rewrites the code and name controls from it and reformats the grid.
            DsProveedor = Globales.Ws.GetProveedorByCodigo(Txt_CodProveedor.Text)
            If DsProveedor.Tables.Count > 0 Then
                If DsProveedor.Tables(0).Rows.Count > 0 Then
                    AsignarProveedor(DsProveedor)
                    ' The invoice's own retention values are applied after AsignarProveedor so
                    ' they replace what the supplier record loaded. For example, PorcRetIVA 75
                    ' sets RetencionIVA True and 0 sets it False. A DBNull column leaves the
                    ' supplier's value in place.
                    If Not IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("PorcRetIVA")) Then
                        InfoProveedor.PorcRetIVA = CDec(DatosFactProveedor.Tables("HDR").Rows(0).Item("PorcRetIVA"))
                        InfoProveedor.RetencionIVA = InfoProveedor.PorcRetIVA > 0
                    End If

                    If Not IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("MontoISLR")) Then
                        ' The object-to-0 comparison is late-bound, so a MontoISLR of 12.5 gives
                        ' True and 0 gives False. The same holds for MontoRRMM below.
                        InfoProveedor.RetencionISLR = (DatosFactProveedor.Tables("HDR").Rows(0).Item("MontoISLR") > 0)
                    End If

                    If Not IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("MontoRRMM")) Then
                        InfoProveedor.RetencionRRMM = (DatosFactProveedor.Tables("HDR").Rows(0).Item("MontoRRMM") > 0)
                    End If

                End If
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("CodAlmacen")) Then
                Txt_CodAlmacen.Text = ""
            Else
                Txt_CodAlmacen.Text = DatosFactProveedor.Tables("HDR").Rows(0).Item("CodAlmacen")
            End If
            ' The warehouse is loaded from the code in the textbox, including an empty code when
            ' CodAlmacen was DBNull.
            Almacen.CargarAlmacen(Txt_CodAlmacen.Text)

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("NomAlmacen")) Then
                Lbl_Almacen.Text = ""
            Else
                Lbl_Almacen.Text = DatosFactProveedor.Tables("HDR").Rows(0).Item("NomAlmacen")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("Referencia")) Then
                Txt_Referencia.Text = ""
            Else
                Txt_Referencia.Text = DatosFactProveedor.Tables("HDR").Rows(0).Item("Referencia")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("Referencia2")) Then
                Txt_Referencia2.Text = ""
            Else
                Txt_Referencia2.Text = DatosFactProveedor.Tables("HDR").Rows(0).Item("Referencia2")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("FechaContabilizacion")) Then
                DP_FechaContabilizacion.Value = Date.Today
            Else
                DP_FechaContabilizacion.Value = DatosFactProveedor.Tables("HDR").Rows(0).Item("FechaContabilizacion")
            End If

            ' Missing dates fall back to today. Present reception and due dates are assigned
            ' through the picker's Text, while the posting date is assigned through Value.
            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("FechaRecepcion")) Then
                DP_FechaRecepcion.Value = Date.Today
            Else
                DP_FechaRecepcion.Text = DatosFactProveedor.Tables("HDR").Rows(0).Item("FechaRecepcion")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("FechaVencimiento")) Then
                DP_FechaVencimeiento.Value = Date.Today
            Else
                DP_FechaVencimeiento.Text = DatosFactProveedor.Tables("HDR").Rows(0).Item("FechaVencimiento")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("Comentario")) Then
                Txt_comentario.Text = ""
            Else
                Txt_comentario.Text = DatosFactProveedor.Tables("HDR").Rows(0).Item("Comentario")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("Moneda")) Then
                Cmb_Moneda.SelectedIndex = -1
            Else
                Cmb_Moneda.SelectedItem = DatosFactProveedor.Tables("HDR").Rows(0).Item("Moneda")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("Tasa")) Then
                Txt_Tasa.Text = ""
            Else
                ' FormatNumber rounds to two decimals using the current culture, so a Tasa of
                ' 36.456 shows as "36.46".
                Txt_Tasa.Text = FormatNumber(DatosFactProveedor.Tables("HDR").Rows(0).Item("Tasa"), 2)
            End If

            ' The order field is cleared first so that only a base document of type "22" with a
            ' NumDocBase fills it. Any other ObjTypeBase leaves it empty.
            Txt_Orden.Text = ""

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("ObjTypeBase")) Then
                Txt_Orden.Text = ""
            Else
                If DatosFactProveedor.Tables("HDR").Rows(0).Item("ObjTypeBase") = "22" Then
                    If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("NumDocBase")) Then
                        Txt_Orden.Text = ""
                    Else
                        Txt_Orden.Text = DatosFactProveedor.Tables("HDR").Rows(0).Item("NumDocBase")
                    End If
                End If
            End If

            ' When PorcDescFin is DBNull, only the field is zeroed and Txt_PorcDescFin keeps its
            ' previous text.
            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("PorcDescFin")) Then
                PorcDescFin = 0
            Else
                Txt_PorcDescFin.Text = FormatNumber(DatosFactProveedor.Tables("HDR").Rows(0).Item("PorcDescFin"), 2)
                PorcDescFin = DatosFactProveedor.Tables("HDR").Rows(0).Item("PorcDescFin")
            End If

            Txt_Barra.Enabled = False

            ' Status is decided in order: Anulado "Y" means cancelled, "C" means this document
            ' cancels another, then DocPreliminar. DBNull counts as saved with Anular/Duplicar
            ' off, True as preliminary, and False as saved with Anular/Duplicar on.
            If UCase(DatosFactProveedor.Tables("HDR").Rows(0).Item("Anulado")) = "Y" Then
                Btn_Anular.Enabled = False
                Btn_Duplicar.Enabled = False
                Txt_PorcDescFin.Enabled = False
                Txt_DescuentoFin.Enabled = False
                Lbl_Estatus.Text = "Anulado"
                Lbl_Estatus.ForeColor = Color.Red
            Else
                If UCase(DatosFactProveedor.Tables("HDR").Rows(0).Item("Anulado")) = "C" Then
                    Btn_Anular.Enabled = False
                    Btn_Duplicar.Enabled = False
                    Txt_PorcDescFin.Enabled = False
                    Txt_DescuentoFin.Enabled = False
                    ' With NumDocReferenciaAnulacion 105 the label reads "Anulación Doc. Nro.105".
                    Lbl_Estatus.Text = String.Format("Anulación Doc. Nro.{0}", DatosFactProveedor.Tables("HDR").Rows(0).Item("NumDocReferenciaAnulacion"))
                    Lbl_Estatus.ForeColor = Color.Red
                Else
                    If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0).Item("DocPreliminar")) Then
                        Btn_Anular.Enabled = False
                        Btn_Duplicar.Enabled = False
                        Txt_PorcDescFin.Enabled = False
                        Txt_DescuentoFin.Enabled = False
                        Lbl_Estatus.Text = "Guardado"
                        Lbl_Estatus.ForeColor = Color.Green
                    Else
                        If DatosFactProveedor.Tables("HDR").Rows(0).Item("DocPreliminar") = True Then
                            Btn_Anular.Enabled = False
                            Btn_Duplicar.Enabled = False
                            Txt_PorcDescFin.Enabled = True
                            Txt_DescuentoFin.Enabled = True
                            Lbl_Estatus.Text = "Preliminar"
                            Lbl_Estatus.ForeColor = Color.Yellow
                            ' NumDocPreliminar keeps the document number of the draft being
                            ' reopened, and barcode entry is enabled only in this state.
                            NumDocPreliminar = Txt_NumDocumento.Text
                            Txt_Barra.Enabled = True
                        Else
                            Btn_Anular.Enabled = True
                            Btn_Duplicar.Enabled = True
                            Txt_PorcDescFin.Enabled = False
                            Txt_DescuentoFin.Enabled = False
                            Lbl_Estatus.Text = "Guardado"
                            Lbl_Estatus.ForeColor = Color.Green
                        End If
                    End If
                End If
            End If

            ' With no LINE rows the grid is not rebound, no totals are computed, and the button
            ' states from the status block above stay as set.
            If (DatosFactProveedor.Tables("LINE").Rows.Count > 0) Then
                Grd_Articulos.DataSource = DatosFactProveedor.Tables("LINE")
                DarFormatoFacturaProveedor()

                ' Estatus Preliminar
                If Lbl_Estatus.Text = "Preliminar" Then
                    Btn_Guardar.Enabled = True
                    Btn_Preliminar.Enabled = True
                    Btn_Anular.Enabled = False
                    Btn_Duplicar.Enabled = False
                    Btn_Imprimir.Enabled = False
                    Btn_Importar.Enabled = True
                    Txt_PorcDescFin.Enabled = True
                    Txt_DescuentoFin.Enabled = True

                    Btn_BuscarOrden.Enabled = False
                    Btn_Provedor.Enabled = True
                    Btn_BucarAlmacen.Enabled = True

                    Txt_Referencia.Enabled = True
                    Txt_Barra.Enabled = True
                    Txt_Tasa.Enabled = False
                    Cmb_Moneda.Enabled = False

                    ' Fechas
                    DP_FechaContabilizacion.Enabled = True
                    DP_FechaRecepcion.Enabled = True
                    DP_FechaVencimeiento.Enabled = True

                    Btn_BusquedaArticulo.Enabled = True
                    Btn_Agregar.Enabled = True
                    Btn_Eliminar.Enabled = True
                    Grd_Articulos.Enabled = True
                Else
                    '      Estatus Guardado
                    Btn_Guardar.Enabled = False
                    Btn_Preliminar.Enabled = False
                    Btn_Imprimir.Enabled = True
                    Btn_Importar.Enabled = False
                    Txt_PorcDescFin.Enabled = False
                    Txt_DescuentoFin.Enabled = False

                    Btn_BuscarOrden.Enabled = False
                    Btn_Provedor.Enabled = False
                    Btn_BucarAlmacen.Enabled = False

                    Txt_Referencia.Enabled = False
                    Txt_Tasa.Enabled = False
                    Cmb_Moneda.Enabled = False

                    ' Fechas
                    DP_FechaContabilizacion.Enabled = False
                    DP_FechaRecepcion.Enabled = False
                    DP_FechaVencimeiento.Enabled = False

                    Btn_BusquedaArticulo.Enabled = False
                    Btn_Agregar.Enabled = False
                    Btn_Eliminar.Enabled = False
                    Grd_Articulos.Enabled = False
                End If
                ' Totals are computed only after the grid is bound to LINE and formatted.
                TotalizarLineas()

                BanderaCambioMoneda = True
                ' Records the currency index reached after loading, for example -1 when Moneda was
                ' DBNull, at the same moment the flag is re-armed.
                IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
            End If

        End If
    End Sub

    Private Sub Btn_BuscarOrden_Click(sender As Object, e As EventArgs) Handles Btn_BuscarOrden.Click
        BuscarOrden()
        ' BuscarOrden overwrites ds_Orden only on a non-empty result. If the dialog returns
        ' nothing while ds_Orden still holds an earlier order, that order passes these checks and
        ' is assigned again.
        If ds_Orden.Tables.Count > 0 Then
            If ds_Orden.Tables("HDR").Rows.Count > 0 Then
                Try
                    AsignarOrden()
                Catch ex As Exception
                    ' On failure the invoice dataset loses its rows but keeps its schema. Controls
                    ' already changed by AsignarOrden before the exception are not restored.
                    DatosFactProveedor.Clear()
                    MsgBox(ex.Message)
                End Try

            End If
        End If
    End Sub
    Private Sub BuscarOrden()
        Dim Frm = New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen

        ' Caso tells Frm_Busqueda which search to run. Its result comes back through the shared
        ' Ds_GBusqueda rather than a return value.
        Frm.Caso = "ORDEN_A_FACTURA_PROVEEDOR"
        Frm.Text = "Buscar Orden de Compras"
        Frm.Lbl_Buscar.Text = "Codigo"

        Frm.ShowDialog()
        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ' A copy is taken because the Reset below empties Ds_GBusqueda, and ds_Orden must
                ' survive it.
                ds_Orden = Ds_GBusqueda.Copy
            End If
        End If
        ' Reset drops tables and schema, so the next search starts with Tables.Count = 0 and a
        ' stale result cannot be mistaken for a new one.
        Ds_GBusqueda.Reset()
    End Sub
    Private Sub AsignarOrden()
        If (ds_Orden.Tables("HDR").Rows.Count > 0) Then
            ' The form is cleared before the order's header values are written, so fields the
            ' order lacks stay empty.
            LimpiarControles()
            If (IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("NumDoc"))) Then
                Txt_Orden.Text = ""
            Else
                Txt_Orden.Text = ds_Orden.Tables("HDR").Rows(0).Item("NumDoc")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Id_Proveedor")) Then
                Txt_CodProveedor.Text = ""
            Else
                Txt_CodProveedor.Text = ds_Orden.Tables("HDR").Rows(0).Item("Id_Proveedor")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("NombreProvedor")) Then
                lbl_NombreProveedor.Text = ""
            Else
                lbl_NombreProveedor.Text = ds_Orden.Tables("HDR").Rows(0).Item("NombreProvedor")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("CodAlmacen")) Then
                Txt_CodAlmacen.Text = ""
            Else
                Txt_CodAlmacen.Text = ds_Orden.Tables("HDR").Rows(0).Item("CodAlmacen")
            End If
            Almacen.CargarAlmacen(Txt_CodAlmacen.Text)

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("NomAlmacen")) Then
                Lbl_Almacen.Text = ""
            Else
                Lbl_Almacen.Text = ds_Orden.Tables("HDR").Rows(0).Item("NomAlmacen")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Referencia")) Then
                Txt_Referencia.Text = ""
            Else
                Txt_Referencia.Text = ds_Orden.Tables("HDR").Rows(0).Item("Referencia")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("FechaContabilizacion")) Then
                ' Unlike an invoice load, a DBNull posting date here sets the picker's Text to ""
                ' instead of today's date.
                DP_FechaContabilizacion.Text = ""
            Else
                DP_FechaContabilizacion.Text = ds_Orden.Tables("HDR").Rows(0).Item("FechaContabilizacion")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Comentario")) Then
                Txt_comentario.Text = ""
            Else
                Txt_comentario.Text = ds_Orden.Tables("HDR").Rows(0).Item("Comentario")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Moneda")) Then
                Cmb_Moneda.SelectedIndex = -1
            Else
                Cmb_Moneda.SelectedItem = ds_Orden.Tables("HDR").Rows(0).Item("Moneda")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Tasa")) Then
                Txt_Tasa.Text = ""
            Else
                Txt_Tasa.Text = FormatNumber(ds_Orden.Tables("HDR").Rows(0).Item("Tasa"), 2)
            End If


            ' The total shown depends on currency: "Bs" uses Total, and any other value, including
            ' DBNull, uses TotalUsd. For example, Moneda "USD" with TotalUsd 1500 shows "1,500.00"
            ' in an en-US culture.
            If Not IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Moneda")) AndAlso ds_Orden.Tables("HDR").Rows(0).Item("Moneda") = "Bs" Then
                If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Total")) Then
                    Txt_Total.Text = ""
                Else
                    Txt_Total.Text = FormatNumber(ds_Orden.Tables("HDR").Rows(0).Item("Total"), 2)
                End If
            Else
                If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("TotalUsd")) Then
                    Txt_Total.Text = ""
                Else
                    Txt_Total.Text = FormatNumber(ds_Orden.Tables("HDR").Rows(0).Item("TotalUsd"), 2)
                End If
            End If
            If ds_Orden.Tables("LINE").Rows.Count > 0 Then
                ' Rows are visited from last to first so RemoveAt does not shift rows not yet
                ' visited. With three lines where rows 0 and 2 have Estatus True, i=2 is removed,
                ' i=1 is kept and i=0 is removed, leaving one line.
                For i As Integer = ds_Orden.Tables("LINE").Rows.Count - 1 To 0 Step -1


                    If ds_Orden.Tables("LINE").Rows(i).Item("Estatus") = True Then
                        ds_Orden.Tables("LINE").Rows.RemoveAt(i)
                    End If
                Next
                ds_Orden.GetChanges()
            End If
            ' The invoice dataset is replaced by a full copy of the filtered order, schema
            ' included. Edits to the invoice lines therefore do not change ds_Orden.
            DatosFactProveedor.Reset()
            DatosFactProveedor = ds_Orden.Copy
            If DatosFactProveedor.Tables.Count > 0 Then
                If DatosFactProveedor.Tables("LINE").Rows.Count > 0 Then
                    Dim Contador As Integer = 0
                    ' Surviving lines are renumbered from 1 so NroLinea has no gaps after
                    ' removals, and both line totals are zeroed before TotalizarLineas runs. Two
                    ' remaining lines become 1 and 2.
                    For Inc As Integer = 0 To DatosFactProveedor.Tables("LINE").Rows.Count - 1
                        Contador += 1
                        DatosFactProveedor.Tables("LINE").Rows(Inc).Item("NroLinea") = Contador
                        DatosFactProveedor.Tables("LINE").Rows(Inc).Item("Total") = 0
                        DatosFactProveedor.Tables("LINE").Rows(Inc).Item("TotalUsd") = 0
                    Next

                    Grd_Articulos.DataSource = DatosFactProveedor.Tables("LINE")
                    DarFormatoFacturaProveedorOrden()
                End If
            End If

            ' An invoice built from an order keeps the order's supplier, currency and rate locked.
            ' Warehouse, items and reference stay editable, and it can be saved but not printed,
            ' imported or cancelled yet.
            Btn_Anular.Enabled = False
            Btn_Guardar.Enabled = True
            Btn_Provedor.Enabled = False
            Btn_BucarAlmacen.Enabled = True
            Btn_BusquedaArticulo.Enabled = True
            Btn_Agregar.Enabled = True
            Btn_Eliminar.Enabled = True
            Btn_Imprimir.Enabled = False
            Btn_Importar.Enabled = False
            Txt_NumDocumento.Enabled = False
            Txt_Orden.Enabled = False
            Txt_CodProveedor.Enabled = False
            Txt_Referencia.Enabled = True
            Txt_Tasa.Enabled = False
            Cmb_Moneda.Enabled = False

            TotalizarLineas()

        End If
    End Sub
    Private Sub Btn_Provedor_Click(sender As Object, e As EventArgs) Handles Btn_Provedor.Click
        Dim ds_Proveedor As New DataSet
        ' The dataset is passed ByRef because BuscarProveedor replaces the instance instead of
        ' filling the one created here.
        BuscarProveedor(ds_Proveedor)
        If ds_Proveedor.Tables.Count > 0 Then
            If ds_Proveedor.Tables(0).Rows.Count > 0 Then
                AsignarProveedor(ds_Proveedor)
            End If
        End If
    End Sub
    Private Sub BuscarProveedor(ByRef ds_Proveedor As DataSet)
        ' The list fetched with an empty code is what the caller receives when the dialog returns
        ' nothing. If it has rows, Btn_Provedor_Click passes it to AsignarProveedor.
        ds_Proveedor = Globales.Ws.GetProveedorByCodigo("")
        Dim Frm = New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "PROVEEDOR"
        Frm.Text = "Buscar Proveedor"
        Frm.Lbl_Buscar.Text = "Codigo/Nombre"
        Frm.ShowDialog()
        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ' The copy keeps the selection intact after the Reset below clears the shared
                ' search dataset.
                ds_Proveedor = Ds_GBusqueda.Copy
            End If
        End If
        Ds_GBusqueda.Reset()

    End Sub
    Private Sub AsignarProveedor(ByVal ds_Proveedor As DataSet)

        If ds_Proveedor.Tables.Count > 0 Then
            If ds_Proveedor.Tables(0).Rows.Count > 0 Then
                ' The textboxes are written from InfoProveedor after it loads, so they show what
                ' CargarInformacion read from the dataset, not the dataset directly.
                InfoProveedor.CargarInformacion(ds_Proveedor)
                Txt_CodProveedor.Text = InfoProveedor.Id_Proveedor
                lbl_NombreProveedor.Text = InfoProveedor.NombreProveedor
                ' A non-empty order number selects the order-based grid format, matching how
                ' AsignarOrden formats its lines.
                If Txt_Orden.Text <> "" Then
                    DarFormatoFacturaProveedorOrden()
                Else
                    DarFormatoFacturaProveedor()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' AsignarAlmacen runs only when ds_Almacen ends up with at least one row in its first table,
    ''' whether from the dialog or the preload in BuscarAlmacen.
    ''' </summary>
    Private Sub Btn_BucarAlmacen_Click(sender As Object, e As EventArgs) Handles Btn_BucarAlmacen.Click
        BuscarAlmacen()
        If ds_Almacen.Tables.Count > 0 Then
            If ds_Almacen.Tables(0).Rows.Count > 0 Then
                AsignarAlmacen()
            End If
        End If
    End Sub
    Private Sub BuscarAlmacen()
        ' ds_Almacen is filled with this call's result before the dialog opens. If the dialog
        ' yields no rows, that result is what the click handler checks and assigns.
        ds_Almacen = Globales.Ws.GetParametrizacion_Almacenes_ById("0x0x0x")
        Dim Frm = New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen

        Frm.Caso = "ALMACEN"
        Frm.Text = "Buscar Almacen"
        Frm.Lbl_Buscar.Text = "Código/Nombre"

        Frm.ShowDialog()
        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ds_Almacen = Ds_GBusqueda.Copy
            End If
        End If
        ' Resetting the shared dataset after copying keeps one search's result from leaking into
        ' the next search on any form that reads Ds_GBusqueda.
        Ds_GBusqueda.Reset()
    End Sub

End Class
