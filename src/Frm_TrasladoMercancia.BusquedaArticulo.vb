' Looks up an article's stock in a warehouse through the web service, checks that it may be moved,
' and loads it into the add area of the transfer form. Serialized/IMEI articles and perishable
' articles go through a modal dialog that captures serials or lots into the DatosTraslados tables.
' Those rows are then renumbered and committed. Other articles leave the quantity field ready for
' typing. The Add button runs ValidarArticuloAgregar before AgregarArticulo. That check reads the
' first row of ds_Articulo, so BuscarArticulo must have loaded an article first.
Partial Public Class Frm_TrasladoMercancia
    Inherits System.Windows.Forms.Form


    Public Sub BuscarArticulo(ByVal CodArticulo As String, ByVal CodAlmacen As String)
        ' The previous result is emptied before the reference is replaced, so the old lookup
        ' leaves nothing behind.
        Me.ds_Articulo.Reset()
        ' Everything below reads only the first row of the first table returned by the service.
        Me.ds_Articulo = Globales.Ws.GetArticuloExistenciaPorAlmacen(CodArticulo, CodAlmacen)


        With Me.ds_Articulo
            ' With no table or no row, the method returns without a message and leaves the form
            ' fields as they were.
            If Me.ds_Articulo.Tables.Count > 0 Then
                If Me.ds_Articulo.Tables(0).Rows.Count > 0 Then

                    ' The blocked, purchase and inventory flags are checked in this order. The
                    ' first one that fails shows a message, clears the add area through
                    ' LimpiarAgregar and stops the lookup.
                    If Me.ds_Articulo.Tables(0).Rows(0).Item("Bloqueado") Then
                        MessageBox.Show("El artículo seleccionado se encuentra bloqueado, Por favor verifique.", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        LimpiarAgregar()
                        Exit Sub
                    End If

                    If Not Me.ds_Articulo.Tables(0).Rows(0).Item("ArtCompra") Then
                        MessageBox.Show("El artículo seleccionado no se encuentra definido como artículo de compra, por favor verifique", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        LimpiarAgregar()
                        Exit Sub
                    End If

                    If Not Me.ds_Articulo.Tables(0).Rows(0).Item("ArtInv") Then
                        MessageBox.Show("El artículo seleccionado no se encuentra definido como artículo inventariable, por favor verifique", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        LimpiarAgregar()
                        Exit Sub
                    End If

                    If IsDBNull(Me.ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")) Then
                        Me.Txt_CodArticulo.Text = ""
                    Else
                        Me.Txt_CodArticulo.Text = Me.ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")
                    End If

                    If IsDBNull(Me.ds_Articulo.Tables(0).Rows(0).Item("NomArticulo")) Then
                        Me.Txt_Descripcion.Text = ""
                    Else
                        Me.Txt_Descripcion.Text = Me.ds_Articulo.Tables(0).Rows(0).Item("NomArticulo")
                    End If

                    ' Pesable is upper-cased before comparing, so "si", "Si" and "SI" all allow
                    ' decimals. The flag controls the formats below and is also passed to the lots
                    ' dialog.
                    Me.PermiteDecimales = UCase(Me.ds_Articulo.Tables(0).Rows(0).Item("Pesable")) = "SI"

                    If IsDBNull(Me.ds_Articulo.Tables(0).Rows(0).Item("Existencia")) Then
                        Me.Txt_Existencia.Text = FormatNumber(0, 2)
                    Else
                        ' Weighable articles show stock with three decimals, others with none;
                        ' 12.3456 displays as 12.346 or as 12.
                        Me.Txt_Existencia.Text = FormatNumber(Me.ds_Articulo.Tables(0).Rows(0).Item("Existencia"), If(PermiteDecimales, 3, 0))
                    End If

                    ' The quantity is reset to zero on every lookup, with two decimals only when
                    ' decimals are allowed.
                    If PermiteDecimales Then
                        Me.Txt_Cantidad.Text = FormatNumber(0, 2)
                    Else
                        Me.Txt_Cantidad.Text = FormatNumber(0, 0)
                    End If

                    ' Both columns must be non-null to enter. The serial path is taken when Serial
                    ' is "SI" in any case or when HasImei is true.
                    If (Not IsDBNull(Me.ds_Articulo.Tables(0).Rows(0).Item("Serial"))) And (Not IsDBNull(Me.ds_Articulo.Tables(0).Rows(0).Item("HasImei"))) Then

                        If UCase(Me.ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI" Or Me.ds_Articulo.Tables(0).Rows(0).Item("HasImei") Then


                            ' A serialized article may appear only once per document. A duplicate
                            ' is rejected before the dialog opens.
                            If Me.ExisteCodigoArticuloAgregadoDocumento(Me.Txt_CodArticulo.Text) Then
                                Me.MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
                                LimpiarAgregar()
                                Exit Sub
                            End If

                            Frm_TrasladoMercanciaSerialNegativo.Lbl_CodArticulo.Text = Me.Txt_CodArticulo.Text
                            Frm_TrasladoMercanciaSerialNegativo.Lbl_NomArticulo.Text = Me.Txt_Descripcion.Text
                            Frm_TrasladoMercanciaSerialNegativo.Art_Serilizado = (UCase(Me.ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI")
                            Frm_TrasladoMercanciaSerialNegativo.Art_IMEI = Me.ds_Articulo.Tables(0).Rows(0).Item("HasImei")
                            Dim DatosSerialDocumento As New DataTable
                            ' Clone copies only the SERIAL table's columns, so the dialog receives
                            ' an empty table with the same schema.
                            DatosSerialDocumento = Me.DatosTraslados.Tables("SERIAL").Clone


                            Frm_TrasladoMercanciaSerialNegativo.StartPosition = FormStartPosition.CenterScreen
                            ' The dialog gets the next document line number; with 3 rows in LINE
                            ' it receives 4.
                            Frm_TrasladoMercanciaSerialNegativo.NroLineaDoc = Me.DatosTraslados.Tables("LINE").Rows.Count + 1
                            Frm_TrasladoMercanciaSerialNegativo.DatosSerialDocumento = DatosSerialDocumento.Copy
                            Frm_TrasladoMercanciaSerialNegativo.TopMost = True
                            Frm_TrasladoMercanciaSerialNegativo.BringToFront()
                            ' ShowDialog blocks until the dialog closes. ContinuaAgregarSeriales
                            ' is read afterwards to decide whether to keep going or clear the add
                            ' area.
                            Frm_TrasladoMercanciaSerialNegativo.ShowDialog()
                            If Me.ContinuaAgregarSeriales = False Then
                                LimpiarAgregar()
                                Exit Sub
                            End If


                            Dim NroLinea As Integer = 0

                            ' Every SERIAL row is renumbered 1..n in table order, whatever its
                            ' article, so five rows end up numbered 1 to 5.
                            For Each row As DataRow In DatosTraslados.Tables("SERIAL").Rows
                                NroLinea = NroLinea + 1
                                row("NroLinea") = NroLinea
                            Next

                            ' Commits pending changes in all tables of DatosTraslados, including
                            ' the renumbering.
                            Me.DatosTraslados.AcceptChanges()
                            PintarCeldasEspeciales()

                            ' The serial path ends here, so the quantity focus at the end of the
                            ' method is skipped.
                            Exit Sub
                        End If

                    End If

                    ' Reached only when the serial path was not taken. It mirrors that path using
                    ' the LOTES table and the lots dialog.
                    If Not IsDBNull(Me.ds_Articulo.Tables(0).Rows(0).Item("Perecedero")) Then


                        If Me.ds_Articulo.Tables(0).Rows(0).Item("Perecedero") Then

                            If Me.ExisteCodigoArticuloAgregadoDocumento(Me.Txt_CodArticulo.Text) Then
                                Me.MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
                                LimpiarAgregar()
                                Exit Sub
                            End If

                            Frm_TrasladoMercanciaLotesNegativo.Lbl_CodArticulo.Text = Txt_CodArticulo.Text
                            Frm_TrasladoMercanciaLotesNegativo.Lbl_NomArticulo.Text = Txt_Descripcion.Text
                            Frm_TrasladoMercanciaLotesNegativo.PermiteDecimales = UCase(Me.ds_Articulo.Tables(0).Rows(0).Item("Pesable")) = "SI"

                            Dim DatosLoteDocumento As New DataTable
                            DatosLoteDocumento = Me.DatosTraslados.Tables("LOTES").Clone

                            Frm_TrasladoMercanciaLotesNegativo.StartPosition = FormStartPosition.CenterScreen
                            Frm_TrasladoMercanciaLotesNegativo.NroLineaDoc = Me.DatosTraslados.Tables("LINE").Rows.Count + 1
                            ' The lots dialog receives the same purchase unit factor that
                            ' ValidarArticuloAgregar uses in its stock check.
                            Frm_TrasladoMercanciaLotesNegativo.FactorUM = Me.ds_Articulo.Tables(0).Rows(0).Item("FactorUMCompra")
                            Frm_TrasladoMercanciaLotesNegativo.DatosLotes = DatosLoteDocumento.Copy
                            Frm_TrasladoMercanciaLotesNegativo.TopMost = True
                            Frm_TrasladoMercanciaLotesNegativo.BringToFront()
                            Frm_TrasladoMercanciaLotesNegativo.ShowDialog()

                            ' The same ContinuaAgregarSeriales flag governs the lots path.
                            If Me.ContinuaAgregarSeriales = False Then
                                LimpiarAgregar()
                                Exit Sub
                            End If


                            Dim NroLinea As Integer = 0

                            ' LOTES rows are renumbered 1..n in the same way as serials.
                            For Each row As DataRow In DatosTraslados.Tables("LOTES").Rows
                                NroLinea = NroLinea + 1
                                row("NroLinea") = NroLinea
                            Next

                            Me.DatosTraslados.AcceptChanges()
                            PintarCeldasEspeciales()

                            Exit Sub

                        End If

                    End If


                    ' Plain articles end with the quantity selected, so a typed value replaces the
                    ' zero.
                    Me.Txt_Cantidad.Focus()
                    Me.Txt_Cantidad.SelectAll()

                End If
            End If
        End With

    End Sub

    Private Sub Btn_Agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Agregar.Click
        ' Only "0" means every check passed; "1" means a warning was already shown.
        If ValidarArticuloAgregar() = "0" Then
            AgregarArticulo()
        End If
    End Sub

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure with a warning. Most
    ''' failures also move focus to the offending field.
    ''' </summary>
    Public Function ValidarArticuloAgregar() As String
        If Len(Trim(Me.Txt_CodArticulo.Text)) = 0 Then
            Me.MensajeLocal("Debe ingresar un Artículo", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf Len(Trim(Me.Txt_Cantidad.Text)) = 0 Then
            Me.MensajeLocal("Debe ingresar una Cantidad", Globales.TipoMensaje.Advertencia)
            Me.Txt_Cantidad.Focus()
            Return "1"
        ElseIf CDec(Me.Txt_Cantidad.Text) = 0 Or CDec(Me.Txt_Cantidad.Text) < 0.000001 Then
            Me.MensajeLocal("La cantidad a ingresar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Me.Txt_Cantidad.Focus()
            Return "1"
        ElseIf Len(Trim(Me.Txt_CodAlmOrigen.Text)) = 0 Then
            Me.MensajeLocal("Debe seleccionar un Almacen de Origen", Globales.TipoMensaje.Advertencia)
            Me.Txt_CodAlmOrigen.Focus()
            Return "1"
        ElseIf Len(Trim(Me.Txt_CodSucDestino.Text)) = 0 Then
            Me.MensajeLocal("Debe seleccionar una Sucursal de Destino", Globales.TipoMensaje.Advertencia)
            Me.Txt_CodSucDestino.Focus()
            Return "1"
        ElseIf Len(Trim(Me.Txt_CodAlmDestino.Text)) = 0 Then
            Me.MensajeLocal("Debe seleccionar una Sucursal de Destino", Globales.TipoMensaje.Advertencia)
            Me.Txt_CodSucDestino.Focus()
            Return "1"
        ElseIf Me.Txt_CodAlmOrigen.Text = Me.Txt_CodAlmDestino.Text Then
            Me.MensajeLocal("El almacen Origen tiene que ser distinto al Almacen Destino", Globales.TipoMensaje.Advertencia)
            Me.Txt_CodAlmDestino.Focus()
            Return "1"
        ElseIf CDec(Me.Txt_Cantidad.Text) * Me.ds_Articulo.Tables(0).Rows(0).Item("FactorUMCompra") > Me.ds_Articulo.Tables(0).Rows(0).Item("Existencia") Then
            Me.MensajeLocal("La cantidad es mayor a la existencia actual", Globales.TipoMensaje.Advertencia)
            Me.Txt_Cantidad.Focus()
            Return "1"
        ElseIf Len(Trim(Me.Txt_Tasa.Text)) = 0 Then
            Me.MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Me.Txt_Tasa.Focus()
            Return "1"
        ElseIf CDec(Me.Txt_Tasa.Text) = 0 Or CDec(Me.Txt_Tasa.Text) < 0.000001 Then
            Me.MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Me.Txt_Tasa.Focus()
            Return "1"
        ElseIf Len(Trim(Me.Cmb_Moneda.Text)) = 0 Then
            Me.MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Me.Cmb_Moneda.Focus()
            Return "1"
        ElseIf Me.ExisteCodigoArticuloAgregadoDocumento(Me.Txt_CodArticulo.Text) Then
            Me.MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
            LimpiarAgregar()
            Return "1"
        Else
            Return "0"
        End If

    End Function


End Class
