' Looks up an article in a warehouse and adds it to the adjustment being built, or rejects it with
' a message and clears the entry fields through LimpiarAgregar. BuscarArticulo loads the article
' into ds_Articulo and checks its flags. Serialized or IMEI articles go to the serial dialogs,
' perishable ones to the lot dialogs, and plain ones get their quantity typed into Txt_Cantidad.
' Which dialog opens, positive or negative, depends on the EMI or SPI value in Cbo_TipoDoc.
' ValidarArticuloAgregar reads the same ds_Articulo to check stock on SPI adjustments, so a search
' must come before the Agregar button is pressed.
Partial Public Class Frm_AjusteInventario
    Inherits System.Windows.Forms.Form

    'INICIO VARIABLES LOCALES DEL OBJETO
    'FIN VARIABLES LOCALES DEL OBJETO

    Public Sub BuscarArticulo(ByVal CodArticulo As String, ByVal CodAlmacen As String)
        ds_Articulo.Reset()
        ds_Articulo = Ws.GetArticuloExistenciaPorAlmacen(CodArticulo, CodAlmacen)
        ' When the service returns no table or no row, nothing else happens: no message is shown
        ' and the entry fields keep their previous values.
        If ds_Articulo.Tables.Count > 0 AndAlso ds_Articulo.Tables(0).Rows.Count > 0 Then
            ' The blocked, purchase and inventoriable checks all run before any text box is
            ' filled, so a rejected article never shows its code or description.
            If CType(ds_Articulo.Tables(0).Rows(0)("Bloqueado"), Boolean) Then
                MessageBox.Show("El artículo seleccionado se encuentra bloqueado, Por favor verifique.", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LimpiarAgregar()
                Exit Sub
            End If
            If Not ds_Articulo.Tables(0).Rows(0)("ArtCompra") Then
                MessageBox.Show("El artículo seleccionado no se encuentra definido como artículo de compra, por favor verifique", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LimpiarAgregar()
                Exit Sub
            End If
            If Not ds_Articulo.Tables(0).Rows(0)("ArtInv") Then
                MessageBox.Show("El artículo seleccionado no se encuentra definido como artículo inventariable, por favor verifique", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LimpiarAgregar()
                Exit Sub
            End If
            If IsDBNull(ds_Articulo.Tables(0).Rows(0)("CodArticulo")) Then
                Txt_CodArticulo.Text = ""
            Else
                Txt_CodArticulo.Text = CType(ds_Articulo.Tables(0).Rows(0)("CodArticulo"), String)
            End If
            If IsDBNull(ds_Articulo.Tables(0).Rows(0)("NomArticulo")) Then
                Txt_Descripcion.Text = ""
            Else
                Txt_Descripcion.Text = CType(ds_Articulo.Tables(0).Rows(0)("NomArticulo"), String)
            End If
            ' PermiteDecimales controls the number format below and is reused when the quantity is
            ' entered. Only the text "SI" in any letter case turns it on.
            PermiteDecimales = If(UCase(ds_Articulo.Tables(0).Rows(0)("Pesable")) = "SI", True, False)
            If IsDBNull(ds_Articulo.Tables(0).Rows(0)("Existencia")) Then
                ' A null stock always shows as 0.00 with two decimals. A stock value is shown with
                ' 3 decimals for weighable articles and none otherwise; for example, 12.3456 shows
                ' as 12.346 when the article is weighable.
                Txt_Existencia.Text = FormatNumber(0, 2)
            Else
                Txt_Existencia.Text = FormatNumber(ds_Articulo.Tables(0).Rows(0)("Existencia"), If(PermiteDecimales, 3, 0))
            End If
            If PermiteDecimales Then
                Txt_Cantidad.Text = FormatNumber(0, 2)
            Else
                Txt_Cantidad.Text = FormatNumber(0, 0)
            End If
            ' The serial path needs both fields to be non-null, and then either Serial equal to
            ' "SI" or HasImei true. Because this branch ends in Exit Sub, an article that is both
            ' serialized and perishable only ever goes through the serial dialog.
            If Not IsDBNull(ds_Articulo.Tables(0).Rows(0)("Serial")) And Not IsDBNull(ds_Articulo.Tables(0).Rows(0)("HasImei")) Then
                If UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0)("HasImei") Then
                    ' Serialized articles are checked for duplicates here, before the dialog
                    ' opens, since they skip the Agregar button. Plain articles are checked later,
                    ' in ValidarArticuloAgregar.
                    If ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text) Then
                        MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
                        LimpiarAgregar()
                        Exit Sub
                    End If
                    ' EMI opens the positive serial form and SPI opens the negative one. Any other
                    ' value, including no selection, rejects the article.
                    Select Case UCase(Cbo_TipoDoc.SelectedValue)
                        Case "EMI"
                            Frm_AjusteSerialPositivo.Lbl_CodArticulo.Text = Txt_CodArticulo.Text
                            Frm_AjusteSerialPositivo.Lbl_NomArticulo.Text = Txt_Descripcion.Text
                            Frm_AjusteSerialPositivo.Art_Serilizado = If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI", True, False)
                            Frm_AjusteSerialPositivo.Art_IMEI = ds_Articulo.Tables(0).Rows(0)("HasImei")
                            Dim DatosSerial As New DataTable
                            ' Clone copies only the SERIAL table's columns, not its rows, so the
                            ' dialog gets an empty table with the same schema. Copy then hands it
                            ' a separate instance.
                            DatosSerial = DatosAjuste.Tables("SERIAL").Clone
                            Frm_AjusteSerialPositivo.StartPosition = FormStartPosition.CenterScreen
                            ' The dialog's line number is the next one in the document. For
                            ' example, with 4 rows in LINE it receives 5.
                            Frm_AjusteSerialPositivo.NroLineaDoc = DatosAjuste.Tables("LINE").Rows.Count + 1
                            Frm_AjusteSerialPositivo.DatosSerial = DatosSerial.Copy
                            Frm_AjusteSerialPositivo.TopMost = True
                            Frm_AjusteSerialPositivo.BringToFront()
                            Frm_AjusteSerialPositivo.ShowDialog()
                        Case "SPI"
                            Frm_AjusteSerialNegativo.Lbl_CodArticulo.Text = Txt_CodArticulo.Text
                            Frm_AjusteSerialNegativo.Lbl_NomArticulo.Text = Txt_Descripcion.Text
                            Frm_AjusteSerialNegativo.Art_Serilizado = If(UCase(ds_Articulo.Tables(0).Rows(0)("Serial")) = "SI", True, False)
                            Frm_AjusteSerialNegativo.Art_IMEI = ds_Articulo.Tables(0).Rows(0)("HasImei")
                            Dim DatosSerialD As New DataTable
                            DatosSerialD = DatosAjuste.Tables("SERIAL").Clone
                            Frm_AjusteSerialNegativo.StartPosition = FormStartPosition.CenterScreen
                            Frm_AjusteSerialNegativo.NroLineaDoc = DatosAjuste.Tables("LINE").Rows.Count + 1
                            Frm_AjusteSerialNegativo.DatosSerialDocumento = DatosSerialD.Copy
                            Frm_AjusteSerialNegativo.TopMost = True
                            Frm_AjusteSerialNegativo.BringToFront()
                            Frm_AjusteSerialNegativo.ShowDialog()
                        Case Else
                            MensajeLocal("No se ha seleccionado un tipo de movimiento válido", Globales.TipoMensaje.Advertencia)
                            LimpiarAgregar()
                            Exit Sub
                    End Select
                    ' The flag is read after the modal dialog closes. If it is False, the article
                    ' is dropped and the entry fields are cleared.
                    If ContinuaAgregarSeriales = False Then
                        LimpiarAgregar()
                        Exit Sub
                    End If
                    ' All SERIAL rows are renumbered 1, 2, 3 and so on in table order, so NroLinea
                    ' stays consecutive however rows were added or removed.
                    Dim nroenlinea As Integer = 0
                    For Each Linedt As DataRow In DatosAjuste.Tables("SERIAL").Rows
                        nroenlinea += 1
                        Linedt("NroLinea") = nroenlinea
                    Next
                    ' AcceptChanges runs on the whole DataSet, so pending edits in every table,
                    ' including the renumbering, become committed row state.
                    DatosAjuste.AcceptChanges()
                    PintarCeldasEspeciales()
                    ' Returning here skips the focus on Txt_Cantidad, because the serial dialog
                    ' already handled the quantity.
                    Exit Sub
                End If
            End If
            ' Perishable articles follow the same flow as serialized ones, but they use the LOTES
            ' table and the lot dialogs.
            If Not IsDBNull(ds_Articulo.Tables(0).Rows(0)("Perecedero")) Then
                If CType(ds_Articulo.Tables(0).Rows(0)("Perecedero"), Boolean) Then
                    If ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text) Then
                        MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
                        LimpiarAgregar()
                        Exit Sub
                    End If
                    Select Case UCase(Cbo_TipoDoc.SelectedValue)
                        Case "EMI"
                            Frm_AjusteLotesPositivo.Lbl_CodArticulo.Text = Txt_CodArticulo.Text
                            Frm_AjusteLotesPositivo.Lbl_NomArticulo.Text = Txt_Descripcion.Text
                            Frm_AjusteLotesPositivo.PermiteDecimales = If(UCase(ds_Articulo.Tables(0).Rows(0)("Pesable")) = "SI", True, False)
                            Dim Datoslotes As New DataTable
                            Datoslotes = DatosAjuste.Tables("LOTES").Clone
                            Frm_AjusteLotesPositivo.StartPosition = FormStartPosition.CenterScreen
                            Frm_AjusteLotesPositivo.NroLineaDoc = DatosAjuste.Tables("LINE").Rows.Count + 1
                            ' The purchase unit factor is passed so that the lot dialog can
                            ' convert quantities; it is the same factor the SPI stock check
                            ' multiplies by.
                            Frm_AjusteLotesPositivo.FactorUM = ds_Articulo.Tables(0).Rows(0)("FactorUMCompra")
                            Frm_AjusteLotesPositivo.DatosLotes = Datoslotes.Copy
                            Frm_AjusteLotesPositivo.TopMost = True
                            Frm_AjusteLotesPositivo.BringToFront()
                            Frm_AjusteLotesPositivo.ShowDialog()
                        Case "SPI"
                            Frm_AjusteLotesNegativo.Lbl_CodArticulo.Text = Txt_CodArticulo.Text
                            Frm_AjusteLotesNegativo.Lbl_NomArticulo.Text = Txt_Descripcion.Text
                            Frm_AjusteLotesNegativo.PermiteDecimales = If(UCase(ds_Articulo.Tables(0).Rows(0)("Pesable")) = "SI", True, False)
                            Dim DatoslotesN As New DataTable
                            DatoslotesN = DatosAjuste.Tables("LOTES").Clone
                            Frm_AjusteLotesNegativo.StartPosition = FormStartPosition.CenterScreen
                            Frm_AjusteLotesNegativo.NroLineaDoc = DatosAjuste.Tables("LINE").Rows.Count + 1
                            Frm_AjusteLotesNegativo.FactorUM = ds_Articulo.Tables(0).Rows(0)("FactorUMCompra")
                            Frm_AjusteLotesNegativo.DatosLotes = DatoslotesN.Copy
                            Frm_AjusteLotesNegativo.TopMost = True
                            Frm_AjusteLotesNegativo.BringToFront()
                            Frm_AjusteLotesNegativo.ShowDialog()
                        Case Else
                            MensajeLocal("No se ha seleccionado un tipo de movimiento válido", Globales.TipoMensaje.Advertencia)
                            LimpiarAgregar()
                            Exit Sub
                    End Select
                    ' The lot path checks the same ContinuaAgregarSeriales flag as the serial path
                    ' after its dialog closes.
                    If ContinuaAgregarSeriales = False Then
                        LimpiarAgregar()
                        Exit Sub
                    End If
                    ' LOTES rows are renumbered from 1 in the same way as the serial rows.
                    Dim nroenlinea As Integer = 0
                    For Each Linedt As DataRow In DatosAjuste.Tables("LOTES").Rows
                        nroenlinea += 1
                        Linedt("NroLinea") = nroenlinea
                    Next
                    DatosAjuste.AcceptChanges()
                    PintarCeldasEspeciales()
                    Exit Sub
                End If
            End If
            ' Only plain articles reach this point. Selecting the text lets the user's typing
            ' replace the zero placeholder.
            Txt_Cantidad.Focus()
            Txt_Cantidad.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' The article is added only when validation returns "0". Any other result means a message has
    ''' already been shown.
    ''' </summary>
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        If ValidarArticuloAgregar() = "0" Then
            AgregarArticulo()
        End If
    End Sub

    ''' <summary>
    ''' The function returns "1" at the first failed check, usually moving focus to the offending
    ''' control, and returns "0" only when every check passes. Checks run in a fixed order: type,
    ''' article, quantity, warehouse, stock, rate, currency and duplicate.
    ''' </summary>
    Public Function ValidarArticuloAgregar() As String
        Dim resp As String = ""
        If Trim(Cbo_TipoDoc.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Tipo de Ajuste", Globales.TipoMensaje.Advertencia)
            Cbo_TipoDoc.Focus()
            resp = "1"
            Return resp
        End If
        If Len(Trim(Txt_CodArticulo.Text)) = 0 Then
            MensajeLocal("Debe ingresar un Artículo", Globales.TipoMensaje.Advertencia)
            resp = "1"
            Return resp
        End If
        If Len(Trim(Txt_Cantidad.Text)) = 0 Then
            MensajeLocal("Debe ingresar una Cantidad", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()
            resp = "1"
            Return resp
        End If
        ' The value must be numeric and at least 0.000001. Negative values and tiny values both
        ' fail; for example, "0.0000005" and "-2" are rejected.
        If Not IsNumeric(Txt_Cantidad.Text) OrElse (CType(Txt_Cantidad.Text, Decimal) = 0 Or CType(CType(Txt_Cantidad.Text, Decimal), Double) < 0.000001) Then
            MensajeLocal("La cantidad a ingresar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()
            resp = "1"
            Return resp
        End If
        If Len(Trim(Txt_CodAlmacen.Text)) = 0 Then
            MensajeLocal("Debe seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            resp = "1"
            Return resp
        End If
        ' Only SPI adjustments are compared with stock; EMI adjustments have no upper limit.
        Select Case UCase(Cbo_TipoDoc.SelectedValue)
            Case "SPI"
                ' The typed quantity is converted with FactorUMCompra before it is compared with
                ' stock, and a null stock counts as 0. For example, a quantity of 3 with a factor
                ' of 12 needs 36 units, so a stock of 30 fails. This check also fails when no
                ' article has been loaded.
                If ds_Articulo.Tables.Count = 0 OrElse ds_Articulo.Tables(0).Rows.Count = 0 OrElse CType(Txt_Cantidad.Text, Decimal) * ds_Articulo.Tables(0).Rows(0)("FactorUMCompra") > If(IsDBNull(ds_Articulo.Tables(0).Rows(0)("Existencia")), 0D, ds_Articulo.Tables(0).Rows(0)("Existencia")) Then
                    MensajeLocal("La cantidad es mayor a la existencia actual", Globales.TipoMensaje.Advertencia)
                    Txt_Cantidad.Focus()
                    resp = "1"
                    Return resp
                End If
        End Select
        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            resp = "1"
            Return resp
        End If
        ' The exchange rate uses the same numeric test and 0.000001 threshold as the quantity.
        If Not IsNumeric(Txt_Tasa.Text) OrElse (CType(Txt_Tasa.Text, Decimal) = 0 Or CType(CType(Txt_Tasa.Text, Decimal), Double) < 0.000001) Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            resp = "1"
            Return resp
        End If
        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            resp = "1"
            Return resp
        End If
        ' A duplicate is the only failure here that also clears the entry fields, through
        ' LimpiarAgregar.
        If ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text) Then
            MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
            LimpiarAgregar()
            resp = "1"
            Return resp
        End If
        Return "0"
    End Function

End Class
