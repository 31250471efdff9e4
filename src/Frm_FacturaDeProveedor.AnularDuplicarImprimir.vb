' Handles the supplier invoice form's reset, preliminary save, annulment, duplication, printing
' and lookup actions. All of them work on the shared DataSet DatosFactProveedor, which has the
' tables HDR, LINE, SERIAL, LOTES and UBICACIONES. Annulment runs a chain of server checks that
' return "0" or "1". Only "0" lets AnularFacturaProveedor negate the quantities and save them as a
' new document that points back to the original. Duplication keeps the lines but drops the header
' and tracking tables. Lookup copies the shared search result into the working DataSet, and
' printing reloads the saved document from the server before opening the report form.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports InterIntefaces

Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the form back into a blank "Nueva Entrada" state. It replaces DatosFactProveedor with
    ''' the server result for an empty id and binds the grid to that set's LINE table, so later code
    ''' that reads HDR or LINE works on this fresh set. It also turns every editing control back on
    ''' and turns Anular, Duplicar and Imprimir off, because there is no saved document for them to
    ''' act on.
    ''' </summary>
    Public Sub LimpiarControles()
        Correlativos()
        NumDocPreliminar = ""

        ' The grid is bound again after the DataSet is replaced, because the old binding still
        ' points at the previous set's LINE table.
        DatosFactProveedor = Ws.GetFacturaProveedorById("")
        Grd_Articulos.DataSource = DatosFactProveedor.Tables("LINE")
        DarFormatoFacturaProveedor()
        FormatearGrid(Grd_Articulos)
        InfoProveedor = New Proveedor
        Lbl_Estatus.Text = "Nueva Entrada"
        Lbl_Estatus.ForeColor = Color.Black

        Btn_Guardar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Preliminar.Enabled = True
        Btn_Anular.Enabled = False
        Btn_Duplicar.Enabled = False
        Btn_Imprimir.Enabled = False
        Btn_Importar.Enabled = True
        Btn_BuscarOrden.Enabled = True
        Btn_Provedor.Enabled = True
        Btn_BucarAlmacen.Enabled = True


        Txt_Orden.Text = ""
        Txt_CodProveedor.Text = ""
        lbl_NombreProveedor.Text = ""
        Txt_CodAlmacen.Text = ""
        Lbl_Almacen.Text = ""

        Txt_Referencia.Enabled = True
        Txt_Referencia2.Enabled = True
        Txt_Referencia.Text = ""
        Txt_Referencia2.Text = ""
        Txt_comentario.Text = ""

        Txt_PorcDescFin.Enabled = True
        Txt_DescuentoFin.Enabled = True
        ' The percentage and amount fields are reset to the text 0.00, and PorcDescFin is reset to
        ' 0 as well, so the field and the variable hold the same value.
        Txt_PorcDescFin.Text = FormatNumber(0, 2)
        Txt_DescuentoFin.Text = FormatNumber(0, 2)
        PorcDescFin = 0

        Txt_Barra.Text = ""
        Txt_Barra.Enabled = True

        DP_FechaContabilizacion.Enabled = True
        DP_FechaContabilizacion.Value = Date.Today
        DP_FechaRecepcion.Enabled = True
        DP_FechaRecepcion.Value = Date.Today
        DP_FechaVencimeiento.Enabled = True
        DP_FechaVencimeiento.Value = Date.Today

        Cmb_Moneda.Enabled = True
        ' BanderaCambioMoneda is False only while SelectedIndex is set here. IndiceMonedaAnterior
        ' records the index in effect once the flag is True again. A configured display currency
        ' of "usd" in any letter case selects item 1, and any other value selects item 0.
        BanderaCambioMoneda = False
        If ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then
            Cmb_Moneda.SelectedIndex = 1
        Else
            Cmb_Moneda.SelectedIndex = 0
        End If
        BanderaCambioMoneda = True
        IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex

        Txt_Tasa.Enabled = True
        ' The exchange rate shown comes from the configured USD rate, formatted to two decimals.
        Txt_Tasa.Text = FormatNumber(ConfigPOS.TasaCambio.TasaUsd, 2)

        Btn_BusquedaArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True
        Grd_Articulos.Enabled = True

        ' The retention amounts are zeroed in both local currency and USD, so a new document
        ' starts with no retention carried over from the previous one.
        MontoRetencionIVA = 0
        MontoRetencionISLR = 0
        MontoRetencionRRMM = 0
        TotalRetencion = 0
        MontoRetencionIVA_Usd = 0
        MontoRetencionISLR_Usd = 0
        MontoRetencionRRMM_Usd = 0
        TotalRetencion_Usd = 0

        LimpiarAgregar()
    End Sub

    ''' <summary>
    ''' A preliminary save runs only when ValidacionesGuardar(True) returns "0". The second argument
    ''' to Guardar is True exactly when an order number is filled in. Guardar returns "-1" on
    ''' failure; otherwise its result is shown as the document number before the form is reset.
    ''' </summary>
    Private Sub Btn_Preliminar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Preliminar.Click, MenuItemPreliminar.Click
        If ValidacionesGuardar(True) = "0" Then
            Dim Numdocumento As String = Guardar(True, (Txt_Orden.Text <> ""), False)
            If Numdocumento <> "-1" Then
                Txt_NumDocumento.Text = Numdocumento
                LimpiarControles()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Annulment goes ahead only if every check in ValidacionesAnularFacturaProveedor passes.
    ''' </summary>
    Private Sub Btn_Anular_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Anular.Click, MenuItemAnular.Click
        If ValidacionesAnularFacturaProveedor() = "0" Then
            AnularFacturaProveedor()
        End If
    End Sub

    ''' <summary>
    ''' Returns "0" when all checks pass. It returns "1" at the first failure, after showing a
    ''' warning. The checks run in this order: local data, related payments, IVA receipts, ISLR
    ''' receipts, warehouse stock, then serials, lots and locations, each of these last three only
    ''' when some line needs it. For the three related-document checks, any row blocks annulment.
    ''' For the availability checks, an empty table counts as an error, and only rows that fail the
    ''' filter block. Any exception is shown in a message box and returns "1".
    ''' </summary>
    Private Function ValidacionesAnularFacturaProveedor() As String
        Try
            ' Checks the table count first, so the Tables("LINE") lookup below runs only when the
            ' set has tables.
            If DatosFactProveedor.Tables.Count < 1 Then
                MensajeLocal("Los datos para la Factura de Proveedor estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If
            If DatosFactProveedor.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No tiene ningun articulo agregado a la Factura de Proveedor, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            'Validar Pagos Relacionados
            Dim Ds_validacionPagosRelacionados As New DataSet
            ' Every server check uses the number in Txt_NumDocumento, so that box must hold the
            ' number of the loaded document. A result with no tables is treated as no response
            ' from the server. A result with rows means a payment still blocks annulment, and only
            ' the first payment number is quoted.
            Ds_validacionPagosRelacionados = Ws.GetPagosRelacionadosByNroDocumentos(Txt_NumDocumento.Text)
            If Ds_validacionPagosRelacionados.Tables.Count > 0 Then
                If Ds_validacionPagosRelacionados.Tables(0).Rows.Count > 0 Then
                    MensajeLocal(String.Format("No es posible anular el documento. Existe uno o más pagos relacionados sin anular. Nro.Pago: {0}", Ds_validacionPagosRelacionados.Tables(0).Rows(0)("NroPago")), Globales.TipoMensaje.Advertencia)
                    Return "1"
                End If
            Else
                MensajeLocal("No se obtuvo respuesta del servidor, Error validando Pagos Relacionados", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            'Validar Comprobantes de IVA Relacionados
            Dim Ds_validacionCompIVARelacionados As New DataSet
            ' "FP" is passed as the document type for the IVA receipt lookup. The ISLR lookup
            ' below uses the same value.
            Ds_validacionCompIVARelacionados = Ws.GetComprobantesIVA_RelacionadosByNroDocumentos(Txt_NumDocumento.Text, "FP")
            If Ds_validacionCompIVARelacionados.Tables.Count > 0 Then
                If Ds_validacionCompIVARelacionados.Tables(0).Rows.Count > 0 Then
                    MensajeLocal(String.Format("No es posible anular el documento. Existe uno o más comprobantes IVA relacionados sin anular. Nro.Comprobante: {0}", Ds_validacionCompIVARelacionados.Tables(0).Rows(0)("NroComprobante")), Globales.TipoMensaje.Advertencia)
                    Return "1"
                End If
            Else
                MensajeLocal("No se obtuvo respuesta del servidor, Error validando Comprobantes IVA Relacionados", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            'Validar Comprobantes de ISLR Relacionados
            Dim Ds_validacionCompISLRelacionados As New DataSet
            Ds_validacionCompISLRelacionados = Ws.GetComprobantesISLR_RelacionadosByNroDocumentos(Txt_NumDocumento.Text, "FP")
            If Ds_validacionCompISLRelacionados.Tables.Count > 0 Then
                If Ds_validacionCompISLRelacionados.Tables(0).Rows.Count > 0 Then
                    MensajeLocal(String.Format("No es posible anular el documento. Existe uno o más comprobantes ISLR relacionados sin anular. Nro.Comprobante: {0}", Ds_validacionCompISLRelacionados.Tables(0).Rows(0)("NroComprobante")), Globales.TipoMensaje.Advertencia)
                    Return "1"
                End If
            Else
                MensajeLocal("No se obtuvo respuesta del servidor, Error validando Comprobantes ISLR Relacionados", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            'validar existencia disponible en almacén
            Dim Ds_validacionExistencia As New DataSet
            ' The Reset is done on a new, empty set. If the service call throws, the empty Catch
            ' keeps that set with no tables, so the failure ends in the "no response" branch
            ' instead of escaping.
            Ds_validacionExistencia.Reset()
            Try
                Ds_validacionExistencia = Ws.GetDisponibilidadExistenciaArticulosByFacturaProveedorAnular(Txt_NumDocumento.Text)
            Catch ex As Exception
            End Try
            If Ds_validacionExistencia.Tables.Count > 0 Then
                If Ds_validacionExistencia.Tables(0).Rows.Count > 0 Then
                    ' Keeps only the rows whose stock after annulment would fall below zero. A row
                    ' with -3 blocks, while 0 passes. Only the first matching row is named in the
                    ' message.
                    Dim Dr_Result = Ds_validacionExistencia.Tables(0).Select("ExistenciaPosAnulacion < 0")
                    If Dr_Result.Length > 0 Then
                        MensajeLocal(String.Format("No es posible anular el documento. El articulo:{0}, Nro.Linea:{1} recae en Negativo en el almacen {2}", Dr_Result.First.Item("CodArticulo"), Dr_Result.First.Item("NroLinea"), Dr_Result.First.Item("NomAlmacen")), Globales.TipoMensaje.Advertencia)
                        Return "1"
                    End If

                Else
                    MensajeLocal("Error validando Existencias, No se obtuvo registros coincidentes con el documento", Globales.TipoMensaje.Advertencia)
                    Return "1"
                End If
            Else
                MensajeLocal("No se obtuvo respuesta del servidor, Error validando Existencias", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If


            'validar Seriales disponibles en almacén
            If DatosFactProveedor.Tables("LINE").Select(String.Format("Serializado = {0} or IMEI = {1}", True, True)).Length > 0 Then
                Dim Ds_validacionSeriales As New DataSet
                Ds_validacionSeriales.Reset()
                Try
                    Ds_validacionSeriales = Ws.GetDisponibilidadSerialesArticulosByFacturaProveedorAnular(Txt_NumDocumento.Text)
                Catch ex As Exception
                End Try
                If Ds_validacionSeriales.Tables.Count > 0 Then
                    If Ds_validacionSeriales.Tables(0).Rows.Count > 0 Then
                        ' Any serial that the server reports as not available blocks annulment.
                        Dim Dr_Result = Ds_validacionSeriales.Tables(0).Select(String.Format("Disponible = {0}", False))
                        If Dr_Result.Length > 0 Then
                            ' When the Serial column is an empty string, the IMEI is shown
                            ' instead. The label in the message is chosen by the same length test,
                            ' so the label and the value always agree.
                            Dim Serial As String = CStr(Dr_Result.First.Item("Serial"))
                            If Serial.Length <= 0 Then
                                Serial = CStr(Dr_Result.First.Item("IMEI"))
                            End If
                            MensajeLocal(String.Format("No es posible anular el documento. El {0}: {1}  del articulo:{2}, Nro.Linea:{3} no se encuentra disponible en el Almacen {4}", If(Len(Dr_Result.First.Item("Serial")) > 0, "Serial", "IMEI"), Serial, Dr_Result.First.Item("CodArticulo"), Dr_Result.First.Item("NroLineaDoc"), Dr_Result.First.Item("NomAlmacen")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If

                    Else
                        MensajeLocal("Error validando Seriales, No se obtuvo registros coincidentes con el documento", Globales.TipoMensaje.Advertencia)
                        Return "1"
                    End If
                Else
                    MensajeLocal("No se obtuvo respuesta del servidor, Error validando Seriales", Globales.TipoMensaje.Advertencia)
                    Return "1"
                End If
            End If


            'validar existencia disponible en lotes
            If DatosFactProveedor.Tables("LINE").Select(String.Format("ArtLote = {0}", True)).Length > 0 Then
                Dim Ds_validacionLotes As New DataSet
                Ds_validacionLotes.Reset()
                Try
                    Ds_validacionLotes = Ws.GetDisponibilidadLotesArticulosByFacturaProveedorAnular(Txt_NumDocumento.Text)
                Catch ex As Exception
                End Try
                If Ds_validacionLotes.Tables.Count > 0 Then
                    If Ds_validacionLotes.Tables(0).Rows.Count > 0 Then
                        Dim Dr_Result = Ds_validacionLotes.Tables(0).Select("ExistenciaPosAnulacion < 0")
                        If Dr_Result.Length > 0 Then
                            Dim Lote As String = CStr(Dr_Result.First.Item("Lote"))
                            MensajeLocal(String.Format("No es posible anular el documento. El Nro. de Lote: {0} del articulo:{1}, Nro.Linea:{2} recae en Negativo en el almacen {3}", Lote, Dr_Result.First.Item("CodArticulo"), Dr_Result.First.Item("NroLinea"), Dr_Result.First.Item("NomAlmacen")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If

                    Else
                        MensajeLocal("Error validando Lotes, No se obtuvo registros coincidentes con el documento", Globales.TipoMensaje.Advertencia)
                        Return "1"
                    End If
                Else
                    MensajeLocal("No se obtuvo respuesta del servidor, Error validando Lotes", Globales.TipoMensaje.Advertencia)
                    Return "1"
                End If
            End If

            'validar existencia disponible en Ubicación
            If DatosFactProveedor.Tables("LINE").Select(String.Format("RequiereUbicacion = {0}", True)).Length > 0 Then
                Dim Ds_validacionExUbi As New DataSet
                Ds_validacionExUbi.Reset()
                Try
                    Ds_validacionExUbi = Ws.GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnular(Txt_NumDocumento.Text)
                Catch ex As Exception
                End Try
                If Ds_validacionExUbi.Tables.Count > 0 Then
                    If Ds_validacionExUbi.Tables(0).Rows.Count > 0 Then
                        Dim Dr_Result = Ds_validacionExUbi.Tables(0).Select("ExistenciaPosAnulacion < 0")
                        If Dr_Result.Length > 0 Then
                            Dim Ubicacion As String = CStr(Dr_Result.First.Item("CodUbicacion"))
                            MensajeLocal(String.Format("No es posible anular el documento. La existencia de la ubicación: {0} del articulo:{1}, Nro.Linea:{2} recae en Negativo en el almacen {3}", Ubicacion, Dr_Result.First.Item("CodArticulo"), Dr_Result.First.Item("NroLinea"), Dr_Result.First.Item("NomAlmacen")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If
                    Else
                        MensajeLocal("Error validando existencia en ubicaciones, No se obtuvo registros coincidentes con el documento", Globales.TipoMensaje.Advertencia)
                        Return "1"
                    End If
                Else
                    MensajeLocal("No se obtuvo respuesta del servidor, Error validando existencia en ubicaciones", Globales.TipoMensaje.Advertencia)
                    Return "1"
                End If
            End If

            ' Reaching this point means every check that applied to this document passed.
            Return "0"
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "1"
        End Try
    End Function

    ''' <summary>
    ''' Turns the loaded invoice into a reversing document and saves it. It takes a new number,
    ''' stamps today in every date field, sets Anulado to "C", and links to the original through
    ''' NumDocReferenciaAnulacion. Quantities are negated in the LINE, LOTES and UBICACIONES tables;
    ''' SERIAL rows are left as they are.
    ''' </summary>
    Private Sub AnularFacturaProveedor()
        ' Read the original number before NumDoc is overwritten with the new one. It is
        ' stored below as NumDocReferenciaAnulacion and quoted in the comment.
        Dim Nro_Doc As String = CStr(DatosFactProveedor.Tables("HDR").Rows(0).Item("NumDoc"))
        ' Correlativos runs before Txt_NumDocumento is written into the header, so the header
        ' takes the value the box holds after that call.
        Correlativos()
        DatosFactProveedor.Tables("HDR").Rows(0).Item("NumDoc") = Txt_NumDocumento.Text
        DatosFactProveedor.Tables("HDR").Rows(0).Item("FechaCreacion") = Date.Today
        DatosFactProveedor.Tables("HDR").Rows(0).Item("FechaModificacion") = Date.Today
        DatosFactProveedor.Tables("HDR").Rows(0).Item("FechaContabilizacion") = Date.Today
        DatosFactProveedor.Tables("HDR").Rows(0).Item("Anulado") = "C"
        DatosFactProveedor.Tables("HDR").Rows(0).Item("FechaAnulacion") = Date.Today
        DatosFactProveedor.Tables("HDR").Rows(0).Item("NumDocReferenciaAnulacion") = Nro_Doc
        ' The target reference is left empty on the reversing document itself. Only the reference
        ' back to the original is filled in.
        DatosFactProveedor.Tables("HDR").Rows(0).Item("NumDocTargetAnulacion") = ""
        DatosFactProveedor.Tables("HDR").Rows(0).Item("Comentario") = String.Format("Anulación Factura de Proveedor N° {0}", Nro_Doc)

        If DatosFactProveedor.Tables("LINE").Rows.Count > 0 Then
            For i As Integer = 0 To DatosFactProveedor.Tables("LINE").Rows.Count - 1
                DatosFactProveedor.Tables("LINE").Rows(i).Item("NumDoc") = Txt_NumDocumento.Text
                ' Each quantity changes sign. For example, Cantidad 12 becomes -12 and
                ' CantidadXUndMed 2 becomes -2, so the saved document offsets the original line
                ' for line.
                DatosFactProveedor.Tables("LINE").Rows(i).Item("Cantidad") *= -1
                DatosFactProveedor.Tables("LINE").Rows(i).Item("CantidadXUndMed") *= -1
                DatosFactProveedor.Tables("LINE").Rows(i).Item("Estatus") = False
            Next
        End If

        ' Unlike the LINE rows, the LOTES and UBICACIONES rows keep their NumDoc value here; only
        ' their quantities are negated.
        If DatosFactProveedor.Tables("LOTES").Rows.Count > 0 Then
            For i As Integer = 0 To DatosFactProveedor.Tables("LOTES").Rows.Count - 1
                DatosFactProveedor.Tables("LOTES").Rows(i).Item("Cantidad") *= -1
                DatosFactProveedor.Tables("LOTES").Rows(i).Item("CantidadXUndMed") *= -1
            Next
        End If

        If DatosFactProveedor.Tables("UBICACIONES").Rows.Count > 0 Then
            For i As Integer = 0 To DatosFactProveedor.Tables("UBICACIONES").Rows.Count - 1
                DatosFactProveedor.Tables("UBICACIONES").Rows(i).Item("Cantidad") *= -1
                DatosFactProveedor.Tables("UBICACIONES").Rows(i).Item("CantidadXUndMed") *= -1
            Next
        End If

        DatosFactProveedor.GetChanges()
        ' Guardar is called with its third argument True for annulments. If it returns "-1", the
        ' negated data stays in memory exactly as it is, and the form is not reset.
        If Guardar(False, False, True) <> "-1" Then
            Btn_Guardar.Enabled = True
            Btn_Agregar.Enabled = True
            Btn_Eliminar.Enabled = True

            LimpiarControles()
        End If

    End Sub

    ''' <summary>
    ''' Starts a new entry from the loaded document. Lines, supplier, warehouse and currency are
    ''' kept, while the order, the document number and the first reference are cleared. Because
    ''' there is no saved document to act on, Anular, Duplicar and Imprimir are turned off.
    ''' Txt_Referencia2 and the comment are not cleared here.
    ''' </summary>
    Private Sub Btn_Duplicar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Duplicar.Click, MenuItemDuplicar.Click
        DuplicarFacturaProveedor()
        Lbl_Estatus.Text = "Nueva Entrada"
        Lbl_Estatus.ForeColor = Color.Black
        Btn_Guardar.Enabled = True
        Btn_Preliminar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Duplicar.Enabled = False
        Btn_Anular.Enabled = False
        Btn_Imprimir.Enabled = False
        Btn_BuscarOrden.Enabled = False
        Txt_Orden.Text = ""
        Btn_Provedor.Enabled = True
        Btn_BucarAlmacen.Enabled = True
        ' The number box is cleared only after DuplicarFacturaProveedor has already written its
        ' earlier value into each LINE row.
        Txt_NumDocumento.Text = ""
        Txt_Referencia.Enabled = True
        Txt_Referencia.Text = ""
        Txt_PorcDescFin.Enabled = True
        Txt_DescuentoFin.Enabled = True
        DP_FechaContabilizacion.Enabled = True
        DP_FechaRecepcion.Enabled = True
        DP_FechaVencimeiento.Enabled = True
        ' The currency selection is left unchanged. Only the flag is set and the current index
        ' recorded, so both match the state LimpiarControles leaves behind.
        BanderaCambioMoneda = True
        IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
        Cmb_Moneda.Enabled = True
        Txt_Tasa.Enabled = True
        Btn_BusquedaArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True
        Grd_Articulos.Enabled = True
    End Sub

    ''' <summary>
    ''' Empties the header and every tracking table and keeps only the lines. Each line is detached
    ''' from its base document (NroLineaDocBase -1), its serial count is zeroed and its lot is set
    ''' to "N/A", so serials, lots and locations must be entered again for the copy.
    ''' </summary>
    Private Sub DuplicarFacturaProveedor()
        Correlativos()
        DatosFactProveedor.Tables("HDR").Clear()
        DatosFactProveedor.Tables("SERIAL").Clear()
        DatosFactProveedor.Tables("LOTES").Clear()
        DatosFactProveedor.Tables("UBICACIONES").Clear()


        If DatosFactProveedor.Tables("LINE").Rows.Count > 0 Then
            For i As Integer = 0 To DatosFactProveedor.Tables("LINE").Rows.Count - 1
                DatosFactProveedor.Tables("LINE").Rows(i).Item("NumDoc") = Txt_NumDocumento.Text
                DatosFactProveedor.Tables("LINE").Rows(i).Item("NroLineaDocBase") = -1
                DatosFactProveedor.Tables("LINE").Rows(i).Item("Estatus") = False
                DatosFactProveedor.Tables("LINE").Rows(i).Item("CantSeriales") = 0
                DatosFactProveedor.Tables("LINE").Rows(i).Item("Lote") = "N/A"
            Next
        End If
    End Sub

    Private Sub Btn_Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Imprimir.Click, MenuItemImprimir.Click
        Imprimir()
    End Sub

    Private Sub Imprimir()
        ' Printing stops right away when the grid has no rows.
        If Grd_Articulos.Rows.Count = 0 Then MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical) : Exit Sub
        Show_Progress(Globales.msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Factura de Proveedor"
        ' The report data is fetched again from the server using the number on screen, so it
        ' reflects the saved document and not any unsaved edits in the form.
        Data_Reporte = Ws.GetFacturaProveedorById(Txt_NumDocumento.Text)

        Dim SelectorMoneda As Frm_SelectorMoneda
        ' "USD" is the default report currency. It is handed to the selector before being stored
        ' on the report form.
        Dim MonedaReporte As String = "USD"
        SelectorMoneda = New Frm_SelectorMoneda()
        If Not SelectorMoneda.Created Then
            SelectorMoneda.StartPosition = FormStartPosition.CenterScreen
            SelectorMoneda.TopMost = True
            SelectorMoneda.Show(MonedaReporte)
            SelectorMoneda.Dispose()
        End If
        My.Forms.ReportsLaunch.MonedaReporte = MonedaReporte

        ' When the report form is already open, it is closed and shown again so it picks up the
        ' new data. Closing disposes the My.Forms default instance, and the next access creates a
        ' fresh one. That is why MonedaReporte is assigned again before Show.
        If Not My.Forms.ReportsLaunch.Created Then
            My.Forms.ReportsLaunch.Show()
        Else
            My.Forms.ReportsLaunch.Close()
            My.Forms.ReportsLaunch.MonedaReporte = MonedaReporte
            My.Forms.ReportsLaunch.Show()
        End If
        Try
            ' Any exception raised while closing the splash screen is ignored, so printing ends
            ' quietly even if that close fails.
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_BuscarFacturaProveedorMercancia_Click(sender As System.Object, e As System.EventArgs) Handles Btn_BuscarFacturaProveedor.Click
        BuscarFacturaProveedor()
        ' The loaded invoice is applied only when the search produced a header row. If applying it
        ' throws, the working DataSet is cleared and the error text is shown.
        If DatosFactProveedor.Tables.Count > 0 AndAlso DatosFactProveedor.Tables("HDR").Rows.Count > 0 Then
            Try
                AsignarFacturaProveedor()
            Catch ex As Exception
                DatosFactProveedor.Clear()
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the transaction search as a modal dialog and reads its result from the shared
    ''' Ds_GBusqueda. The set is copied because Ds_GBusqueda is always reset afterwards, which would
    ''' otherwise empty DatosFactProveedor too. When nothing is found, DatosFactProveedor keeps its
    ''' previous contents.
    ''' </summary>
    Private Sub BuscarFacturaProveedor()
        Dim buscar_Transaccion As New Frm_BusquedaTransacciones()
        buscar_Transaccion.StartPosition = FormStartPosition.CenterScreen
        buscar_Transaccion.Caso = "FACTURA_DE_PROVEEDOR"
        buscar_Transaccion.Text = "Buscar Factura de Proveedor"
        buscar_Transaccion.Lbl_Buscar.Text = "Nro. Doc."
        buscar_Transaccion.ShowDialog()

        If Ds_GBusqueda.Tables.Count > 0 AndAlso Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            DatosFactProveedor = Ds_GBusqueda.Copy()
        End If

        Ds_GBusqueda.Reset()
    End Sub


End Class
