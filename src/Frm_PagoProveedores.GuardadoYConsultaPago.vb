' Runs the supplier-payment form's save, clear, void, print and lookup actions against the web
' service held in Globales.Ws, using three form-level data sets. DatosPagoProveedor holds the
' payment as HDR, LINE and DOC tables, DatosDocumentos holds the supplier's payable documents, and
' InfoProveedor holds the chosen supplier. A new payment starts in LimpiarControles, gets a
' supplier through BuscarProveedor and AsignarProveedor, and is saved by Guardar. A saved payment
' is loaded read-only by AsignarInfoPago, from which it can be voided through ValidacionesAnular
' and AnularPago, or printed. Exchange rates typed in the rate boxes are stamped onto each
' document row to recompute its local and USD amounts.
Imports System.ComponentModel
Imports ClosedXML.Excel

Partial Public Class Frm_PagoProveedores
    Inherits System.Windows.Forms.Form

#Region "CLASES"
#End Region

#Region "PROPIEDADES"

#End Region

#Region "PROCEDIMIENTOS"
    ''' <summary>
    ''' Builds the HDR and DOC tables from the form and sends the whole DatosPagoProveedor to the
    ''' service. On success it returns the payment number the service assigned, and on any failure
    ''' it returns "-1". LINE is left as the user built it, and the totals are taken from it.
    ''' </summary>
    Private Function Guardar() As String
        Try
            ' HDR and DOC are emptied first, so a second save attempt does not send the header or
            ' documents of the first attempt again.
            If Me.DatosPagoProveedor.Tables("HDR").Rows.Count > 0 Then
                Me.DatosPagoProveedor.Tables("HDR").Clear()
            End If

            If Me.DatosPagoProveedor.Tables("DOC").Rows.Count > 0 Then
                Me.DatosPagoProveedor.Tables("DOC").Clear()
            End If

            ' Only the documents ticked in the grid go into the payment. Each DOC row needs a
            ' non-null Checked value, because Field(Of Boolean) throws on DBNull and that lands in
            ' the Catch, which returns -1.
            Dim Documentos_Marcados = From S As DataRow In Me.DatosDocumentos.Tables("DOC") Where S.Field(Of Boolean)("Checked") = True

            ' ImportRow copies each row with its values and row state into the payment's DOC
            ' table.
            For Each row As DataRow In Documentos_Marcados.ToArray
                Me.DatosPagoProveedor.Tables("DOC").ImportRow(row)
            Next
            Dim TOTAL As Decimal = 0D
            Dim TOTAL_USD As Decimal = 0D

            ' The header amounts are the sums of the payment lines. For example, lines of 500 and
            ' 250 give TOTAL 750, and an empty LINE table gives 0.
            TOTAL = Me.DatosPagoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("Monto"))
            TOTAL_USD = Me.DatosPagoProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoUsd"))


            Dim RowHdr As DataRow = Me.DatosPagoProveedor.Tables("HDR").NewRow
            ' NroPago is sent blank. The number shown and returned on success comes back from the
            ' service in Result(1).
            RowHdr("NroPago") = ""
            RowHdr("Id_Proveedor") = Me.InfoProveedor.Id_Proveedor
            RowHdr("Rif") = Me.InfoProveedor.Rif
            RowHdr("NombreProveedor") = Me.InfoProveedor.NombreProveedor
            RowHdr("Telefono") = Me.InfoProveedor.Telefono
            RowHdr("Direccion") = Me.InfoProveedor.Direccion
            RowHdr("Monto") = TOTAL
            RowHdr("MontoUsd") = TOTAL_USD
            RowHdr("Comentario") = Me.Txt_comentario.Text
            ' Only the date part of the picker is kept, and the time of saving goes separately
            ' into Hora.
            RowHdr("Fecha") = Me.DP_FechaContabilizacion.Value.Date
            RowHdr("FechaCreacion") = Date.Now
            RowHdr("FechaModificacion") = Date.Now
            RowHdr("Hora") = Date.Now.TimeOfDay
            ' The rates are stored as the text in the boxes, so they carry whatever formatting
            ' FormatNumber or the user gave them.
            RowHdr("TasaUSD") = Me.Txt_TasaUsd.Text
            RowHdr("TasaEUR") = Me.Txt_TasaEur.Text
            RowHdr("TasaCOP") = Me.Txt_TasaCop.Text
            RowHdr("Anulado") = "N"
            RowHdr("FechaAnulacion") = DBNull.Value
            RowHdr("UsuarioAnulacion") = DBNull.Value
            RowHdr("Usuario") = Globales.Usuario
            RowHdr("IdSucursal") = Globales.ConfigPOS.Sucursal.CodSucursal
            RowHdr("Enviado") = False
            Me.DatosPagoProveedor.Tables("HDR").Rows.Add(RowHdr)
            Dim Result() As String = Globales.Ws.CreateComprobantePagoProveedor_Trans(Me.DatosPagoProveedor)
            ' The service answers with a two-element array. A numeric Result(0) means success,
            ' with Result(1) holding the payment number. Otherwise Result(1) holds the error text
            ' that is shown to the user.
            If IsNumeric(Result(0)) Then
                MensajeLocal(String.Format("Pago Nro. {0} fue generado correctamente", Result(1)), Globales.TipoMensaje.Exito)
                MsgBox(String.Format("Pago Nro. {0} fue generado correctamente", Result(1)), MsgBoxStyle.Information)
                Return Result(1)
            Else
                MensajeLocal("Error guardando Pago.", Globales.TipoMensaje.Advertencia)
                MsgBox(Result(1))
                Return "-1"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return "-1"
        End Try
    End Function

    Private Sub Btn_Cancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Resets the form to a new, editable payment. It rebinds both grids to fresh data from the
    ''' service, restores the default rates from Globales.ConfigPOS and recomputes both totals.
    ''' AnularPago calls it after a successful void, and the Cancel button calls it as well.
    ''' </summary>
    Public Sub LimpiarControles()
        Me.InfoProveedor = New Global.BELRINIA.Proveedor
        Me.Txt_NumDocumento.Text = ""

        ' The service is asked for a payment with an empty id, and whatever LINE table it returns
        ' becomes the grid's source. The documents are then fetched with the Id_Proveedor of the
        ' newly created Proveedor.
        Me.DatosPagoProveedor = Globales.Ws.GetPagoProveedorById("")
        Me.Grd_Pagos.DataSource = Me.DatosPagoProveedor.Tables("LINE")
        DarformatoPagos()
        Me.DatosDocumentos = Globales.Ws.GetDocumentosPorPagarByProveedor(Me.InfoProveedor.Id_Proveedor)
        Me.Grd_Documentos.DataSource = Me.DatosDocumentos.Tables("DOC")
        DarformatoDocumentos()
        Me.Lbl_Estatus.Text = "Nueva Entrada"

        Me.Lbl_Estatus.ForeColor = Color.Black

        Me.Btn_Guardar.Enabled = True
        Me.Btn_Cancelar.Enabled = True
        Me.Btn_Anular.Enabled = False
        Me.Btn_Imprimir.Enabled = False

        Me.Btn_Agregar.Enabled = True
        Me.Btn_Eliminar.Enabled = True

        Me.Cmb_FormaPago.Enabled = True
        Me.Cmb_FormaPago.SelectedIndex = -1
        Me.Btn_Provedor.Enabled = True

        Txt_CodProveedor.Text = ""
        Txt_Rif.Text = ""
        Txt_NombreProveedor.Text = ""
        Txt_comentario.Text = ""
        Txt_comentario.Enabled = True

        DP_FechaContabilizacion.Enabled = True
        DP_FechaContabilizacion.Value = Date.Today

        Me.Txt_TasaUsd.Enabled = True
        Me.Txt_TasaEur.Enabled = True
        Me.Txt_TasaCop.Enabled = True

        ' The rates are shown with two decimals. These are the values later read back with CDec
        ' when the document amounts are recomputed.
        Me.Txt_TasaUsd.Text = FormatNumber(Globales.ConfigPOS.TasaCambio.TasaUsd, 2)
        Me.Txt_TasaEur.Text = FormatNumber(Globales.ConfigPOS.TasaCambio.TasaEuro, 2)
        Me.Txt_TasaCop.Text = FormatNumber(Globales.ConfigPOS.TasaCambio.TasaPesos, 2)

        TotalizarDocumentos()
        TotalizarPago()

        Me.Btn_Agregar.Enabled = True
        Me.Btn_Eliminar.Enabled = True
        Me.Grd_Documentos.ReadOnly = False
    End Sub

    ''' <summary>
    ''' Voiding asks for confirmation, then checks the loaded payment with ValidacionesAnular. It
    ''' then collects a reason through Frm_Motivo before calling AnularPago.
    ''' </summary>
    Private Sub Btn_Anular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Anular.Click, MenuItemAnular.Click
        Dim resp = MessageBox.Show("Se anulara el pago, ¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If resp = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' ValidacionesAnular answers "0" when the payment can be voided and "1" otherwise. The
        ' reason box is cleared before the dialog opens.
        If ValidacionesAnular() = "0" Then
            Txt_MotivoAnulacion.Text = ""
            If Not Frm_Motivo.Created Then
                Frm_Motivo.StartPosition = FormStartPosition.CenterScreen
                Frm_Motivo.Caso = "ANULAR_PAGO_PROVEEDOR"
                Frm_Motivo.TopMost = True
                Frm_Motivo.BringToFront()
                Frm_Motivo.Txt_Motivo.Focus()
                Frm_Motivo.ShowDialog()
            Else
                Frm_Motivo.Caso = "ANULAR_PAGO_PROVEEDOR"
                Frm_Motivo.Hide()
                Frm_Motivo.BringToFront()
                Frm_Motivo.Txt_Motivo.Focus()
                Frm_Motivo.ShowDialog()
            End If
            ' If Frm_Motivo already exists it is hidden and shown again modally, so AnularPago
            ' runs only after the reason has been entered.
            AnularPago()
        End If
    End Sub

    ''' <summary>
    ''' Checks that the loaded payment has tables, at least one payment line and at least one
    ''' related document. It returns "0" when all checks pass and "1" with a warning message at the
    ''' first check that fails. An exception also gives "1".
    ''' </summary>
    Private Function ValidacionesAnular() As String
        Try
            If Me.DatosPagoProveedor.Tables.Count < 1 Then
                MensajeLocal("Los datos para el pago estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If Me.DatosPagoProveedor.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No se ha agregado el detalle del pago, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If Me.DatosPagoProveedor.Tables("DOC").Rows.Count = 0 Then
                MensajeLocal("El pago no posee documentos relacionados, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If
            Return "0"
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "1"
        End Try
    End Function

    ''' <summary>
    ''' Needs a loaded payment, because it reads NroPago and Comentario from HDR row 0. The service
    ''' gets a comment that starts with "Pago Anulado." and a line break, followed by the original
    ''' comment, and gets the reason from Txt_MotivoAnulacion. Only an answer of "0" is treated as
    ''' success. Any other answer is shown as the message, and the form keeps the loaded payment.
    ''' </summary>
    Private Sub AnularPago()
        Dim NroPago As String = DatosPagoProveedor.Tables("HDR").Rows(0)("NroPago")
        Dim Comen = String.Format("Pago Anulado.{0}{1}", vbNewLine, DatosPagoProveedor.Tables("HDR").Rows(0)("Comentario"))
        Dim Resp As String = Globales.Ws.UpdateComprobantePagoProveedor_AnuladoById(NroPago, Comen, Txt_MotivoAnulacion.Text, Globales.Usuario)
        If Resp <> "0" Then
            MensajeLocal(Resp, Globales.TipoMensaje.Advertencia)
            Exit Sub
        Else
            MensajeLocal("Pago Anulado satisfactoriamente", Globales.TipoMensaje.Exito)
        End If
        Btn_Guardar.Enabled = True
        LimpiarControles()
    End Sub

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click, MenuItemImprimir.Click
        Imprimir()
    End Sub

    ''' <summary>
    ''' Printing works from a copy of the whole payment data set placed in Globales.Data_Reporte,
    ''' with the report name set in Globales.Reporte. An empty payment grid stops the print before
    ''' the progress display starts.
    ''' </summary>
    Private Sub Imprimir()
        If Grd_Pagos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Globales.Show_Progress(Globales.msg_loading, 30)
        Globales.Data_Reporte = Nothing

        Globales.Reporte = "Comprobante de Pago"
        Globales.Data_Reporte = Me.DatosPagoProveedor.Copy

        ' When a ReportsLaunch form already exists, it is closed and shown again rather than left
        ' as it was.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Any error while closing the splash is ignored, so printing never fails at this step.
        Try
            Globales.CerrarSplashRobusto()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the search form in PAGO_PROVEEDORES mode as a modal dialog. Nothing is read back from
    ''' it here.
    ''' </summary>
    Private Sub Btn_BuscarPago_Click(sender As Object, e As EventArgs) Handles Btn_BuscarPago.Click
        Dim F As New Frm_Busqueda
        F.StartPosition = FormStartPosition.CenterScreen
        F.Caso = "PAGO_PROVEEDORES"
        F.Text = "Buscar Pago a Proveedores"
        F.Lbl_Buscar.Text = "Nro. Pago"
        F.ShowDialog()
    End Sub

    ''' <summary>
    ''' Loads a saved payment read-only. An empty HDR leaves the form untouched, and every exception
    ''' is shown in a message, with the form possibly left partly filled.
    ''' </summary>
    Public Sub AsignarInfoPago(ByVal NroPago As String)
        Try
            ' The whole payment data set is replaced by the one the service returns. Each HDR
            ' field that is DBNull falls back to an empty text or today's date.
            Me.DatosPagoProveedor = Globales.Ws.GetPagoProveedorById(NroPago)
            If Me.DatosPagoProveedor.Tables("HDR").Rows.Count > 0 Then
                If IsDBNull(Me.DatosPagoProveedor.Tables("HDR").Rows(0)("NroPago")) Then
                    Me.Txt_NumDocumento.Text = ""
                Else
                    Me.Txt_NumDocumento.Text = Me.DatosPagoProveedor.Tables("HDR").Rows(0)("NroPago")
                End If

                If IsDBNull(Me.DatosPagoProveedor.Tables("HDR").Rows(0)("Id_Proveedor")) Then
                    Me.Txt_CodProveedor.Text = ""
                Else
                    Me.Txt_CodProveedor.Text = Me.DatosPagoProveedor.Tables("HDR").Rows(0)("Id_Proveedor")
                End If

                ' The supplier is looked up by the code from the header to fill InfoProveedor. The
                ' Rif and name boxes are then overwritten by the header's own values, so what the
                ' header stored is what the user sees.
                Dim DsProveedor = Globales.Ws.GetProveedorByCodigo(Txt_CodProveedor.Text)
                If DsProveedor.Tables.Count > 0 AndAlso DsProveedor.Tables(0).Rows.Count > 0 Then
                    InfoProveedor.CargarInformacion(DsProveedor)
                    Txt_CodProveedor.Text = InfoProveedor.Id_Proveedor
                    Txt_NombreProveedor.Text = InfoProveedor.NombreProveedor
                    Txt_Rif.Text = InfoProveedor.Rif
                End If

                If IsDBNull(Me.DatosPagoProveedor.Tables("HDR").Rows(0)("Rif")) Then
                    Me.Txt_Rif.Text = ""
                Else
                    Me.Txt_Rif.Text = Me.DatosPagoProveedor.Tables("HDR").Rows(0)("Rif")
                End If

                If IsDBNull(Me.DatosPagoProveedor.Tables("HDR").Rows(0)("NombreProveedor")) Then
                    Me.Txt_NombreProveedor.Text = ""
                Else
                    Me.Txt_NombreProveedor.Text = Me.DatosPagoProveedor.Tables("HDR").Rows(0)("NombreProveedor")
                End If

                If IsDBNull(Me.DatosPagoProveedor.Tables("HDR").Rows(0)("Fecha")) Then
                    DP_FechaContabilizacion.Value = Date.Today
                Else
                    DP_FechaContabilizacion.Value = Me.DatosPagoProveedor.Tables("HDR").Rows(0)("Fecha")
                End If

                If IsDBNull(Me.DatosPagoProveedor.Tables("HDR").Rows(0)("Comentario")) Then
                    Me.Txt_comentario.Text = ""
                Else
                    Me.Txt_comentario.Text = Me.DatosPagoProveedor.Tables("HDR").Rows(0)("Comentario")
                End If

                If IsDBNull(Me.DatosPagoProveedor.Tables("HDR").Rows(0)("FechaAnulacion")) Then
                    Me.DP_FechaAnulacion.Value = Date.Today
                Else
                    Me.DP_FechaAnulacion.Value = Me.DatosPagoProveedor.Tables("HDR").Rows(0)("FechaAnulacion")
                End If

                If IsDBNull(Me.DatosPagoProveedor.Tables("HDR").Rows(0)("MotivoAnulacion")) Then
                    Me.Txt_MotivoAnulacion.Text = ""
                Else
                    Me.Txt_MotivoAnulacion.Text = Me.DatosPagoProveedor.Tables("HDR").Rows(0)("MotivoAnulacion")
                End If


                ' The comparison ignores case, so "y" and "Y" both mean the payment is voided. Any
                ' other value, including "N", is treated as a saved and still voidable payment.
                Select Case UCase(Me.DatosPagoProveedor.Tables("HDR").Rows(0)("Anulado"))
                    Case "Y"
                        Me.Btn_Anular.Enabled = False
                        Me.Lbl_Estatus.Text = "Anulado"
                        Me.Lbl_Estatus.ForeColor = Color.Red
                        Me.Lbl_FechaAnulacion.Visible = True
                        Me.DP_FechaAnulacion.Visible = True
                        Me.Lbl_MotivoAnulacion.Visible = True
                        Me.Txt_MotivoAnulacion.Visible = True
                        Me.Txt_comentario.Enabled = False
                    Case Else
                        Me.Btn_Anular.Enabled = True
                        Me.Lbl_Estatus.Text = "Guardado"
                        Me.Lbl_Estatus.ForeColor = Color.Green
                        Me.Lbl_FechaAnulacion.Visible = False
                        Me.DP_FechaAnulacion.Visible = False
                        Me.Lbl_MotivoAnulacion.Visible = False
                        Me.Txt_MotivoAnulacion.Visible = False
                        Txt_comentario.Enabled = True

                End Select

                ' Each grid is rebound only when the loaded payment has rows for it. An empty LINE
                ' or DOC table leaves the grid showing its previous data.
                If Me.DatosPagoProveedor.Tables("LINE").Rows.Count > 0 Then
                    Me.Grd_Pagos.DataSource = Me.DatosPagoProveedor.Tables("LINE")
                    DarformatoPagos()
                End If

                If Me.DatosPagoProveedor.Tables("DOC").Rows.Count > 0 Then
                    ' Clear keeps the schema of DatosDocumentos and drops its rows. Merge then
                    ' fills it with the documents stored with the payment, replacing the
                    ' supplier's payable list.
                    Me.DatosDocumentos.Clear()
                    Me.DatosDocumentos.Merge(Me.DatosPagoProveedor.Tables("DOC"))
                    Me.Grd_Documentos.DataSource = Me.DatosDocumentos.Tables("DOC")
                    DarformatoDocumentos()
                End If

                ' A loaded payment is read-only. Lines, rates, form of payment, supplier, date and
                ' saving are all locked, and only printing is enabled.
                Me.Btn_Agregar.Enabled = False
                Me.Btn_Eliminar.Enabled = False

                Me.Txt_TasaUsd.Enabled = False
                Me.Txt_TasaEur.Enabled = False
                Me.Txt_TasaCop.Enabled = False

                Me.Cmb_FormaPago.SelectedIndex = -1
                Me.Cmb_FormaPago.Enabled = False
                Me.Btn_Guardar.Enabled = False
                Me.Btn_Imprimir.Enabled = True
                Me.Btn_Provedor.Enabled = False
                Me.DP_FechaContabilizacion.Enabled = False

                TotalizarDocumentos()
                TotalizarPago()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The supplier is applied only if the search left a data set with at least one row in its
    ''' first table.
    ''' </summary>
    Private Sub Btn_Provedor_Click(sender As Object, e As EventArgs) Handles Btn_Provedor.Click
        Dim DsProveedor As New DataSet

        BuscarProveedor(DsProveedor)
        If DsProveedor.Tables.Count > 0 AndAlso DsProveedor.Tables(0).Rows.Count > 0 Then
            AsignarProveedor(DsProveedor)
        End If
    End Sub

    ''' <summary>
    ''' ds_Proveedor is first set to the service's answer for an empty code. It is then replaced by
    ''' a copy of the shared search result when the search dialog filled one. Globales.Ds_GBusqueda
    ''' is reset afterwards, so the next search of any kind starts without stale rows.
    ''' </summary>
    Private Sub BuscarProveedor(ByRef ds_Proveedor As DataSet)
        ds_Proveedor = Globales.Ws.GetProveedorByCodigo("")
        Dim F As New Frm_Busqueda
        F.StartPosition = FormStartPosition.CenterScreen
        F.Caso = "PROVEEDOR"
        F.Text = "Buscar Proveedor"
        F.Lbl_Buscar.Text = "Codigo/Nombre"
        F.ShowDialog()

        If Globales.Ds_GBusqueda.Tables.Count > 0 AndAlso Globales.Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            ds_Proveedor = Globales.Ds_GBusqueda.Copy
        End If
        Globales.Ds_GBusqueda.Reset()
    End Sub

    ''' <summary>
    ''' Loads the chosen supplier, fetches its payable documents and stamps the current rates on
    ''' each of them. The USD rate is used to complete the currency that each document does not
    ''' carry.
    ''' </summary>
    Private Sub AsignarProveedor(ByVal ds_Proveedor As DataSet)
        If ds_Proveedor.Tables.Count > 0 AndAlso ds_Proveedor.Tables(0).Rows.Count > 0 Then
            InfoProveedor.CargarInformacion(ds_Proveedor)
            Txt_CodProveedor.Text = InfoProveedor.Id_Proveedor
            Txt_NombreProveedor.Text = InfoProveedor.NombreProveedor
            Txt_Rif.Text = InfoProveedor.Rif

            DatosDocumentos = Globales.Ws.GetDocumentosPorPagarByProveedor(InfoProveedor.Id_Proveedor)
            Grd_Documentos.DataSource = DatosDocumentos.Tables("DOC")
            DarformatoDocumentos()

            For Each Row As DataRow In DatosDocumentos.Tables("DOC").Rows
                Row("TasaUsd") = CDec(Txt_TasaUsd.Text)
                Row("TasaEUR") = CDec(Txt_TasaEur.Text)
                Row("TasaCOP") = CDec(Txt_TasaCop.Text)

                ' A USD document converts its USD amounts to local currency by multiplying by the
                ' rate. For example, MontoDeudaUSD 100 at TasaUsd 36.5 gives MontoDeuda 3650. Any
                ' other currency divides instead, so MontoDeuda 730 at 36.5 gives MontoDeudaUSD
                ' 20.
                If Row("MonedaDoc").ToString.ToUpper = "USD" Then
                    Row("MontoDeuda") = Row("MontoDeudaUSD") * Row("TasaUsd")
                    Row("MontoRestante") = Row("MontoRestanteUSD") * Row("TasaUsd")
                Else
                    Row("MontoDeudaUSD") = Row("MontoDeuda") / Row("TasaUsd")
                    Row("MontoRestanteUSD") = Row("MontoRestante") / Row("TasaUsd")
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' All three rate boxes share the same key filter from Globales.DecimalPointComa.
    ''' </summary>
    Private Sub Txt_Tasa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_TasaUsd.KeyPress, Txt_TasaEur.KeyPress, Txt_TasaCop.KeyPress
        Globales.DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Only the USD box reacts to Enter. It rejects an empty rate and any rate below 0.000001,
    ''' which covers zero and negative values. It then restamps all three rates on every document,
    ''' redoes the USD conversion and refreshes the documents total.
    ''' </summary>
    Private Sub Txt_TasaUsd_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TasaUsd.KeyDown
        Globales.SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Try
                If Trim(sender.text).Length = 0 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("Debe introducir una tasa de cambio Usd", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                ElseIf CDec(sender.text) = 0 Or CDec(sender.text) < 0.000001 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("La tasa de cambio Usd debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
                ' The recomputation is the same as in AsignarProveedor, but it uses whatever the
                ' EUR and COP boxes hold at that moment.
                If Me.DatosDocumentos.Tables("DOC").Rows.Count > 0 Then
                    For Each Row As DataRow In DatosDocumentos.Tables("DOC").Rows
                        Row("TasaUsd") = CDec(Txt_TasaUsd.Text)
                        Row("TasaEUR") = CDec(Txt_TasaEur.Text)
                        Row("TasaCOP") = CDec(Txt_TasaCop.Text)

                        If Row("MonedaDoc").ToString.ToUpper = "USD" Then
                            Row("MontoDeuda") = Row("MontoDeudaUSD") * Row("TasaUsd")
                            Row("MontoRestante") = Row("MontoRestanteUSD") * Row("TasaUsd")
                        Else
                            Row("MontoDeudaUSD") = Row("MontoDeuda") / Row("TasaUsd")
                            Row("MontoRestanteUSD") = Row("MontoRestante") / Row("TasaUsd")
                        End If
                    Next
                End If
                TotalizarDocumentos()
            Catch EX As Exception
                ' A rate text that CDec cannot parse ends up here. The Enter key is suppressed and
                ' the error is shown as a warning, and the document amounts are left unchanged.
                e.SuppressKeyPress = True
                MensajeLocal(EX.Message, Globales.TipoMensaje.Advertencia)
            End Try
        End If
    End Sub
#End Region

End Class
