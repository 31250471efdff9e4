' Loads a supplier-payment form and checks a payment before it is saved. On load it fills the
' payment-method list, clears and formats both grids, binds the payments grid to the "LINE" table
' and the documents grid to the "DOC" table from the web service, and sets the posting date and
' exchange-rate boxes. Saving asks for confirmation, runs the validations, then calls Guardar,
' shows the returned number, offers to print and clears the form. The validations return "0" or
' "1" as text and stop at the first problem, showing a warning.
Imports ClosedXML.Excel
Imports System.Data.SqlClient

Partial Public Class Frm_PagoProveedores
    Inherits System.Windows.Forms.Form

#Region "Variables locales"
    Private WithEvents cellTextBox As System.Windows.Forms.DataGridViewTextBoxEditingControl
#End Region
#Region "Inicio"
    Private Sub Frm_PagoProveedores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The peso rate label and box are only made visible here; when the flag is off they keep
        ' their designer state.
        If Globales.ConfigPOS.Interfaces.VisibleCOP = True Then
            Label9.Visible = True : Txt_TasaCop.Visible = True
        End If
        LLenarComboMedioDePago()
        LimpiarControles()
        FormatearGrid(Grd_Documentos)
        FormatearGrid(Grd_Pagos)

        ' The returned dataset must hold a "LINE" table, since the grid binds to it by name and
        ' the validations sum its "Monto" column.
        DatosPagoProveedor = Globales.Ws.GetPagoProveedorById("")
        Grd_Pagos.DataSource = DatosPagoProveedor.Tables("LINE")
        DarformatoPagos()

        DatosDocumentos = Globales.Ws.GetDocumentosPorPagarByProveedor("")
        Grd_Documentos.DataSource = DatosDocumentos.Tables("DOC")
        DarformatoDocumentos()
        ' Loaded is set only after both grids are bound and formatted, so Resize cannot reformat
        ' them before their data sources exist.
        Loaded = True

        BuscarSucursal()

        ' MaxDate is set before Value, so no future posting date can be picked and today always
        ' fits the range.
        DP_FechaContabilizacion.MaxDate = Date.Today
        DP_FechaContabilizacion.Value = Date.Today
        Txt_TasaUsd.Text = Picardecimales(ConfigPOS.TasaCambio.TasaUsd, 2)
        Txt_TasaEur.Text = Picardecimales(ConfigPOS.TasaCambio.TasaEuro, 2)
        Txt_TasaCop.Text = Picardecimales(ConfigPOS.TasaCambio.TasaPesos, 2)
    End Sub
