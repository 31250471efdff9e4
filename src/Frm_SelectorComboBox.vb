''' <summary>
''' A selection dialog that fills one combo box from a web-service list and writes the chosen item
''' into a row of another open form's dataset. The public string Caso drives both ends: Monto_Load
''' switches on it to pick the list to load, and Btn_Guardar_Click switches on it again to pick the
''' target form, dataset and columns to update. The caller must set Caso, Fila and ValorSelecionado,
''' and for the unit-of-measure cases the text of Lbl_Codigo, before the form loads, because Load
''' reads all of them. Validation errors appear through MensajeLocal in the Mensaje panel, and
''' Timer1 hides that panel later. Escape and F2 go to the Cancel and Accept buttons, and closing
''' the form disposes it.
''' </summary>
Public Class Frm_SelectorComboBox

    ''' <summary>
    ''' Holds the dataset from the last lookup in Load, and its table is the combo's DataSource, so
    ''' every combo item is a DataRowView. The accept cases rely on this when they cast SelectedItem
    ''' to read FactorUndMd or PorcImpuesto.
    ''' </summary>
    Dim Datos As DataSet = New DataSet
    ''' <summary>
    ''' Key that Load and Accept both switch on. Neither Select Case has a Case Else, so an unknown
    ''' value leaves the combo empty, and pressing Accept then does nothing and leaves the form
    ''' open.
    ''' </summary>
    Public Caso As String = ""
    ''' <summary>
    ''' Row index into the target table (Tables(0) or "LINE") of the calling form's dataset. It is
    ''' not range-checked here, so an index outside that table throws when Accept writes.
    ''' </summary>
    Public Fila As Integer
    ''' <summary>
    ''' Value that Load assigns to SelectedValue after binding, so it is matched against the
    ''' ValueMember column of the loaded list.
    ''' </summary>
    Public ValorSelecionado As String = ""



    ''' <summary>
    ''' Each case follows the same order: reject a missing selection, write the chosen value and any
    ''' derived numbers into row Fila of the target form's data, let that form recalculate, then
    ''' close. A rejected selection exits early and leaves the dialog open.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        Select Case Caso

            Case "TIPO_CONTRIBUYENTE_RETENCION"

                ' SelectedIndex is -1 when nothing is chosen. Focusing the combo and dropping its
                ' list down puts the user straight back into the choice.
                If Cbo_Valor.SelectedIndex <= -1 Then
                    Call MensajeLocal("Debe seleccionar un tipo de contribuyente", Globales.TipoMensaje.Advertencia)
                    Cbo_Valor.Focus()
                    Cbo_Valor.DroppedDown = True
                    Exit Sub
                End If
                ' INSERTAR DATOS EN GRILLA 
                Frm_MaestroRetenciones.DatosRetenciones.Tables(0).Rows(Fila).Item("TipoContribuyente") = Cbo_Valor.SelectedValue
                Frm_MaestroRetenciones.DatosRetenciones.Tables(0).Rows(Fila).Item("DescTipoContribuyente") = Cbo_Valor.Text

                Me.Close()

            Case "UNIDAD_MEDIDA_BARRA"
                If Cbo_Valor.SelectedIndex <= -1 Then
                    Call MensajeLocal("Debe seleccionar una unidad de medida", Globales.TipoMensaje.Advertencia)
                    Cbo_Valor.Focus()
                    Cbo_Valor.DroppedDown = True
                    Exit Sub
                End If

                ' Only Id_UndMd is written here, and no factor is taken. AcceptChanges then
                ' commits the whole barcode dataset.
                Frm_CodigoBarras.ds_DatosBarras.Tables(0).Rows(Fila).Item("Id_UndMd") = Cbo_Valor.SelectedValue
                Frm_CodigoBarras.ds_DatosBarras.AcceptChanges()

                Me.Close()

            Case "UNIDAD_MEDIDA_AJUSTE_INVENTARIO"
                If Cbo_Valor.SelectedIndex <= -1 Then
                    Call MensajeLocal("Debe seleccionar una unidad de medida", Globales.TipoMensaje.Advertencia)
                    Cbo_Valor.Focus()
                    Cbo_Valor.DroppedDown = True
                    Exit Sub
                End If

                ' The factor comes from the selected unit's own row. For example, Cantidad 3 with
                ' a factor of 12 gives CantidadXUndMed 36 on the line.
                Dim FactorUM As Decimal = Convert.ToDecimal(CType(Cbo_Valor.SelectedItem, DataRowView)("FactorUndMd"))
                Dim dr As DataRow = Frm_AjusteInventario.DatosAjuste.Tables("LINE").Rows(Fila)
                dr("UndMed") = Cbo_Valor.SelectedValue
                dr("FactorUM") = FactorUM
                dr("CantidadXUndMed") = dr("Cantidad") * FactorUM

                ' Recalcular las linea de lotes
                Dim CantLoteLINEA As DataRow() = Frm_AjusteInventario.DatosAjuste.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", dr("NroLinea")))
                If CantLoteLINEA.Length > 0 Then
                    For Each det As DataRow In CantLoteLINEA
                        det("CantidadXUndMed") = det("Cantidad") * FactorUM
                    Next
                End If

                ' Recalcular las linea de ubicaciones
                Dim CantUbicacionLinea As DataRow() = Frm_AjusteInventario.DatosAjuste.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", dr("NroLinea")))
                If CantUbicacionLinea.Length > 0 Then
                    For Each det As DataRow In CantUbicacionLinea
                        det("CantidadXUndMed") = det("Cantidad") * FactorUM
                    Next
                End If

                dr = Nothing

                ' AcceptChanges runs only after the line, lot and location rows are updated, so
                ' all three tables are committed together. TotalizarLineas is called after that,
                ' so it sees the rescaled quantities.
                Frm_AjusteInventario.DatosAjuste.AcceptChanges()
                Frm_AjusteInventario.TotalizarLineas()

                Me.Close()

            Case "UNIDAD_MEDIDA_ENTRADA_MERCANCIA"

                If Cbo_Valor.SelectedIndex <= -1 Then
                    Call MensajeLocal("Debe seleccionar una unidad de medida", Globales.TipoMensaje.Advertencia)
                    Cbo_Valor.Focus()
                    Cbo_Valor.DroppedDown = True
                    Exit Sub
                End If

                ' Same steps as the inventory-adjustment case, applied to the goods-entry form's
                ' LINE, LOTES and UBICACIONES tables.
                Dim FactorUM As Decimal = Convert.ToDecimal(CType(Cbo_Valor.SelectedItem, DataRowView)("FactorUndMd"))
                Dim dr As DataRow = Frm_EntradaDeMercancia.ds_Entrada.Tables("LINE").Rows(Fila)
                dr("UndMed") = Cbo_Valor.SelectedValue
                dr("FactorUM") = FactorUM
                dr("CantidadXUndMed") = dr("Cantidad") * FactorUM

                ' Recalcular las linea de lotes
                Dim CantLoteLINEA As DataRow() = Frm_EntradaDeMercancia.ds_Entrada.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", dr("NroLinea")))
                If CantLoteLINEA.Length > 0 Then
                    For Each det As DataRow In CantLoteLINEA
                        det("CantidadXUndMed") = det("Cantidad") * FactorUM
                    Next
                End If

                ' Recalcular las linea de ubicaciones
                Dim CantUbicacionLinea As DataRow() = Frm_EntradaDeMercancia.ds_Entrada.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", dr("NroLinea")))
                If CantUbicacionLinea.Length > 0 Then
                    For Each det As DataRow In CantUbicacionLinea
                        det("CantidadXUndMed") = det("Cantidad") * FactorUM
                    Next
                End If

                dr = Nothing

                Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()
                Frm_EntradaDeMercancia.TotalizarLineas()

                Me.Close()

            Case "TIPO_IMPUESTO_ARTICULO_FACTURA_PROVEEDOR"

                If Cbo_Valor.SelectedIndex <= -1 Then
                    Call MensajeLocal("Debe seleccionar un tipo de Impuesto", Globales.TipoMensaje.Advertencia)
                    Cbo_Valor.Focus()
                    Cbo_Valor.DroppedDown = True
                    Exit Sub
                End If

                ' The tax rate is read from the selected tax row and stored beside the code.
                ' TotalizarLineas runs once both are written. This case does not call
                ' AcceptChanges.
                Dim PorcImp As Decimal = Convert.ToDecimal(CType(Cbo_Valor.SelectedItem, DataRowView)("PorcImpuesto"))

                Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(Fila).Item("CodImpuesto") = Cbo_Valor.SelectedValue
                Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(Fila).Item("PorcImpuesto") = PorcImp

                Frm_FacturaDeProveedor.TotalizarLineas()
                Me.Close()


            Case "UNIDAD_MEDIDA_FACTURA_PROVEEDOR"

                If Cbo_Valor.SelectedIndex <= -1 Then
                    Call MensajeLocal("Debe seleccionar una unidad de medida", Globales.TipoMensaje.Advertencia)
                    Cbo_Valor.Focus()
                    Cbo_Valor.DroppedDown = True
                    Exit Sub
                End If

                ' Same unit change and lot and location rescaling as the other unit cases, applied
                ' to the supplier-invoice dataset.
                Dim FactorUM As Decimal = Convert.ToDecimal(CType(Cbo_Valor.SelectedItem, DataRowView)("FactorUndMd"))
                Dim dr As DataRow = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(Fila)
                dr("UndMed") = Cbo_Valor.SelectedValue
                dr("FactorUM") = FactorUM
                dr("CantidadXUndMed") = dr("Cantidad") * FactorUM

                ' Recalcular las linea de lotes
                Dim CantLoteLINEA As DataRow() = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", dr("NroLinea")))
                If CantLoteLINEA.Length > 0 Then
                    For Each det As DataRow In CantLoteLINEA
                        det("CantidadXUndMed") = det("Cantidad") * FactorUM
                    Next
                End If

                ' Recalcular las linea de ubicaciones
                Dim CantUbicacionLinea As DataRow() = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", dr("NroLinea")))
                If CantUbicacionLinea.Length > 0 Then
                    For Each det As DataRow In CantUbicacionLinea
                        det("CantidadXUndMed") = det("Cantidad") * FactorUM
                    Next
                End If

                dr = Nothing

                Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()
                Frm_FacturaDeProveedor.TotalizarLineas()

                Me.Close()

            Case "TIPO_IMPUESTO_ARTICULO_NOTA_CREDITO_PROVEEDOR"

                If Cbo_Valor.SelectedIndex <= -1 Then
                    Call MensajeLocal("Debe seleccionar un tipo de Impuesto", Globales.TipoMensaje.Advertencia)
                    Cbo_Valor.Focus()
                    Cbo_Valor.DroppedDown = True
                    Exit Sub
                End If

                ' Same as the supplier-invoice tax case, but it writes to the supplier credit-note
                ' dataset.
                Dim PorcImp As Decimal = Convert.ToDecimal(CType(Cbo_Valor.SelectedItem, DataRowView)("PorcImpuesto"))

                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Rows(Fila).Item("CodImpuesto") = Cbo_Valor.SelectedValue
                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Rows(Fila).Item("PorcImpuesto") = PorcImp

                Frm_NotaCreditoDeProveedor.TotalizarLineas()
                Me.Close()


            Case "UNIDAD_MEDIDA_NOTA_CREDITO_PROVEEDOR"

                If Cbo_Valor.SelectedIndex <= -1 Then
                    Call MensajeLocal("Debe seleccionar una unidad de medida", Globales.TipoMensaje.Advertencia)
                    Cbo_Valor.Focus()
                    Cbo_Valor.DroppedDown = True
                    Exit Sub
                End If

                ' Unit change for the supplier credit note, with the same lot and location
                ' rescaling as the other unit cases.
                Dim FactorUM As Decimal = Convert.ToDecimal(CType(Cbo_Valor.SelectedItem, DataRowView)("FactorUndMd"))
                Dim dr As DataRow = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Rows(Fila)
                dr("UndMed") = Cbo_Valor.SelectedValue
                dr("FactorUM") = FactorUM
                dr("CantidadXUndMed") = dr("Cantidad") * FactorUM

                ' Recalcular las linea de lotes
                Dim CantLoteLINEA As DataRow() = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", dr("NroLinea")))
                If CantLoteLINEA.Length > 0 Then
                    For Each det As DataRow In CantLoteLINEA
                        det("CantidadXUndMed") = det("Cantidad") * FactorUM
                    Next
                End If

                ' Recalcular las linea de ubicaciones
                Dim CantUbicacionLinea As DataRow() = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", dr("NroLinea")))
                If CantUbicacionLinea.Length > 0 Then
                    For Each det As DataRow In CantUbicacionLinea
                        det("CantidadXUndMed") = det("Cantidad") * FactorUM
                    Next
                End If

                dr = Nothing

                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()
                Frm_NotaCreditoDeProveedor.TotalizarLineas()

                Me.Close()

            Case "UNIDAD_MEDIDA_ORDEN_COMPRA_MERCANCIA"

                If Cbo_Valor.SelectedIndex <= -1 Then
                    Call MensajeLocal("Debe seleccionar una unidad de medida", Globales.TipoMensaje.Advertencia)
                    Cbo_Valor.Focus()
                    Cbo_Valor.DroppedDown = True
                    Exit Sub
                End If

                ' The purchase order has no lot or location tables to rescale. The pending
                ' quantity is reset to the full converted amount, so Cantidad 5 with factor 6 sets
                ' both CantidadXUndMed and CantPendienteXUndMed to 30.
                Dim FactorUM As Decimal = Convert.ToDecimal(CType(Cbo_Valor.SelectedItem, DataRowView)("FactorUndMd"))
                Dim dr As DataRow = Frm_OrdenCompra.ds_Orden.Tables("LINE").Rows(Fila)
                dr("UndMed") = Cbo_Valor.SelectedValue
                dr("FactorUM") = FactorUM
                dr("CantidadXUndMed") = dr("Cantidad") * FactorUM
                dr("CantPendienteXUndMed") = dr("Cantidad") * FactorUM

                dr = Nothing

                Frm_OrdenCompra.ds_Orden.AcceptChanges()
                Frm_OrdenCompra.TotalizarLineas()

                Me.Close()


            Case "UNIDAD_MEDIDA_TRASLADOS_MERCANCIA"

                If Cbo_Valor.SelectedIndex <= -1 Then
                    Call MensajeLocal("Debe seleccionar una unidad de medida", Globales.TipoMensaje.Advertencia)
                    Cbo_Valor.Focus()
                    Cbo_Valor.DroppedDown = True
                    Exit Sub
                End If

                ' Unit change for merchandise transfers, with lot and location rows rescaled by
                ' NroLineaDoc like the other unit cases.
                Dim FactorUM As Decimal = Convert.ToDecimal(CType(Cbo_Valor.SelectedItem, DataRowView)("FactorUndMd"))
                Dim dr As DataRow = Frm_TrasladoMercancia.DatosTraslados.Tables("LINE").Rows(Fila)
                dr("UndMed") = Cbo_Valor.SelectedValue
                dr("FactorUM") = FactorUM
                dr("CantidadXUndMed") = dr("Cantidad") * FactorUM

                ' Recalcular las linea de lotes
                Dim CantLoteLINEA As DataRow() = Frm_TrasladoMercancia.DatosTraslados.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", dr("NroLinea")))
                If CantLoteLINEA.Length > 0 Then
                    For Each det As DataRow In CantLoteLINEA
                        det("CantidadXUndMed") = det("Cantidad") * FactorUM
                    Next
                End If

                ' Recalcular las linea de ubicaciones
                Dim CantUbicacionLinea As DataRow() = Frm_TrasladoMercancia.DatosTraslados.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", dr("NroLinea")))
                If CantUbicacionLinea.Length > 0 Then
                    For Each det As DataRow In CantUbicacionLinea
                        det("CantidadXUndMed") = det("Cantidad") * FactorUM
                    Next
                End If

                dr = Nothing

                Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()
                Frm_TrasladoMercancia.TotalizarLineas()

                Me.Close()

            Case "UNIDAD_MEDIDA_SOLICITUD_TRASLADOS_MERCANCIA"

                If Cbo_Valor.SelectedIndex <= -1 Then
                    Call MensajeLocal("Debe seleccionar una unidad de medida", Globales.TipoMensaje.Advertencia)
                    Cbo_Valor.Focus()
                    Cbo_Valor.DroppedDown = True
                    Exit Sub
                End If

                ' Like the purchase-order case, this recomputes the converted and pending
                ' quantities on the line only and resets pending to the full converted amount.
                Dim FactorUM As Decimal = Convert.ToDecimal(CType(Cbo_Valor.SelectedItem, DataRowView)("FactorUndMd"))
                Dim dr As DataRow = Frm_SolicitudTrasladoMercancia.DatosSolicitudTraslado.Tables("LINE").Rows(Fila)
                dr("UndMed") = Cbo_Valor.SelectedValue
                dr("FactorUM") = FactorUM
                dr("CantidadXUndMed") = dr("Cantidad") * FactorUM
                dr("CantPendienteXUndMed") = dr("Cantidad") * FactorUM
                dr = Nothing

                Frm_SolicitudTrasladoMercancia.DatosSolicitudTraslado.AcceptChanges()
                Frm_SolicitudTrasladoMercancia.TotalizarLineas()

                Me.Close()

        End Select

    End Sub

    ''' <summary>
    ''' Tipo is compared with the Globales.TipoMensaje values. Advertencia shows red for 10 seconds
    ''' and Exito shows green for 5 seconds, and any other value changes nothing. Each shown case
    ''' restarts Timer1, whose first tick hides the panel again.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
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

    ''' <summary>
    ''' Stopping on the first tick makes Timer1 one-shot, so the panel hides once per message shown.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Both keys go through PerformClick, so they follow exactly the same code as clicking the
    ''' buttons, including the Accept validation.
    ''' </summary>
    Private Sub Texto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.Escape
                Btn_Cancelar.PerformClick()

            Case Keys.F2
                Btn_Aceptar.PerformClick()

        End Select

    End Sub

    ''' <summary>
    ''' Closing here writes nothing to any target form, so the calling row keeps its previous value.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each case binds DataSource first, then DisplayMember and ValueMember, and only then sets
    ''' SelectedValue, because the value can only be matched once ValueMember is set. Columns(name)
    ''' returns Nothing for an absent column, so a list without the expected column fails at
    ''' .ColumnName while binding.
    ''' </summary>
    Private Sub Monto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Timer2 is started before the lookup, and its first tick calls Me.Select shortly after
        ' the form opens.
        Timer2.Enabled = True
        Timer2.Interval = 100
        Timer2.Start()

        Select Case Caso

            Case "TIPO_CONTRIBUYENTE_RETENCION"

                Datos = Ws.GetTipoContribuyentesAll()
                Cbo_Valor.DataSource = Datos.Tables(0)
                Cbo_Valor.DisplayMember = Trim(Datos.Tables(0).Columns("Nombre").ColumnName)
                Cbo_Valor.ValueMember = Trim(Datos.Tables(0).Columns("Codigo").ColumnName)
                Cbo_Valor.SelectedValue = ValorSelecionado

            Case "UNIDAD_MEDIDA_BARRA"

                Dim CodGrupoUM As String = ""

                ' The unit group comes from the item-master form's combo. If nothing is selected
                ' there, CodGrupoUM keeps its initial value and is sent as is. This case binds the
                ' "LINE" table of the result instead of Tables(0).
                If Frm_MaestroArticulos.Cbo_GrupoUM.SelectedIndex > -1 Then
                    CodGrupoUM = Frm_MaestroArticulos.Cbo_GrupoUM.SelectedValue
                End If

                Datos = Ws.GetGrupoUndMedidaMaestroByCodigo(CodGrupoUM)
                Cbo_Valor.DataSource = Datos.Tables("LINE")
                Cbo_Valor.DisplayMember = Trim(Datos.Tables("LINE").Columns("NombreUndMedida").ColumnName)
                Cbo_Valor.ValueMember = Trim(Datos.Tables("LINE").Columns("Id_UndMd").ColumnName)
                Cbo_Valor.SelectedValue = ValorSelecionado

            Case "UNIDAD_MEDIDA_AJUSTE_INVENTARIO"

                ' The unit lists are queried with whatever Lbl_Codigo shows when Load runs, so the
                ' caller must fill that label before showing the form.
                Datos = Ws.GetUnidadesMedidaByCodArticulo(Lbl_Codigo.Text)
                Cbo_Valor.DataSource = Datos.Tables(0)
                Cbo_Valor.DisplayMember = Trim(Datos.Tables(0).Columns("NombreUndMedida").ColumnName)
                Cbo_Valor.ValueMember = Trim(Datos.Tables(0).Columns("Id_UndMd").ColumnName)
                Cbo_Valor.SelectedValue = ValorSelecionado

            Case "UNIDAD_MEDIDA_ENTRADA_MERCANCIA"

                Datos = Ws.GetUnidadesMedidaByCodArticulo(Lbl_Codigo.Text)
                Cbo_Valor.DataSource = Datos.Tables(0)
                Cbo_Valor.DisplayMember = Trim(Datos.Tables(0).Columns("NombreUndMedida").ColumnName)
                Cbo_Valor.ValueMember = Trim(Datos.Tables(0).Columns("Id_UndMd").ColumnName)
                Cbo_Valor.SelectedValue = ValorSelecionado

            Case "TIPO_IMPUESTO_ARTICULO_FACTURA_PROVEEDOR"

                ' Both tax cases load the same full tax list. Its CodigoImpuesto values are what
                ' Accept writes to CodImpuesto, and its PorcImpuesto column supplies the rate.
                Datos = Ws.GetImpuestosSAPB1All()
                Cbo_Valor.DataSource = Datos.Tables(0)
                Cbo_Valor.DisplayMember = Trim(Datos.Tables(0).Columns("NombreImpuesto").ColumnName)
                Cbo_Valor.ValueMember = Trim(Datos.Tables(0).Columns("CodigoImpuesto").ColumnName)
                Cbo_Valor.SelectedValue = ValorSelecionado

            Case "UNIDAD_MEDIDA_FACTURA_PROVEEDOR"

                Datos = Ws.GetUnidadesMedidaByCodArticulo(Lbl_Codigo.Text)
                Cbo_Valor.DataSource = Datos.Tables(0)
                Cbo_Valor.DisplayMember = Trim(Datos.Tables(0).Columns("NombreUndMedida").ColumnName)
                Cbo_Valor.ValueMember = Trim(Datos.Tables(0).Columns("Id_UndMd").ColumnName)
                Cbo_Valor.SelectedValue = ValorSelecionado

            Case "TIPO_IMPUESTO_ARTICULO_NOTA_CREDITO_PROVEEDOR"

                Datos = Ws.GetImpuestosSAPB1All()
                Cbo_Valor.DataSource = Datos.Tables(0)
                Cbo_Valor.DisplayMember = Trim(Datos.Tables(0).Columns("NombreImpuesto").ColumnName)
                Cbo_Valor.ValueMember = Trim(Datos.Tables(0).Columns("CodigoImpuesto").ColumnName)
                Cbo_Valor.SelectedValue = ValorSelecionado

            Case "UNIDAD_MEDIDA_NOTA_CREDITO_PROVEEDOR"

                Datos = Ws.GetUnidadesMedidaByCodArticulo(Lbl_Codigo.Text)
                Cbo_Valor.DataSource = Datos.Tables(0)
                Cbo_Valor.DisplayMember = Trim(Datos.Tables(0).Columns("NombreUndMedida").ColumnName)
                Cbo_Valor.ValueMember = Trim(Datos.Tables(0).Columns("Id_UndMd").ColumnName)
                Cbo_Valor.SelectedValue = ValorSelecionado

            Case "UNIDAD_MEDIDA_ORDEN_COMPRA_MERCANCIA"

                Datos = Ws.GetUnidadesMedidaByCodArticulo(Lbl_Codigo.Text)
                Cbo_Valor.DataSource = Datos.Tables(0)
                Cbo_Valor.DisplayMember = Trim(Datos.Tables(0).Columns("NombreUndMedida").ColumnName)
                Cbo_Valor.ValueMember = Trim(Datos.Tables(0).Columns("Id_UndMd").ColumnName)
                Cbo_Valor.SelectedValue = ValorSelecionado

            Case "UNIDAD_MEDIDA_TRASLADOS_MERCANCIA"

                Datos = Ws.GetUnidadesMedidaByCodArticulo(Lbl_Codigo.Text)
                Cbo_Valor.DataSource = Datos.Tables(0)
                Cbo_Valor.DisplayMember = Trim(Datos.Tables(0).Columns("NombreUndMedida").ColumnName)
                Cbo_Valor.ValueMember = Trim(Datos.Tables(0).Columns("Id_UndMd").ColumnName)
                Cbo_Valor.SelectedValue = ValorSelecionado

            Case "UNIDAD_MEDIDA_SOLICITUD_TRASLADOS_MERCANCIA"

                Datos = Ws.GetUnidadesMedidaByCodArticulo(Lbl_Codigo.Text)
                Cbo_Valor.DataSource = Datos.Tables(0)
                Cbo_Valor.DisplayMember = Trim(Datos.Tables(0).Columns("NombreUndMedida").ColumnName)
                Cbo_Valor.ValueMember = Trim(Datos.Tables(0).Columns("Id_UndMd").ColumnName)
                Cbo_Valor.SelectedValue = ValorSelecionado

        End Select

    End Sub

    ''' <summary>
    ''' Stopping first makes the selection happen only once, 100 ms after Load started the timer.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        Me.Select()
    End Sub

    ''' <summary>
    ''' Every close, whether from Accept, Cancel or Escape, disposes this instance. A caller
    ''' therefore needs a new form each time, with Caso and Fila set again.
    ''' </summary>
    Private Sub Frm_Monto_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
