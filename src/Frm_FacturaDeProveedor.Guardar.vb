' Saves a supplier invoice entered on the form and handles two related actions. Guardar totals the
' rows of the "LINE" table in the chosen currency and derives the other currency with the rate in
' Txt_Tasa. It then rebuilds the single "HDR" row and sends the whole DatosFactProveedor dataset
' to Ws, returning the new document number or "-1". GuardarCambioPrecio sends price updates for
' the same lines through Ws, queues a transaction record for each article, and returns "0" or "1".
' The cancel handler may delete the preliminary document identified by NumDocPreliminar before
' LimpiarControles resets the form.
Imports NORVALOR_ComponentesVisuales.ComponentesVisuales

Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Preliminar goes straight into DocPreliminar, and FromOrden links the invoice to Txt_Orden.
    ''' With Anulacion, the current HDR row 0 must already hold NumDocReferenciaAnulacion, because
    ''' it is read before the header table is cleared. Every failure, including exceptions, returns
    ''' "-1".
    ''' </summary>
    Private Function Guardar(Preliminar As Boolean, FromOrden As Boolean, Anulacion As Boolean) As String
        Try
            Dim ResultadoWs() As String
            Dim NumDocFact As String = ""
            Dim SumSubTotal As Decimal = 0
            Dim SumDescuentos As Decimal = 0
            Dim SumDescuentosFin As Decimal = 0
            Dim SumBaseImponible As Decimal = 0
            Dim SumImpuesto As Decimal = 0
            Dim SumExento As Decimal = 0
            Dim SumDescuentoLineaGral As Decimal = 0
            Dim SumTotal As Decimal = 0
            Dim SumSubTotalUsd As Decimal = 0
            Dim SumDescuentosUsd As Decimal = 0
            Dim SumDescuentosFinUsd As Decimal = 0
            Dim SumBaseImponibleUsd As Decimal = 0
            Dim SumImpuestoUsd As Decimal = 0
            Dim SumExentoUsd As Decimal = 0
            Dim SumDescuentoLineaGralUsd As Decimal = 0
            Dim SumTotalUsd As Decimal = 0
            ' Any currency text other than "Bs" takes the USD branch. Totals are summed in the
            ' entry currency and the other currency is derived from them, so with a rate of 36 a
            ' Bs subtotal of 3600 becomes 100 USD. A non-numeric rate, a zero rate on the Bs
            ' branch, or a DBNull in a summed column throws, and the outer Catch returns "-1".
            If Cmb_Moneda.Text = "Bs" Then
                SumSubTotal = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLinea"))
                SumDescuentos = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoDescuento"))
                SumDescuentosFin = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoDescuentoFin"))
                ' The taxable base uses amounts after the financial discount, taken only from
                ' lines with a positive tax rate. Exempt amounts come only from lines whose rate
                ' is exactly 0, so a line with a negative rate lands in neither sum.
                SumBaseImponible = DatosFactProveedor.Tables("LINE").AsEnumerable().Where(Function(S) S.Field(Of Decimal)("PorcImpuesto") > 0).Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDescFin"))
                SumImpuesto = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoImpuesto"))
                SumExento = DatosFactProveedor.Tables("LINE").AsEnumerable().Where(Function(S) S.Field(Of Decimal)("PorcImpuesto") = 0).Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDescFin"))
                SumDescuentoLineaGral = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("Total"))
                ' The amount payable is the summed line totals minus the retentions. For example,
                ' lines totalling 1160 with 87 retained give 1073, which is stored as
                ' MontoPorPagar, while the header Total keeps 1160.
                SumTotal = SumDescuentoLineaGral - (TotalRetencion)

                SumSubTotalUsd = SumSubTotal / CDec(Txt_Tasa.Text)
                SumDescuentosUsd = SumDescuentos / CDec(Txt_Tasa.Text)
                SumDescuentosFinUsd = SumDescuentosFin / CDec(Txt_Tasa.Text)
                SumBaseImponibleUsd = SumBaseImponible / CDec(Txt_Tasa.Text)
                SumImpuestoUsd = SumImpuesto / CDec(Txt_Tasa.Text)
                SumExentoUsd = SumExento / CDec(Txt_Tasa.Text)
                SumDescuentoLineaGralUsd = SumDescuentoLineaGral / CDec(Txt_Tasa.Text)
                SumTotalUsd = SumTotal / CDec(Txt_Tasa.Text)
            Else
                SumSubTotalUsd = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLineaUsd"))
                SumDescuentosUsd = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoDescuentoUsd"))
                SumDescuentosFinUsd = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoDescuentoFinUsd"))
                SumBaseImponibleUsd = DatosFactProveedor.Tables("LINE").AsEnumerable().Where(Function(S) S.Field(Of Decimal)("PorcImpuesto") > 0).Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDescFinUsd"))
                SumImpuestoUsd = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoImpuestoUsd"))
                SumExentoUsd = DatosFactProveedor.Tables("LINE").AsEnumerable().Where(Function(S) S.Field(Of Decimal)("PorcImpuesto") = 0).Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDescFinUsd"))
                SumDescuentoLineaGralUsd = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalUsd"))
                ' This branch subtracts the USD retention, so both retention figures must be
                ' computed before saving.
                SumTotalUsd = SumDescuentoLineaGralUsd - (TotalRetencion_Usd)

                SumSubTotal = SumSubTotalUsd * CDec(Txt_Tasa.Text)
                SumDescuentos = SumDescuentosUsd * CDec(Txt_Tasa.Text)
                SumDescuentosFin = SumDescuentosFinUsd * CDec(Txt_Tasa.Text)
                SumBaseImponible = SumBaseImponibleUsd * CDec(Txt_Tasa.Text)
                SumImpuesto = SumImpuestoUsd * CDec(Txt_Tasa.Text)
                SumExento = SumExentoUsd * CDec(Txt_Tasa.Text)
                SumDescuentoLineaGral = SumDescuentoLineaGralUsd * CDec(Txt_Tasa.Text)
                SumTotal = SumTotalUsd * CDec(Txt_Tasa.Text)
            End If

            Dim DocOrigen As String = ""
            Dim DocStatus As String = "N"
            Dim DocReferencia As String = ""
            Dim TipoDocBase As String = ""
            Dim ObjTypeBase As String = "-1"


            ' If HDR has no row, reading row 0 throws and the method returns "-1".
            If Anulacion = True Then
                DocStatus = "C"
                DocReferencia = DatosFactProveedor.Tables("HDR").Rows(0)("NumDocReferenciaAnulacion")
            Else
                DocStatus = "N"
            End If

            If FromOrden = True Then
                DocOrigen = Txt_Orden.Text
            Else
                DocOrigen = ""
            End If


            ' A cancellation takes precedence over an order link: it points to the original
            ' invoice, type 18, even when FromOrden is True. With neither a cancellation nor an
            ' order, the base type is "-1".
            If DocStatus <> "N" Then
                TipoDocBase = "FP"
                ObjTypeBase = "18"
            ElseIf DocOrigen <> "" Then
                TipoDocBase = "ORDCOMP"
                ObjTypeBase = "22"
            Else
                TipoDocBase = ""
                ObjTypeBase = "-1"
            End If


            ' The row is created before Clear so it takes the table's schema. After Clear and Add,
            ' HDR holds exactly this one header when it is sent.
            Dim DrGuardar As DataRow
            DrGuardar = DatosFactProveedor.Tables("HDR").NewRow

            If DatosFactProveedor.Tables("HDR").Rows.Count > 0 Then
                DatosFactProveedor.Tables("HDR").Clear()
            End If

            DrGuardar("NumDoc") = Txt_NumDocumento.Text
            ' A cancellation is saved as ANUFP with DocStatus "C", and a normal invoice as FP with
            ' "O". Anulado keeps the raw "C" or "N".
            DrGuardar("TipoDoc") = If(DocStatus = "C", "ANUFP", "FP")
            DrGuardar("ObjType") = "18"
            DrGuardar("NumDocBase") = If(DocStatus <> "N", DocReferencia, DocOrigen)
            DrGuardar("TipoDocBase") = TipoDocBase
            DrGuardar("ObjTypeBase") = ObjTypeBase
            DrGuardar("FechaCreacion") = Date.Today
            DrGuardar("FechaModificacion") = Date.Today
            DrGuardar("FechaContabilizacion") = DP_FechaContabilizacion.Value.Date
            DrGuardar("HoraEmision") = DateTime.Now.TimeOfDay
            DrGuardar("DocStatus") = If(DocStatus <> "N", "C", "O")
            DrGuardar("Anulado") = DocStatus
            DrGuardar("FechaAnulacion") = DBNull.Value
            DrGuardar("NumDocReferenciaAnulacion") = DocReferencia
            DrGuardar("NumDocTargetAnulacion") = ""
            DrGuardar("DocPreliminar") = Preliminar
            DrGuardar("Id_Proveedor") = Txt_CodProveedor.Text
            DrGuardar("NombreProvedor") = lbl_NombreProveedor.Text
            DrGuardar("Referencia") = Txt_Referencia.Text
            DrGuardar("Referencia2") = Txt_Referencia2.Text
            DrGuardar("Comentario") = Txt_comentario.Text
            DrGuardar("FechaRecepcion") = DP_FechaRecepcion.Value.Date
            ' Whole days from posting date to due date, so 1 March to 31 March gives 30. A due
            ' date before the posting date gives a negative count.
            DrGuardar("DiasCredito") = DateDiff(DateInterval.Day, DP_FechaContabilizacion.Value.Date, DP_FechaVencimeiento.Value.Date)
            DrGuardar("FechaVencimiento") = DP_FechaVencimeiento.Value.Date
            DrGuardar("SubTotal") = SumSubTotal
            DrGuardar("MontoDescuentoLinea") = SumDescuentos
            DrGuardar("SubTotal_2") = SumSubTotal - SumDescuentos
            DrGuardar("PorcDescFin") = PorcDescFin
            DrGuardar("MontoDescuentoFin") = SumDescuentosFin
            ' Adds the two cells just assigned, so it must stay after both of them.
            DrGuardar("TotalDescuento") = DrGuardar("MontoDescuentoLinea") + DrGuardar("MontoDescuentoFin")
            DrGuardar("BaseImponible") = SumBaseImponible
            DrGuardar("MontoExento") = SumExento
            DrGuardar("MontoImpuesto") = SumImpuesto
            DrGuardar("Total") = SumDescuentoLineaGral
            DrGuardar("SubTotalUsd") = SumSubTotalUsd
            DrGuardar("MontoDescuentoLineaUsd") = SumDescuentosUsd
            DrGuardar("SubTotalUsd_2") = SumSubTotalUsd - SumDescuentosUsd
            DrGuardar("MontoDescuentoFinUsd") = SumDescuentosFinUsd
            DrGuardar("TotalDescuentoUsd") = DrGuardar("MontoDescuentoLineaUsd") + DrGuardar("MontoDescuentoFinUsd")
            DrGuardar("BaseImponibleUsd") = SumBaseImponibleUsd
            DrGuardar("MontoExentoUsd") = SumExentoUsd
            DrGuardar("MontoImpuestoUsd") = SumImpuestoUsd
            DrGuardar("TotalUsd") = SumDescuentoLineaGralUsd
            DrGuardar("Moneda") = Cmb_Moneda.Text
            DrGuardar("Tasa") = CDec(Txt_Tasa.Text)
            DrGuardar("CodAlmacen") = Txt_CodAlmacen.Text
            DrGuardar("NomAlmacen") = Lbl_Almacen.Text
            DrGuardar("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
            DrGuardar("Sucursal") = ConfigPOS.Sucursal.NombreSucursal
            DrGuardar("Usuario") = Usuario
            DrGuardar("NomUsuario") = Nom_Usuario
            DrGuardar("PorcRetIVA") = InfoProveedor.PorcRetIVA
            DrGuardar("MontoRetencionIVA") = MontoRetencionIVA
            DrGuardar("MontoRetencionIVA_Usd") = MontoRetencionIVA_Usd
            DrGuardar("MontoISLR") = MontoRetencionISLR
            DrGuardar("MontoISLR_Usd") = MontoRetencionISLR_Usd
            DrGuardar("MontoRRMM") = MontoRetencionRRMM
            DrGuardar("MontoRRMM_Usd") = MontoRetencionRRMM_Usd
            DrGuardar("TotalRetenciones") = TotalRetencion
            DrGuardar("TotalRetencionesUsd") = TotalRetencion_Usd
            DrGuardar("MontoPorPagar") = SumTotal
            DrGuardar("MontoPorPagarUsd") = SumTotalUsd


            DatosFactProveedor.Tables("HDR").Rows.Add(DrGuardar)

            ' Sends the full dataset, header and lines, together with NumDocPreliminar. The result
            ' is an array: index 0 signals success when numeric, and index 1 holds the document
            ' number or the error text.
            ResultadoWs = Ws.CreateFacturaProveedor(DatosFactProveedor, NumDocPreliminar)

            If IsNumeric(ResultadoWs(0)) = True Then
                MensajeLocal(String.Format("Factura de Proveedor Nro. {0} fue generada correctamente", ResultadoWs(1)), Globales.TipoMensaje.Exito)
                MsgBox(String.Format("Factura de Proveedor Nro. {0} fue generada correctamente", ResultadoWs(1)), vbInformation)
                NumDocFact = ResultadoWs(1)
                Return NumDocFact
            Else
                MensajeLocal("Error guardando Factura de Proveedor, contacte al personal de soporte", Globales.TipoMensaje.Advertencia)
                ' On failure the text returned by the service is shown as the error detail.
                MsgBox(ResultadoWs(1))
                Return "-1"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return "-1"
        End Try
    End Function

    ''' <summary>
    ''' Pushes the line prices to the configured price list. Each later step runs only while
    ''' ResultadoWs is still "0".
    ''' </summary>
    Private Function GuardarCambioPrecio() As String
        Try

            ' Sends the price list code and the configured USD rate along with the lines. "0"
            ' means success.
            Dim ResultadoWs As String = Ws.Update_PreciosMG(DatosFactProveedor, ConfigPOS.ListaPrecio.CodListaPrecioSap, ConfigPOS.TasaCambio.TasaUsd)

            If ResultadoWs = "0" Then
                ' "Line" finds the "LINE" table because DataTable lookup ignores case when only
                ' one name matches. One transaction "4" update is recorded per line, keyed by
                ' CodArticulo.
                For CantElementos = 0 To DatosFactProveedor.Tables("Line").Rows.Count - 1
                    Ws.InsertOrUpdateTransaccionPOS("4", "U", 1, "CodArticulo", DatosFactProveedor.Tables("Line").Rows(CantElementos)("CodArticulo"))
                Next

                ' The second set of transaction records is queued only when GetCodSucursalEmpresa
                ' returns a non-empty value. Each key joins the article and the price list, for
                ' example "A100;3".
                If Ws.GetCodSucursalEmpresa <> "" Then
                    Try
                        For CantElementos = 0 To DatosFactProveedor.Tables("Line").Rows.Count - 1
                            Dim Key As String = String.Format("{0};{1}", DatosFactProveedor.Tables("Line").Rows(CantElementos)("CodArticulo"), ConfigPOS.ListaPrecio.CodListaPrecioSap)
                            Ws.InsertOrUpdateTransaccionPOS("6004", "U", 2, "CodArticulo;CodigoListaPrecio", Key)
                        Next
                    Catch ex As Exception
                        ' Storing the exception text makes ResultadoWs non-"0", which skips the
                        ' article update below and reports the failure.
                        ResultadoWs = ex.Message

                    End Try
                End If
            End If


            ' This update runs only after every earlier step returned "0".
            If ResultadoWs = "0" Then
                ResultadoWs = Ws.Update_PreciosSAPARTICULOSMG(DatosFactProveedor)
            End If
            If ResultadoWs = "0" Then
                MsgBox("El cambio de precio fue realizado exitosamente")
                Return "0"
            Else
                MsgBox(String.Format("El cambio de precio no se pudo ejecutar correctamente, contacte a soporte para su verificación, {0}", ResultadoWs))
                Return "1"
            End If


        Catch ex As Exception
            MsgBox(String.Format("Error in: Guardar, {0} ", ex.Message))
            Return "1"
        End Try
    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click, MenuItemCancelar.Click
        ' Only a preliminary document prompts for deletion. If the delete fails, the form is left
        ' filled. If the user declines the prompt, the form is cleared without deleting anything.
        If Lbl_Estatus.Text = "Preliminar" Then
            If MessageBox.Show("Desea eliminar el documento preliminar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim ResultWs As String = Ws.DeleteFacturaProveedorPreliminarById(NumDocPreliminar)
                If ResultWs <> "0" Then
                    MensajeLocal(ResultWs, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If
        End If
        LimpiarControles()
    End Sub

End Class