#End Region
#Region "Formato Grid"
    Private Sub Frm_PagoProveedores_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Any error while reformatting on resize is swallowed so resizing never interrupts the
        ' form.
        Try
            If Loaded = True Then
                DarformatoPagos()
                DarformatoDocumentos()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "Funcionalidades"
    Private Sub LLenarComboMedioDePago()
        Dim dt As New DataTable
        ' Value and Display hold the same text, so the selected value equals the text shown.
        dt.Columns.Add("Value", GetType(String)) : dt.Columns.Add("Display", GetType(String))
        dt.Rows.Add("Efectivo", "Efectivo")
        dt.Rows.Add("Efectivo OM", "Efectivo OM")
        dt.Rows.Add("Tarjeta débito", "Tarjeta débito")
        dt.Rows.Add("Tarjeta crédito", "Tarjeta crédito")
        dt.Rows.Add("Tarjeta OM", "Tarjeta OM")
        dt.Rows.Add("Transferencia", "Transferencia")
        dt.Rows.Add("Transferencia OM", "Transferencia OM")
        dt.Rows.Add("Pago móvil", "Pago móvil")

        Cmb_FormaPago.DataSource = dt
        Cmb_FormaPago.DisplayMember = Trim(dt.Columns.Item("Display").ColumnName)
        Cmb_FormaPago.ValueMember = Trim(dt.Columns.Item("Value").ColumnName)
        ' An index of -1 leaves no payment method selected at start.
        Cmb_FormaPago.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Returns "1" when the first table of branch data has rows, "0" when it is empty, and the
    ''' exception message on failure; callers only test for "1", so an error counts as no branch.
    ''' </summary>
    Private Function BuscarSucursal() As String
        Try
            ds_DatosSucursal = Globales.Ws.GetDatosEmpresaSucursal()
            If ds_DatosSucursal.Tables(0).Rows.Count > 0 Then
                Return "1"
            Else
                Return "0"
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
#End Region
#Region "Opciones"
    Private Sub Btn_guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If MessageBox.Show("El documento no podra ser modificado,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        ' Indexing the returned string takes its first character; only "0" lets the save go ahead.
        If ValidacionesGuardar()(0) = "0" Then
            Dim var As String
            var = Guardar()

            ' Guardar signals failure with "-1"; any other result is treated as the new document
            ' number.
            If var = "-1" Then
                Exit Sub
            End If

            Txt_NumDocumento.Text = var

            If MessageBox.Show("Operación exitosa ¿Desea imprimir el documento?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Imprimir()
            End If
            LimpiarControles()
        End If
    End Sub

    Private Function ValidacionesGuardar() As String
        Try
            If Trim(Txt_CodProveedor.Text).Length = 0 Then
                MensajeLocal("Debe  seleccionar un proveedor", Globales.TipoMensaje.Advertencia) : Txt_CodProveedor.Focus() : Return "1"
            End If
            If Grd_Pagos.Rows.Count = 0 Then
                MensajeLocal("Debe agregar el detalle del pago", Globales.TipoMensaje.Advertencia) : Cmb_FormaPago.Focus() : Return "1"
            End If
            If DatosPagoProveedor.Tables.Count < 1 Then
                MensajeLocal("Los datos para el pago estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia) : Return "1"
            End If
            If DatosPagoProveedor.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No se ha agregado el detalle del pago, por favor verifique", Globales.TipoMensaje.Advertencia) : Return "1"
            End If

            ' Only documents whose "Checked" flag is true are tied to the payment; a null flag
            ' throws and the catch returns "1".
            Dim RowsDoc() As DataRow = (From c In DatosDocumentos.Tables("DOC") Where c.Field(Of Boolean)("Checked") Select c).ToArray()

            If RowsDoc.Count = 0 Then
                MensajeLocal("No se ha seleccionado documentos ha relacionar con el pago", Globales.TipoMensaje.Advertencia) : Return "1"
            End If

            'Validamos que todos los documentos seleccionados tengan abono
            Dim flag As String = "0"
            ' Stops at the first checked document with a zero amount, so only one warning is
            ' shown.
            For Each item As DataRow In RowsDoc
                If item("MontoAbonado") = 0 Then
                    MensajeLocal(String.Format("No ha indicado el monto abonado al Documento:{0}", item("NroDoc")), Globales.TipoMensaje.Advertencia)
                    flag = "1"
                    Exit For
                Else
                    flag = "0"
                End If
            Next

            'Se han encontrado inconsistencias
            If flag = "1" Then Return "1"

            ' Both totals are rounded to two decimals before comparing, so they must match exactly
            ' at that precision; for example amounts 100.004 and 49.999 sum to 150.003, which
            ' rounds to 150.00 and matches a payment of 150.
            Dim xMontoAbonado As Decimal = (From c In RowsDoc Select c.Field(Of Decimal)("MontoAbonado")).Sum
            Dim xMontoPago As Decimal = (From c In DatosPagoProveedor.Tables("LINE") Select c.Field(Of Decimal)("Monto")).Sum

            If Math.Round(xMontoAbonado, 2) > Math.Round(xMontoPago, 2) Then
                MensajeLocal("El monto a abonar a los documentos es mayor al monto del pago registrado", Globales.TipoMensaje.Advertencia) : Return "1"
            ElseIf Math.Round(xMontoAbonado, 2) < Math.Round(xMontoPago, 2) Then
                MensajeLocal("El monto del pago es mayor al total abonodo", Globales.TipoMensaje.Advertencia) : Return "1"
            End If

            ' The branch is looked up again at save time, so a failed or empty lookup blocks
            ' saving.
            If BuscarSucursal() <> "1" Then
                MensajeLocal("La sucursal no está definida en las parametrizaciones, comuniquese con soporte técnico para corregir el inconveniente", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If
            Return "0"
        Catch ex As Exception
            ' Any unexpected error is shown to the user and counted as a failed validation.
            MsgBox(ex.Message)
            Return "1"
        End Try
    End Function
#End Region
End Class
