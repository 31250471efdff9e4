' Handles the delete, reset, barcode and price parts of the article master form, working on shared
' form state. ds_Barras holds the barcode rows, DatosArticulo holds the article tables, and Loaded
' gates price edits. Typing an article code or barcode reloads ds_Barras from the web service and
' adds the typed barcode as a row when it is missing. Barcode generation repeats until no other
' article owns the candidate. Price edits convert between local currency and USD with
' ConfigPOS.TasaCambio.TasaUsd, store the result in the selected list's ART_PRECIOS row and push
' it down to lists based on it, while status messages appear in a coloured banner that Timer1
' hides.
Partial Public Class Frm_MaestroArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletion goes ahead only when the service reports zero transactions for the code, and the
    ''' user must then confirm, with No as the default button.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        'Al Eliminar un articulo hay que validar que el articulo no posee tansacciones
        If Ws.GetVerifacaAnyTransactionArticulo(Txt_CodArticulo.Text) = 0 Then
            Dim result As DialogResult = MessageBox.Show("Esta acción eliminara el articulo seleccionado. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.Yes Then
                ' The delete service signals success with the string "0". Only then are the audit
                ' entry and the POS transaction record written and the form reset; any other
                ' result shows the delete error message.
                If Ws.DeleteArticulos(Txt_CodArticulo.Text) = "0" Then
                    CreateAuditoria(Usuario, Me.Text, "Eliminó articulo: " & Txt_CodArticulo.Text, Date.Now, "Eliminar/Anular", Usuario)
                    Ws.InsertOrUpdateTransaccionPOS("4", "D", 1, "CodArticulo", Txt_CodArticulo.Text)                     'Inserción de transacción
                    MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                    LimpiarControles()
                    Txt_CodArticulo.Focus()
                Else
                    MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
                End If
            End If
        Else
            MensajeLocal("No se puede eliminar el artículo seleccionado, el artículo ya posee transaciones", Globales.TipoMensaje.Advertencia)
        End If

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click

        LimpiarControles()

    End Sub

    ''' <summary>
    ''' Returns every input to its blank state. Combos with a placeholder first item go to index 0,
    ''' lookups with no default go to -1 (no selection), and the price list goes back to the
    ''' configured default list.
    ''' </summary>
    Sub LimpiarControles()
        ds_Barras.Clear()
        DatosArticulo.Clear()
        GrpArtActual = ""
        SubGrpArtActual = ""
        ' Emptying the code and barcode textboxes raises their TextChanged handlers when they held
        ' text, so AgregarBarraPadre reloads ds_Barras for an empty code in the middle of this
        ' reset.
        Txt_CodArticulo.Text = ""
        Txt_NomArticulo.Text = ""
        Txt_CodBarra.Text = ""
        Txt_Precio.Text = FormatNumber(0, 2)
        Txt_PrecioUsd.Text = FormatNumber(0, 2)
        Cbo_ListaPrecios.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap
        Cbo_Impuesto.SelectedIndex = -1
        Cbo_GrupoUM.SelectedIndex = -1
        Chk_Bloquedo.Checked = False
        Chk_ArtInventario.Checked = False
        Chk_ArtVenta.Checked = False
        Chk_ArtCompra.Checked = False
        Cbo_Marca.SelectedIndex = 0
        Cbo_Departamento.SelectedIndex = 0
        Cbo_Grupo.SelectedIndex = 0
        Cbo_SubGrupo.SelectedIndex = 0
        Chk_Pesable.Checked = False
        Chk_Serializado.Checked = False
        Chk_Perecedero.Checked = False
        Dtp_Vencimiento.Value = Date.Today
        Dtp_Vencimiento.Enabled = False
        Txt_Lote.Text = ""
        Txt_Lote.Enabled = False
        Cbo_Categoria.SelectedIndex = 0
        Cbo_Textura.SelectedIndex = 0
        Cbo_Composicion.SelectedIndex = 0
        Cbo_FormaGeometrica.SelectedIndex = 0
        Cbo_Color.SelectedIndex = 0
        Txt_Medida.Text = ""
        Txt_CBM.Text = ""
        Txt_DescAdicional.Text = ""
        Cbo_Tipo.SelectedIndex = 0
        Txt_UMCompra.Text = ""
        Txt_FactorUMCompra.Text = ""
        Txt_Costo.Text = FormatNumber(0, 2)
        Txt_CostoUSD.Text = FormatNumber(0, 2)
        Txt_UltimoCostoCompra.Text = FormatNumber(0, 2)
        Txt_UltimoCostoCompraUSD.Text = FormatNumber(0, 2)
        Txt_MargGanancia.Text = FormatNumber(0, 2)
        Txt_UMVenta.Text = ""
        Txt_FactorUMVenta.Text = ""
        Txt_CantMayor.Text = 0
        Chk_Garantia.Checked = False
        Txt_TiempoGarantia.Enabled = False
        Txt_TiempoGarantia.Text = ""
        Chk_RRMM.Checked = False
        Chk_NoVisibleBuscadorFront.Checked = False
        Txt_InformacionAdicional_1.Text = ""
        Txt_InformacionAdicional_2.Text = ""
        Txt_InformacionAdicional_3.Text = ""
        Txt_InformacionAdicional_4.Text = ""
        Txt_InformacionAdicional_5.Text = ""
        Txt_InformacionAdicional_6.Text = ""
        Txt_InformacionAdicional_7.Text = ""
        Txt_InformacionAdicional_8.Text = ""
        Txt_InformacionAdicional_9.Text = ""
        Txt_InformacionAdicional_10.Text = ""
        Cbo_InformacionAdicional_1.SelectedIndex = -1
        Cbo_InformacionAdicional_2.SelectedIndex = -1
        Cbo_InformacionAdicional_3.SelectedIndex = -1
        Cbo_InformacionAdicional_4.SelectedIndex = -1
        Cbo_InformacionAdicional_5.SelectedIndex = -1
        Cbo_InformacionAdicional_6.SelectedIndex = -1
        Cbo_InformacionAdicional_7.SelectedIndex = -1
        Cbo_InformacionAdicional_8.SelectedIndex = -1
        Cbo_InformacionAdicional_9.SelectedIndex = -1
        Cbo_InformacionAdicional_10.SelectedIndex = -1
        ' Delete is disabled and the code field made editable again, because no article is loaded
        ' after a reset.
        Btn_Eliminar.Enabled = False
        Txt_CodArticulo.Enabled = True
        Txt_CodArticulo.ReadOnly = False
        TabArticulos.SelectedIndex = 0
        'Generar dataset desde el principio y agregarle los cambios
        DatosArticulo = Ws.GetMaestroArticuloByCodigo("", "")
        Grd_Almacenes.DataSource = DatosArticulo.Tables("ART_ALMACENES")
        DarFormatoAlmacenes()
        Grd_Proveedores.DataSource = DatosArticulo.Tables("ART_PROVEEDORES")
        DarFormatoProveedores()
        GrpUndMedActual = ""
        GrpUMActual = ""
    End Sub

    ''' <summary>
    ''' Works only when an article code is entered. It hands ds_Barras to the barcode form, and an
    ''' already created window is brought forward instead of opening a second dialog.
    ''' </summary>
    Private Sub Btn_CodBarras_Click(sender As Object, e As EventArgs) Handles Btn_CodBarras.Click

        If Txt_CodArticulo.TextLength = 0 Then
            MensajeLocal("Debe seleccionar un articulo", Globales.TipoMensaje.Advertencia)
            Return
        End If
        Frm_CodigoBarras.ds_DatosBarras = ds_Barras
        If Not Frm_CodigoBarras.Created Then
            Frm_CodigoBarras.StartPosition = FormStartPosition.CenterScreen
            Frm_CodigoBarras.ShowDialog()
        Else
            Frm_CodigoBarras.BringToFront()
        End If

    End Sub

    Private Sub Txt_CodArticulo_TextChanged(sender As Object, e As EventArgs) Handles Txt_CodArticulo.TextChanged
        AgregarBarraPadre()
    End Sub

    Private Sub Txt_CodBarra_TextChanged(sender As Object, e As EventArgs) Handles Txt_CodBarra.TextChanged
        AgregarBarraPadre()
    End Sub

    ''' <summary>
    ''' Rebuilds ds_Barras from the service for the current code on every change in either textbox,
    ''' then appends the barcode textbox value with the code and the sales unit text when
    ''' ExisteCodBarra finds no match. All three branches end in the same reload, and the first also
    ''' clears the old set. Rows appended earlier are lost on the next reload, so at most one
    ''' appended row exists at a time. Example: code A loads barcodes 111 and 222; typing 333 adds a
    ''' third row, while typing 111 adds nothing.
    ''' </summary>
    Private Sub AgregarBarraPadre()

        If ds_Barras.Tables.Count > 0 Then
            If ds_Barras.Tables(0).Rows.Count > 0 Then
                ds_Barras.Clear()
                ds_Barras = Ws.GetCodBarrasByCodArticulo(Txt_CodArticulo.Text)
            Else
                ds_Barras = Ws.GetCodBarrasByCodArticulo(Txt_CodArticulo.Text)
            End If
        Else
            ds_Barras = Ws.GetCodBarrasByCodArticulo(Txt_CodArticulo.Text)
        End If


        If ExisteCodBarra() = "0" Then
            Dim dr As DataRow = ds_Barras.Tables(0).NewRow
            dr("CodArticulo") = Txt_CodArticulo.Text
            dr("CodBarra") = Txt_CodBarra.Text
            dr("Id_UndMd") = Txt_UMVenta.Text

            ds_Barras.Tables(0).Rows.Add(dr)
        End If

    End Sub

    ''' <summary>
    ''' Returns "1" when ds_Barras has a first table with rows and a row's CodBarra equals the
    ''' barcode textbox, otherwise "0". An empty or tableless set counts as not found.
    ''' </summary>
    Private Function ExisteCodBarra() As String
        Dim resultado As String

        'Verifica que exista el código de barras
        If ds_Barras.Tables.Count > 0 AndAlso ds_Barras.Tables(0).Rows.Count > 0 AndAlso
            (From registro In ds_Barras.Tables(0)
             Where registro.Field(Of String)("CodBarra") = Txt_CodBarra.Text
             Select registro).ToArray.Length > 0 Then
            resultado = "1"
        Else
            resultado = "0"
        End If

        Return resultado
    End Function

    ''' <summary>
    ''' Works only when there is an article code. Each candidate is written to the barcode textbox
    ''' before it is checked, which fires AgregarBarraPadre, and generation repeats while
    ''' ValidarBarraCreada reports the candidate as owned by another article. An existing barcode is
    ''' replaced only after the user answers OK to the confirmation.
    ''' </summary>
    Private Sub Btn_GenerarCodBarra_Click(sender As Object, e As EventArgs) Handles Btn_GenerarCodBarra.Click

        If Txt_CodArticulo.Text <> "" Then
            If Txt_CodBarra.Text.Trim = "" Then
                Dim Barras As String
                Do
                    Barras = CodeBars.GenerarCodBarraEAN_UPC_SCC(12)
                    Txt_CodBarra.Text = Barras
                Loop While ValidarBarraCreada(Barras) = "1"

            Else
                Dim result As Integer
                Dim Barras As String

                result = FrmMensaje_AceptarCancelar.Show("Se generara un nuevo código de barras, desea remplazar el anterior", "Información del sistema")

                If result = Windows.Forms.DialogResult.OK Then
                    Do
                        Barras = CodeBars.GenerarCodBarraEAN_UPC_SCC(12)
                        Txt_CodBarra.Text = Barras
                    Loop While ValidarBarraCreada(Barras) = "1"

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the barcode textbox, which the generate loop has just set to the candidate. Returns
    ''' "1" only when a returned row with that CodBarra belongs to an article other than the one on
    ''' the form. Example: if candidate X is found under article A while A is open, the result is
    ''' "0" and X is kept; if it is found under B, the result is "1" and a new candidate is drawn.
    ''' </summary>
    Private Function ValidarBarraCreada(ByVal Barras As String) As String
        Try
            Dim codigoBarra As String
            Dim ds As DataSet
            codigoBarra = Txt_CodBarra.Text
            ds = Ws.GetItemCodeByCodeBarPOS_SAP_Articulo(codigoBarra)

            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim foundRows() As DataRow
                    foundRows = ds.Tables(0).Select(String.Format("CodBarra = '{0}'", codigoBarra))
                    If foundRows.Length > 0 Then
                        For Each dr2 As DataRow In foundRows
                            If Txt_CodArticulo.Text <> dr2("CodArticulo") And codigoBarra = dr2("CodBarra") Then
                                Return "1"
                            End If
                        Next
                    End If
                End If
            End If

            Return "0"
        Catch ex As Exception
            ' Any service or data error is shown and ends the generate loop.
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            Return "0"
        End Try
    End Function


    ''' <summary>
    ''' SoloNum filters the key first. Enter is marked handled and converts the local price to USD
    ''' by dividing by the exchange rate, kept at 6 decimals; for example, 100 at a rate of 40 gives
    ''' 2.500000. Text that does not convert resets both fields to 0.00.
    ''' </summary>
    Private Sub Txt_Precio_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Precio.KeyDown

        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then  'Enviar TAb
            e.Handled = True
            Try
                Txt_PrecioUsd.Text = FormatNumber(CDec(Txt_Precio.Text) / ConfigPOS.TasaCambio.TasaUsd, 6)
            Catch ex As Exception
                Txt_Precio.Text = FormatNumber(0, 2)
                Txt_PrecioUsd.Text = FormatNumber(0, 2)
            End Try
            Txt_Precio.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Blank text becomes 0.00 in both fields; otherwise the USD price is recomputed as it is on
    ''' Enter. The values are written back to the price list only once the form is Loaded.
    ''' </summary>
    Private Sub Txt_Precio_LostFocus(sender As Object, e As EventArgs) Handles Txt_Precio.LostFocus

        If String.IsNullOrWhiteSpace(Txt_Precio.Text) Then
            Txt_Precio.Text = FormatNumber(0, 2)
            Txt_PrecioUsd.Text = FormatNumber(0, 2)
        Else
            Try
                Txt_PrecioUsd.Text = FormatNumber(CDec(Txt_Precio.Text) / ConfigPOS.TasaCambio.TasaUsd, 6)
            Catch ex As Exception
                Txt_Precio.Text = FormatNumber(0, 2)
                Txt_PrecioUsd.Text = FormatNumber(0, 2)
            End Try
        End If

        If Loaded = True Then
            Dim precio As Decimal = CDec(Txt_Precio.Text)
            Dim precioUsd As Decimal = CDec(Txt_PrecioUsd.Text)
            ' A price list must be selected here, and the ART_PRECIOS row for that list is the one
            ' updated.
            Dim codListaSeleccionada As String = Cbo_ListaPrecios.SelectedValue.ToString()

            Dim filaEditada() As DataRow = (From fila In DatosArticulo.Tables("ART_PRECIOS")
                                            Where fila.Field(Of String)("CodigoListaPrecio") = codListaSeleccionada).ToArray()

            If filaEditada.Length > 0 Then
                Dim filaActual As DataRow = filaEditada(0)
                ' Both textboxes can hold 6 decimals, so values are compared at 2 decimals. If
                ' either the local or the USD price equals the current PrecioModificado or
                ' PrecioUSDModificado, nothing is marked and the textboxes keep their unrounded text.
                If Math.Round(filaActual("PrecioModificado"), 2) = Math.Round(precio, 2) OrElse
                   Math.Round(filaActual("PrecioUSDModificado"), 2) = Math.Round(precioUsd, 2) Then
                    Return
                End If

                ' The new prices are stored on the list's row and flagged with Modificado. The
                ' same prices, scaled by each factor, then flow to lists whose CodListaBase points
                ' at this one. The visited set starts with the edited list, so a chain that leads
                ' back to it does not overwrite it.
                filaActual("PrecioModificado") = precio
                filaActual("PrecioUSDModificado") = precioUsd
                filaActual("Modificado") = True

                'ESTO SE AGREGÓ PARA ACTUALIZAR LOS PRECIOS HIJOS RELACIONADOS
                Dim actualizados As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                actualizados.Add(codListaSeleccionada)

                ActualizarPreciosHijos(codListaSeleccionada, precio, precioUsd, DatosArticulo.Tables("ART_PRECIOS"), actualizados)

                ' AcceptChanges clears the DataRow states, so from here on the Modificado column,
                ' not the row state, records which lists were edited.
                DatosArticulo.Tables("ART_PRECIOS").AcceptChanges()
            End If

            'ACTUALIZADO PARA ACTUALIZAR LAS LISTAS
            Txt_Precio.Text = FormatNumber(precio, 2)
            ' Both prices end up shown at 2 decimals even when the selected list has no row in
            ' ART_PRECIOS.
            Txt_PrecioUsd.Text = FormatNumber(precioUsd, 2)
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the local-price handler. Enter converts USD to local currency by multiplying by the
    ''' rate, kept at 6 decimals; for example, 2.5 at a rate of 40 gives 100.000000.
    ''' </summary>
    Private Sub Txt_PrecioUsd_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PrecioUsd.KeyDown

        Call SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then 'Enviar Tab
            e.Handled = True
            Try
                Txt_Precio.Text = FormatNumber(CDec(Txt_PrecioUsd.Text) * ConfigPOS.TasaCambio.TasaUsd, 6)
            Catch ex As Exception
                Txt_Precio.Text = FormatNumber(0, 2)
                Txt_PrecioUsd.Text = FormatNumber(0, 2)
            End Try
            Txt_PrecioUsd.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Follows the same flow as the local-price LostFocus with the conversion reversed. The same
    ''' 2-decimal comparison decides whether the row is touched, so an unchanged local or USD amount
    ''' leaves ART_PRECIOS and the textboxes as they are.
    ''' </summary>
    Private Sub Txt_PrecioUsd_LostFocus(sender As Object, e As EventArgs) Handles Txt_PrecioUsd.LostFocus

        If String.IsNullOrWhiteSpace(Txt_PrecioUsd.Text) Then
            Txt_PrecioUsd.Text = FormatNumber(0, 2)
            Txt_Precio.Text = FormatNumber(0, 2)
        Else
            Try
                Txt_Precio.Text = FormatNumber(CDec(Txt_PrecioUsd.Text) * ConfigPOS.TasaCambio.TasaUsd, 6)
            Catch ex As Exception
                Txt_Precio.Text = FormatNumber(0, 2)
                Txt_PrecioUsd.Text = FormatNumber(0, 2)
            End Try
        End If

        If Loaded = True Then
            Dim precio As Decimal = CDec(Txt_Precio.Text)
            Dim precioUsd As Decimal = CDec(Txt_PrecioUsd.Text)
            Dim codListaSeleccionada As String = Cbo_ListaPrecios.SelectedValue.ToString()

            Dim filaEditada() As DataRow = (From fila In DatosArticulo.Tables("ART_PRECIOS")
                                            Where fila.Field(Of String)("CodigoListaPrecio") = codListaSeleccionada).ToArray()

            If filaEditada.Length > 0 Then
                Dim filaActual As DataRow = filaEditada(0)
                If Math.Round(filaActual("PrecioModificado"), 2) = Math.Round(precio, 2) OrElse
                   Math.Round(filaActual("PrecioUSDModificado"), 2) = Math.Round(precioUsd, 2) Then
                    Return
                End If

                filaActual("PrecioModificado") = precio
                filaActual("PrecioUSDModificado") = precioUsd
                filaActual("Modificado") = True


                'ESTO SE AGREGÓ PARA ACTUALIZAR LOS PRECIOS HIJOS RELACIONADOS
                Dim actualizados As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                actualizados.Add(codListaSeleccionada)

                ActualizarPreciosHijos(codListaSeleccionada, precio, precioUsd, DatosArticulo.Tables("ART_PRECIOS"), actualizados)

                DatosArticulo.Tables("ART_PRECIOS").AcceptChanges()
            End If

            'ACTUALIZADO PARA ACTUALIZAR LAS LISTAS
            Txt_Precio.Text = FormatNumber(precio, 2)
            Txt_PrecioUsd.Text = FormatNumber(precioUsd, 2)
        End If

    End Sub

    ''' <summary>
    ''' Selecting a different list shows its stored PrecioModificado and PrecioUSDModificado at 2
    ''' decimals, or 0.00 for both when the list has no row or nothing is selected. Before Loaded is
    ''' set, the textboxes are left alone.
    ''' </summary>
    Private Sub Cbo_ListaPrecios_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_ListaPrecios.SelectedIndexChanged

        If Loaded = True Then
            If Cbo_ListaPrecios.SelectedValue IsNot Nothing Then
                Dim dr() As DataRow = (From fila In DatosArticulo.Tables("ART_PRECIOS")
                                       Where fila.Field(Of String)("CodigoListaPrecio") = Cbo_ListaPrecios.SelectedValue).ToArray

                If dr.Length > 0 Then
                    Txt_Precio.Text = FormatNumber(dr(0).Field(Of Decimal)("PrecioModificado"), 2)
                    Txt_PrecioUsd.Text = FormatNumber(dr(0).Field(Of Decimal)("PrecioUSDModificado"), 2)
                Else
                    Txt_Precio.Text = FormatNumber(0, 2)
                    Txt_PrecioUsd.Text = FormatNumber(0, 2)
                End If
            Else
                Txt_Precio.Text = FormatNumber(0, 2)
                Txt_PrecioUsd.Text = FormatNumber(0, 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks the tree of price lists depth first. Each row whose CodListaBase equals the parent
    ''' code gets the parent prices times its Factor, with a null Factor counting as 1, and then
    ''' becomes the parent for its own children. Example: list A at 100 / 2.50, child B with factor
    ''' 0.9 gets 90 / 2.25, and B's child C with factor 0.5 gets 45 / 1.125. Because visitados is
    ''' shared and ignores case, each list is updated at most once per edit.
    ''' </summary>
    Private Sub ActualizarPreciosHijos(codListaPadre As String, precioPadre As Decimal, precioPadreUsd As Decimal, dtPrecios As DataTable, visitados As HashSet(Of String))
        Dim filasHijas() As DataRow = dtPrecios.Select($"CodListaBase = '{codListaPadre}'")

        For Each filaHija As DataRow In filasHijas
            Dim codListaHija As String = filaHija("CodigoListaPrecio").ToString()

            If visitados.Contains(codListaHija) Then Continue For  'Evita bucles infinitos

            visitados.Add(codListaHija)

            Dim factor As Decimal = 1
            If Not IsDBNull(filaHija("Factor")) Then
                factor = Convert.ToDecimal(filaHija("Factor"))
            End If

            Dim precioHijo As Decimal = precioPadre * factor
            Dim precioHijoUsd As Decimal = precioPadreUsd * factor

            filaHija("PrecioModificado") = precioHijo
            filaHija("PrecioUSDModificado") = precioHijoUsd
            filaHija("Modificado") = True

            'Recursivamente actualizar hijos de esta lista
            ActualizarPreciosHijos(codListaHija, precioHijo, precioHijoUsd, dtPrecios, visitados)
        Next
    End Sub


    ''' <summary>
    ''' The tick hides the banner and stops the timer, so each message stays up for one interval
    ''' only.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Shows a red banner for 10 seconds for warnings and a green one for 5 seconds for success;
    ''' any other type changes nothing. The parameter shadows the banner control, which is why the
    ''' banner is reached through Me.Mensaje.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select

    End Sub


End Class
