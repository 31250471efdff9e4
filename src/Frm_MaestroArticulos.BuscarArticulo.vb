' Loads one article's master data and fills the article maintenance form with it. BuscarArticulo
' calls Ws.GetMaestroArticuloByCodigo for a DataSet and reads tables MAESTRO_ART, ART_ALMACENES,
' ART_PROVEEDORES and ART_COSTOS from it. Each column of the first MAESTRO_ART row is copied into
' a text box, check box or combo, with a fixed default when the column is DBNull. The method also
' sets form-level state: the loaded group ids, the DatosArticulo copy that backs the warehouse and
' supplier grids, and the barcode set in ds_Barras. Any exception ends the load with a warning
' message and a call to LimpiarControles.
Imports System.Data
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Frm_MaestroArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form from the article whose code is CodArticulo. If the lookup returns no master
    ''' row, nothing on the form changes and no message is shown. A missing table makes Tables(name)
    ''' return Nothing, and the resulting exception is handled by the Catch block below.
    ''' </summary>
    Public Sub BuscarArticulo(ByVal CodArticulo As String)


        Try

            Dim DsArt As New DataSet
            ' The lookup passes the configured price list code from ConfigPOS, which is the same
            ' code later selected in Cbo_ListaPrecios, so the combo matches the list the prices
            ' were read with.
            DsArt = Ws.GetMaestroArticuloByCodigo(CodArticulo, ConfigPOS.ListaPrecio.CodListaPrecioSap)

            ' Only row 0 of MAESTRO_ART is ever read. Extra rows for the same code are ignored.
            If DsArt.Tables("MAESTRO_ART").Rows.Count > 0 Then
                ' Both sets are emptied before any field is loaded. If a later step throws, they
                ' hold nothing from the previously shown article. On success they are replaced
                ' further down.
                ds_Barras.Clear()
                DatosArticulo.Clear()
                TieneExistencia = Ws.VerificaExistenciaCero(CodArticulo) 'Valida si el articulo posee existencia distinto de cero, este valor a determinar cuando se este deshabilitando el articulo

                Dim Fila As DataRow
                ' Every column below follows the same pattern: a DBNull check, then a default,
                ' otherwise the raw value. Values go into Text and Checked through implicit
                ' conversion, so a value that can't convert throws and falls into the Catch block.
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("CodArticulo")) Then
                    Txt_CodArticulo.Text = ""
                Else
                    Txt_CodArticulo.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("CodArticulo")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("NomArticulo")) Then
                    Txt_NomArticulo.Text = ""
                Else
                    Txt_NomArticulo.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("NomArticulo")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("CodBarra")) Then
                    Txt_CodBarra.Text = ""
                Else
                    Txt_CodBarra.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("CodBarra")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Precio")) Then
                    ' A null price shows an unformatted "0". A present price goes through
                    ' FormatNumber with two decimals, so 1234.5 shows as "1,234.50" in a culture
                    ' with comma grouping and a dot decimal.
                    Txt_Precio.Text = 0
                Else
                    Txt_Precio.Text = FormatNumber(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Precio"), 2)
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("PrecioUSD")) Then
                    Txt_PrecioUsd.Text = 0
                Else
                    Txt_PrecioUsd.Text = FormatNumber(DsArt.Tables("MAESTRO_ART").Rows(0).Item("PrecioUSD"), 2)
                End If

                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Impuesto")) Then
                    ' A null tax leaves the combo with no selection (index -1). Marca,
                    ' Departamento, Grupo and the other lookup combos instead fall back to their
                    ' first item.
                    Cbo_Impuesto.SelectedIndex = -1
                Else
                    Cbo_Impuesto.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Impuesto")
                End If
                ' A null unit-of-measure group sets both tracking fields to an empty string and
                ' clears the combo selection.
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("IDGrpUndMedida")) Then
                    GrpUndMedActual = ""
                    GrpUMActual = ""
                    Cbo_GrupoUM.SelectedIndex = -1
                Else
                    ' GrpUndMedActual and GrpUMActual both keep the group id as loaded, separately
                    ' from the combo, whose selection the user can change afterwards.
                    GrpUndMedActual = DsArt.Tables("MAESTRO_ART").Rows(0).Item("IDGrpUndMedida")
                    GrpUMActual = DsArt.Tables("MAESTRO_ART").Rows(0).Item("IDGrpUndMedida")
                    Cbo_GrupoUM.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("IDGrpUndMedida")
                End If

                ' The inventory, sales and purchase flags are boolean columns assigned straight to
                ' Checked. Null means unchecked.
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("ArtInv")) Then
                    Chk_ArtInventario.Checked = False
                Else
                    Chk_ArtInventario.Checked = DsArt.Tables("MAESTRO_ART").Rows(0).Item("ArtInv")
                End If

                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("ArtVent")) Then
                    Chk_ArtVenta.Checked = False
                Else
                    Chk_ArtVenta.Checked = DsArt.Tables("MAESTRO_ART").Rows(0).Item("ArtVent")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("ArtCompra")) Then
                    Chk_ArtCompra.Checked = False
                Else
                    Chk_ArtCompra.Checked = DsArt.Tables("MAESTRO_ART").Rows(0).Item("ArtCompra")
                End If

                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Bloqueado")) Then
                    Chk_Bloquedo.Checked = False
                Else
                    Chk_Bloquedo.Checked = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Bloqueado")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Marca")) Then
                    ' SelectedIndex = 0 picks the first list item. If the combo has no items, this
                    ' throws ArgumentOutOfRangeException, and the whole load ends in the Catch
                    ' block.
                    Cbo_Marca.SelectedIndex = 0
                Else
                    Cbo_Marca.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Marca")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Departamento")) Then
                    Cbo_Departamento.SelectedIndex = 0
                Else
                    Cbo_Departamento.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Departamento")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("GrpArticulo")) Then
                    Cbo_Grupo.SelectedIndex = 0
                    ' With no stored group, GrpArtActual takes the value of whatever item is first
                    ' in Cbo_Grupo, not an empty value. The stored group therefore always matches
                    ' the combo selection.
                    GrpArtActual = Cbo_Grupo.SelectedValue
                Else
                    ' The combo selection and GrpArtActual get the same id, so the field records
                    ' the group as it came from the row.
                    Cbo_Grupo.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("GrpArticulo")
                    GrpArtActual = DsArt.Tables("MAESTRO_ART").Rows(0).Item("GrpArticulo")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("IdSubgrupo")) Then
                    ' The subgroup follows the same rule as the group: a null value stores the
                    ' first item's SelectedValue in SubGrpArtActual.
                    Cbo_SubGrupo.SelectedIndex = 0
                    SubGrpArtActual = Cbo_SubGrupo.SelectedValue
                Else
                    Cbo_SubGrupo.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("IdSubgrupo")
                    SubGrpArtActual = DsArt.Tables("MAESTRO_ART").Rows(0).Item("IdSubgrupo")
                End If

                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Pesable")) Then
                    Chk_Pesable.Checked = False
                Else
                    Fila = DsArt.Tables("MAESTRO_ART").Rows(0)
                    ' Pesable is stored as text. Only "NO", in any letter case, unchecks the box.
                    ' For example, "no" gives False, while "SI" or any other non-null text gives
                    ' True.
                    If UCase(Fila.Item("Pesable")) = UCase("NO") Then
                        Chk_Pesable.Checked = False
                    Else
                        Chk_Pesable.Checked = True
                    End If
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Serial")) Then
                    Chk_Serializado.Checked = False
                Else
                    Fila = DsArt.Tables("MAESTRO_ART").Rows(0)
                    ' Serial uses the same text rule as Pesable. Only a case-insensitive "NO"
                    ' leaves Chk_Serializado unchecked.
                    If UCase(Fila.Item("Serial")) = UCase("NO") Then
                        Chk_Serializado.Checked = False
                    Else
                        Chk_Serializado.Checked = True
                    End If
                End If

                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("HasImei")) Then
                    Chk_Imei.Checked = False
                Else
                    ' HasImei and Perecedero are boolean columns. One is compared with True and
                    ' the other with False, but both end with Checked equal to the stored value.
                    If DsArt.Tables("MAESTRO_ART").Rows(0).Item("HasImei") = True Then
                        Chk_Imei.Checked = True
                    Else
                        Chk_Imei.Checked = False
                    End If
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Perecedero")) Then
                    Chk_Perecedero.Checked = False
                Else
                    If DsArt.Tables("MAESTRO_ART").Rows(0).Item("Perecedero") = False Then
                        Chk_Perecedero.Checked = False
                    Else
                        Chk_Perecedero.Checked = True
                    End If
                End If

                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("FechaExpiracion")) Then
                    ' The picker's Text is set from a Date converted to a string in the current
                    ' culture. A null expiration shows today's date instead of leaving the
                    ' previous value.
                    Dtp_Vencimiento.Text = Date.Today
                Else
                    Dtp_Vencimiento.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("FechaExpiracion")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Lote")) Then
                    Txt_Lote.Text = ""
                Else
                    Txt_Lote.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Lote")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Categoria")) Then
                    Cbo_Categoria.SelectedIndex = 0
                Else
                    Cbo_Categoria.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Categoria")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Tipo")) Then
                    Cbo_Tipo.SelectedIndex = 0
                Else
                    Cbo_Tipo.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Tipo")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Textura")) Then
                    Cbo_Textura.SelectedIndex = 0
                Else
                    Cbo_Textura.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Textura")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Composicion")) Then
                    Cbo_Composicion.SelectedIndex = 0
                Else
                    Cbo_Composicion.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Composicion")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("FormGeom")) Then
                    Cbo_FormaGeometrica.SelectedIndex = 0
                Else
                    Cbo_FormaGeometrica.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("FormGeom")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Color")) Then
                    Cbo_Color.SelectedIndex = 0
                Else
                    Cbo_Color.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Color")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Medida")) Then
                    Txt_Medida.Text = ""
                Else
                    Txt_Medida.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Medida")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("CBM")) Then
                    Txt_CBM.Text = ""
                Else
                    Txt_CBM.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("CBM")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("DescAdicional")) Then
                    Txt_DescAdicional.Text = ""
                Else
                    Txt_DescAdicional.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("DescAdicional")
                End If

                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("UMCompra")) Then
                    ' Null purchase and sale units show an unformatted "0". The factor fields use
                    ' FormatNumber with two decimals when present.
                    Txt_UMCompra.Text = 0
                Else
                    Txt_UMCompra.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("UMCompra")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("FactorUMCompra")) Then
                    Txt_FactorUMCompra.Text = 0
                Else
                    Txt_FactorUMCompra.Text = FormatNumber(DsArt.Tables("MAESTRO_ART").Rows(0).Item("FactorUMCompra"), 2)
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("CostoBs")) Then
                    ' Null costs are shown as FormatNumber(0, 2), a formatted zero. Null prices
                    ' and margin show the bare "0".
                    Txt_Costo.Text = FormatNumber(0, 2)
                Else
                    Txt_Costo.Text = FormatNumber(DsArt.Tables("MAESTRO_ART").Rows(0).Item("CostoBs"), 2)
                End If

                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("CostoUSD")) Then
                    Txt_CostoUSD.Text = FormatNumber(0, 2)
                Else
                    Txt_CostoUSD.Text = FormatNumber(DsArt.Tables("MAESTRO_ART").Rows(0).Item("CostoUSD"), 2)
                End If
                ' The margin is displayed to two decimals. For example, 35 shows as "35.00" in a
                ' culture with a dot decimal.
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("MargenDeGanancia")) Then
                    Txt_MargGanancia.Text = 0
                Else
                    Txt_MargGanancia.Text = FormatNumber(DsArt.Tables("MAESTRO_ART").Rows(0).Item("MargenDeGanancia"), 2)
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("UMVenta")) Then
                    Txt_UMVenta.Text = 0
                Else
                    Txt_UMVenta.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("UMVenta")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("FactorUM")) Then
                    Txt_FactorUMVenta.Text = 0
                Else
                    Txt_FactorUMVenta.Text = FormatNumber(DsArt.Tables("MAESTRO_ART").Rows(0).Item("FactorUM"), 2)
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("CantMayor")) Then
                    ' With no stored wholesale quantity, the box shows 9999 unformatted. A stored
                    ' value of 12 would show as "12.00".
                    Txt_CantMayor.Text = 9999
                Else
                    Txt_CantMayor.Text = FormatNumber(DsArt.Tables("MAESTRO_ART").Rows(0).Item("CantMayor"), 2)
                End If

                ' Each remaining flag column maps directly onto its check box, with null meaning
                ' unchecked. Only the warranty time is text, and a null there clears the box.
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("AplicaRRMM")) Then
                    Chk_RRMM.Checked = False
                Else
                    Chk_RRMM.Checked = DsArt.Tables("MAESTRO_ART").Rows(0).Item("AplicaRRMM")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Garantia")) Then
                    Chk_Garantia.Checked = False
                Else
                    Chk_Garantia.Checked = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Garantia")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("TiempoGarantia")) Then
                    Txt_TiempoGarantia.Text = ""
                Else
                    Txt_TiempoGarantia.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("TiempoGarantia")
                End If

                ' The column name is read exactly as the returned table spells it. Changing it
                ' here without changing the data source would throw, and the load would end in the
                ' Catch block.
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("NoVisbleBuscadorFront")) Then
                    Chk_NoVisibleBuscadorFront.Checked = False
                Else
                    Chk_NoVisibleBuscadorFront.Checked = DsArt.Tables("MAESTRO_ART").Rows(0).Item("NoVisbleBuscadorFront")
                End If

                ' For each of the ten additional-information columns, one stored value feeds both
                ' the text box and the combo's SelectedValue. A null clears both, with the combo
                ' set to index -1.
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional01")) Then
                    Cbo_InformacionAdicional_1.SelectedIndex = -1
                    Txt_InformacionAdicional_1.Text = ""
                Else
                    Txt_InformacionAdicional_1.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional01")
                    Cbo_InformacionAdicional_1.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional01")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional02")) Then
                    Cbo_InformacionAdicional_2.SelectedIndex = -1
                    Txt_InformacionAdicional_2.Text = ""
                Else
                    Txt_InformacionAdicional_2.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional02")
                    Cbo_InformacionAdicional_2.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional02")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional03")) Then
                    Cbo_InformacionAdicional_3.SelectedIndex = -1
                    Txt_InformacionAdicional_3.Text = ""
                Else
                    Txt_InformacionAdicional_3.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional03")
                    Cbo_InformacionAdicional_3.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional03")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional04")) Then
                    Cbo_InformacionAdicional_4.SelectedIndex = -1
                    Txt_InformacionAdicional_4.Text = ""
                Else
                    Txt_InformacionAdicional_4.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional04")
                    Cbo_InformacionAdicional_4.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional04")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional05")) Then
                    Cbo_InformacionAdicional_5.SelectedIndex = -1
                    Txt_InformacionAdicional_5.Text = ""
                Else
                    Txt_InformacionAdicional_5.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional05")
                    Cbo_InformacionAdicional_5.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional05")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional06")) Then
                    Cbo_InformacionAdicional_6.SelectedIndex = -1
                    Txt_InformacionAdicional_6.Text = ""
                Else
                    Txt_InformacionAdicional_6.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional06")
                    Cbo_InformacionAdicional_6.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional06")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional07")) Then
                    Cbo_InformacionAdicional_7.SelectedIndex = -1
                    Txt_InformacionAdicional_7.Text = ""
                Else
                    Txt_InformacionAdicional_7.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional07")
                    Cbo_InformacionAdicional_7.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional07")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional08")) Then
                    Cbo_InformacionAdicional_8.SelectedIndex = -1
                    Txt_InformacionAdicional_8.Text = ""
                Else
                    Txt_InformacionAdicional_8.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional08")
                    Cbo_InformacionAdicional_8.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional08")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional09")) Then
                    Cbo_InformacionAdicional_9.SelectedIndex = -1
                    Txt_InformacionAdicional_9.Text = ""
                Else
                    Txt_InformacionAdicional_9.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional09")
                    Cbo_InformacionAdicional_9.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional09")
                End If
                If IsDBNull(DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional10")) Then
                    Cbo_InformacionAdicional_10.SelectedIndex = -1
                    Txt_InformacionAdicional_10.Text = ""
                Else
                    Txt_InformacionAdicional_10.Text = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional10")
                    Cbo_InformacionAdicional_10.SelectedValue = DsArt.Tables("MAESTRO_ART").Rows(0).Item("Adicional10")
                End If

                ' After a successful load, focus moves to the name field. The code field is locked
                ' both as read-only and disabled, so an existing article's key can't be edited.
                ' Deletion is enabled only at this point.
                Txt_NomArticulo.Focus()
                Txt_CodArticulo.ReadOnly = True
                Txt_CodArticulo.Enabled = False
                Btn_Eliminar.Enabled = True

                ' DatosArticulo becomes a copy of the returned DataSet, with its own structure and
                ' rows. Both grids bind to tables of this copy, so grid edits change DatosArticulo
                ' and leave DsArt untouched. Each formatting routine runs right after its grid is
                ' bound to the new table.
                DatosArticulo = DsArt.Copy
                Grd_Almacenes.DataSource = DatosArticulo.Tables("ART_ALMACENES")
                DarFormatoAlmacenes()
                Grd_Proveedores.DataSource = DatosArticulo.Tables("ART_PROVEEDORES")
                DarFormatoProveedores()

                ' Barcodes are fetched with the code shown in Txt_CodArticulo, which comes from
                ' the returned row, not with the CodArticulo parameter.
                ds_Barras = Ws.GetCodBarrasByCodArticulo(Txt_CodArticulo.Text)


                Cbo_ListaPrecios.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap

                ' Only the first ART_COSTOS row is read. With no rows, both last-cost boxes show a
                ' formatted zero, while a present row with a null cost shows the bare "0".
                If DsArt.Tables("ART_COSTOS").Rows.Count > 0 Then
                    If IsDBNull(DsArt.Tables("ART_COSTOS").Rows(0).Item("CostoUnitarioTotalBs")) Then
                        Txt_UltimoCostoCompra.Text = 0
                    Else
                        ' The local-currency and USD last costs each round to two decimals through
                        ' FormatNumber.
                        Txt_UltimoCostoCompra.Text = FormatNumber(DsArt.Tables("ART_COSTOS").Rows(0).Item("CostoUnitarioTotalBs"), 2)
                    End If
                    If IsDBNull(DsArt.Tables("ART_COSTOS").Rows(0).Item("CostoUnitarioTotalOM")) Then
                        Txt_UltimoCostoCompraUSD.Text = 0
                    Else
                        Txt_UltimoCostoCompraUSD.Text = FormatNumber(DsArt.Tables("ART_COSTOS").Rows(0).Item("CostoUnitarioTotalOM"), 2)
                    End If
                Else
                    Txt_UltimoCostoCompra.Text = FormatNumber(0, 2)
                    Txt_UltimoCostoCompraUSD.Text = FormatNumber(0, 2)
                End If

            End If


        Catch ex As Exception

            ' Any failure in the load, including one after some controls were already filled,
            ' shows a warning through MensajeLocal and then calls LimpiarControles. The exception
            ' itself is not rethrown.
            MensajeLocal("Error cargando Informacion del Articulo", Globales.TipoMensaje.Advertencia)
            LimpiarControles()

        End Try

    End Sub

End Class
