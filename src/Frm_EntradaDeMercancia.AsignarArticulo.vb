' Loads an article's stock data for a chosen warehouse, checks its flags and fills the add-line
' fields, then validates and adds the line when the Add button is pressed. Articles that are
' serialized, carry an IMEI or are perishable go instead through a modal serial or lot entry form,
' after which the rows in ds_Entrada's SERIAL or LOTES table are renumbered. ds_Articulo is shared
' state: AsignarArticulo fills it, and ValidarArticuloAgregar later reads its cost columns, so an
' article must be assigned before validation can pass. The flags ContinuaAgregarSeriales and
' Autorizado are read only after their dialogs close.
Partial Public Class Frm_EntradaDeMercancia
    Inherits System.Windows.Forms.Form

    Private Sub AsignarArticulo(ByVal CodArticulo As String, ByVal CodAlmacen As String)
        ' Reset empties the previous dataset first, so if the service call throws, ds_Articulo is
        ' left with no tables, which ValidarArticuloAgregar rejects.
        ds_Articulo.Reset()
        ds_Articulo = ws.GetArticuloExistenciaPorAlmacen(CodArticulo, CodAlmacen)
        ' Only the first row of the first table is used. When no row comes back, the fields keep
        ' their old values and only focus moves.
        If ds_Articulo.Tables(0).Rows.Count > 0 Then
            ' The checks run in order: blocked, then not a purchase article, then not
            ' inventoriable. The first one that fails clears the entry fields and stops.
            If ds_Articulo.Tables(0).Rows(0).Item("Bloqueado") Then
                MessageBox.Show("El artículo seleccionado se encuentra bloqueado, Por favor verifique.", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LimpiarAgregar()
                Exit Sub
            End If
            If Not ds_Articulo.Tables(0).Rows(0).Item("ArtCompra") Then
                MessageBox.Show("El artículo seleccionado no se encuentra definido como artículo de compra, por favor verifique", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LimpiarAgregar()
                Exit Sub
            End If
            If Not ds_Articulo.Tables(0).Rows(0).Item("ArtInv") Then
                MessageBox.Show("El artículo seleccionado no se encuentra definido como artículo inventariable, por favor verifique", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LimpiarAgregar()
                Exit Sub
            End If


            ' A null code or name becomes an empty text box rather than the text "DBNull".
            If IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")) Then
                Txt_CodArticulo.Text = ""
            Else
                Txt_CodArticulo.Text = ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")
            End If
            If IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("NomArticulo")) Then
                txt_descripcion.Text = ""
            Else
                txt_descripcion.Text = ds_Articulo.Tables(0).Rows(0).Item("NomArticulo")
            End If

            ' The currency combo picks the cost column. Exactly "USD" reads CostoUSD and anything
            ' else reads CostoBs. A null cost shows as zero, so a CostoUSD of 12.5 shows as 12.50
            ' in the current culture's format.
            If Cmb_Moneda.Text = "USD" Then
                If IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("CostoUSD")) Then
                    Txt_Costo.Text = FormatNumber(0, 2)
                Else
                    Txt_Costo.Text = FormatNumber(ds_Articulo.Tables(0).Rows(0).Item("CostoUSD"), 2)
                End If
            Else
                If IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("CostoBs")) Then
                    Txt_Costo.Text = FormatNumber(0, 2)
                Else
                    Txt_Costo.Text = FormatNumber(ds_Articulo.Tables(0).Rows(0).Item("CostoBs"), 2)
                End If
            End If
            ' Pesable is compared after UCase, so "si" or "Si" also enables decimals. The quantity
            ' is then reset to 0 with two decimals or none.
            PermiteDecimales = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Pesable")) = "SI", True, False)
            If PermiteDecimales Then
                Txt_Cantidad.Text = FormatNumber(0, 2)
            Else
                Txt_Cantidad.Text = FormatNumber(0, 0)
            End If
            'verificar si es un articulo serilizado o si tiene imei
            If Not IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("Serial")) Or Not IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("HasImei")) Then
                ' The serial path is taken when Serial is "SI" or HasImei is true. The outer test
                ' only excludes rows where both are null.
                If (Not IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("Serial")) AndAlso UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI") Or (Not IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("HasImei")) AndAlso ds_Articulo.Tables(0).Rows(0).Item("HasImei")) Then
                    ' The duplicate check runs before the dialog opens, so the same article cannot
                    ' get a second set of serials.
                    If ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text) Then
                        MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
                        LimpiarAgregar()
                        Exit Sub
                    End If
                    Frm_EntradaSerial.Lbl_CodArticulo.Text = Txt_CodArticulo.Text
                    Frm_EntradaSerial.Lbl_NomArticulo.Text = txt_descripcion.Text
                    ' Both flags go to the dialog separately, so an article can be serialized,
                    ' IMEI-tracked, or both.
                    Frm_EntradaSerial.Art_Serilizado = If(Not IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("Serial")) AndAlso UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI", True, False)
                    Frm_EntradaSerial.Art_IMEI = Not IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("HasImei")) AndAlso ds_Articulo.Tables(0).Rows(0).Item("HasImei")
                    Dim DatosSerial As New DataTable
                    ' Clone copies only the SERIAL schema. Copy then gives the dialog its own
                    ' empty table with that structure, separate from ds_Entrada.
                    DatosSerial = ds_Entrada.Tables("SERIAL").Clone
                    Frm_EntradaSerial.StartPosition = FormStartPosition.CenterScreen
                    Frm_EntradaSerial.NroLineaDoc = ds_Entrada.Tables("LINE").Rows.Count + 1
                    Frm_EntradaSerial.DatosSerial = DatosSerial.Copy
                    Frm_EntradaSerial.TopMost = True
                    Frm_EntradaSerial.BringToFront()
                    Frm_EntradaSerial.ShowDialog()
                    ' The dialog is expected to set ContinuaAgregarSeriales. False means it was
                    ' abandoned, so the entry is cleared.
                    If Not ContinuaAgregarSeriales Then
                        LimpiarAgregar()
                        Exit Sub
                    End If


                    ' Every SERIAL row is renumbered 1..n in table order, so 5 rows get 1 through
                    ' 5 whatever their earlier numbers were.
                    Dim NroLinea As Integer = 0
                    For Each dr_KardexSerial As DataRow In ds_Entrada.Tables("SERIAL").Rows
                        NroLinea += 1
                        dr_KardexSerial.Item("NroLinea") = NroLinea
                    Next
                    ' AcceptChanges commits pending changes in every table of ds_Entrada, not just
                    ' SERIAL, so all row states become Unchanged.
                    ds_Entrada.AcceptChanges()

                    PintarCeldasEspeciales()
                    ' Leaves without focusing the quantity, because the quantities come from the
                    ' serial form.
                    Exit Sub
                End If
            End If

            ' The lot path is reached only when the serial/IMEI path was not taken. A null
            ' Perecedero counts as not perishable.
            If Not IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("Perecedero")) Then
                If ds_Articulo.Tables(0).Rows(0).Item("Perecedero") Then
                    If ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text) Then
                        MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
                        LimpiarAgregar()
                        Exit Sub
                    End If
                    Frm_EntradaLotes.Lbl_CodArticulo.Text = Txt_CodArticulo.Text
                    Frm_EntradaLotes.Lbl_NomArticulo.Text = txt_descripcion.Text
                    ' The lot form repeats the Pesable rule on its own and receives FactorUMCompra
                    ' as stored, to work with the purchase unit factor.
                    Frm_EntradaLotes.PermiteDecimales = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Pesable")) = "SI", True, False)
                    Dim Datoslotes As New DataTable
                    Datoslotes = ds_Entrada.Tables("LOTES").Clone
                    Frm_EntradaLotes.StartPosition = FormStartPosition.CenterScreen
                    Frm_EntradaLotes.NroLineaDoc = ds_Entrada.Tables("LINE").Rows.Count + 1
                    Frm_EntradaLotes.FactorUM = ds_Articulo.Tables(0).Rows(0).Item("FactorUMCompra")
                    Frm_EntradaLotes.DatosLotes = Datoslotes.Copy
                    Frm_EntradaLotes.TopMost = True
                    Frm_EntradaLotes.BringToFront()
                    Frm_EntradaLotes.ShowDialog()
                    ' The lot dialog reports back through the same ContinuaAgregarSeriales flag as
                    ' the serial dialog.
                    If Not ContinuaAgregarSeriales Then
                        LimpiarAgregar()
                        Exit Sub
                    End If

                    Dim NroLinea As Integer = 0
                    ' LOTES rows are renumbered 1..n the same way as SERIAL rows before the
                    ' changes are committed.
                    For Each dr_Datoslotes As DataRow In ds_Entrada.Tables("LOTES").Rows
                        NroLinea += 1
                        dr_Datoslotes.Item("NroLinea") = NroLinea
                    Next
                    ds_Entrada.AcceptChanges()

                    PintarCeldasEspeciales()
                    Exit Sub
                End If
            End If
            ' An ordinary article ends here, with the quantity selected so typing replaces the
            ' zero.
            Txt_Cantidad.Focus()
            Txt_Cantidad.SelectAll()
        Else
            Txt_Cantidad.Focus()
        End If


    End Sub

    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        ' Only the string "0" means every check passed. Any other result skips the add.
        If ValidarArticuloAgregar() = "0" Then
            AgregarArticulo()
        End If
    End Sub


    ''' <summary>
    ''' Returns "1" at the first failed check after showing a warning and usually focusing the field
    ''' involved. Returns "0" when every check passes. Later checks rely on earlier ones having
    ''' passed.
    ''' </summary>
    Function ValidarArticuloAgregar() As String
        If Len(Trim(Txt_CodArticulo.Text)) = 0 Then
            MensajeLocal("Debe ingresar un artículo", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If

        If Len(Trim(Txt_Cantidad.Text)) = 0 Then
            MensajeLocal("Debe ingresar una cantidad", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()
            Return "1"
        End If

        ' Non-numeric text is rejected before CDec. Any value below 0.000001 is rejected, which includes
        ' zero and negatives.
        If Not IsNumeric(Txt_Cantidad.Text) OrElse (CDec(Txt_Cantidad.Text) = 0) OrElse (CDec(Txt_Cantidad.Text) < 0.000001) Then
            MensajeLocal("La cantidad a ingresar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()
            Return "1"
        End If


        ' Warehouse, cost and rate are each checked only for being non-blank here.
        If Len(Trim(Txt_CodAlmacen.Text)) = 0 Then
            MensajeLocal("Debe seleccionar un almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            Return "1"
        End If

        If Len(Trim(Txt_Costo.Text)) = 0 Then
            MensajeLocal("Debe ingresar el costo", Globales.TipoMensaje.Advertencia)
            Txt_Costo.Focus()
            Return "1"
        End If

        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Return "1"
        End If

        ' The rate follows the same rule as the quantity, so 0.0000005 is rejected just like 0 or
        ' a negative.
        If Not IsNumeric(Txt_Tasa.Text) OrElse (CDec(Txt_Tasa.Text) = 0) OrElse (CDec(Txt_Tasa.Text) < 0.000001) Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Return "1"
        End If

        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Return "1"
        End If

        If ds_Articulo.Tables.Count = 0 OrElse ds_Articulo.Tables(0).Rows.Count = 0 Then
            ' The code box can still hold an article that the last search did not load.
            MensajeLocal("Debe ingresar un artículo", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If

        ' Costs are compared as 2-decimal formatted strings. A stored 10.004 and a typed 10 both
        ' give 10.00 and pass, while a typed 10.01 counts as a change.
        If Cmb_Moneda.Text = "USD" Then
            If FormatNumber(Txt_Costo.Text, 2) <> FormatNumber(If(IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("CostoUSD")), 0, ds_Articulo.Tables(0).Rows(0).Item("CostoUSD")), 2) Then
                ' Users with the permission skip the prompt. Others must get authorization through
                ' the dialog. Autorizado is reset to False after a success, so the next cost
                ' change asks again.
                If Not ws.HasAccess(Usuario, "BELRINIA_CambiarCostoEntradaMercancia") Then
                    Frm_Autorizacion.Caso = "CambiarCostoEntradaMercancia"
                    Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                    Frm_Autorizacion.ShowDialog()
                    Frm_Autorizacion.TopMost = True
                    If Not Autorizado Then
                        MsgBox("No posee privilegios para cambiar costos", MsgBoxStyle.Critical)
                        Return "1"
                    Else
                        Autorizado = False
                    End If
                End If
            End If
        Else
            ' Same change-of-cost check as above, against CostoBs for any currency other than USD.
            If FormatNumber(Txt_Costo.Text, 2) <> FormatNumber(If(IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("CostoBs")), 0, ds_Articulo.Tables(0).Rows(0).Item("CostoBs")), 2) Then
                If Not ws.HasAccess(Usuario, "BELRINIA_CambiarCostoEntradaMercancia") Then
                    Frm_Autorizacion.Caso = "CambiarCostoEntradaMercancia"
                    Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                    Frm_Autorizacion.ShowDialog()
                    Frm_Autorizacion.TopMost = True
                    If Not Autorizado Then
                        MsgBox("No posee privilegios para cambiar costos", MsgBoxStyle.Critical)
                        Return "1"
                    Else
                        Autorizado = False
                    End If
                End If
            End If
        End If

        ' The duplicate check comes last. It clears the code, name, quantity and cost but leaves
        ' ds_Articulo loaded.
        If ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text) Then
            MensajeLocal("El articulo ya se encuentra agregado.", Globales.TipoMensaje.Advertencia)
            Txt_CodArticulo.Text = ""
            txt_descripcion.Text = ""
            Txt_Cantidad.Text = FormatNumber(0, 2)
            Txt_Costo.Text = FormatNumber(0, 2)
            Txt_Costo.Focus()
            Return "1"
        End If
        Return "0"
    End Function


End Class
