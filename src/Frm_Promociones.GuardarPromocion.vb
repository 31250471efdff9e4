' Saves promotions edited on this form and handles its buttons for cancel, search, duplicate and
' group editing. A save first validates the fields in a fixed order. It then turns the selected
' promotion type into four figures: sale quantity, quantity to pay, discount percent and price to
' pay. These go to the LINE table of DatosPromocion, and the form fields are copied into the
' header row of its first table. Both DatosPromocion and DatosPromoListaPrecios are then sent to
' the Ws service. For type 07 a promotion group is first built from the special price list and
' saved through Ws. DatosPromocion, DatosPromoListaPrecios and the line datasets for types 04 and
' 05 are read here but not created here, and LimpiarControles with Correlativos resets the form
' after a save or cancel.
Partial Public Class Frm_Promociones
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any failed check shows an alert and exits before anything is written; the only service
    ''' writes come near the end, the group first (type 07 only) and then the promotion. Numeric
    ''' text boxes are compared with 0 and assigned to Decimal through implicit conversion, so text
    ''' that does not convert raises an exception that the Catch at the end turns into an error
    ''' message.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' ArticuloCantidad and ArticuloCodigo stay 0 and empty unless the type is 06 or 07; they
        ' end up in the CantidadListaPrecio and CodigoListaPrecio columns of the header row.
        Dim ArticuloCantidad As Decimal = 0.0
        Dim ArticuloCodigo As String = ""
        Dim ArticuloCantidadActual As Decimal = 0.0
        Dim CantidadVenta As Decimal = 0.0
        Dim CantidadPagar As Decimal = 0.0
        Dim PorcDescuento As Decimal = 0.0
        Dim PrecioPagar As Decimal = 0.0
        ' GrupoPromocionInfo stays Nothing except for type 07, and that is what later decides
        ' whether a group is written at all.
        Dim GrupoPromocionInfo As DataSet = Nothing
        Dim DatosIncluyentesDiferente As DataSet = Nothing

        Try

            If Txt_Descripcion.Text = "" Then
                MensajeLocal("Debe ingresar un nombre", TIPO_MSJ.ALERTA)
                Txt_Descripcion.Focus()
                Exit Sub
            End If

            ' At least one weekday must be checked for the promotion to be saved.
            If Not Chk_lunes.Checked And Not Chk_martes.Checked And Not Chk_miercoles.Checked And Not Chk_jueves.Checked _
                And Not Chk_viernes.Checked And Not Chk_sabado.Checked And Not Chk_domingo.Checked Then
                MensajeLocal("Debe seleccionar los días de la promoción", TIPO_MSJ.ALERTA)
                Exit Sub
            End If


            ' A blank or whitespace-only type counts as none; the selected value drives every type
            ' block below.
            If Len(Trim(Cbo_TipoPromo.Text)) = 0 Then
                MensajeLocal("Debe seleccionar una modalidad de promoción", TIPO_MSJ.ALERTA)
                Exit Sub
            End If

            ' Each type block is independent, and only the one matching SelectedValue runs; it
            ' sets the figures it uses from entered values and zeroes the rest. Type 01 example: 3
            ' in PorCadaArticulo and 2 in PorCadaPagar give CantidadVenta 3 and CantidadPagar 2,
            ' with no discount and no price.
            If Cbo_TipoPromo.SelectedValue = "01" Then
                If Txt_PorCadaArticulo.Text = 0 Then
                    MensajeLocal("Debe ingresar cantidad de articulos", TIPO_MSJ.ALERTA)
                    Txt_PorCadaArticulo.Focus()
                    Txt_PorCadaArticulo.SelectAll()
                    Exit Sub
                End If

                If Txt_PorCadaPagar.Text = 0 Then
                    MensajeLocal("El valor debe ser mayor a cero", TIPO_MSJ.ALERTA)
                    Txt_PorCadaPagar.Focus()
                    Txt_PorCadaPagar.SelectAll()
                    Exit Sub
                End If


                CantidadVenta = Txt_PorCadaArticulo.Text
                CantidadPagar = Txt_PorCadaPagar.Text
                PorcDescuento = 0
                PrecioPagar = 0
            End If

            ' Type 02 stores a unit count with a discount percent; for example 2 units and 15 give
            ' CantidadVenta 2 and PorcDescuento 15.
            If Cbo_TipoPromo.SelectedValue = "02" Then
                If Txt_PorcUnidades.Text = 0 Then
                    MensajeLocal("La cantidad de unidades debe ser mayor a cero", TIPO_MSJ.ALERTA)
                    Txt_PorcUnidades.Focus()
                    Txt_PorcUnidades.SelectAll()
                    Exit Sub
                End If

                If Txt_PorcUnidadesDescuento.Text = 0 Then
                    MensajeLocal("El valor de descuento debe ser mayor a cero", TIPO_MSJ.ALERTA)
                    Txt_PorcUnidadesDescuento.Focus()
                    Txt_PorcUnidadesDescuento.SelectAll()
                    Exit Sub
                End If


                CantidadVenta = Txt_PorcUnidades.Text
                CantidadPagar = 0
                PorcDescuento = Txt_PorcUnidadesDescuento.Text
                PrecioPagar = 0

            End If


            ' Type 03 carries only a discount percent; both quantities and the price are zeroed.
            If Cbo_TipoPromo.SelectedValue = "03" Then
                If Txt_PorcArticuloDescuento.Text = 0 Then
                    MensajeLocal("El valor de descuento debe ser mayor a cero", TIPO_MSJ.ALERTA)
                    Txt_PorcArticuloDescuento.Focus()
                    Txt_PorcArticuloDescuento.SelectAll()
                    Exit Sub
                End If


                CantidadVenta = 0
                CantidadPagar = 0
                PorcDescuento = Txt_PorcArticuloDescuento.Text
                PrecioPagar = 0

            End If

            ' Types 04 and 05 take their lines from a dataset filled elsewhere on the form instead
            ' of from text boxes. The LINE table is emptied and refilled by Merge, so every merged
            ' row is kept as a promotion line. Only the first row feeds the four figures that go
            ' to the header's ...1 columns.
            If Cbo_TipoPromo.SelectedValue = "04" Then
                DatosPromocion.Tables("LINE").Clear()
                DatosPromocion.Tables("LINE").Merge(DatosPromoLineaSegunUndPorcDesc)
                If DatosPromocion.Tables("LINE").Rows.Count > 0 Then

                    CantidadVenta = DatosPromocion.Tables("LINE").Rows(0)("CantidadVenta")
                    CantidadPagar = 0
                    PorcDescuento = DatosPromocion.Tables("LINE").Rows(0)("PorcDescuento")
                    PrecioPagar = 0
                Else
                    MensajeLocal("Debe introducir una cantidad/Porc.Desc. a aplicar", TIPO_MSJ.ALERTA)
                    Exit Sub
                End If


            End If

            ' Works like type 04, but the first row supplies a quantity and a price to pay instead
            ' of a percent.
            If Cbo_TipoPromo.SelectedValue = "05" Then
                DatosPromocion.Tables("LINE").Clear()
                DatosPromocion.Tables("LINE").Merge(DatosPromoLineaUndPrecio)
                If DatosPromocion.Tables("LINE").Rows.Count > 0 Then

                    CantidadVenta = DatosPromocion.Tables("LINE").Rows(0)("CantidadVenta")
                    CantidadPagar = 0
                    PorcDescuento = 0
                    PrecioPagar = DatosPromocion.Tables("LINE").Rows(0)("PrecioPagar")
                Else
                    MensajeLocal("Debe introducir una Cantidad/Precio a aplicar", TIPO_MSJ.ALERTA)
                    Exit Sub
                End If

            End If

            ' Type 06 needs a nonzero quantity and a selected price list. The list's SelectedValue
            ' becomes ArticuloCodigo, or "0" when SelectedValue is Nothing.
            If Cbo_TipoPromo.SelectedValue = "06" Then
                If Txt_CantidadListaPrecioPorPagoUSD.Text = 0 Then
                    MensajeLocal("Debe ingresar cantidad de articulos", TIPO_MSJ.ALERTA)
                    Txt_CantidadListaPrecioPorPagoUSD.Focus()
                    Txt_CantidadListaPrecioPorPagoUSD.SelectAll()
                    Exit Sub
                End If

                If Cbo_ListaPrecioPorPagoUSD.SelectedIndex < 0 Then
                    MensajeLocal("debe seleccionar una lista de precios a aplicar", TIPO_MSJ.ALERTA)
                    Cbo_ListaPrecioPorPagoUSD.Focus()
                    ' Opening the dropdown shows the available lists right away.
                    Cbo_ListaPrecioPorPagoUSD.DroppedDown = True
                    Exit Sub
                End If

                ArticuloCantidad = Txt_CantidadListaPrecioPorPagoUSD.Text
                ArticuloCodigo = If(IsNothing(Cbo_ListaPrecioPorPagoUSD.SelectedValue), "0", Cbo_ListaPrecioPorPagoUSD.SelectedValue)

                CantidadVenta = Txt_CantidadListaPrecioPorPagoUSD.Text
                CantidadPagar = 0
                PorcDescuento = 0
                PrecioPagar = 0
            End If

            If Cbo_TipoPromo.SelectedValue = "07" Then
                If Txt_CantidadListaPrecioEspecial.Text = 0 Then
                    MensajeLocal("Debe ingresar cantidad de articulos", TIPO_MSJ.ALERTA)
                    Txt_CantidadListaPrecioEspecial.Focus()
                    Txt_CantidadListaPrecioEspecial.SelectAll()
                    Exit Sub
                End If

                ' Both the table count and the row count are checked, because
                ' DatosPromoListaPrecios may hold no table at all; indexing Tables(0) then would
                ' throw.
                If DatosPromoListaPrecios.Tables.Count <= 0 Then
                    MensajeLocal("Debe agregar la lista de precios especial", TIPO_MSJ.ALERTA)
                    Btn_CargarListaPrecioEspecial.Focus()
                    Exit Sub
                End If

                If DatosPromoListaPrecios.Tables(0).Rows.Count <= 0 Then
                    MensajeLocal("Debe agregar la lista de precios especial", TIPO_MSJ.ALERTA)
                    Btn_CargarListaPrecioEspecial.Focus()
                    Exit Sub
                End If

                ArticuloCantidad = Txt_CantidadListaPrecioEspecial.Text
                ' For type 07 the list code recorded is the promotion's own code, not a price list
                ' selection.
                ArticuloCodigo = Txt_Codigo.Text


                CantidadVenta = Txt_CantidadListaPrecioEspecial.Text
                CantidadPagar = 0
                PorcDescuento = 0
                PrecioPagar = 0

                ' Type 07 always ends up with a group number. An empty box gets the next number
                ' from the service. An entered group is replaced by a new number when the service
                ' check for this promotion code and group returns True.
                If Len(Trim(Txt_GrupoPromo.Text)) = 0 Then
                    Txt_GrupoPromo.Text = Ws.GetNextGrupoPromocionNumber
                Else
                    If Ws.GetGrupoPromocionVerificaAsignacionByCodigo(Txt_Codigo.Text, Txt_GrupoPromo.Text) = True Then
                        Txt_GrupoPromo.Text = Ws.GetNextGrupoPromocionNumber
                    End If
                End If

                ' The group data is prepared inside this block and written to the service only
                ' after the group, criterion and date checks further down have passed.
                GrupoPromocionInfo = New DataSet
                ' An empty first table in the result later means the group is new and must be
                ' created with default values.
                GrupoPromocionInfo = Ws.GetGrupoPromocionSelectInfoByCodigo(Txt_GrupoPromo.Text)
                'cargar datos del grupo de promocion

                Dim DatosExcluyentesIgual As New DataSet
                Dim DatosIncluyentesIgual As New DataSet

                ' Both calls fetch the group's include (I) and exclude (E) lines, but the Clear
                ' calls right after remove every row. Only their table structure is kept, to hold
                ' the rows built below.
                DatosIncluyentesIgual = Ws.GetPromocionGrupoLineSelect(Txt_GrupoPromo.Text, "I")
                DatosExcluyentesIgual = Ws.GetPromocionGrupoLineSelect(Txt_GrupoPromo.Text, "E")

                DatosIncluyentesIgual.Clear()
                DatosExcluyentesIgual.Clear()

                ' Adds one include row per price-list article whose PrecioUsd is above zero, with
                ' the values group, article, empty value, "I" in column order. For example,
                ' articles priced 5, 0 and 2 yield two rows.
                For Each Row As DataRow In DatosPromoListaPrecios.Tables(0).Rows
                    If Row("PrecioUsd") > 0 Then
                        DatosIncluyentesIgual.Tables(0).Rows.Add(Txt_GrupoPromo.Text, Row("CodArticulo"), "", "I")
                    End If

                Next

                ' The include rows are copied and the emptied exclude set is merged in, giving the
                ' single dataset passed to the group save.
                DatosIncluyentesDiferente = New DataSet
                DatosIncluyentesDiferente = DatosIncluyentesIgual.Copy
                DatosIncluyentesDiferente.Merge(DatosExcluyentesIgual)

            End If

            ' Types 08 and 09 share one validation: a payment method list and a nonzero discount
            ' percent.
            If Cbo_TipoPromo.SelectedValue = "08" Or Cbo_TipoPromo.SelectedValue = "09" Then
                If Trim(Txt_FormasPago.Text).Length = 0 Then
                    MensajeLocal("Debe seleccionar una forma de pago", TIPO_MSJ.ALERTA)
                    Btn_BurcarFormaPago.Focus()
                    Exit Sub
                End If

                If Txt_PorcDescFormaPago.Text = 0 Then
                    MensajeLocal("El valor de descuento debe ser mayor a cero", TIPO_MSJ.ALERTA)
                    Txt_PorcDescFormaPago.Focus()
                    Txt_PorcDescFormaPago.SelectAll()
                    Exit Sub
                End If


                CantidadVenta = 0
                CantidadPagar = 0
                PorcDescuento = Txt_PorcDescFormaPago.Text
                PrecioPagar = 0
            End If
            ' For every type except 04 and 05 the LINE table is rebuilt with a single row, so
            ' NroLinea is always 1 here. AcceptChanges marks the rows of every table in
            ' DatosPromocion as unchanged, the header row included.
            If Not (Cbo_TipoPromo.SelectedValue = "04" Or Cbo_TipoPromo.SelectedValue = "05") Then
                DatosPromocion.Tables("LINE").Clear()
                Dim Row As DataRow
                Row = DatosPromocion.Tables("LINE").NewRow
                Row("Codigo") = Txt_Codigo.Text
                Row("NroLinea") = DatosPromocion.Tables("LINE").Rows.Count + 1
                Row("CantidadVenta") = CantidadVenta
                Row("CantidadPagar") = CantidadPagar
                Row("PorcDescuento") = PorcDescuento
                Row("PrecioPagar") = PrecioPagar
                DatosPromocion.Tables("LINE").Rows.Add(Row)

                DatosPromocion.AcceptChanges()
            End If

            ' This check runs after the type blocks, so for type 07 the number assigned above
            ' already satisfies it.
            If Len(Trim(Txt_GrupoPromo.Text)) = 0 Then
                MensajeLocal("Debe seleccionar un grupo a aplicar", TIPO_MSJ.ALERTA)
                Btn_BuscarGrupoPromo.Focus()
                Exit Sub
            End If

            ' This alert fires only when none of the three criterion radios is checked.
            If Not Rd_Iguales.Checked And Not Rd_IgualesDiferentes.Checked And Not Rd_Diferentes.Checked Then
                MensajeLocal("Debe seleccionar un criterio a aplicar", TIPO_MSJ.ALERTA)
                Rd_Iguales.Focus()
                Exit Sub
            End If

            ' The price list text is required only when the apply-to-lists box is checked.
            If Chk_AplicaraListasPrecio.Checked = True Then
                If Len(Trim(Txt_ListasPrecio.Text)) = 0 Then
                    MensajeLocal("Debe seleccionar una lista de precios a aplicar", TIPO_MSJ.ALERTA)
                    Txt_ListasPrecio.Focus()
                    Exit Sub
                End If
            End If

            ' Maps the criterion radios to I, A or D. The Else repeats the earlier check so every
            ' path that continues has a value.
            Dim Tipocondieagregar As String

            If Rd_Iguales.Checked Then
                Tipocondieagregar = "I"
            ElseIf Rd_IgualesDiferentes.Checked Then
                Tipocondieagregar = "A"
            ElseIf Rd_Diferentes.Checked Then
                Tipocondieagregar = "D"
            Else
                MensajeLocal("Debe seleccionar un criterio de aplicación", TIPO_MSJ.ALERTA)
                Rd_Iguales.Focus()
                Exit Sub
            End If

            Dim Periododecumpleano As String
            'periodo cumpleaños
            'S, M, I, D
            Periododecumpleano = "D"

            ' The period stays D when no birthday radio is checked.
            If RB_SoloDiaCumple.Checked Then
                Periododecumpleano = "D"
            ElseIf RB_SemanaCumple.Checked Then
                Periododecumpleano = "S"
            ElseIf RB_MesCumple.Checked Then
                Periododecumpleano = "M"
            ElseIf RB_IntervaloDiasCumple.Checked Then
                Periododecumpleano = "I"
            End If


            'comparar las fechas
            Dim HoraInicioOK As DateTime = Dt_HoraInicio.Value
            ' Each bound combines the date of one picker with the time of another, for both start
            ' and end.
            HoraInicioOK = Dt_FechaDesde.Value.Date.Add(HoraInicioOK.TimeOfDay)

            Dim HoraFinOK As DateTime = Dt_HoraFin.Value

            HoraFinOK = Dt_FechaHasta.Value.Date.Add(HoraFinOK.TimeOfDay)

            ' An end day before the start day is rejected. On the same day the end time may equal
            ' the start time but not precede it. For example, 18:00 to 09:00 on one day is
            ' rejected, while 18:00 one day to 09:00 the next passes because the dates differ.
            If HoraFinOK.Date < HoraInicioOK.Date Then
                MensajeLocal("la fecha de inicio no puede ser mayor a la fecha de fin", TIPO_MSJ.ALERTA)
                Exit Sub
            End If

            If HoraFinOK.Date = HoraInicioOK.Date Then
                If HoraFinOK.TimeOfDay < HoraInicioOK.TimeOfDay Then
                    MensajeLocal("la hora de inicio no puede ser mayor a la hora de fin", TIPO_MSJ.ALERTA)
                    Exit Sub
                End If

            End If

            If GrupoPromocionInfo IsNot Nothing Then
                If GrupoPromocionInfo.Tables.Count > 0 Then
                    If GrupoPromocionInfo.Tables(0).Rows.Count > 0 Then
                        Ws.CreateUpdateGrupoPromocion(Txt_GrupoPromo.Text, GrupoPromocionInfo.Tables(0).Rows(0)("NombreGrupo"),
                                                      GrupoPromocionInfo.Tables(0).Rows(0)("CodGrupoArticulo"),
                                                      GrupoPromocionInfo.Tables(0).Rows(0)("CodSubGrupoArticulo"),
                                                      GrupoPromocionInfo.Tables(0).Rows(0)("CodMarca"),
                                                      GrupoPromocionInfo.Tables(0).Rows(0)("CodDepartamento"),
                                                      GrupoPromocionInfo.Tables(0).Rows(0)("CodCategoria"),
                                                      GrupoPromocionInfo.Tables(0).Rows(0)("CodComposicion"), True, DatosIncluyentesDiferente)
                    Else
                        Ws.CreateUpdateGrupoPromocion(Txt_GrupoPromo.Text, $"PROMO {Txt_Codigo.Text}",
                                           "TODOS",
                                           "TODOS",
                                           "TODOS",
                                           "TODOS",
                                           "TODOS",
                                           "TODOS", True, DatosIncluyentesDiferente)
                    End If
                End If
            End If

            ' Row 0 of the first table is the promotion header. When it exists it is overwritten
            ' with the form values; otherwise a new header row with the same columns is added.
            If DatosPromocion.Tables.Count > 0 Then
                If DatosPromocion.Tables(0).Rows.Count > 0 Then
                    DatosPromocion.Tables(0).Rows(0)("Codigo") = Txt_Codigo.Text
                    DatosPromocion.Tables(0).Rows(0)("Descripcion") = Txt_Descripcion.Text
                    DatosPromocion.Tables(0).Rows(0)("MensajePromo") = Txt_MensajePromo.Text
                    DatosPromocion.Tables(0).Rows(0)("Estatus") = Chk_estatus.Checked
                    ' FechaInicio and FechaFin take the pickers' display text, while HoraInicio
                    ' and HoraFin take the combined date and time values built above.
                    DatosPromocion.Tables(0).Rows(0)("FechaInicio") = Dt_FechaDesde.Text
                    DatosPromocion.Tables(0).Rows(0)("FechaFin") = Dt_FechaHasta.Text
                    DatosPromocion.Tables(0).Rows(0)("HoraInicio") = HoraInicioOK
                    DatosPromocion.Tables(0).Rows(0)("HoraFin") = HoraFinOK
                    DatosPromocion.Tables(0).Rows(0)("Lunes") = Chk_lunes.Checked
                    DatosPromocion.Tables(0).Rows(0)("Martes") = Chk_martes.Checked
                    DatosPromocion.Tables(0).Rows(0)("Miercoles") = Chk_miercoles.Checked
                    DatosPromocion.Tables(0).Rows(0)("Jueves") = Chk_jueves.Checked
                    DatosPromocion.Tables(0).Rows(0)("Viernes") = Chk_viernes.Checked
                    DatosPromocion.Tables(0).Rows(0)("Sabado") = Chk_sabado.Checked
                    DatosPromocion.Tables(0).Rows(0)("Domingo") = Chk_domingo.Checked
                    DatosPromocion.Tables(0).Rows(0)("CodTipoPromo") = Cbo_TipoPromo.SelectedValue
                    DatosPromocion.Tables(0).Rows(0)("PorGrupo") = True
                    DatosPromocion.Tables(0).Rows(0)("PorArticuloSeleccionado") = False
                    DatosPromocion.Tables(0).Rows(0)("EntrePrecios") = Chk_EntrePrecios.Checked
                    DatosPromocion.Tables(0).Rows(0)("PrecioMin") = Txt_PrecioMin.Text
                    DatosPromocion.Tables(0).Rows(0)("PrecioMax") = Txt_PrecioMax.Text
                    ' Both the creation and the modification date are set to today on every save,
                    ' updates included.
                    DatosPromocion.Tables(0).Rows(0)("FechaCreacion") = Date.Today
                    DatosPromocion.Tables(0).Rows(0)("FechaModificacion") = Date.Today
                    DatosPromocion.Tables(0).Rows(0)("Usuario") = Usuario
                    DatosPromocion.Tables(0).Rows(0)("PorExistencia") = Chk_PorExistencia.Checked
                    DatosPromocion.Tables(0).Rows(0)("PorExistenciaStockTotal") = False
                    DatosPromocion.Tables(0).Rows(0)("CodGrupoPromo") = Txt_GrupoPromo.Text
                    DatosPromocion.Tables(0).Rows(0)("SoloaListasPrecio") = Chk_AplicaraListasPrecio.Checked
                    DatosPromocion.Tables(0).Rows(0)("ListasPrecios") = Txt_ListasPrecio.Text

                    DatosPromocion.Tables(0).Rows(0)("TipoCondAplicar") = Tipocondieagregar

                    DatosPromocion.Tables(0).Rows(0)("SoloClientesFidelizados") = Chk_Fidelizacion.Checked


                    DatosPromocion.Tables(0).Rows(0)("CantidadListaPrecio") = ArticuloCantidad
                    DatosPromocion.Tables(0).Rows(0)("CodigoListaPrecio") = ArticuloCodigo

                    '' RELACION PROMOCION

                    DatosPromocion.Tables(0).Rows(0)("SoloFidelizacionListadas") = Rb_FidelizacionesSeleccionadas.Checked
                    DatosPromocion.Tables(0).Rows(0)("ListaCodFidelizacion") = Txt_Fidelizaciones.Text
                    DatosPromocion.Tables(0).Rows(0)("ListaTipoCliente") = Txt_TipoCliente.Text
                    DatosPromocion.Tables(0).Rows(0)("ListaFormasDePago") = Txt_FormasPago.Text

                    DatosPromocion.Tables(0).Rows(0)("PorCumpleano") = Chk_Cumpleanos.Checked
                    DatosPromocion.Tables(0).Rows(0)("PeriodoValidesCumpleano") = Periododecumpleano
                    DatosPromocion.Tables(0).Rows(0)("IntervaloDiasAntesCumpleano") = Txt_DiasAntesCumple.Text
                    DatosPromocion.Tables(0).Rows(0)("IntervaloDiasDespuesCumpleano") = Txt_DiasDespuesCumple.Text

                    ' The ...1 columns repeat the four figures computed for the type; for types 04
                    ' and 05 they come from the first merged line.
                    DatosPromocion.Tables(0).Rows(0)("CantidadVenta1") = CantidadVenta
                    DatosPromocion.Tables(0).Rows(0)("CantidadPagar1") = CantidadPagar
                    DatosPromocion.Tables(0).Rows(0)("PorcDescuento1") = PorcDescuento
                    DatosPromocion.Tables(0).Rows(0)("PrecioPagar1") = PrecioPagar

                Else
                    ' This branch fills the same columns as the update branch above, so a column
                    ' added to one must be added to the other.
                    Dim Row As DataRow
                    Row = DatosPromocion.Tables(0).NewRow
                    Row("Codigo") = Txt_Codigo.Text
                    Row("Descripcion") = Txt_Descripcion.Text
                    Row("MensajePromo") = Txt_MensajePromo.Text
                    Row("Estatus") = Chk_estatus.Checked
                    Row("FechaInicio") = Dt_FechaDesde.Text
                    Row("FechaFin") = Dt_FechaHasta.Text
                    Row("HoraInicio") = HoraInicioOK
                    Row("HoraFin") = HoraFinOK
                    Row("Lunes") = Chk_lunes.Checked
                    Row("Martes") = Chk_martes.Checked
                    Row("Miercoles") = Chk_miercoles.Checked
                    Row("Jueves") = Chk_jueves.Checked
                    Row("Viernes") = Chk_viernes.Checked
                    Row("Sabado") = Chk_sabado.Checked
                    Row("Domingo") = Chk_domingo.Checked
                    Row("CodTipoPromo") = Cbo_TipoPromo.SelectedValue
                    Row("PorGrupo") = True
                    Row("PorArticuloSeleccionado") = False
                    Row("EntrePrecios") = Chk_EntrePrecios.Checked
                    Row("PrecioMin") = Txt_PrecioMin.Text
                    Row("PrecioMax") = Txt_PrecioMax.Text
                    Row("FechaCreacion") = Date.Today
                    Row("FechaModificacion") = Date.Today
                    Row("Usuario") = Usuario
                    Row("PorExistencia") = Chk_PorExistencia.Checked
                    Row("PorExistenciaStockTotal") = False
                    Row("CodGrupoPromo") = Txt_GrupoPromo.Text
                    Row("SoloaListasPrecio") = Chk_AplicaraListasPrecio.Checked
                    Row("ListasPrecios") = Txt_ListasPrecio.Text

                    Row("TipoCondAplicar") = Tipocondieagregar

                    Row("SoloClientesFidelizados") = Chk_Fidelizacion.Checked


                    Row("CantidadListaPrecio") = ArticuloCantidad
                    Row("CodigoListaPrecio") = ArticuloCodigo

                    Row("SoloFidelizacionListadas") = Rb_FidelizacionesSeleccionadas.Checked
                    Row("ListaCodFidelizacion") = Txt_Fidelizaciones.Text
                    Row("ListaTipoCliente") = Txt_TipoCliente.Text
                    Row("ListaFormasDePago") = Txt_FormasPago.Text

                    Row("PorCumpleano") = Chk_Cumpleanos.Checked
                    Row("PeriodoValidesCumpleano") = Periododecumpleano
                    Row("IntervaloDiasAntesCumpleano") = Txt_DiasAntesCumple.Text
                    Row("IntervaloDiasDespuesCumpleano") = Txt_DiasDespuesCumple.Text

                    Row("CantidadVenta1") = CantidadVenta
                    Row("CantidadPagar1") = CantidadPagar
                    Row("PorcDescuento1") = PorcDescuento
                    Row("PrecioPagar1") = PrecioPagar

                    DatosPromocion.Tables(0).Rows.Add(Row)

                End If

            End If


            ' The service returns "0" on success; an audit entry is then recorded and the form is
            ' reset. Any other result only shows an error and keeps the entered data so the save
            ' can be retried.
            If Ws.CreateUpdatePromocion(DatosPromocion, DatosPromoListaPrecios) = "0" Then
                CreateAuditoria(Usuario, Text, "Guardo/Actualizó Promocion: " + Txt_Codigo.Text, Date.Now, "Agregar/Actualizar", Usuario)
                MensajeLocal(msg_success, TIPO_MSJ.EXITO)
                LimpiarControles()
                Correlativos()
            Else
                MensajeLocal(msg_app_save_error, TIPO_MSJ.ALERTA)
            End If

        Catch ex As Exception
            ' Any exception, including failed numeric conversions and service errors, ends the
            ' save with its message appended to the alert.
            MensajeLocal(msg_app_save_error & " " & ex.Message, TIPO_MSJ.ALERTA)
        End Try

    End Sub

    ''' <summary>
    ''' Performs the same reset as after a successful save.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
        Correlativos()
    End Sub


    ''' <summary>
    ''' Handles Btn_BuscarPromo despite its name. The search form is shown modelessly, so this
    ''' method returns at once and the focus call runs after the form is visible.
    ''' </summary>
    Private Sub Btn_BusCaja_Click(sender As Object, e As EventArgs) Handles Btn_BuscarPromo.Click
        Dim Busquedaofertas As Frm_BusquedaOfertas
        Busquedaofertas = New Frm_BusquedaOfertas With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Form = "BUSCARPROMOCION",
            .Text = "Buscar promoción"
        }
        Busquedaofertas.ToolStripLabel1.Text = "Id. promocion/Nombre"
        Busquedaofertas.Show()
        Busquedaofertas.Txt_Filtro.Focus()

    End Sub

    ''' <summary>
    ''' Turns the loaded promotion into a new one. After confirmation Correlativos runs first, then
    ''' the code now in Txt_Codigo is written into column 0 of each LINE row, and the name and
    ''' message are cleared for re-entry.
    ''' </summary>
    Private Sub Btn_duplicar_Click(sender As Object, e As EventArgs) Handles Btn_duplicar.Click
        Dim Resp As New DialogResult
        Resp = MessageBox.Show("¿Desea duplicar la promoción seleccionada?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If Resp = DialogResult.Yes Then
            Correlativos()
            Try
                Txt_Descripcion.Text = ""
                Txt_MensajePromo.Text = ""
                If DatosPromocion.Tables("LINE").Rows.Count > 0 Then
                    For i As Integer = 0 To DatosPromocion.Tables("LINE").Rows.Count - 1 Step 1
                        DatosPromocion.Tables("LINE").Rows(i)(0) = Txt_Codigo.Text
                    Next

                End If
                DatosPromocion.GetChanges()
                ' The button is disabled after duplicating. Any exception in the Try is swallowed
                ' without a message, and one raised before this line leaves the button enabled.
                Btn_duplicar.Enabled = False

            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Uses the default form instance. When it has not been created yet, it opens modally with the
    ''' current group code; otherwise the existing window receives the code and is brought forward
    ''' without being reopened.
    ''' </summary>
    Private Sub Btn_CrearEditarGrupo_Click(sender As Object, e As EventArgs) Handles Btn_CrearEditarGrupo.Click
        If Frm_GrupoPromocion.Created = False Then
            With Frm_GrupoPromocion
                .StartPosition = FormStartPosition.CenterScreen
                .CodigoPromoFrm = Txt_GrupoPromo.Text
                .From = True
                .ShowDialog()
            End With
        Else
            Frm_GrupoPromocion.CodigoPromoFrm = Txt_GrupoPromo.Text
            Frm_GrupoPromocion.From = True
            Frm_GrupoPromocion.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Opens a modal group search and disposes of it once it closes; the focus call runs before the
    ''' dialog is shown.
    ''' </summary>
    Private Sub Btn_BuscarGrupoPromo_Click(sender As Object, e As EventArgs) Handles Btn_BuscarGrupoPromo.Click

        Dim Busqueda As Frm_Busqueda
        Busqueda = New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "BUSCAR_GRUPOPROMOCION_PROMOCION",
            .Text = "Buscar Grupo Promoción"
        }
        Busqueda.Lbl_Buscar.Text = "Id.Grupo/Nombre"
        Busqueda.Txt_Filtro.Focus()
        Busqueda.ShowDialog()
        Busqueda.Dispose()

    End Sub
End Class
