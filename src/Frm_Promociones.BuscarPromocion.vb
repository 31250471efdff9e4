' Fills the promotion form with one promotion fetched by code through the Ws service.
' BuscarPromocion keeps the returned DataSet in the form-level DatosPromocion. It copies header
' fields from row 0 of the HDR table into text boxes, date pickers, check boxes and radio buttons.
' It then reads LINE according to the promotion type code. Each type section, '01' to '09', zeroes
' its own inputs unless the code matches; a matching section loads its values and shows only its
' own group box. The method ends by calling AsignaGruBxVisiblePromo and enabling the duplicate
' button.
Partial Public Class Frm_Promociones
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the promotion identified by Codigo into the form's controls. When the service returns
    ''' no header row, nothing is reset, so the controls keep what the previous search left and
    ''' Btn_duplicar stays as it was.
    ''' </summary>
    Public Sub BuscarPromocion(Codigo As String)
        ' Replaces the form-level DatosPromocion, which the rest of the method reads and which
        ' other members can still use afterwards. The DataSet must hold tables named HDR and LINE,
        ' because the lookups below index both by name without checking.
        DatosPromocion = Ws.GetPromocionSelectByCodigo(Codigo)

        ' Only row 0 of HDR is ever read; any further header rows are ignored.
        If DatosPromocion.Tables("HDR").Rows.Count > 0 Then

            ' Every header field follows this pattern: a DBNull value gets a neutral default
            ' (empty text, unchecked box or zero), and any other value is assigned directly. The
            ' direct assignment relies on implicit conversion to the control's property type, so a
            ' bit column becomes True or False on a check box, and a value that cannot convert
            ' throws here.
            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("Codigo")) = True Then
                Txt_Codigo.Text = ""
            Else
                Txt_Codigo.Text = DatosPromocion.Tables("HDR").Rows(0)("Codigo")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("Descripcion")) = True Then
                Txt_Descripcion.Text = ""
            Else
                Txt_Descripcion.Text = DatosPromocion.Tables("HDR").Rows(0)("Descripcion")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("MensajePromo")) = True Then
                Txt_MensajePromo.Text = ""
            Else
                Txt_MensajePromo.Text = DatosPromocion.Tables("HDR").Rows(0)("MensajePromo")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("Estatus")) = True Then
                Chk_estatus.Checked = False
            Else
                Chk_estatus.Checked = DatosPromocion.Tables("HDR").Rows(0)("Estatus")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("FechaInicio")) = True Then
                ' A null start or end date sets the picker's Text to an empty string and leaves
                ' Value alone. A null start or end hour instead puts the current time into the
                ' picker.
                Dt_FechaDesde.Text = ""
            Else
                Dt_FechaDesde.Value = DatosPromocion.Tables("HDR").Rows(0)("FechaInicio")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("FechaFin")) = True Then
                Dt_FechaHasta.Text = ""
            Else
                Dt_FechaHasta.Value = DatosPromocion.Tables("HDR").Rows(0)("FechaFin")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("HoraInicio")) = True Then
                Dt_HoraInicio.Value = Date.Now
            Else
                Dt_HoraInicio.Value = DatosPromocion.Tables("HDR").Rows(0)("HoraInicio")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("HoraFin")) = True Then
                Dt_HoraFin.Value = Date.Now
            Else
                Dt_HoraFin.Value = DatosPromocion.Tables("HDR").Rows(0)("HoraFin")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("Lunes")) = True Then
                Chk_lunes.Checked = False
            Else
                Chk_lunes.Checked = DatosPromocion.Tables("HDR").Rows(0)("Lunes")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("Martes")) = True Then
                Chk_martes.Checked = False
            Else
                Chk_martes.Checked = DatosPromocion.Tables("HDR").Rows(0)("Martes")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("Miercoles")) = True Then
                Chk_miercoles.Checked = False
            Else
                Chk_miercoles.Checked = DatosPromocion.Tables("HDR").Rows(0)("Miercoles")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("Jueves")) = True Then
                Chk_jueves.Checked = False
            Else
                Chk_jueves.Checked = DatosPromocion.Tables("HDR").Rows(0)("Jueves")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("Viernes")) = True Then
                Chk_viernes.Checked = False
            Else
                Chk_viernes.Checked = DatosPromocion.Tables("HDR").Rows(0)("Viernes")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("Sabado")) = True Then
                Chk_sabado.Checked = False
            Else
                Chk_sabado.Checked = DatosPromocion.Tables("HDR").Rows(0)("Sabado")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("Domingo")) = True Then
                Chk_domingo.Checked = False
            Else
                Chk_domingo.Checked = DatosPromocion.Tables("HDR").Rows(0)("Domingo")
            End If

            ' CodTipoPromo decides which parameter panel is shown. With no type, the default group
            ' box is made visible and brought forward, and the type combo is left with no
            ' selection.
            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")) = True Then
                Grp_Bx_Default.Visible = True
                Grp_Bx_Default.BringToFront()
                Cbo_TipoPromo.SelectedIndex = -1
            Else
                ' SelectedValue only selects an item when the combo's value list holds this code.
                ' The check below consults TipoPromo separately to decide whether the default box
                ' is shown.
                Cbo_TipoPromo.SelectedValue = DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")
                ' UCase makes the comparison independent of the stored code's letter case. The
                ' type sections below never change Grp_Bx_Default; a matching section only brings
                ' its own box in front of it.
                If TipoPromo.Contains(UCase(DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo"))) = False Then
                    Grp_Bx_Default.Visible = True
                    Grp_Bx_Default.BringToFront()
                Else
                    ' When the code is recognised, the default box is hidden, leaving the type's
                    ' own panel as the one seen.
                    Grp_Bx_Default.Visible = False
                End If
            End If

            ' Loads the price lists with an empty code first. Only type '07' below reloads them
            ' with this promotion's code, so every other type keeps this result.
            DatosPromoListaPrecios = Ws.GetPromocionListaPreciosSelect("")


            'Carga los datos Por Cada Unidad Pagar Unidades----------------------------------------------------------------------------------------------------------------------------------------------------------


            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")) = True Then
                Txt_PorCadaArticulo.Text = 0
                Txt_PorCadaPagar.Text = 0

            Else
                ' Each type section below has the same shape. On a null type or a non-matching
                ' code it zeroes its own inputs, and only the section whose code matches loads
                ' values and switches the panels. Because every section runs in turn, inputs
                ' belonging to other types are always reset, even when they held values from an
                ' earlier search.
                Select Case DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")
                    Case "01"


                        ' Type '01' reads CantidadVenta and CantidadPagar from the first LINE row
                        ' only. When there are no LINE rows, both fields show 0.
                        If DatosPromocion.Tables("LINE").Rows.Count > 0 Then
                            If IsDBNull(DatosPromocion.Tables("LINE").Rows(0)("CantidadVenta")) = True Then
                                Txt_PorCadaArticulo.Text = 0
                            Else
                                ' FormatNumber with 2 gives two decimals in the current culture,
                                ' so a stored 3 shows as 3.00, or 3,00 where the comma is the
                                ' decimal separator.
                                Txt_PorCadaArticulo.Text = FormatNumber(DatosPromocion.Tables("LINE").Rows(0)("CantidadVenta"), 2)
                            End If
                            If IsDBNull(DatosPromocion.Tables("LINE").Rows(0)("CantidadPagar")) = True Then
                                Txt_PorCadaPagar.Text = 0
                            Else
                                Txt_PorCadaPagar.Text = FormatNumber(DatosPromocion.Tables("LINE").Rows(0)("CantidadPagar"), 2)
                            End If
                        Else
                            Txt_PorCadaArticulo.Text = 0
                            Txt_PorCadaPagar.Text = 0
                        End If

                        ' A matching section sets Visible on all eight parameter group boxes,
                        ' showing only its own, then brings that box to the front. A new panel has
                        ' to be added to this list in every section, or a panel shown earlier can
                        ' stay visible.
                        GrpBx_PorCadaUndPagarUnd.Visible = True
                        GrpBx_PorCadaUndDescUnd.Visible = False
                        GrpBx_AplicarDesc.Visible = False
                        GrpBx_ApartirUnidades.Visible = False
                        Grp_UndPrecio.Visible = False
                        GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False
                        GrpBx_AplicarListaPrecioEspecial.Visible = False
                        GrpBx_PorFormaPago.Visible = False

                        GrpBx_PorCadaUndPagarUnd.BringToFront()
                    Case Else
                        Txt_PorCadaArticulo.Text = 0
                        Txt_PorCadaPagar.Text = 0
                End Select
            End If

            'Carga los datos Por Cada Unidad Con Producto para Descontar % ----------------------------------------------------------------------------------------------------------------------------------------------------------

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")) = True Then
                Txt_PorcUnidades.Text = 0
                Txt_PorcUnidadesDescuento.Text = 0

            Else
                Select Case DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")
                    Case "02"


                        ' Type '02' takes the unit count from CantidadVenta and the percentage
                        ' from PorcDescuento, both from the first LINE row; for example, 2 and 15
                        ' display as 2.00 and 15.00.
                        If DatosPromocion.Tables("LINE").Rows.Count > 0 Then
                            If IsDBNull(DatosPromocion.Tables("LINE").Rows(0)("CantidadVenta")) = True Then
                                Txt_PorcUnidades.Text = 0
                            Else
                                Txt_PorcUnidades.Text = FormatNumber(DatosPromocion.Tables("LINE").Rows(0)("CantidadVenta"), 2)
                            End If
                            If IsDBNull(DatosPromocion.Tables("LINE").Rows(0)("PorcDescuento")) = True Then
                                Txt_PorcUnidadesDescuento.Text = 0
                            Else
                                Txt_PorcUnidadesDescuento.Text = FormatNumber(DatosPromocion.Tables("LINE").Rows(0)("PorcDescuento"), 2)
                            End If
                        Else
                            Txt_PorcUnidades.Text = 0
                            Txt_PorcUnidadesDescuento.Text = 0
                        End If


                        GrpBx_PorCadaUndPagarUnd.Visible = False
                        GrpBx_PorCadaUndDescUnd.Visible = True
                        GrpBx_AplicarDesc.Visible = False
                        GrpBx_ApartirUnidades.Visible = False
                        Grp_UndPrecio.Visible = False
                        GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False
                        GrpBx_AplicarListaPrecioEspecial.Visible = False
                        GrpBx_PorFormaPago.Visible = False

                        GrpBx_PorCadaUndDescUnd.BringToFront()
                    Case Else
                        Txt_PorcUnidades.Text = 0
                        Txt_PorcUnidadesDescuento.Text = 0
                End Select
            End If

            'Carga los datos Aplicar Porcentaje Descuento----------------------------------------------------------------------------------------------------------------------------------------------------------
            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")) = True Then
                Txt_PorcArticuloDescuento.Text = 0
            Else
                Select Case DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")
                    Case "03"

                        ' Type '03' needs only PorcDescuento. A missing LINE row or a null value
                        ' shows 0.
                        If DatosPromocion.Tables("LINE").Rows.Count > 0 Then
                            If IsDBNull(DatosPromocion.Tables("LINE").Rows(0)("PorcDescuento")) = True Then
                                Txt_PorcArticuloDescuento.Text = 0
                            Else
                                Txt_PorcArticuloDescuento.Text = FormatNumber(DatosPromocion.Tables("LINE").Rows(0)("PorcDescuento"), 2)
                            End If
                        Else
                            Txt_PorcArticuloDescuento.Text = 0
                        End If

                        GrpBx_PorCadaUndPagarUnd.Visible = False
                        GrpBx_PorCadaUndDescUnd.Visible = False
                        GrpBx_AplicarDesc.Visible = True
                        GrpBx_ApartirUnidades.Visible = False
                        Grp_UndPrecio.Visible = False
                        GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False
                        GrpBx_AplicarListaPrecioEspecial.Visible = False
                        GrpBx_PorFormaPago.Visible = False

                        GrpBx_AplicarDesc.BringToFront()
                    Case Else
                        Txt_PorcArticuloDescuento.Text = 0
                End Select
            End If

            'Carga los datos A partir de - Unidades = Precio-Porcentaje Descuento----------------------------------------------------------------------------------------------------------------------------------------------------------

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")) = True Then
                ' The type '04' grid is rebuilt whatever the type, so it never keeps rows from a
                ' previous promotion. FormatearGrid runs before the DataSource is set, and
                ' DarFormatoSegunUndPorcDesc runs after it.
                FormatearGrid(Grd_SegunUndPorcDesc)
                ' DataTable.Copy duplicates both schema and rows, so edits made in the grid go to
                ' this separate table and not to the LINE table inside DatosPromocion.
                DatosPromoLineaSegunUndPorcDesc = DatosPromocion.Tables("LINE").Copy()
                ' Clear removes the rows but keeps the columns. The grid is therefore bound to an
                ' empty table with the LINE layout.
                DatosPromoLineaSegunUndPorcDesc.Clear()
                Grd_SegunUndPorcDesc.DataSource = DatosPromoLineaSegunUndPorcDesc
                DarFormatoSegunUndPorcDesc()
            Else
                Select Case DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")
                    Case "04"
                        FormatearGrid(Grd_SegunUndPorcDesc)
                        ' For type '04', every LINE row is kept and shown, unlike the single-value
                        ' types, which read only row 0.
                        DatosPromoLineaSegunUndPorcDesc = DatosPromocion.Tables("LINE").Copy()

                        Grd_SegunUndPorcDesc.DataSource = DatosPromoLineaSegunUndPorcDesc
                        DarFormatoSegunUndPorcDesc()

                        GrpBx_PorCadaUndPagarUnd.Visible = False
                        GrpBx_PorCadaUndDescUnd.Visible = False
                        GrpBx_AplicarDesc.Visible = False
                        GrpBx_ApartirUnidades.Visible = True
                        Grp_UndPrecio.Visible = False
                        GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False
                        GrpBx_AplicarListaPrecioEspecial.Visible = False
                        GrpBx_PorFormaPago.Visible = False

                        GrpBx_ApartirUnidades.BringToFront()
                    Case Else
                        FormatearGrid(Grd_SegunUndPorcDesc)
                        ' Non-matching types also get an emptied copy of LINE. This keeps the
                        ' grid's columns in place while showing no rows.
                        DatosPromoLineaSegunUndPorcDesc = DatosPromocion.Tables("LINE").Copy()
                        DatosPromoLineaSegunUndPorcDesc.Clear()
                        Grd_SegunUndPorcDesc.DataSource = DatosPromoLineaSegunUndPorcDesc
                        DarFormatoSegunUndPorcDesc()
                End Select
            End If

            'Carga los datos A partir de - Unidad - Precio + Seg - Precio----------------------------------------------------------------------------------------------------------------------------------------------------------
            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")) = True Then
                ' The type '05' grid is rebuilt the same way. It gets an empty copy of LINE unless
                ' the code is '05', in which case the copy keeps all its rows.
                FormatearGrid(Grd_UndPrecio)
                DatosPromoLineaUndPrecio = DatosPromocion.Tables("LINE").Copy()
                DatosPromoLineaUndPrecio.Clear()
                Grd_UndPrecio.DataSource = DatosPromoLineaUndPrecio
                DarFormatoUndPrecio()
            Else
                Select Case DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")
                    Case "05"
                        FormatearGrid(Grd_UndPrecio)
                        DatosPromoLineaUndPrecio = DatosPromocion.Tables("LINE").Copy()

                        Grd_UndPrecio.DataSource = DatosPromoLineaUndPrecio
                        DarFormatoUndPrecio()

                        GrpBx_PorCadaUndPagarUnd.Visible = False
                        GrpBx_PorCadaUndDescUnd.Visible = False
                        GrpBx_AplicarDesc.Visible = False
                        GrpBx_ApartirUnidades.Visible = False
                        Grp_UndPrecio.Visible = True
                        GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False
                        GrpBx_AplicarListaPrecioEspecial.Visible = False
                        GrpBx_PorFormaPago.Visible = False

                        Grp_UndPrecio.BringToFront()
                    Case Else
                        FormatearGrid(Grd_UndPrecio)
                        DatosPromoLineaUndPrecio = DatosPromocion.Tables("LINE").Copy()
                        DatosPromoLineaUndPrecio.Clear()
                        Grd_UndPrecio.DataSource = DatosPromoLineaUndPrecio
                        DarFormatoUndPrecio()
                End Select
            End If

            'Cantidad de productos y lista de precio-------------------------------------------------------------------------------------------------------------------------------
            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")) = True Then
                Txt_CantidadListaPrecioPorPagoUSD.Text = 0
            Else
                Select Case DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")
                    Case "06"


                        ' Type '06' takes its quantity from the first LINE row but its price list
                        ' from the header field CodigoListaPrecio.
                        If DatosPromocion.Tables("LINE").Rows.Count > 0 Then
                            If IsDBNull(DatosPromocion.Tables("LINE").Rows(0)("CantidadVenta")) = True Then
                                Txt_CantidadListaPrecioPorPagoUSD.Text = 0
                            Else
                                Txt_CantidadListaPrecioPorPagoUSD.Text = FormatNumber(DatosPromocion.Tables("LINE").Rows(0)("CantidadVenta"), 2)
                            End If
                        Else
                            Txt_CantidadListaPrecioPorPagoUSD.Text = 0
                        End If


                        ' A null price list leaves the combo with no selection.
                        If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("CodigoListaPrecio")) = True Then
                            Cbo_ListaPrecioPorPagoUSD.SelectedIndex = -1
                        Else
                            Cbo_ListaPrecioPorPagoUSD.SelectedValue = DatosPromocion.Tables("HDR").Rows(0)("CodigoListaPrecio")
                        End If

                        GrpBx_PorCadaUndPagarUnd.Visible = False
                        GrpBx_PorCadaUndDescUnd.Visible = False
                        GrpBx_AplicarDesc.Visible = False
                        GrpBx_ApartirUnidades.Visible = False
                        Grp_UndPrecio.Visible = False
                        GrpBx_AplicarListaPrecioPorPagoUSD.Visible = True
                        GrpBx_AplicarListaPrecioEspecial.Visible = False
                        GrpBx_PorFormaPago.Visible = False

                        GrpBx_AplicarListaPrecioPorPagoUSD.BringToFront()
                    Case Else
                        Txt_CantidadListaPrecioPorPagoUSD.Text = 0
                End Select
            End If

            'Cantidad de productos y lista de precio especial -------------------------------------------------------------------------------------------------------------------------------
            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")) = True Then
                Txt_CantidadListaPrecioEspecial.Text = 0
            Else
                Select Case DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")
                    Case "07"


                        If DatosPromocion.Tables("LINE").Rows.Count > 0 Then
                            If IsDBNull(DatosPromocion.Tables("LINE").Rows(0)("CantidadVenta")) = True Then
                                Txt_CantidadListaPrecioEspecial.Text = 0
                            Else
                                Txt_CantidadListaPrecioEspecial.Text = FormatNumber(DatosPromocion.Tables("LINE").Rows(0)("CantidadVenta"), 2)
                            End If
                        Else
                            Txt_CantidadListaPrecioEspecial.Text = 0
                        End If
                        ' Only type '07' reloads DatosPromoListaPrecios, replacing the empty-code
                        ' result loaded earlier. The code passed here comes from the HDR row, not
                        ' from the method's parameter.
                        DatosPromoListaPrecios = Ws.GetPromocionListaPreciosSelect(DatosPromocion.Tables("HDR").Rows(0)("Codigo"))
                        GrpBx_PorCadaUndPagarUnd.Visible = False
                        GrpBx_PorCadaUndDescUnd.Visible = False
                        GrpBx_AplicarDesc.Visible = False
                        GrpBx_ApartirUnidades.Visible = False
                        Grp_UndPrecio.Visible = False
                        GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False
                        GrpBx_AplicarListaPrecioEspecial.Visible = True
                        GrpBx_PorFormaPago.Visible = False

                        GrpBx_AplicarListaPrecioEspecial.BringToFront()
                    Case Else
                        Txt_CantidadListaPrecioEspecial.Text = 0
                End Select
            End If

            'Por Forma de pago-------------------------------------------------------------------------------------------------------------------------------


            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")) = True Then
                Txt_PorcDescFormaPago.Text = 0
                Txt_FormasPago.Text = ""
            Else
                Select Case DatosPromocion.Tables("HDR").Rows(0)("CodTipoPromo")
                    ' Codes '08' and '09' share one panel. The percentage comes from the first
                    ' LINE row, and the payment-method list is the raw text of ListaFormasDePago.
                    Case "08", "09"


                        If DatosPromocion.Tables("LINE").Rows.Count > 0 Then
                            If IsDBNull(DatosPromocion.Tables("LINE").Rows(0)("PorcDescuento")) = True Then
                                Txt_PorcDescFormaPago.Text = 0
                            Else
                                Txt_PorcDescFormaPago.Text = FormatNumber(DatosPromocion.Tables("LINE").Rows(0)("PorcDescuento"), 2)
                            End If

                        Else
                            Txt_PorcDescFormaPago.Text = 0
                        End If

                        ' The payment-method list is shown exactly as stored, with no splitting or
                        ' validation.
                        If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("ListaFormasDePago")) = True Then
                            Txt_FormasPago.Text = ""
                        Else
                            Txt_FormasPago.Text = DatosPromocion.Tables("HDR").Rows(0)("ListaFormasDePago")
                        End If


                        GrpBx_PorCadaUndPagarUnd.Visible = False
                        GrpBx_PorCadaUndDescUnd.Visible = False
                        GrpBx_AplicarDesc.Visible = False
                        GrpBx_ApartirUnidades.Visible = False
                        Grp_UndPrecio.Visible = False
                        GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False
                        GrpBx_AplicarListaPrecioEspecial.Visible = False
                        GrpBx_PorFormaPago.Visible = True

                        GrpBx_PorFormaPago.BringToFront()
                    Case Else
                        Txt_PorcDescFormaPago.Text = 0
                        Txt_FormasPago.Text = ""

                End Select
            End If


            ' The remaining header fields apply to every type and are loaded after the type
            ' sections.
            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("EntrePrecios")) = True Then
                Chk_EntrePrecios.Checked = False
            Else
                Chk_EntrePrecios.Checked = DatosPromocion.Tables("HDR").Rows(0)("EntrePrecios")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("PrecioMin")) = True Then
                Txt_PrecioMin.Text = 0
            Else
                ' PrecioMin and PrecioMax are assigned without FormatNumber. They therefore appear
                ' in the value's default string form, unlike the two-decimal quantities above.
                Txt_PrecioMin.Text = DatosPromocion.Tables("HDR").Rows(0)("PrecioMin")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("PrecioMax")) = True Then
                Txt_PrecioMax.Text = 0
            Else
                Txt_PrecioMax.Text = DatosPromocion.Tables("HDR").Rows(0)("PrecioMax")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("CodGrupoPromo")) = True Then
                Txt_GrupoPromo.Text = ""
            Else
                Txt_GrupoPromo.Text = DatosPromocion.Tables("HDR").Rows(0)("CodGrupoPromo")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("SoloaListasPrecio")) = True Then
                Chk_AplicaraListasPrecio.Checked = False
            Else
                Chk_AplicaraListasPrecio.Checked = DatosPromocion.Tables("HDR").Rows(0)("SoloaListasPrecio")
            End If


            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("ListasPrecios")) = True Then
                Txt_ListasPrecio.Text = ""
            Else
                Txt_ListasPrecio.Text = DatosPromocion.Tables("HDR").Rows(0)("ListasPrecios")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("SoloClientesFidelizados")) = True Then
                Chk_Fidelizacion.Checked = False
            Else
                Chk_Fidelizacion.Checked = DatosPromocion.Tables("HDR").Rows(0)("SoloClientesFidelizados")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("SoloFidelizacionListadas")) = True Then
                Rb_FidelizacionesSeleccionadas.Checked = False
            Else
                ' A null SoloFidelizacionListadas only unchecks this radio button; no other option
                ' is selected here.
                Rb_FidelizacionesSeleccionadas.Checked = DatosPromocion.Tables("HDR").Rows(0)("SoloFidelizacionListadas")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("ListaCodFidelizacion")) = True Then
                Txt_Fidelizaciones.Text = ""
            Else
                Txt_Fidelizaciones.Text = DatosPromocion.Tables("HDR").Rows(0)("ListaCodFidelizacion")
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("ListaTipoCliente")) = True Then
                Txt_TipoCliente.Text = ""
            Else
                Txt_TipoCliente.Text = DatosPromocion.Tables("HDR").Rows(0)("ListaTipoCliente")
            End If


            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("PorCumpleano")) = True Then
                Chk_Cumpleanos.Checked = False
            Else
                Chk_Cumpleanos.Checked = DatosPromocion.Tables("HDR").Rows(0)("PorCumpleano")
            End If

            ' The birthday period code picks one radio button: D selects RB_SoloDiaCumple, S
            ' RB_SemanaCumple, M RB_MesCumple and I RB_IntervaloDiasCumple.
            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("PeriodoValidesCumpleano")) = True Then
                RB_SoloDiaCumple.Checked = True
            Else
                Select Case UCase(DatosPromocion.Tables("HDR").Rows(0)("PeriodoValidesCumpleano"))
                    Case "D"
                        RB_SoloDiaCumple.Checked = True
                    Case "S"
                        RB_SemanaCumple.Checked = True
                    Case "M"
                        RB_MesCumple.Checked = True
                    Case "I"
                        RB_IntervaloDiasCumple.Checked = True
                    Case Else
                        RB_SoloDiaCumple.Checked = True
                End Select
            End If


            ' The days before and after the birthday default to "1" when null. FormatNumber with 0
            ' shows a whole number, so a stored 5 appears as 5.
            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("IntervaloDiasAntesCumpleano")) = True Then
                Txt_DiasAntesCumple.Text = "1"
            Else
                Txt_DiasAntesCumple.Text = FormatNumber(DatosPromocion.Tables("HDR").Rows(0)("IntervaloDiasAntesCumpleano"), 0)
            End If

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("IntervaloDiasDespuesCumpleano")) = True Then
                Txt_DiasDespuesCumple.Text = "1"
            Else
                Txt_DiasDespuesCumple.Text = FormatNumber(DatosPromocion.Tables("HDR").Rows(0)("IntervaloDiasDespuesCumpleano"), 0)
            End If

            ' Ticks Chk_diasTodos only when all seven day boxes are checked. When any day is
            ' unchecked, the box is left as it was rather than cleared.
            If Chk_lunes.Checked = True And Chk_martes.Checked = True And Chk_miercoles.Checked = True And Chk_jueves.Checked = True And Chk_viernes.Checked = True And Chk_sabado.Checked = True And Chk_domingo.Checked = True Then
                Chk_diasTodos.Checked = True
            End If

            ' Runs after every field and type panel has been loaded, so it sees the final state of
            ' the controls.
            AsignaGruBxVisiblePromo()

            If IsDBNull(DatosPromocion.Tables("HDR").Rows(0)("TipoCondAplicar")) = True Then
                Rd_IgualesDiferentes.Checked = True
            Else
                Select Case UCase(DatosPromocion.Tables("HDR").Rows(0)("TipoCondAplicar"))
                    Case "A"
                        Rd_IgualesDiferentes.Checked = True
                    Case "I"
                        Rd_Iguales.Checked = True
                    Case "D"
                        Rd_Diferentes.Checked = True
                    Case Else
                        Rd_IgualesDiferentes.Checked = True
                End Select
            End If

            ' Duplicating becomes available only after a promotion has been found and loaded by
            ' this method.
            Btn_duplicar.Enabled = True

        End If

    End Sub

End Class
