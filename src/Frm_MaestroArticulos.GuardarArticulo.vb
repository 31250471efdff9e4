' GuardarArticulo copies the form's fields into the article row of the MAESTRO_ART table in
' DatosArticulo. If that table already holds a row, it overwrites row 0; otherwise it builds and
' adds a new row. It also adjusts the barcode rows in ds_Barras, then sends both datasets to
' Ws.CreateUpdateArticulosKLKPOS. A "0" reply logs the transaction and clears the form.
' DatosArticulo, ds_Barras and ds_Impuesto are form-level state, and DatosArticulo must already
' hold the MAESTRO_ART and ART_PRECIOS tables before a save. ValidarCodBarra asks the same service
' whether the typed barcode already belongs to another article.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Text.RegularExpressions

Partial Public Class Frm_MaestroArticulos
    Inherits Form

#Region "Metodos Privados"

    ''' <summary>
    ''' Runs as one Try block, so any failure (bad number, missing lookup row, service error) ends
    ''' the save with a message box. Any dataset edits made before the failure stay in DatosArticulo
    ''' and ds_Barras.
    ''' </summary>
    Private Sub GuardarArticulo()
        Try

            Dim Ds_Respuesta As New DataSet
            Dim Ds_Response2 As New DataSet

            Dim Serial As String
            Dim Pesable As String

            Dim Exento As Boolean

            Dim CostoBsTotal As Decimal
            Dim CostoUsdTotal As Decimal

            Dim Perecedero As Boolean
            Dim Fechaexpiracion As DateTime

            ' Perecedero only mirrors the checkbox. The expiration date saved with it does not
            ' depend on it.
            If Chk_Perecedero.Checked = True Then
                Perecedero = True
            Else
                Perecedero = False
            End If

            ' Pesable and Serial are stored as the strings "SI"/"NO", while HasImei, ArtInv and
            ' the other flags below are stored as Booleans.
            If Chk_Pesable.Checked Then
                Pesable = "SI"
            Else
                Pesable = "NO"
            End If

            If Chk_Serializado.Checked Then
                Serial = "SI"
            Else
                Serial = "NO"
            End If

            ' Looks up the ds_Impuesto row whose CodigoImpuesto matches the selected tax, and
            ' marks the article exempt when its PorcImpuesto is 0. If no row matches,
            ' FirstOrDefault returns Nothing, and indexing it throws into the outer Catch.
            If ds_Impuesto.Tables(0).AsEnumerable().Where(Function(f) f.Field(Of String)("CodigoImpuesto") = Cbo_Impuesto.SelectedValue).FirstOrDefault()("PorcImpuesto") = 0D Then
                Exento = True
            Else
                Exento = False
            End If

            ' The expiration date is set to today on every save, whatever the perishable checkbox
            ' says.
            Fechaexpiracion = Date.Today

            ' Implicit String-to-Decimal conversion in the current culture. A blank or non-numeric
            ' cost throws and aborts the save. These totals are the same values written to CostoBs
            ' and CostoUSD.
            CostoBsTotal = Txt_Costo.Text
            CostoUsdTotal = Txt_CostoUSD.Text

            ' Starts with ten empty strings, so a slot whose controls are not found is saved as ""
            ' and not Nothing.
            Dim InformacionesAdicionales As String() = Enumerable.Repeat(String.Empty, 10).ToArray()

            ' Control names are built from the index. For example, Auxiliar = 3 looks for
            ' "Cbo_InformacionAdicional_3" and "Txt_InformacionAdicional_3", fills slot 2, and
            ' that slot is saved as Adicional03.
            For Auxiliar As Integer = 1 To 10
                ' The True argument makes Find search nested containers too, so the controls can
                ' sit inside panels or tabs.
                Dim combo As ComboBox = CType(Me.Controls.Find("Cbo_InformacionAdicional_" & Auxiliar, True).FirstOrDefault(), ComboBox)
                Dim texto As TextBox = CType(Me.Controls.Find("Txt_InformacionAdicional_" & Auxiliar, True).FirstOrDefault(), TextBox)

                ' Both controls of a pair must exist. If only one is found, the slot stays empty.
                If combo IsNot Nothing AndAlso texto IsNot Nothing Then
                    ' A visible combo takes priority over its textbox. A combo with no selection
                    ' contributes "" and never a null.
                    If combo.Visible Then
                        InformacionesAdicionales(Auxiliar - 1) = If(combo.SelectedValue Is Nothing, "", combo.SelectedValue.ToString())
                    Else
                        InformacionesAdicionales(Auxiliar - 1) = texto.Text
                    End If
                End If
            Next

            ' "A" means create and "U" means update. The choice follows whether MAESTRO_ART
            ' already holds a row, the same test used for the create/update branch below, and
            ' Accion is passed to the transaction log after a successful save.
            Dim Accion As String = "A"

            If DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                Accion = "U"
            End If

            ' When ExisteCodBarra returns "0", the typed barcode is appended to ds_Barras, tied to
            ' the article code and to the sale unit of measure from Txt_UMVenta.
            If ExisteCodBarra() = "0" Then
                Dim NuevaFila As DataRow

                NuevaFila = ds_Barras.Tables(0).NewRow
                NuevaFila("CodArticulo") = Txt_CodArticulo.Text
                NuevaFila("CodBarra") = Txt_CodBarra.Text
                NuevaFila("Id_UndMd") = Txt_UMVenta.Text

                ds_Barras.Tables(0).Rows.Add(NuevaFila)

            End If

            ' SelectedValue is converted to String so it can be sent to the service that returns
            ' the unit-of-measure group definition.
            Dim CodigoGrupoUM As String = CStr(Cbo_GrupoUM.SelectedValue)

            Dim GruposUM As DataSet = Ws.GetGrupoUndMedidaMaestroByCodigo(CodigoGrupoUM)

            ' Group Join plus "Not GrupoRelacion.Any()" works as a left anti-join. It yields the
            ' barcode rows whose Id_UndMd matches no row in the group's LINE table.
            Dim FilasSinRelacion As IEnumerable(Of DataRow) = From filaPrincipal In ds_Barras.Tables(0).AsEnumerable()
                                                              Group Join filaSecundaria In GruposUM.Tables("LINE").AsEnumerable()
                                                              On filaPrincipal.Field(Of String)("Id_UndMd") Equals filaSecundaria.Field(Of String)("Id_UndMd")
                                                              Into GrupoRelacion = Group
                                                              Where Not GrupoRelacion.Any()
                                                              Select filaPrincipal

            ' Orphaned barcode rows are moved to the sale unit. For example, a barcode on unit "X"
            ' when the group's LINE rows list only "Y" and "Z" gets Txt_UMVenta's value, so every
            ' barcode sent belongs to the selected group or to the sale unit.
            If FilasSinRelacion.Any() Then
                For Each Fila As DataRow In FilasSinRelacion
                    Fila("Id_UndMd") = Txt_UMVenta.Text
                Next
            End If

            Dim precio As Decimal
            Dim precioUSD As Decimal

            ' Finds the ART_PRECIOS rows for the price list chosen in Cbo_ListaPrecios. Only the
            ' first match is used.
            Dim filasEncontradas As DataRow() = DatosArticulo.Tables("ART_PRECIOS").AsEnumerable().
                Where(Function(f) f.Field(Of String)("CodigoListaPrecio") = Cbo_ListaPrecios.SelectedValue).ToArray()

            If filasEncontradas.Length > 0 Then
                ' FormatNumber rounds to two decimals as a formatted string, and CDec parses it
                ' back in the same culture. For example, 12.347 is stored as 12.35.
                precio = CDec(FormatNumber(filasEncontradas(0).Field(Of Decimal)("PrecioModificado"), 2))
                precioUSD = CDec(FormatNumber(filasEncontradas(0).Field(Of Decimal)("PrecioUSDModificado"), 2))
            Else
                'Manejar el caso en el que no se encuentren filas
                precio = FormatNumber(0, 2)
                precioUSD = FormatNumber(0, 2)
            End If

            ' Update path: only row 0 is edited, so MAESTRO_ART is expected to hold the single
            ' article being edited.
            If DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                'Proceso de Actualizacion

                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("CodArticulo") = Txt_CodArticulo.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("NomArticulo") = Txt_NomArticulo.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("GrpArticulo") = Cbo_Grupo.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("ListaPrecio") = ConfigPOS.ListaPrecio.CodListaPrecioSap
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("CodBarra") = Txt_CodBarra.Text
                ' First() throws if ConfigAlmacenes is empty, which aborts the save through the
                ' outer Catch.
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("CodigoAlmacenDefault") = ConfigPOS.ConfigAlmacenes.First().CodigoAlmacen
                ' Stock is reset to 0 and Estatus to False on both the update path and the create
                ' path.
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Existencia") = 0
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Precio") = precio
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Estatus") = False
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Exento") = Exento
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Impuesto") = Cbo_Impuesto.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("UMVenta") = Txt_UMVenta.Text
                ' Text values are assigned straight to the column. The DataRow converts them to
                ' the column type, and text that will not convert throws into the outer Catch.
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("FactorUM") = Txt_FactorUMVenta.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Pesable") = Pesable
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Tipo_Dist") = 1
                ' An inventory article gets 0 and a non-inventory article gets 1. The create path
                ' uses the same rule.
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("CantVent_Aut") = If(Chk_ArtInventario.Checked = True, 0, 1)
                ' The creation date is kept on update and is only filled in when the stored value
                ' is DBNull.
                If IsDBNull(DatosArticulo.Tables("MAESTRO_ART").Rows(0)("FechaCreacion")) Then DatosArticulo.Tables("MAESTRO_ART").Rows(0)("FechaCreacion") = Date.Today
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("FechaModificacion") = Date.Today
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Usuario") = Globales.Usuario
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("PrecioUsd") = precioUSD
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Disponible") = True
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Serial") = Serial
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("HasImei") = Chk_Imei.Checked
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("NomGrpArticulo") = Cbo_Grupo.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("PorcDescAuto") = 0
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("ArtInv") = Chk_ArtInventario.Checked
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("ArtVent") = Chk_ArtVenta.Checked
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("ArtCompra") = Chk_ArtCompra.Checked
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Bloqueado") = Chk_Bloquedo.Checked
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Cod_Categoria") = Cbo_Categoria.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Cod_Clase") = "N/A"
                ' Categoria receives the same selected value as Cod_Categoria, not the combo's
                ' display text.
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Categoria") = Cbo_Categoria.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Tipo") = Cbo_Tipo.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Composicion") = Cbo_Composicion.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("FormGeom") = Cbo_FormaGeometrica.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Textura") = Cbo_Textura.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("DescAdicional") = Txt_DescAdicional.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Color") = Cbo_Color.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Medida") = Txt_Medida.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("UndMedida") = "N/A"
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("CBM") = Txt_CBM.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("IdSubgrupo") = Cbo_SubGrupo.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Subgrupo") = Cbo_SubGrupo.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Departamento") = Cbo_Departamento.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Marca") = Cbo_Marca.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Perecedero") = Perecedero
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("FechaExpiracion") = Fechaexpiracion
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Lote") = Txt_Lote.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("CostoUSD") = CDec(Txt_CostoUSD.Text)
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("CostoBs") = CDec(Txt_Costo.Text)
                ' Because CostoBsTotal and CostoUsdTotal come from the same textboxes as CostoBs
                ' and CostoUSD, the unit-total costs equal the plain costs on every save.
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("CostoUnitarioTotalBs") = CostoBsTotal
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("CostoUnitarioTotalOM") = CostoUsdTotal
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("IDGrpUndMedida") = Cbo_GrupoUM.SelectedValue
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("UMCompra") = Txt_UMCompra.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("FactorUMCompra") = Txt_FactorUMCompra.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("CantMayor") = Txt_CantMayor.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Garantia") = Chk_Garantia.Checked
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("TiempoGarantia") = Txt_TiempoGarantia.Text
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("AplicaRRMM") = Chk_RRMM.Checked
                ' Slots 0 to 9 of InformacionesAdicionales map in order onto Adicional01 to
                ' Adicional10.
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Adicional01") = InformacionesAdicionales(0)
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Adicional02") = InformacionesAdicionales(1)
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Adicional03") = InformacionesAdicionales(2)
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Adicional04") = InformacionesAdicionales(3)
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Adicional05") = InformacionesAdicionales(4)
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Adicional06") = InformacionesAdicionales(5)
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Adicional07") = InformacionesAdicionales(6)
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Adicional08") = InformacionesAdicionales(7)
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Adicional09") = InformacionesAdicionales(8)
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("Adicional10") = InformacionesAdicionales(9)
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("NoVisbleBuscadorFront") = Chk_NoVisibleBuscadorFront.Checked
                DatosArticulo.Tables("MAESTRO_ART").Rows(0)("MargenDeGanancia") = Txt_MargGanancia.Text

            Else
                'Proceso de Creacion

                Dim NuevaFila As DataRow

                ' Create path: NewRow takes the table's schema, and the row joins MAESTRO_ART only
                ' after all its fields are set. This row must match the update path field for
                ' field, plus the three Alicuota columns.
                NuevaFila = DatosArticulo.Tables("MAESTRO_ART").NewRow
                NuevaFila("CodArticulo") = Txt_CodArticulo.Text
                NuevaFila("NomArticulo") = Txt_NomArticulo.Text
                NuevaFila("GrpArticulo") = Cbo_Grupo.SelectedValue
                NuevaFila("ListaPrecio") = ConfigPOS.ListaPrecio.CodListaPrecioSap
                NuevaFila("CodBarra") = Txt_CodBarra.Text
                NuevaFila("CodigoAlmacenDefault") = ConfigPOS.ConfigAlmacenes.First().CodigoAlmacen
                NuevaFila("Existencia") = 0
                NuevaFila("Precio") = precio
                NuevaFila("Estatus") = False
                NuevaFila("Exento") = Exento
                NuevaFila("Impuesto") = Cbo_Impuesto.SelectedValue
                NuevaFila("UMVenta") = Txt_UMVenta.Text
                NuevaFila("FactorUM") = Txt_FactorUMVenta.Text
                NuevaFila("Pesable") = Pesable
                NuevaFila("Tipo_Dist") = 1
                NuevaFila("CantVent_Aut") = If(Chk_ArtInventario.Checked = True, 0, 1)
                ' Both dates are today on creation. Later updates change only FechaModificacion.
                NuevaFila("FechaCreacion") = Date.Today
                NuevaFila("FechaModificacion") = Date.Today
                NuevaFila("Usuario") = Globales.Usuario
                NuevaFila("PrecioUsd") = precioUSD
                NuevaFila("Disponible") = True
                NuevaFila("Serial") = Serial
                NuevaFila("HasImei") = Chk_Imei.Checked
                NuevaFila("NomGrpArticulo") = Cbo_Grupo.Text
                NuevaFila("PorcDescAuto") = 0
                NuevaFila("ArtInv") = Chk_ArtInventario.Checked
                NuevaFila("ArtVent") = Chk_ArtVenta.Checked
                NuevaFila("ArtCompra") = Chk_ArtCompra.Checked
                NuevaFila("Bloqueado") = Chk_Bloquedo.Checked
                NuevaFila("Cod_Categoria") = Cbo_Categoria.SelectedValue
                NuevaFila("Cod_Clase") = "N/A"
                NuevaFila("Categoria") = Cbo_Categoria.SelectedValue
                NuevaFila("Tipo") = Cbo_Tipo.SelectedValue
                NuevaFila("Composicion") = Cbo_Composicion.SelectedValue
                NuevaFila("FormGeom") = Cbo_FormaGeometrica.SelectedValue
                NuevaFila("Textura") = Cbo_Textura.SelectedValue
                NuevaFila("DescAdicional") = Txt_DescAdicional.Text
                NuevaFila("Color") = Cbo_Color.SelectedValue
                NuevaFila("Medida") = Txt_Medida.Text
                NuevaFila("UndMedida") = "N/A"
                NuevaFila("CBM") = Txt_CBM.Text
                NuevaFila("IdSubgrupo") = Cbo_SubGrupo.SelectedValue
                NuevaFila("Subgrupo") = Cbo_SubGrupo.Text
                NuevaFila("Departamento") = Cbo_Departamento.SelectedValue
                NuevaFila("Marca") = Cbo_Marca.SelectedValue
                NuevaFila("Perecedero") = Perecedero
                NuevaFila("FechaExpiracion") = Fechaexpiracion
                NuevaFila("Lote") = Txt_Lote.Text
                NuevaFila("CostoUSD") = CDec(Txt_CostoUSD.Text)
                NuevaFila("CostoBs") = CDec(Txt_Costo.Text)
                ' The three Alicuota columns are zeroed only on creation. The update path leaves
                ' their stored values untouched.
                NuevaFila("AlicuotaTransporte") = 0D
                NuevaFila("AlicuotaImpuesto") = 0D
                NuevaFila("AlicuotaOtros") = 0D
                NuevaFila("CostoUnitarioTotalBs") = CostoBsTotal
                NuevaFila("CostoUnitarioTotalOM") = CostoUsdTotal
                NuevaFila("IDGrpUndMedida") = Cbo_GrupoUM.SelectedValue
                NuevaFila("UMCompra") = Txt_UMCompra.Text
                NuevaFila("FactorUMCompra") = Txt_FactorUMCompra.Text
                NuevaFila("CantMayor") = Txt_CantMayor.Text
                NuevaFila("Garantia") = Chk_Garantia.Checked
                NuevaFila("TiempoGarantia") = Txt_TiempoGarantia.Text
                NuevaFila("AplicaRRMM") = Chk_RRMM.Checked
                NuevaFila("Adicional01") = InformacionesAdicionales(0)
                NuevaFila("Adicional02") = InformacionesAdicionales(1)
                NuevaFila("Adicional03") = InformacionesAdicionales(2)
                NuevaFila("Adicional04") = InformacionesAdicionales(3)
                NuevaFila("Adicional05") = InformacionesAdicionales(4)
                NuevaFila("Adicional06") = InformacionesAdicionales(5)
                NuevaFila("Adicional07") = InformacionesAdicionales(6)
                NuevaFila("Adicional08") = InformacionesAdicionales(7)
                NuevaFila("Adicional09") = InformacionesAdicionales(8)
                NuevaFila("Adicional10") = InformacionesAdicionales(9)
                NuevaFila("NoVisbleBuscadorFront") = Chk_NoVisibleBuscadorFront.Checked
                NuevaFila("MargenDeGanancia") = Txt_MargGanancia.Text

                ' After this Add, MAESTRO_ART has a row, so until the table is cleared the next
                ' call takes the update path with Accion "U".
                DatosArticulo.Tables("MAESTRO_ART").Rows.Add(NuevaFila)

            End If

            ' The log entry and the form reset happen only when the service returns "0". If a
            ' create fails, the new row is removed from MAESTRO_ART, so the next attempt takes the
            ' create path again with Accion "A".
            If Ws.CreateUpdateArticulosKLKPOS(DatosArticulo, ds_Barras) = "0" Then

                ' Records the change with the arguments "4", the action letter, 1, the key column
                ' name and the article code.
                Ws.InsertOrUpdateTransaccionPOS("4", Accion, 1, "CodArticulo", Txt_CodArticulo.Text)

                MensajeLocal("Registro agregado satisfactoriamente", Globales.TipoMensaje.Exito)
                ' Runs after the success message, so the form is reset only when the save
                ' succeeded.
                LimpiarControles()
            Else
                ' On a failed update, the edited row 0 stays in DatosArticulo, so the user's
                ' changes remain for another attempt.
                If Accion = "A" Then DatosArticulo.Tables("MAESTRO_ART").Rows.Clear()
                MensajeLocal("Error al guardar el artículo", Globales.TipoMensaje.Advertencia)
            End If

        Catch exec As Exception
            ' The exception message is shown directly to the user. No result goes back to the
            ' caller.
            MsgBox($"Error en Funcion GuardarArticulo {exec.Message}")
        End Try

    End Sub

    ''' <summary>
    ''' Returns "0" when the barcode is free or already belongs to this article, and "1" on a
    ''' conflict or on any error.
    ''' </summary>
    Private Function ValidarCodBarra() As String
        Try
            Dim codigoBarra As String = Txt_CodBarra.Text
            ' Asks the service which articles carry the barcode typed in Txt_CodBarra.
            Dim responseSet As DataSet = Ws.GetItemCodeByCodeBarPOS_SAP_Articulo(codigoBarra)

            ' An empty reply, with no tables or no rows, falls through to "0".
            If responseSet.Tables.Count > 0 AndAlso responseSet.Tables(0).Rows.Count > 0 Then
                ' The filter doubles single quotes so the DataTable.Select expression stays well
                ' formed. For example, a barcode O'K becomes CodBarra = 'O''K'.
                Dim resultados = responseSet.Tables(0).Select($"CodBarra = '{codigoBarra.Replace("'", "''")}'")

                If resultados.Length > 0 Then
                    For Each row As DataRow In resultados
                        ' A conflict is a matching row whose CodArticulo differs from the article
                        ' on screen. "And" evaluates both comparisons, and the CodArticulo
                        ' comparison is late-bound against the row's Object value.
                        If Txt_CodArticulo.Text <> row("CodArticulo") And codigoBarra = row("CodBarra") Then
                            ' Only the first conflicting article is reported, and the function
                            ' returns right after the message.
                            MensajeLocal($"El código de barra ({codigoBarra}) ya se encuentra asignado al articulo: {row("CodArticulo")}", Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If
                    Next
                End If
            End If

            Return "0"
        Catch ex As Exception
            ' Any failure, including a service error, reports "1" with no message to the user, so
            ' the barcode is treated the same as one in conflict.
            Return "1"
        End Try
    End Function

#End Region

End Class
