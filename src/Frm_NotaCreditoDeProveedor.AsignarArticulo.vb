' Fills the add-item fields of the supplier credit note form from the first row of ds_Articulo,
' and checks the entry before it is added. AsignarArticulo rejects blocked or non-purchase items
' and loads code, description, stock and cost. For serialized, IMEI or perishable items it opens a
' modal serial or lot form instead of using the quantity box. Btn_Agregar_Click runs
' ValidarArticuloAgregar, where "0" means pass and "1" means fail, then hands AgregarArticulo the
' base invoice line, or -1. Both work from the ds_Articulo row and the shared
' DatosNotaCreditoProveedor dataset, so ds_Articulo must be loaded before they run.
Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

#Region "Llenar Datos"

    ''' <summary>
    ''' NroLineaDocBase is passed on to the duplicate check and to the serial and lot forms. When
    ''' ds_Articulo has no table or no rows, the method only moves focus to the quantity box.
    ''' </summary>
    Private Sub AsignarArticulo(NroLineaDocBase As Integer)
        If ds_Articulo.Tables.Count > 0 AndAlso ds_Articulo.Tables(0).Rows.Count > 0 Then
            ' The blocked check comes before the purchase check. Either failure clears the entry
            ' through LimpiarAgregar and leaves before any field is filled.
            If ds_Articulo.Tables(0).Rows(0)("Bloqueado") Then
                MessageBox.Show("El artículo seleccionado se encuentra bloqueado, Por favor verifique.", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LimpiarAgregar()
                Exit Sub
            ElseIf Not ds_Articulo.Tables(0).Rows(0)("ArtCompra") Then
                MessageBox.Show("El artículo seleccionado no se encuentra definido como artículo de compra, por favor verifique", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LimpiarAgregar()
                Exit Sub
            End If

            ' DBNull columns become empty text or 0.00, so no null value is assigned to a Text
            ' property.
            If IsDBNull(ds_Articulo.Tables(0).Rows(0)("CodArticulo")) Then
                Txt_CodArticulo.Text = ""
            Else
                Txt_CodArticulo.Text = ds_Articulo.Tables(0).Rows(0)("CodArticulo")
            End If
            If IsDBNull(ds_Articulo.Tables(0).Rows(0)("NomArticulo")) Then
                txt_descripcion.Text = ""
            Else
                txt_descripcion.Text = ds_Articulo.Tables(0).Rows(0)("NomArticulo")
            End If


            If IsDBNull(ds_Articulo.Tables(0).Rows(0)("Existencia")) Then
                Txt_Existencia.Text = FormatNumber(0, 2)
            Else
                Txt_Existencia.Text = FormatNumber(ds_Articulo.Tables(0).Rows(0)("Existencia"), 2)
            End If
            ' The cost column follows the currency text, and any currency other than exactly "USD"
            ' reads CostoBs. For example, "USD" with a CostoUSD of 12.5 shows 12.50.
            If Cmb_Moneda.Text = "USD" Then
                If IsDBNull(ds_Articulo.Tables(0).Rows(0)("CostoUSD")) Then
                    Txt_Costo.Text = FormatNumber(0, 2)
                Else
                    Txt_Costo.Text = FormatNumber(ds_Articulo.Tables(0).Rows(0)("CostoUSD"), 2)
                End If
            Else
                If IsDBNull(ds_Articulo.Tables(0).Rows(0)("CostoBs")) Then
                    Txt_Costo.Text = FormatNumber(0, 2)
                Else
                    Txt_Costo.Text = FormatNumber(ds_Articulo.Tables(0).Rows(0)("CostoBs"), 2)
                End If
            End If

            ' UCase makes the comparison case-insensitive, so "si" also counts as weighable. The
            ' flag picks the quantity format: 0.00 for weighable items, 0 otherwise.
            PermiteDecimales = If(UCase(ds_Articulo.Tables(0).Rows(0)("Pesable")) = "SI", True, False)

            If PermiteDecimales = True Then
                Txt_Cantidad.Text = FormatNumber(0, 2)
            Else
                Txt_Cantidad.Text = FormatNumber(0, 0)
            End If

            ' The serial path is considered only when both Serial and HasImei are non-null.
            If Not IsDBNull(ds_Articulo.Tables(0).Rows(0)("Serial")) And Not IsDBNull(ds_Articulo.Tables(0).Rows(0)("HasImei")) Then
                ' Either a Serial value of "SI" or a true HasImei sends the item to the serial
                ' form.
                If UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0)("HasImei") Then
                    ' The duplicate check runs before the dialog opens, so a repeated code and
                    ' base line never reaches the serial form.
                    If ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text, NroLineaDocBase) Then
                        MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
                        LimpiarAgregar()
                        Exit Sub
                    End If
                    Frm_NotaCreditoDeProveedorSerial.Lbl_CodArticulo.Text = Txt_CodArticulo.Text
                    Frm_NotaCreditoDeProveedorSerial.Lbl_NomArticulo.Text = txt_descripcion.Text
                    Frm_NotaCreditoDeProveedorSerial.Art_Serilizado = If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI", True, False)
                    Frm_NotaCreditoDeProveedorSerial.Art_IMEI = ds_Articulo.Tables(0).Rows(0)("HasImei")

                    Dim TablaSerialesDocumento As New DataTable
                    ' Clone copies only the columns of SERIAL, so the dialog starts with an empty
                    ' table of the same shape. The Copy below hands it its own instance.
                    TablaSerialesDocumento = DatosNotaCreditoProveedor.Tables("SERIAL").Clone

                    Frm_NotaCreditoDeProveedorSerial.StartPosition = FormStartPosition.CenterScreen
                    ' The new line number is one past the current LINE row count, so 3 existing
                    ' lines give 4.
                    Frm_NotaCreditoDeProveedorSerial.NroLineaDoc = DatosNotaCreditoProveedor.Tables("LINE").Rows.Count + 1
                    Frm_NotaCreditoDeProveedorSerial.NroLineaDocBase = NroLineaDocBase
                    Frm_NotaCreditoDeProveedorSerial.DatosSerialDocumento = TablaSerialesDocumento.Copy
                    Frm_NotaCreditoDeProveedorSerial.TopMost = True
                    Frm_NotaCreditoDeProveedorSerial.BringToFront()
                    Frm_NotaCreditoDeProveedorSerial.ShowDialog()
                    ' ContinuaAgregarSeriales is read after the modal dialog closes, and a False
                    ' value resets the entry. The lot branch reads the same flag.
                    If ContinuaAgregarSeriales = False Then
                        LimpiarAgregar()
                        Exit Sub
                    Else

                        ' Every SERIAL row is renumbered from 1 in table order, so three rows get
                        ' 1, 2 and 3 whatever values they held.
                        Dim rowCounter As Integer = 0

                        For Each dr As DataRow In DatosNotaCreditoProveedor.Tables("SERIAL").Rows
                            rowCounter += 1
                            dr("NroLinea") = rowCounter
                        Next

                        ' AcceptChanges commits the pending row states of the whole dataset before
                        ' the grid cells are repainted. The method then leaves without focusing
                        ' quantity, because the dialog already supplied the line.
                        DatosNotaCreditoProveedor.AcceptChanges()
                        PintarCeldasEspeciales()
                        Exit Sub
                    End If
                End If
            End If

            ' AndAlso keeps a DBNull Perecedero value from being converted to Boolean. This branch
            ' is reached only when the serial branch did not apply, because that branch exits on
            ' every path.
            If Not IsDBNull(ds_Articulo.Tables(0).Rows(0)("Perecedero")) AndAlso ds_Articulo.Tables(0).Rows(0)("Perecedero") Then
                If ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text, NroLineaDocBase) Then
                    MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
                    LimpiarAgregar()
                    Exit Sub
                End If
                Frm_NotaCreditoDeProveedorLotes.Lbl_CodArticulo.Text = Txt_CodArticulo.Text
                Frm_NotaCreditoDeProveedorLotes.Lbl_NomArticulo.Text = txt_descripcion.Text
                ' The lot form gets the same weighable flag that drives the quantity format here.
                Frm_NotaCreditoDeProveedorLotes.PermiteDecimales = If(UCase(ds_Articulo.Tables(0).Rows(0)("Pesable")) = "SI", True, False)

                Dim TablaLotesDocumento As New DataTable
                TablaLotesDocumento = DatosNotaCreditoProveedor.Tables("LOTES").Clone

                Frm_NotaCreditoDeProveedorLotes.StartPosition = FormStartPosition.CenterScreen
                Frm_NotaCreditoDeProveedorLotes.NroLineaDoc = DatosNotaCreditoProveedor.Tables("LINE").Rows.Count + 1
                Frm_NotaCreditoDeProveedorLotes.NroLineaDocBase = NroLineaDocBase
                ' FactorUMCompra from the item row is passed to the lot form as FactorUM.
                Frm_NotaCreditoDeProveedorLotes.FactorUM = ds_Articulo.Tables(0).Rows(0)("FactorUMCompra")
                Frm_NotaCreditoDeProveedorLotes.DatosLotes = TablaLotesDocumento.Copy
                Frm_NotaCreditoDeProveedorLotes.TopMost = True
                Frm_NotaCreditoDeProveedorLotes.BringToFront()
                Frm_NotaCreditoDeProveedorLotes.ShowDialog()
                If ContinuaAgregarSeriales = False Then
                    LimpiarAgregar()
                    Exit Sub
                Else

                    Dim rowCounter As Integer = 0

                    ' LOTES rows are renumbered from 1 in the same way as SERIAL rows.
                    For Each dr As DataRow In DatosNotaCreditoProveedor.Tables("LOTES").Rows
                        rowCounter += 1
                        dr("NroLinea") = rowCounter
                    Next

                    DatosNotaCreditoProveedor.AcceptChanges()
                    PintarCeldasEspeciales()
                    Exit Sub
                End If
            End If

            ' For plain items, selecting the quantity text lets the user type over the 0 directly.
            Txt_Cantidad.Focus()
            Txt_Cantidad.SelectAll()
        Else
            Txt_Cantidad.Focus()
        End If
    End Sub

