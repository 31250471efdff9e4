' Looks up an article for the supplier invoice form, fills the line-entry fields from its
' per-warehouse data, and checks the entry before it is added. A barcode (BuscarArtCodBarra) or
' the search button (Btn_BusquedaArticulo_Click) first checks the warehouse, rate and currency,
' then fills the shared ds_Articulo and passes the first row's CodArticulo to AsignarArticulo.
' AsignarArticulo replaces ds_Articulo with that article's warehouse data and rejects blocked or
' non-purchase articles. For serialized or perishable articles it opens a modal dialog, then
' renumbers the SERIAL or LOTES rows of DatosFactProveedor. Btn_Agregar_Click adds the line only
' when ValidarArticuloAgregar returns "0".
Imports NORVALOR_ComponentesVisuales.NORVALOR_BO

Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Codigo has no declared type, so it arrives as Object; the four checks below run in the same
    ''' order as in the search button handler, and the first failure shows a warning, focuses its
    ''' field and stops the search.
    ''' </summary>
    Private Sub BuscarArtCodBarra(ByVal Codigo)
        'Por Codigo de Barra
        If Trim(Txt_CodAlmacen.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            Exit Sub
        End If

        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If
        ' Any rate below 0.000001 is rejected, so 0, -1 and 0.0000005 all fail here.
        If (CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001) Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If

        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Exit Sub
        End If

        Dim TempStr As String
        ' When the barcode lookup returns a non-empty string it replaces the typed code; otherwise
        ' the typed code is used unchanged.
        TempStr = Ws.GetBarrasPOS(Codigo)
        If TempStr <> "" Then
            Codigo = TempStr
        End If

        ds_Articulo = Ws.GetArticuloAByCodBusqueda(Codigo)

        ' When the code matches nothing, the entry fields keep their previous values and no
        ' message is shown.
        If ds_Articulo.Tables.Count > 0 Then
            If ds_Articulo.Tables(0).Rows.Count > 0 Then
                AsignarArticulo(ds_Articulo.Tables(0).Rows(0).Item("CodArticulo"), Txt_CodAlmacen.Text)
            End If
        End If
    End Sub

    Private Sub Btn_BusquedaArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BusquedaArticulo.Click
        If Trim(Txt_CodAlmacen.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            Exit Sub
        End If
        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If
        If (CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001) Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        End If

        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Exit Sub
        End If


        ' BuscarArticulo leaves in ds_Articulo either the dialog's result or the result of its own
        ' fixed-code lookup.
        BuscarArticulo()

        If ds_Articulo.Tables.Count > 0 Then
            If ds_Articulo.Tables(0).Rows.Count > 0 Then
                AsignarArticulo(ds_Articulo.Tables(0).Rows(0).Item("CodArticulo"), Txt_CodAlmacen.Text)
            End If
        End If
    End Sub

    Private Sub BuscarArticulo()
        ' Reloading ds_Articulo before the dialog opens means a previous search's article is not
        ' reused when the dialog returns no rows.
        ds_Articulo = Ws.GetArticuloAByCodBusqueda("0x0x0")

        Dim Frm As New Frm_Busqueda

        With Frm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "ARTICULO_BYALMACEN"
            .AlmacenBusqueda = Txt_CodAlmacen.Text
            .ProveedorBusqueda = Txt_CodProveedor.Text

            .Text = "Buscar Articulo"
            .Lbl_Buscar.Text = "Código/Nombre"
            .ShowDialog()
        End With
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here once
        ' its results are no longer needed.
        Frm.Dispose()

        ' The dialog's results are read from the shared Ds_GBusqueda and copied only when its
        ' first table has rows.
        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ds_Articulo = Ds_GBusqueda.Copy
            End If
        End If

        ' Reset removes both the tables and the schema, so the next search starts from an empty
        ' Ds_GBusqueda.
        Ds_GBusqueda.Reset()
    End Sub

    Private Sub AsignarArticulo(ByVal CodArticulo As String, CodAlmacen As String)
        ' The existence query below replaces ds_Articulo completely, so the next check looks only
        ' at that query's result.
        ds_Articulo.Reset()

        ds_Articulo = Ws.GetArticuloExistenciaPorAlmacen(CodArticulo, CodAlmacen)

        ' The query result must contain a first table; when it has no rows, the fields are left as
        ' they are and only the quantity box gets focus.
        If ds_Articulo.Tables(0).Rows.Count > 0 Then

            'LO PRIMERO QUE HACEMOS ES IDENTIFICAR QUE EL ARTICULO ESTE DEFINIDOS COMO DE COMPRA

            If CBool(ds_Articulo.Tables(0).Rows(0).Item("Bloqueado")) Then
                ' The blocked check runs before the purchase check, so a blocked article that is
                ' also not for purchase gets only the blocked message.
                MessageBox.Show("El artículo seleccionado se encuentra bloqueado, Por favor verifique.", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)

                LimpiarAgregar()
                Exit Sub
            Else
                ' ArtCompra is converted to Boolean implicitly; a false value rejects the article
                ' and clears the entry fields.
                If Not ds_Articulo.Tables(0).Rows(0).Item("ArtCompra") Then
                    MessageBox.Show("El artículo seleccionado no se encuentra definido como artículo de compra, por favor verifique", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    LimpiarAgregar()
                    Exit Sub
                End If
            End If

            'CUANDO ES ASI, DEBEMOS COLOCAR LA INFORMACION EN LOS CAMPOS INDICADOS
            If IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")) Then
                Txt_CodArticulo.Text = ""
            Else
                Txt_CodArticulo.Text = CStr(ds_Articulo.Tables(0).Rows(0).Item("CodArticulo"))
            End If

            If IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("NomArticulo")) Then
                txt_descripcion.Text = ""
            Else
                txt_descripcion.Text = CStr(ds_Articulo.Tables(0).Rows(0).Item("NomArticulo"))
            End If

            'COSTOS EN USD O SI ES EN BS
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

            'Margen de ganancia
            If IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("MargenDeGanancia")) Then
                Txt_Mganancia.Text = FormatNumber(0, 2)
            Else
                Txt_Mganancia.Text = FormatNumber(ds_Articulo.Tables(0).Rows(0).Item("MargenDeGanancia"), 2)
            End If

            'PERMITE DECIMALES O NO
            PermiteDecimales = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Pesable")) = "SI", True, False)

            If PermiteDecimales Then
                Txt_Cantidad.Text = FormatNumber(0, 2)
            Else
                Txt_Cantidad.Text = FormatNumber(0, 0)
            End If

            'SI ES SERIALIZADO
            If Not IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("Serial")) And Not IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("HasImei")) Then

                ' The article counts as serialized when Serial is "SI" in any case or HasImei is
                ' true.
                If UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0).Item("HasImei") Then
                    'El articulo se encuentra serializado.

                    'Validamos Que El articulo no se encuentre agregado
                    If ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text) Then
                        MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
                        LimpiarAgregar()
                        Exit Sub
                    End If

                    Frm_FacturaDeProveedorSerial.Lbl_CodArticulo.Text = Txt_CodArticulo.Text
                    Frm_FacturaDeProveedorSerial.Lbl_NomArticulo.Text = txt_descripcion.Text
                    Frm_FacturaDeProveedorSerial.Art_Serilizado = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI", True, False)
                    Frm_FacturaDeProveedorSerial.Art_IMEI = CBool(ds_Articulo.Tables(0).Rows(0).Item("HasImei")) 'Identificador si El articulo usa o no IMEI

                    Dim dtTemp As New Data.DataTable
                    ' Clone copies only the columns of the SERIAL table, so the dialog receives an
                    ' empty table with that structure.
                    dtTemp = DatosFactProveedor.Tables("SERIAL").Clone

                    With Frm_FacturaDeProveedorSerial
                        .StartPosition = FormStartPosition.CenterScreen
                        ' The dialog gets the number the new line will have: with 3 lines already
                        ' in LINE, it gets 4.
                        .NroLineaDoc = DatosFactProveedor.Tables("LINE").Rows.Count + 1
                        .DatosSerial = dtTemp.Copy
                        .TopMost = True
                        .BringToFront()
                        .ShowDialog()
                    End With

                    'Evaluando la bandera devuelta
                    If Not ContinuaAgregarSeriales Then
                        'Hubo error en el registro de los seriales
                        LimpiarAgregar()
                        Exit Sub
                    Else
                        ' After a successful dialog, each SERIAL row gets NroLinea equal to its
                        ' position: five rows become 1 to 5, whatever values they held before.
                        Dim NumeroLinea As Integer = 0
                        For Each Row As DataRow In DatosFactProveedor.Tables("SERIAL").Rows
                            NumeroLinea = NumeroLinea + 1
                            Row.Item("NroLinea") = NumeroLinea
                        Next
                        ' AcceptChanges applies to the whole DatosFactProveedor dataset and marks
                        ' every row in every table as unchanged.
                        DatosFactProveedor.AcceptChanges()
                        PintarCeldasEspeciales()

                    End If
                    ' Serialized articles end here, so they skip the perishable check and the
                    ' quantity focus below.
                    Exit Sub 'Detenemos la ejecucion del codigo para los articulos serializados

                End If

            End If

            'Si es perecedero y requiaere agregar el lote
            If Not IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("Perecedero")) Then
                ' Perishable articles follow the same steps as the serial path, using the LOTES
                ' table and the lots dialog instead.
                If ds_Articulo.Tables(0).Rows(0).Item("Perecedero") Then

                    'Validamos Que El articulo no se encuentre agregado
                    If ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text) Then
                        MensajeLocal("El articulo ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
                        LimpiarAgregar()
                        Exit Sub
                    End If

                    Frm_FacturaDeProveedorLotes.Lbl_CodArticulo.Text = Txt_CodArticulo.Text
                    Frm_FacturaDeProveedorLotes.Lbl_NomArticulo.Text = txt_descripcion.Text


                    ' The lots dialog gets the same decimal rule that the Pesable column set for
                    ' the quantity field above.
                    Frm_FacturaDeProveedorLotes.PermiteDecimales = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Pesable")) = "SI", True, False)

                    Dim dtTemp As New Data.DataTable
                    dtTemp = DatosFactProveedor.Tables("LOTES").Clone

                    With Frm_FacturaDeProveedorLotes
                        .StartPosition = FormStartPosition.CenterScreen
                        .NroLineaDoc = DatosFactProveedor.Tables("LINE").Rows.Count + 1
                        ' The purchase unit-of-measure factor comes from FactorUMCompra and is
                        ' passed to the lots dialog without any null check.
                        .FactorUM = ds_Articulo.Tables(0).Rows(0).Item("FactorUMCompra")
                        .DatosLotes = dtTemp.Copy
                        .TopMost = True
                        .BringToFront()
                        .ShowDialog()
                    End With

                    'Evaluando la bandera devuelta
                    If Not ContinuaAgregarSeriales Then
                        'Hubo error en el registro de los lotes
                        LimpiarAgregar()
                        ' The lots path reads the same ContinuaAgregarSeriales flag as the serial
                        ' path and clears the entry when it is false.
                        Exit Sub
                    Else
                        ' Renumbers each LOTES row with its position, in the same way as the
                        ' SERIAL renumbering above.
                        Dim NumeroLinea As Integer = 0
                        For Each Row As DataRow In DatosFactProveedor.Tables("LOTES").Rows
                            NumeroLinea = NumeroLinea + 1
                            Row.Item("NroLinea") = NumeroLinea
                        Next
                        DatosFactProveedor.AcceptChanges()
                        PintarCeldasEspeciales()

                    End If
                    Exit Sub 'Detenemos la ejecucion del codigo para los articulos perecederos

                End If
            End If

            ' Articles that are neither serialized nor perishable stop here, with the quantity
            ' selected so that typing replaces it.
            Txt_Cantidad.Focus()
            Txt_Cantidad.SelectAll()
        Else
            Txt_Cantidad.Focus()
        End If
    End Sub

    Private Sub Btn_Agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Agregar.Click
        'Verificamos que todos los datos esten OK para Clavar el Articulo
        If ValidarArticuloAgregar() = "0" Then
            ' The line is added only on "0"; any other result means a warning has already been
            ' shown.
            AgregarArticulo()
        End If
    End Sub


    ''' <summary>
    ''' Returns "0" when the line can be added and "1" otherwise; the checks run in a fixed order,
    ''' and the first failure shows its message, focuses its field where there is one, and returns.
    ''' </summary>
    Function ValidarArticuloAgregar() As String
        'retorna cero cuando es posible seguir otro valor si no es posible colcar el articulo

        If Len(Trim(Txt_CodArticulo.Text)) = 0 Then
            MensajeLocal("Debe ingresar un artículo", Globales.TipoMensaje.Advertencia)

            ValidarArticuloAgregar = "1"
            Exit Function
        End If

        If Len(Trim(Txt_Cantidad.Text)) = 0 Then
            MensajeLocal("Debe ingresar una cantidad", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()

            ValidarArticuloAgregar = "1"
            Exit Function
        End If

        ' Quantities below 0.000001 are rejected, so 0 and negative amounts both fail.
        If (CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 0.000001) Then
            MensajeLocal("La cantidad a ingresar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()

            ValidarArticuloAgregar = "1"
            Exit Function
        End If

        If Len(Trim(Txt_CodAlmacen.Text)) = 0 Then
            MensajeLocal("Debe seleccionar un almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()

            ValidarArticuloAgregar = "1"
            Exit Function
        End If

        If Len(Trim(Txt_Costo.Text)) = 0 Then
            MensajeLocal("Debe ingresar el costo", Globales.TipoMensaje.Advertencia)
            Txt_Costo.Focus()

            ValidarArticuloAgregar = "1"
            Exit Function
        End If

        If Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()

            ValidarArticuloAgregar = "1"
            Exit Function
        End If

        If (CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001) Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()

            ValidarArticuloAgregar = "1"
            Exit Function
        End If

        If Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()

            ValidarArticuloAgregar = "1"
            Exit Function
        End If

        'Verificamos si se la articulo tiene costo distinto al actual mayor al porcentaje configurado
        If ds_Articulo.Tables.Count = 0 OrElse ds_Articulo.Tables(0).Rows.Count = 0 Then
            ' The code box can still hold an article that the last search did not load.
            MensajeLocal("Debe ingresar un artículo", Globales.TipoMensaje.Advertencia)

            ' The article code box can hold text while ds_Articulo has no article row, so this is
            ' checked before any cost comparison reads row 0.
            ValidarArticuloAgregar = "1"
            Exit Function
        ElseIf Cmb_Moneda.Text = "USD" Then
            ' The cost check runs only when the rounded entered cost differs from the rounded
            ' stored cost; a null stored cost skips it.
            If Not IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("CostoUSD")) AndAlso FormatNumber(Txt_Costo.Text, 2) <> FormatNumber(ds_Articulo.Tables(0).Rows(0).Item("CostoUSD"), 2) Then
                ' The threshold is the stored cost raised by the configured percentage: a stored
                ' 10.00 with 15 gives 11.50, so an entered 11.60 warns and 11.50 does not.
                Dim CostoDUp As Decimal = ((CDbl(FormatNumber(ds_Articulo.Tables(0).Rows(0).Item("CostoUSD"), 2)) * (1 + (ConfigPOS.PorcNotifDifUltimoCostoCompra / 100))))
                If CDec(FormatNumber(CDec(Txt_Costo.Text), 2)) > CDec(FormatNumber(CostoDUp, 2)) Then
                    ' The warning is informational only; validation still continues and can return
                    ' "0".
                    MsgBox(String.Format("El nuevo costo excede el costo actual en mas de un {0}%", FormatNumber(ConfigPOS.PorcNotifDifUltimoCostoCompra, 2)), vbInformation)
                End If
            End If
        Else
            If Not IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("CostoBs")) AndAlso FormatNumber(Txt_Costo.Text, 2) <> FormatNumber(ds_Articulo.Tables(0).Rows(0).Item("CostoBs"), 2) Then
                ' Same threshold as the USD case, computed from CostoBs for any other currency.
                Dim CostoDUp As Decimal = ((CDbl(FormatNumber(ds_Articulo.Tables(0).Rows(0).Item("CostoBs"), 2)) * (1 + (ConfigPOS.PorcNotifDifUltimoCostoCompra / 100))))
                If CDec(FormatNumber(CDec(Txt_Costo.Text), 2)) > CDec(FormatNumber(CostoDUp, 2)) Then
                    MsgBox(String.Format("El nuevo costo excede el costo actual en mas de un {0}%", FormatNumber(ConfigPOS.PorcNotifDifUltimoCostoCompra, 2)), vbInformation)
                End If
            End If
        End If


        ' Reached only after every check passes, including when a cost warning was shown.
        ValidarArticuloAgregar = "0"
    End Function

End Class
