' Builds a supplier credit note header from the line rows already held in
' DatosNotaCreditoProveedor and sends the whole dataset to the web service. It also handles the
' cancel, preliminary-save and annul actions and resets the form. Guardar totals the "LINE" table
' in the selected currency and derives the other currency through the rate in Txt_Tasa. It
' replaces the single "HDR" row and passes NumDocPreliminar along. LimpiarControles reloads an
' empty dataset, rebinds the grid and puts every control back to its new-entry state after a
' successful save or a cancel.
Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the document number reported by the service on success and "-1" on any failure.
    ''' Preliminar is stored as DocPreliminar. FromFacturaProveedor links the note to the invoice in
    ''' Txt_Factura. Anulacion marks the note as a cancellation of the note referenced in the
    ''' current header.
    ''' </summary>
    Private Function Guardar(ByVal Preliminar As Boolean, ByVal FromFacturaProveedor As Boolean, ByVal Anulacion As Boolean) As String
        Try


            Dim Resultado_Guardar() As String
            Dim SubTotal As Decimal = 0
            Dim MontoDescuentoLinea As Decimal = 0
            Dim MontoDescuentoFin As Decimal = 0
            Dim TotalDescuento As Decimal = 0
            Dim BaseImponible As Decimal = 0
            Dim MontoExento As Decimal = 0
            Dim MontoImpuesto As Decimal = 0
            Dim Total As Decimal = 0

            Dim SubTotalUsd As Decimal = 0
            Dim MontoDescuentoLineaUsd As Decimal = 0
            Dim MontoDescuentoFinUsd As Decimal = 0
            Dim TotalDescuentoUsd As Decimal = 0
            Dim BaseImponibleUsd As Decimal = 0
            Dim MontoExentoUsd As Decimal = 0
            Dim MontoImpuestoUsd As Decimal = 0
            Dim TotalUsd As Decimal = 0

            Dim MontoPorPagar As Decimal
            Dim MontoPorPagarUsd As Decimal

            ' Only the selected currency's columns are summed; the other currency is derived from
            ' them. In "Bs", a Total of 3650 with a rate of 36.5 gives TotalUsd 100. In USD mode,
            ' 100 gives a Bs Total of 3650.
            If Cmb_Moneda.Text = "Bs" Then
                SubTotal = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLinea"))
                MontoDescuentoLinea = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoDescuento"))
                MontoDescuentoFin = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoDescuentoFin"))
                'Iv
                BaseImponible = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Where(Function(s) s.Field(Of Decimal)("PorcImpuesto") > 0).Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDescFin"))
                MontoImpuesto = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoImpuesto"))

                ' Taxable base takes lines with PorcImpuesto > 0 and exempt takes lines equal to
                ' 0, both using the after-final-discount line total. A line with a negative rate
                ' would fall in neither.
                MontoExento = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Where(Function(s) s.Field(Of Decimal)("PorcImpuesto") = 0).Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDescFin"))

                Total = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("Total"))


                ' TotalRetencion is a form-level amount set outside this method. A Total of 1000
                ' with 75 withheld leaves 925 payable.
                MontoPorPagar = Total - TotalRetencion


                ' The rate text is parsed again on each use. Non-numeric text, or a zero rate in
                ' this division, raises an exception that the Catch turns into a message and "-1".
                SubTotalUsd = SubTotal / CType(Txt_Tasa.Text, Decimal)
                MontoDescuentoLineaUsd = MontoDescuentoLinea / CType(Txt_Tasa.Text, Decimal)
                MontoDescuentoFinUsd = MontoDescuentoFin / CType(Txt_Tasa.Text, Decimal)
                'Iv
                BaseImponibleUsd = BaseImponible / CType(Txt_Tasa.Text, Decimal)
                MontoImpuestoUsd = MontoImpuesto / CType(Txt_Tasa.Text, Decimal)
                MontoExentoUsd = MontoExento / CType(Txt_Tasa.Text, Decimal)


                TotalUsd = Total / CType(Txt_Tasa.Text, Decimal)


                MontoPorPagarUsd = MontoPorPagar / CType(Txt_Tasa.Text, Decimal)

            Else
                SubTotalUsd = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLineaUsd"))
                MontoDescuentoLineaUsd = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoDescuentoUsd"))
                MontoDescuentoFinUsd = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoDescuentoFinUsd"))
                'Iv
                BaseImponibleUsd = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Where(Function(s) s.Field(Of Decimal)("PorcImpuesto") > 0).Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDescFinUsd"))
                MontoImpuestoUsd = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoImpuestoUsd"))

                MontoExentoUsd = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Where(Function(s) s.Field(Of Decimal)("PorcImpuesto") = 0).Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDescFinUsd"))

                TotalUsd = DatosNotaCreditoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalUsd"))

                ' In USD mode the payable amount uses the USD retention total rather than
                ' converting TotalRetencion.
                MontoPorPagarUsd = TotalUsd - TotalRetencion_Usd


                ' Here the Bs figures are products of the USD sums, so they can differ from the
                ' per-line Bs columns by rounding.
                SubTotal = SubTotalUsd * CType(Txt_Tasa.Text, Decimal)

                MontoDescuentoLinea = MontoDescuentoLineaUsd * CType(Txt_Tasa.Text, Decimal)
                MontoDescuentoFin = MontoDescuentoFinUsd * CType(Txt_Tasa.Text, Decimal)

                'Iv
                BaseImponible = BaseImponibleUsd * CType(Txt_Tasa.Text, Decimal)
                MontoImpuesto = MontoImpuestoUsd * CType(Txt_Tasa.Text, Decimal)
                MontoExento = MontoExentoUsd * CType(Txt_Tasa.Text, Decimal)

                Total = TotalUsd * CType(Txt_Tasa.Text, Decimal)


                MontoPorPagar = MontoPorPagarUsd * CType(Txt_Tasa.Text, Decimal)

            End If

            Dim NumDocReferenciaAnulacion As String = ""
            Dim Anulado As String = "N"
            Dim TipoDocBase As String = ""
            Dim ObjTypeBase As String = "-1"
            Dim NumDocBase = ""

            ' The cancelled note's number is read from HDR row 0 before the table is cleared
            ' further down. That row must exist, or the indexer throws and Guardar returns "-1".
            If Anulacion = True Then
                Anulado = "C"
                NumDocReferenciaAnulacion = CType(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NumDocReferenciaAnulacion"), String)
            Else
                Anulado = "N"
            End If

            If FromFacturaProveedor = True Then
                NumDocBase = Txt_Factura.Text
            Else
                NumDocBase = ""
            End If

            ' Annulment takes precedence over an invoice base. A cancellation references another
            ' credit note (NCP, object type 19), an invoice base gives FP/18, and otherwise the
            ' base fields stay empty with "-1".
            If Not Anulado = "N" Then
                TipoDocBase = "NCP"
                ObjTypeBase = "19"

            ElseIf Not NumDocBase = "" Then
                TipoDocBase = "FP"
                ObjTypeBase = "18"

            Else
                TipoDocBase = ""
                ObjTypeBase = "-1"
            End If


            ' The new row is taken from the table's schema before Clear, so the dataset sent to
            ' the service carries exactly one header row.
            Dim row As DataRow = DatosNotaCreditoProveedor.Tables("HDR").NewRow()

            If DatosNotaCreditoProveedor.Tables("HDR").Rows.Count > 0 Then DatosNotaCreditoProveedor.Tables("HDR").Clear()

            row("NumDoc") = Txt_NumDocumento.Text
            ' A cancellation is saved as type "CNCP" and, further down, with DocStatus "C"; a
            ' normal note is "NCP" and "O".
            row("TipoDoc") = If(Anulado = "C", "CNCP", "NCP")
            row("ObjType") = "19"
            ' For a cancellation the base number is the referenced note, ignoring any invoice
            ' number.
            row("NumDocBase") = If(Not Anulado = "N", NumDocReferenciaAnulacion, NumDocBase)
            row("TipoDocBase") = TipoDocBase
            row("ObjTypeBase") = ObjTypeBase
            row("FechaCreacion") = Date.Today
            row("FechaModificacion") = Date.Today
            row("FechaContabilizacion") = DP_FechaContabilizacion.Value.Date
            row("HoraEmision") = Date.Now.TimeOfDay
            row("DocStatus") = If(Not Anulado = "N", "C", "O")
            row("Anulado") = Anulado
            row("FechaAnulacion") = DBNull.Value
            row("NumDocReferenciaAnulacion") = NumDocReferenciaAnulacion
            row("NumDocTargetAnulacion") = ""
            row("DocPreliminar") = Preliminar
            row("Id_Proveedor") = Txt_CodProveedor.Text
            row("NombreProvedor") = lbl_NombreProveedor.Text
            row("Referencia") = Txt_Referencia.Text
            row("Referencia2") = Txt_Referencia2.Text
            row("Comentario") = Txt_comentario.Text
            row("FechaRecepcion") = DP_FechaRecepcion.Value.Date
            ' Credit days are the calendar days from posting to due date. Posting on the 1st with
            ' a due date on the 31st gives 30, and an earlier due date gives a negative count.
            row("DiasCredito") = DateDiff(DateInterval.Day, DP_FechaContabilizacion.Value.Date, DP_FechaVencimeiento.Value.Date)
            row("FechaVencimiento") = DP_FechaVencimeiento.Value.Date
            row("SubTotal") = SubTotal
            row("MontoDescuentoLinea") = MontoDescuentoLinea
            row("SubTotal_2") = SubTotal - MontoDescuentoLinea
            row("PorcDescFin") = PorcDescFin
            row("MontoDescuentoFin") = MontoDescuentoFin
            ' Adds the two discount values just stored in this row rather than the local
            ' variables; the result is the same sum.
            row("TotalDescuento") = row("MontoDescuentoLinea") + row("MontoDescuentoFin")
            row("BaseImponible") = BaseImponible
            row("MontoExento") = MontoExento
            row("MontoImpuesto") = MontoImpuesto
            row("Total") = Total

            row("SubTotalUsd") = SubTotalUsd
            row("MontoDescuentoLineaUsd") = MontoDescuentoLineaUsd
            row("SubTotalUsd_2") = SubTotalUsd - MontoDescuentoLineaUsd
            row("MontoDescuentoFinUsd") = MontoDescuentoFinUsd
            row("TotalDescuentoUsd") = row("MontoDescuentoLineaUsd") + row("MontoDescuentoFinUsd")
            row("BaseImponibleUsd") = BaseImponibleUsd
            row("MontoExentoUsd") = MontoExentoUsd
            row("MontoImpuestoUsd") = MontoImpuestoUsd
            row("TotalUsd") = TotalUsd

            row("Moneda") = Cmb_Moneda.Text
            row("Tasa") = CType(Txt_Tasa.Text, Decimal)
            row("CodAlmacen") = Txt_CodAlmacen.Text
            row("NomAlmacen") = Lbl_Almacen.Text
            row("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
            row("Sucursal") = ConfigPOS.Sucursal.NombreSucursal
            row("Usuario") = Usuario
            row("NomUsuario") = Nom_Usuario
            ' Retention percentage and amounts come from InfoProveedor and form-level fields
            ' filled before saving; they are copied as they stand.
            row("PorcRetIVA") = InfoProveedor.PorcRetIVA
            row("MontoRetencionIVA") = MontoRetencionIVA
            row("MontoRetencionIVA_Usd") = MontoRetencionIVA_Usd

            row("MontoISLR") = MontoRetencionISLR
            row("MontoISLR_Usd") = MontoRetencionISLR_Usd

            row("MontoRRMM") = MontoRetencionRRMM
            row("MontoRRMM_Usd") = MontoRetencionRRMM_Usd

            row("TotalRetenciones") = TotalRetencion
            row("TotalRetencionesUsd") = TotalRetencion_Usd
            row("MontoPorPagar") = MontoPorPagar
            row("MontoPorPagarUsd") = MontoPorPagarUsd
            row("TipoNota") = Cbo_TipoDoc.SelectedValue

            DatosNotaCreditoProveedor.Tables("HDR").Rows.Add(row)

            ' The service gets the full dataset plus NumDocPreliminar. A numeric first element
            ' means success, and the second is then the new document number. Otherwise the second
            ' element is shown as the error text.
            Resultado_Guardar = Globales.Ws.CreateNotaCreditoProveedor(DatosNotaCreditoProveedor, NumDocPreliminar)

            If IsNumeric(Resultado_Guardar(0)) Then
                MensajeLocal(String.Format("Nota de Crédito de Proveedor Nro. {0} fue generada correctamente", Resultado_Guardar(1)), Globales.TipoMensaje.Exito)
                MsgBox(String.Format("Nota de Crédito de Proveedor Nro. {0} fue generada correctamente", Resultado_Guardar(1)), MsgBoxStyle.Information)
                Return Resultado_Guardar(1)
            Else
                MensajeLocal("Error guardando Nota de Crédito de Proveedor, contacte al personal de soporte", Globales.TipoMensaje.Advertencia)
                MsgBox(Resultado_Guardar(1))
                Return "-1"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "-1"
        End Try

    End Function

    ''' <summary>
    ''' Deletion is offered only while the status label reads "Preliminar". If the service answers
    ''' anything but "0", the message is shown and the form is left untouched. Declining the prompt
    ''' still clears the form.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click, MenuItemCancelar.Click

        If Lbl_Estatus.Text = "Preliminar" AndAlso MessageBox.Show("¿Desea eliminar el documento preliminar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim Resu As String

            Resu = Globales.Ws.DeleteNotaCreditoProveedorPreliminarById(NumDocPreliminar)
            If Not Resu = "0" Then
                MensajeLocal(Resu, Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Calls Correlativos first, then drops the preliminary id and loads a blank dataset by asking
    ''' the service for id "". The grid is rebound to that dataset's "LINE" table before formatting
    ''' is applied.
    ''' </summary>
    Sub LimpiarControles()

        Correlativos()

        NumDocPreliminar = ""
        DatosNotaCreditoProveedor = Globales.Ws.GetNotaCreditoProveedorById("")
        Grd_Articulos.DataSource = DatosNotaCreditoProveedor.Tables("LINE")
        DarFormatoNotaCreditoProveedor()
        Globales.FormatearGrid(Grd_Articulos)

        Lbl_Estatus.Text = "Nueva Entrada"
        Lbl_Estatus.ForeColor = Color.Black
        Btn_Guardar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Preliminar.Enabled = True
        ' A new entry cannot be annulled, duplicated or printed until a saved document is loaded.
        Btn_Anular.Enabled = False
        Btn_Duplicar.Enabled = False
        Btn_Imprimir.Enabled = False
        Btn_BuscarFactura.Enabled = True
        Btn_Provedor.Enabled = True
        Btn_BucarAlmacen.Enabled = True

        Txt_Factura.Text = ""
        Txt_CodProveedor.Text = ""
        lbl_NombreProveedor.Text = ""
        Txt_CodAlmacen.Text = ""
        Lbl_Almacen.Text = ""

        Txt_Referencia.Enabled = True
        Txt_Referencia2.Enabled = True
        Txt_Referencia.Text = ""
        Txt_Referencia2.Text = ""
        Txt_comentario.Text = ""

        Txt_Costo.Enabled = True
        Txt_PorcDescFin.Enabled = True
        Txt_DescuentoFin.Enabled = True
        Txt_PorcDescFin.Text = FormatNumber(0, 2)
        Txt_DescuentoFin.Text = FormatNumber(0, 2)
        ' Resets the form-level final-discount percentage that Guardar writes into the header.
        PorcDescFin = 0

        DP_FechaContabilizacion.Enabled = True
        DP_FechaContabilizacion.Value = Date.Today
        DP_FechaRecepcion.Enabled = True
        DP_FechaRecepcion.Value = Date.Today
        DP_FechaVencimeiento.Enabled = True
        DP_FechaVencimeiento.Value = Date.Today
        Cmb_Moneda.Enabled = True
        ' The flag is held False while the currency index is set and restored afterwards.
        ' IndiceMonedaAnterior records the index chosen here, 1 when the configured display
        ' currency is "USD" and 0 otherwise.
        BanderaCambioMoneda = False
        If ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then
            Cmb_Moneda.SelectedIndex = 1
        Else
            Cmb_Moneda.SelectedIndex = 0
        End If

        BanderaCambioMoneda = True
        IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex

        Cbo_TipoDoc.SelectedIndex = 0


        Txt_Tasa.Enabled = True
        ' The configured rate is shown with two decimals. Guardar parses this text, so the saved
        ' rate is the two-decimal value unless the user edits it.
        Txt_Tasa.Text = FormatNumber(ConfigPOS.TasaCambio.TasaUsd, 2)


        Btn_BusquedaArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True
        Grd_Articulos.Enabled = True

        LimpiarAgregar()

    End Sub

    ''' <summary>
    ''' Saves as preliminary when ValidacionesGuardar(True) returns "0". The invoice link is set
    ''' only when Txt_Factura has non-blank text. On success the returned number is put in
    ''' Txt_NumDocumento before the form is reset.
    ''' </summary>
    Private Sub Btn_Preliminar_Click(sender As Object, e As EventArgs) Handles Btn_Preliminar.Click, MenuItemPreliminar.Click
        Dim Resultado As String


        Resultado = ValidacionesGuardar(True)

        If Resultado = "0" Then

            Dim Result = Guardar(True, If(String.IsNullOrWhiteSpace(Txt_Factura.Text), False, True), False)

            If Not Result = "-1" Then
                Txt_NumDocumento.Text = Result
                LimpiarControles()
            End If

        End If

    End Sub

    ''' <summary>
    ''' AnularNotaCreditoProveedor runs only when the annulment checks return "0".
    ''' </summary>
    Private Sub Btn_Anular_Click(sender As Object, e As EventArgs) Handles Btn_Anular.Click, MenuItemAnular.Click

        If ValidacionesAnularNotaCreditoProveedor() = "0" Then
            AnularNotaCreditoProveedor()
        End If
    End Sub
End Class