#End Region

#Region "Btn Agregar"

    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        If ValidarArticuloAgregar() = "0" Then
            ' The document type defaults to "A" when the combo has no selection.
            Dim TipoDoc As String = "A"
            If Not Cbo_TipoDoc.SelectedValue Is Nothing Then
                TipoDoc = Cbo_TipoDoc.SelectedValue
            End If
            ' The value stays -1 unless an invoice number is present and the type is "A". In that
            ' case it takes the NroLinea of the item row.
            Dim NroLineaDocBase As Integer = -1
            If Not String.IsNullOrWhiteSpace(Txt_Factura.Text) Then
                If TipoDoc = "A" Then
                    NroLineaDocBase = ds_Articulo.Tables(0).Rows(0)("NroLinea")
                End If
            End If
            AgregarArticulo(NroLineaDocBase)
        End If
    End Sub
#End Region

#Region "Validar Articulo Agregar"
    ''' <summary>
    ''' Checks run in a fixed order. The first failure shows a warning, usually focuses the
    ''' offending field and returns "1".
    ''' </summary>
    Public Function ValidarArticuloAgregar() As String
        Dim TipoDoc As String = "A"
        If Not Cbo_TipoDoc.SelectedValue Is Nothing Then
            TipoDoc = Cbo_TipoDoc.SelectedValue
        End If
        If Len(Trim(Txt_CodArticulo.Text)) = 0 Then
            MensajeLocal("Debe ingresar un artículo", Globales.TipoMensaje.Advertencia)
            Return "1"

        ElseIf Len(Trim(Txt_Cantidad.Text)) = 0 Then
            MensajeLocal("Debe ingresar una cantidad", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()
            Return "1"

        ElseIf CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 0.000001 Then
            MensajeLocal("La cantidad a ingresar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()
            Return "1"

        ElseIf Len(Trim(Txt_CodAlmacen.Text)) = 0 Then
            MensajeLocal("Debe seleccionar un almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            Return "1"

        ElseIf ds_Articulo.Tables(0).Rows(0)("ArtInv") AndAlso CDec(Txt_Cantidad.Text) * ds_Articulo.Tables(0).Rows(0)("FactorUMCompra") > If(IsDBNull(ds_Articulo.Tables(0).Rows(0)("Existencia")), 0D, CDec(ds_Articulo.Tables(0).Rows(0)("Existencia"))) Then

            MensajeLocal("La cantidad es mayor a la existencia actual", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()
            Return "1"

        ElseIf Len(Trim(Txt_Costo.Text)) = 0 Then
            MensajeLocal("Debe ingresar el costo", Globales.TipoMensaje.Advertencia)
            Txt_Costo.Focus()
            Return "1"

        ElseIf Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Return "1"

        ElseIf CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001 Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Return "1"

        ElseIf Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Return "1"

        Else
            ' This repeats the base line computation in Btn_Agregar_Click. With an invoice and
            ' type "A", the quantity is capped by CantPendiente, so a pending 5 rejects an entry
            ' of 6.
            Dim NroLineaDocBase As Integer = -1
            If Not String.IsNullOrWhiteSpace(Txt_Factura.Text) Then
                If TipoDoc = "A" Then
                    If CDec(Txt_Cantidad.Text) > ds_Articulo.Tables(0).Rows(0)("CantPendiente") Then
                        MensajeLocal("La cantidad ingresada sobrepasa la cantidad en la factura", Globales.TipoMensaje.Advertencia)
                        Txt_Cantidad.Focus()
                        Return "1"
                    Else
                        NroLineaDocBase = ds_Articulo.Tables(0).Rows(0)("NroLinea")
                    End If
                End If
            End If

            ' On a duplicate, the code, description, quantity and cost are cleared and focus goes
            ' to the cost box.
            If ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text, NroLineaDocBase) Then
                MensajeLocal("El articulo ya se encuentra agregado.", Globales.TipoMensaje.Advertencia)
                Txt_CodArticulo.Text = ""
                txt_descripcion.Text = ""
                Txt_Cantidad.Text = FormatNumber(0, 2)
                Txt_Costo.Text = FormatNumber(0, 2)
                Txt_Costo.Focus()
                Return "1"
            Else
                Return "0"
            End If

        End If
    End Function
#End Region

End Class
