Partial Public Class Frm_Busqueda
    Inherits Form


    ''' <summary>
    ''' Sends the current grid row, or the ticked rows in the selector cases, to the form chosen by
    ''' Me.Caso, then clears Caso and closes. Cell values reach Trim and String variables through
    ''' implicit conversion, so a DBNull cell throws InvalidCastException, and a column name the
    ''' grid lacks throws ArgumentException.
    ''' </summary>
    Private Sub pasar()
        ' With no rows there is no current cell, so the dialog stays open and Caso is left
        ' unchanged.
        If Me.Grd_Busqueda.RowCount = 0 Then
        Else

            ' Single-record cases read this row. The ticked-row cases ignore it and filter on the
            ' Checked column instead.
            Dim fila As Integer = Me.Grd_Busqueda.CurrentCell.RowIndex

            ' Caso is compared with these literals, spaces and the Ñ in the donation cases
            ' included. A value with no match passes nothing but still reaches the reset and close
            ' below.
            Select Case Me.Caso
                ' Each single-record case reads named cells of row fila, so the grid's query has
                ' to supply exactly those column names for the chosen Caso. Here the trimmed store
                ' code and store name go to two controls on Frm_Parametrizacion, and no method of
                ' that form is called.
                Case "BUSCARALMACENSAP"
                    Frm_Parametrizacion.txt_IdAlmacen.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value)
                    ' The assignments run in order, so if the name cell fails to convert,
                    ' txt_IdAlmacen already holds the new code while txt_DescripcionAlm keeps its
                    ' old text. The same partial update holds for every multi-field case below:
                    ' fields written before the failing cell keep their new values.
                    Frm_Parametrizacion.txt_DescripcionAlm.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreAlmacen").Value)
                Case "BUSCARCLIENTESAP"
                    ' Code goes to the text box and name to the label. Trim removes leading and
                    ' trailing spaces from both.
                    Frm_Parametrizacion.Txt_CodClienteContado.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CardCode").Value)
                    Frm_Parametrizacion.Lbl_NomClienteContado.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CardName").Value)
                ' This case and BUSCARLISTAPRECIOSAPMAYOR below read the same two columns,
                ' CodigoListaPrecio and NombreListaPrecio. They differ only in which pair of
                ' Frm_Parametrizacion controls receives them.
                Case "BUSCARLISTAPRECIOSAP"
                    Frm_Parametrizacion.Txt_listaprecioSAP.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoListaPrecio").Value)
                    Frm_Parametrizacion.Lbl_NombreListaPrecio.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreListaPrecio").Value)
                Case "BUSCARLISTAPRECIOSAPMAYOR"
                    Frm_Parametrizacion.Txt_ListaPrecioMayor.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoListaPrecio").Value)
                    Frm_Parametrizacion.Lbl_NombreListaPrecioMayor.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreListaPrecio").Value)
                Case "BUSCARCMONEDASSAP"
                    ' Currency code and description are written as trimmed text. No formatting or
                    ' check of the code is done here, so whatever the row holds is shown.
                    Frm_Parametrizacion.Txt_CodMoneda.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoMoneda").Value)
                    Frm_Parametrizacion.Lbl_NomMoneda.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("DescripcionMoneda").Value)
                Case "BUSCARIMPUESTOSAP"
                    Frm_Parametrizacion.Txt_ImpuestoBenefecio.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoImpuesto").Value)
                    Frm_Parametrizacion.Lbl_NombreImpuestoBeneficio.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreImpuesto").Value)
                    ' PorcImpuesto goes through Trim, so the rate reaches PorcImpuestoPagoE as
                    ' text. If that field is numeric, the text is converted on assignment, and
                    ' text that is not a number throws there, after the code and name are already
                    ' shown.
                    Frm_Parametrizacion.PorcImpuestoPagoE = Trim(Me.Grd_Busqueda.Rows(fila).Cells("PorcImpuesto").Value)

                Case "BUSQUEDADEGRUPOARTICULO_PPL"
                    ' ToString before Trim turns a DBNull cell into an empty code instead of an
                    ' InvalidCastException, but a cell holding Nothing throws
                    ' NullReferenceException.
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id").Value.ToString)
                    ' Only the group code is written; this case sets no description control on
                    ' Frm_Parametrizacion.
                    Frm_Parametrizacion.Txt_GrpArtAjus.Text = cod
                Case "RETENCIONES"
                    ' The retention case fills Frm_Empresa with trimmed code and name, then the
                    ' formatted rate. A failure while converting the rate leaves code and name
                    ' already written.
                    Frm_Empresa.txt_CodigoRet.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value)
                    Frm_Empresa.Txt_NombreRet.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Nombre").Value)
                    ' FormatNumber converts the trimmed rate text to a number and rounds to two
                    ' decimals with the current culture's separators. "16" shows as "16.00", and
                    ' "1234.5" shows as "1,234.50" under en-US. Non-numeric text throws
                    ' InvalidCastException.
                    Frm_Empresa.Txt_PorcRet.Text = FormatNumber(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Tasa").Value), 2)
                Case "BUSQUEDA_MAESTRO_ALMACEN"
                    ' The code is first taken into a String without Trim, so a DBNull cell throws
                    ' on this line. Trim is applied only in the call to BuscarAlmacen.
                    Dim codigo As String = Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value
                    Frm_MaestroAlmacen.BuscarAlmacen(Trim(codigo))
                Case "BUSQUEDA_SUCURSALES"
                    Dim codsucursal As String = Me.Grd_Busqueda.Rows(fila).Cells("CodSucursal").Value
                    ' Unlike the store and location cases around it, codsucursal is passed to
                    ' BuscarSucursal without Trim, so any spaces in the cell reach that method
                    ' unchanged.
                    Frm_MaestroAlmacen.BuscarSucursal(codsucursal)
                Case "BUSQUEDA_UBICACION_MAESTRO_ALMACEN"
                    Dim ubicacion As String = Me.Grd_Busqueda.Rows(fila).Cells("CodUbicacion").Value
                    ' The location code is only written into Txt_UbicacionDefault; no method of
                    ' Frm_MaestroAlmacen is called in this case.
                    Frm_MaestroAlmacen.Txt_UbicacionDefault.Text = Trim(ubicacion)
                Case "BUSQUEDA_ALMACEN_UBICACION"
                    Dim codigoalmacen As String = Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value
                    ' The store code reaches Txt_CodAlmacen untrimmed. On the next line the name
                    ' goes to Lbl_Almacen through a plain Object-to-String conversion, also
                    ' untrimmed.
                    Frm_MaestroUbicaciones.Txt_CodAlmacen.Text = codigoalmacen
                    Frm_MaestroUbicaciones.Lbl_Almacen.Text = Me.Grd_Busqueda.Rows(fila).Cells("NombreAlmacen").Value
                Case "BUSQUEDA_MAESTRO_UBICACION"
                    Dim ubicacion As String = Me.Grd_Busqueda.Rows(fila).Cells("CodUbicacion").Value
                    ' Trim is applied when the location is passed to BuscarUbicacion, not when it
                    ' is read into ubicacion, so the local variable holds the raw cell text.
                    Frm_MaestroUbicaciones.BuscarUbicacion(Trim(ubicacion))
                Case "BUSCARCTAMERCHANT1"
                    Dim cuenta As String = Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value
                    ' Same read-then-trim order: the account code from column Codigo is trimmed
                    ' only as the argument of BuscarCuenta.
                    Frm_CtaMerchant.BuscarCuenta(Trim(cuenta))
                Case "BUSCARCUENTAMERCHANT"
                    ' The merchant-account cases each write one code and description pair into
                    ' Frm_CtaMerchant. They differ only in source columns and target controls, so
                    ' a new case has to match both the grid's column names and the form's control
                    ' names.
                    Frm_CtaMerchant.Txt_CodCtaSAP.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoCuenta").Value)
                    Frm_CtaMerchant.Lbl_Descripcion.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("DescripcionCuenta").Value)
                Case "BUSCARCUENTABANCARIAMERCHANT"
                    ' Bank code and name go to the bank-account controls.
                    ' BUSCARBANCOFORMAPAGOMERCHANT below reads the same two columns but writes
                    ' them to txt_banco and lbl_banco.
                    Frm_CtaMerchant.txt_cuentaBancaria.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoBanco").Value)
                    Frm_CtaMerchant.Lbl_CuentaBanco.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreBanco").Value)
                Case "BUSCARTARJETAMERCHANT"
                    Frm_CtaMerchant.Txt_tarjeta.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoTarjeta").Value)
                    Frm_CtaMerchant.Lbl_tarjeta.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreTarjeta").Value)
                Case "BUSCARBANCOFORMAPAGOMERCHANT"
                    Frm_CtaMerchant.txt_banco.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoBanco").Value)
                    Frm_CtaMerchant.lbl_banco.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreBanco").Value)
                Case "BUSCARCAJAERPFORMAPAGOMERCHANT"
                    ' Code and name come from the first two columns by position, so reordering the
                    ' query columns changes what lands in these fields.
                    Frm_CtaMerchant.txt_caja.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells(0).Value)
                    ' Cells(1) throws ArgumentOutOfRangeException when the grid has only one
                    ' column.
                    Frm_CtaMerchant.lbl_caja.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells(1).Value)

                Case "MOTIVOS_NC"
                    ' The reason cases each hand one trimmed code to an AsignarMotivo method on a
                    ' different master form. No description is passed, so each form receives only
                    ' the code.
                    Frm_MaestroMotivosNC.AsignarMotivo(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoMotivo").Value))
                Case "MOTIVOS_NotaDebito"
                    Frm_MaestroMotivosNDebito.AsignarMotivo(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoMotivo").Value))
                Case "MOTIVOS_AjusteInv"
                    ' This case reads column CodMotivo, while the other reason cases read
                    ' CodigoMotivo, so its grid query must use that name.
                    Frm_MaestroMotivosAjustesInv.AsignarMotivo(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodMotivo").Value))
                Case "MOTIVOS_Descuentos"
                    Frm_MaestroMotivosDescuentos.AsignarMotivo(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoMotivo").Value))
                Case "MOTIVOS_CambioPrecio"
                    Frm_MaestroMotivosCambioPrecios.AsignarMotivo(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoMotivo").Value))
                Case "CANAL_DE_VENTA"
                    ' Sales channel and shipping method both read column Codigo and call their own
                    ' assignment method with the trimmed value.
                    Frm_MaestroCanalesDeVenta.AsignarCanalDeVenta(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value))
                Case "MEDIOS_DE_ENVIO"
                    Frm_MaestroMediosDeEnvio.AsignarMedioDeEnvio(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value))
                Case "BUSQUEDA_MAESTRO_TIPO_CONTRIBUYENTE"
                    Frm_MaestroTipoContribuyente.BuscarTipoContribuyente(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value))
                Case "BUSCAR_ARTICULO_AUDITORIA_PRECIO"
                    ' The article code is written twice, to the visible Txt_CodArticulo and to the
                    ' form's CodArticulo field. Each write reads and trims the same cell
                    ' separately.
                    Frm_AuditoriaCambioPrecio.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_AuditoriaCambioPrecio.CodArticulo = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "NIVEL_USUARIO"
                    ' cod is trimmed when it is read, so BuscarUsuario receives the cleaned value.
                    ' This case reads column UserID, while USUARIO and USUARIO_WALLET below read
                    ' Id_Usuario.
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("UserID").Value)
                    Frm_NivelesUsuarios.BuscarUsuario(cod)
                Case "USUARIO"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_Usuario").Value)
                    Frm_Usuarios.BuscarUsuario(cod)
                Case "USUARIO_WALLET"
                    ' Grd_Busqueda without Me. is the same grid as Me.Grd_Busqueda elsewhere in
                    ' this method.
                    Frm_AsignarGrupoWallet.BuscarUsuario(Trim(Grd_Busqueda.Rows(fila).Cells("Id_Usuario").Value))
                Case "BUSCARVENDEDORSAP"
                    ' The text box receives NombreVendedor and the label receives CodigoVendedor,
                    ' so on Frm_Usuarios the seller name is what Txt_VenSap.Text holds.
                    Frm_Usuarios.Txt_VenSap.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreVendedor").Value)
                    Frm_Usuarios.Lbl_VendedorSap.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoVendedor").Value)

                Case "USUARIO_APP_MOVIL"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoUsuario").Value)
                    Frm_UsuariosAppMovil.BuscarUsuario(cod)

                Case "BUSCAR_VENDEDOR_APP_MOVIL"
                    ' Unlike BUSCARVENDEDORSAP, where the code goes to a label, this form keeps
                    ' the code in Txt_VenSap.Tag as a trimmed String.
                    Frm_UsuariosAppMovil.Txt_VenSap.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreVendedor").Value)
                    ' Text shows the seller name and Tag carries the seller code.
                    Frm_UsuariosAppMovil.Txt_VenSap.Tag = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoVendedor").Value)
                Case "VENDEDOR"
                    ' The seller code is trimmed before it reaches Ws.GetSapVendedoresById.
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoVendedor").Value)
                    ' Cases that assign Ds_GBusqueda touch no form. The fetched record is only
                    ' left in Ds_GBusqueda for whatever reads it once the dialog has closed.
                    Ds_GBusqueda = Ws.GetSapVendedoresById(cod)

                Case "REPARTIDOR"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value)
                    ' The delivery-person case follows the same pattern. Only Ds_GBusqueda
                    ' changes, taking the result of GetRepartidorById for the trimmed Codigo.
                    Ds_GBusqueda = Ws.GetRepartidorById(cod)

                Case "BUSCARCAJA"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodCaja").Value)
                    ' The box code goes trimmed to Frm_Caja.BuscarCaja, and no Frm_Caja control is
                    ' written directly here.
                    Frm_Caja.BuscarCaja(cod)
                ' BUSCARFPAGOCAJAS is in the multi-select list that double-click does not confirm.
                ' Which rows it adds depends only on the Checked column, not on fila.
                Case "BUSCARFPAGOCAJAS"
                    ' Each ticked row is written into the id and description boxes and then
                    ' Btn_AgregarFormaPago is clicked in code, so the add handler runs once per
                    ' row and reads those boxes. The boxes must be filled before the click, and
                    ' after the loop they hold the last ticked row. PerformClick raises Click only
                    ' while the button is visible and enabled. With nothing ticked, nothing is
                    ' added.
                    For Each Row As DataGridViewRow In Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(x) x.Cells("Checked").Value = True).Select(Function(x) x).ToArray()
                        Frm_Caja.txt_IdFPago.Text = Trim(Row.Cells("CodFPago").Value)
                        Frm_Caja.txt_DescripcionFPago.Text = Trim(Row.Cells("Descripcion").Value)
                        Frm_Caja.Btn_AgregarFormaPago.PerformClick()
                    Next
                ' Also a multi-select case, so the refund methods added depend only on which rows
                ' are ticked.
                Case "BUSCARFORMAREINTEGROCAJAS"
                    ' Same fill-then-click pattern as the payment-method loop, run once per ticked
                    ' row through Btn_AgregarFormaReintegro.
                    For Each Row As DataGridViewRow In Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(x) x.Cells("Checked").Value = True).Select(Function(x) x).ToArray()
                        Frm_Caja.Txt_ID_FormaReintegro.Text = Trim(Row.Cells("CodFPago").Value)
                        Frm_Caja.Txt_Nombre_FormaReintegro.Text = Trim(Row.Cells("Descripcion").Value)
                        Frm_Caja.Btn_AgregarFormaReintegro.PerformClick()
                    Next
                Case "BUSCARALMACENSAPCAJAS"
                    ' The store code is read into a String without Trim and trimmed when written,
                    ' while the name is trimmed inline. Both end up on Frm_Caja.
                    Dim codigo As String = Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value
                    Frm_Caja.txt_IdAlmacen.Text = Trim(codigo)
                    Frm_Caja.txt_DescripcionAlm.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreAlmacen").Value)
                Case "BUSCARSERIESAP"
                    ' Only the series is written; this case gives Frm_Caja no description for it.
                    Frm_Caja.Txt_SerieSap.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Serie").Value)
                Case "DEPARTAMENTOCAJA"
                    ' The department text box receives the Descripcion column, not a code.
                    Frm_Caja.Txt_Departamento.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Descripcion").Value)
                Case "BUSCARENCARGADO"
                    ' Id_Cargo goes to txt_EncargadoCaja and Nombre to Lbl_NomEncargado, both
                    ' trimmed.
                    Frm_Caja.txt_EncargadoCaja.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_Cargo").Value)
                    Frm_Caja.Lbl_NomEncargado.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Nombre").Value)
                Case "BUSCARFORMAPAGO"
                    ' codigo is read before ConfigPOS.SubTipoERP is tested, so a DBNull code
                    ' throws here, whichever form would have received it.
                    Dim codigo As String = Me.Grd_Busqueda.Rows(fila).Cells("CodFPago").Value

                    ' Only the subtypes "2K8" and "2KDOCE" route to Frm_FormasPagoProfit2K8; any
                    ' other value, including an empty one, goes to Frm_FormasPago. The same test
                    ' is repeated in the cases below, so a new subtype has to be added to each of
                    ' them.
                    If ConfigPOS.SubTipoERP = "2K8" OrElse ConfigPOS.SubTipoERP = "2KDOCE" Then
                        Frm_FormasPagoProfit2K8.BuscarFormaPago(Trim(codigo))
                    Else
                        Frm_FormasPago.BuscarFormaPago(Trim(codigo))
                    End If

                Case "BUSCARCUENTABANCARIA"
                    ' Both branches read CodigoBanco and NombreBanco. On Frm_FormasPago the name
                    ' goes to Label3.
                    If ConfigPOS.SubTipoERP = "2K8" OrElse ConfigPOS.SubTipoERP = "2KDOCE" Then
                        Frm_FormasPagoProfit2K8.txt_cuentaBancaria.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoBanco").Value)
                        Frm_FormasPagoProfit2K8.Lbl_cuentaBancaria.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreBanco").Value)
                    Else
                        Frm_FormasPago.txt_cuentaBancaria.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoBanco").Value)
                        Frm_FormasPago.Label3.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreBanco").Value)
                    End If

                Case "BUSCARTARJETA"
                    ' Card code and name go to controls with the same names on whichever payment
                    ' form the subtype selects.
                    If ConfigPOS.SubTipoERP = "2K8" OrElse ConfigPOS.SubTipoERP = "2KDOCE" Then
                        Frm_FormasPagoProfit2K8.Txt_tarjeta.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoTarjeta").Value)
                        Frm_FormasPagoProfit2K8.lbl_tarjeta.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreTarjeta").Value)
                    Else
                        Frm_FormasPago.Txt_tarjeta.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoTarjeta").Value)
                        Frm_FormasPago.lbl_tarjeta.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreTarjeta").Value)
                    End If

                Case "BUSCARCUENTAFORMAPAGO"
                    ' Either branch copies four values: account code and description to controls,
                    ' plus TarjetaCredito and IdFPagoSAP as trimmed text into form fields. Both
                    ' branches read identical columns, so the grid query is the same for every
                    ' subtype.
                    If ConfigPOS.SubTipoERP = "2K8" OrElse ConfigPOS.SubTipoERP = "2KDOCE" Then
                        Frm_FormasPagoProfit2K8.Txt_CodCtaSAP.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoCuenta").Value)
                        Frm_FormasPagoProfit2K8.Lbl_CuentaSap.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("DescripcionCuenta").Value)
                        Frm_FormasPagoProfit2K8.TarjetaCredito = Trim(Me.Grd_Busqueda.Rows(fila).Cells("TarjetaCredito").Value)
                        Frm_FormasPagoProfit2K8.IdFPagoSAP = Trim(Me.Grd_Busqueda.Rows(fila).Cells("IdFPagoSAP").Value)
                    Else
                        Frm_FormasPago.Txt_CodCtaSAP.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoCuenta").Value)
                        Frm_FormasPago.Lbl_CuentaSap.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("DescripcionCuenta").Value)
                        Frm_FormasPago.TarjetaCredito = Trim(Me.Grd_Busqueda.Rows(fila).Cells("TarjetaCredito").Value)
                        Frm_FormasPago.IdFPagoSAP = Trim(Me.Grd_Busqueda.Rows(fila).Cells("IdFPagoSAP").Value)
                    End If
                ' This case writes to Frm_FormasPagoProfit2K8 whatever ConfigPOS.SubTipoERP holds.
                Case "BUSCARCAJAERPFORMAPAGO"
                    Frm_FormasPagoProfit2K8.txt_caja.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodCaja").Value)
                    Frm_FormasPagoProfit2K8.lbl_caja.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomCaja").Value)
                Case "BUSCARBANCOFORMAPAGO"
                    ' In the "2K8"/"2KDOCE" branch the bank goes to txt_banco and lbl_banco. In
                    ' the other branch it goes to txt_cuentaBancaria and Label3, the same two
                    ' controls that the BUSCARCUENTABANCARIA case fills.
                    If ConfigPOS.SubTipoERP = "2K8" OrElse ConfigPOS.SubTipoERP = "2KDOCE" Then
                        Frm_FormasPagoProfit2K8.txt_banco.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoBanco").Value)
                        Frm_FormasPagoProfit2K8.lbl_banco.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreBanco").Value)
                    Else
                        Frm_FormasPago.txt_cuentaBancaria.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoBanco").Value)
                        Frm_FormasPago.Label3.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreBanco").Value)
                    End If

                Case "BUSCARFORMAREINTEGRO"
                    ' Refund methods have no subtype test: the trimmed code always goes to
                    ' Frm_FormasReintegro.BuscarFormaPago.
                    Dim codigo As String = Me.Grd_Busqueda.Rows(fila).Cells("CodFPago").Value
                    Frm_FormasReintegro.BuscarFormaPago(Trim(codigo))
                Case "BUSCARCUENTAFORMAREINTEGRO"
                    ' Same four columns as the account case of BUSCARCUENTAFORMAPAGO, written to
                    ' Frm_FormasReintegro.
                    Frm_FormasReintegro.Txt_CodCtaSAP.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoCuenta").Value)
                    Frm_FormasReintegro.Lbl_CuentaSap.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("DescripcionCuenta").Value)
                    Frm_FormasReintegro.TarjetaCredito = Trim(Me.Grd_Busqueda.Rows(fila).Cells("TarjetaCredito").Value)
                    Frm_FormasReintegro.IdFPagoSAP = Trim(Me.Grd_Busqueda.Rows(fila).Cells("IdFPagoSAP").Value)
                Case "MAESTROARTICULO"
                    ' The article code is trimmed on read and passed to
                    ' Frm_MaestroArticulos.BuscarArticulo.
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_MaestroArticulos.BuscarArticulo(cod)
                Case "BUSQUEDA_UND_MED_COMPRA_MAESTROARTICULO"
                    ' Unit and factor for purchases go to the purchase controls. The factor is
                    ' written as trimmed converted text, not through FormatNumber, so it gets no
                    ' fixed number of decimals.
                    Frm_MaestroArticulos.Txt_UMCompra.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_UndMd").Value)
                    Frm_MaestroArticulos.Txt_FactorUMCompra.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("FactorUndMd").Value)
                Case "BUSQUEDA_UND_MED_VENTA_MAESTROARTICULO"
                    ' Same two columns as the purchase unit case, written to the sales controls.
                    Frm_MaestroArticulos.Txt_UMVenta.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_UndMd").Value)
                    Frm_MaestroArticulos.Txt_FactorUMVenta.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("FactorUndMd").Value)
                Case "LISTAPRECIO"
                    ' LISTAPRECIO and LISTAPRECIOBASE make the same call with the same column, so
                    ' Ds_GBusqueda is filled the same way for both.
                    Ds_GBusqueda = Ws.GetListaPrecioById(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoListaPrecio").Value))
                Case "LISTAPRECIOBASE"
                    Ds_GBusqueda = Ws.GetListaPrecioById(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoListaPrecio").Value))
                Case "BUSQUEDA_UNIDAD_MEDIDA"
                    Frm_MaestroUndsMedida.BuscarUndMed(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_UndMd").Value))
                Case "BUSQUEDA_GRUPO_UNIDAD_MEDIDA"
                    Frm_MaestroGrupoUndsMedida.BuscarGrupoUM(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_GrpUndMd").Value))
                Case "BUSQUEDA_UNIDAD_MEDIDA_MAESTRO_GRUPOSUM"
                    ' This case reads the same Id_UndMd column as BUSQUEDA_UNIDAD_MEDIDA but calls
                    ' Frm_MaestroGrupoUndsMedida.BuscarUndMed instead.
                    Frm_MaestroGrupoUndsMedida.BuscarUndMed(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_UndMd").Value))
                Case "BUSQUEDADEGRUPOARTICULO"
                    ' This case reads column ID through Trim's conversion, so it throws on DBNull,
                    ' where the _PPL case above yields an empty code.
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("ID").Value)
                    Frm_MaestroGrupoArticulo.BuscarCodGrupoARTICULO(cod)
                Case "GRUPO ARTICULO"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("ID").Value)
                    ' GRUPO ARTICULO, with a space, only fills Ds_GBusqueda.
                    ' BUSQUEDADEGRUPOARTICULO above calls Frm_MaestroGrupoArticulo instead, from
                    ' the same ID column.
                    Ds_GBusqueda = Ws.GetGrupoArticulo_SelectAllByCodigo(cod)
                Case "BUSQUEDASUBGRUPO"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value)
                    Frm_SubgrupoArticulo.BuscarCodigo(cod)
                Case "SUBGRUPO ARTICULO"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value)
                    ' The subgroup pair works the same way: BUSQUEDASUBGRUPO calls
                    ' Frm_SubgrupoArticulo.BuscarCodigo, and SUBGRUPO ARTICULO only sets
                    ' Ds_GBusqueda. Both read Codigo.
                    Ds_GBusqueda = Ws.GetSUBGRUPO_SelectAllByCodigo(cod)

                Case "MARCA"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value)
                    ' Brand and department also only set Ds_GBusqueda. The department case reads
                    ' CodDepartamento rather than Codigo.
                    Ds_GBusqueda = Ws.GetMarcaByCodigo(cod)
                Case "DEPARTAMENTO"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodDepartamento").Value)
                    Ds_GBusqueda = Ws.GetDepartamentoSelect(cod)
                Case "BUSQUEDA_MAESTRO_CATEGORIA"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("IdCategoria").Value)
                    ' The master cases from here through the article-type case each read one id
                    ' column with its own name (IdCategoria, IdTextura, IdComposicion and so on)
                    ' and pass it trimmed to that form's search method.
                    Frm_MaestroCategorias.BuscarCategoria(cod)
                Case "BUSQUEDA_MAESTRO_TEXTURA"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("IdTextura").Value)
                    Frm_MaestroTexturas.BuscarTextura(cod)
                Case "BUSQUEDA_MAESTRO_COMPOSICION"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("IdComposicion").Value)
                    Frm_MaestroComposicion.BuscarComposicion(cod)
                Case "BUSQUEDA_MAESTRO_FORMAGEOMETRICA"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("IdFormGeom").Value)
                    Frm_MaestroFormaGeometrica.BuscarFormaGeometrica(cod)
                Case "BUSQUEDA_MAESTRO_COLORES"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("IdColor").Value)
                    Frm_MaestroColores.BuscarColor(cod)
                Case "BUSQUEDA_MAESTRO_TIPOARTICULO"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("IdTipo").Value)
                    Frm_MaestroTipoArt.BuscarTipoArticulo(cod)


                ' All ten ADICIONAL cases share one lookup. The table is chosen by Me.IdAdicional,
                ' not by the case text, so IdAdicional has to be set to match the case.
                Case "ADICIONAL 1", "ADICIONAL 2", "ADICIONAL 3", "ADICIONAL 4", "ADICIONAL 5",
                     "ADICIONAL 6", "ADICIONAL 7", "ADICIONAL 8", "ADICIONAL 9", "ADICIONAL 10"
                    Ds_GBusqueda = Ws.GetTablaAdicionalSelectByCodigo(Me.IdAdicional, Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value))

                Case "BUSCARPROMOCION"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value)
                    ' The promotion code is trimmed on read and passed to
                    ' Frm_Promociones.BuscarPromocion.
                    Frm_Promociones.BuscarPromocion(cod)
                Case "BUSCAR_LISTASPRECIO_PROMOCION"
                    Dim ListasPrecio As String = ""
                    ' Joins the ticked codes with ";" and no trailing separator, so ticked A, B, C
                    ' give "A;B;C". Last() returns the same row object as the final loop item, so
                    ' only that row skips the separator. With nothing ticked, the target text box
                    ' is overwritten with an empty string. Codes are not trimmed here, unlike in
                    ' the single-row cases.
                    Dim FilasMarcadas As DataGridViewRow() = Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(Row) Row.Cells("Checked").Value = True).Select(Function(Row) Row).ToArray()
                    ' FilasMarcadas is built once before the loop, so the Last() test compares
                    ' against a fixed array of the grid's own row objects.
                    For Each Row As DataGridViewRow In FilasMarcadas
                        If FilasMarcadas.Last().Equals(Row) Then
                            ' The code is appended without Trim; the & operator converts the cell
                            ' value to text.
                            ListasPrecio = ListasPrecio & Row.Cells("CodigoListaPrecio").Value

                        Else
                            ListasPrecio = ListasPrecio & Row.Cells("CodigoListaPrecio").Value & ";"
                        End If
                    Next
                    Frm_Promociones.Txt_ListasPrecio.Text = ListasPrecio
                Case "BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION"
                    ' Loyalty codes from column Codigo are joined the same way and written to
                    ' Frm_Promociones.Txt_Fidelizaciones.
                    Dim Fidelizaciones As String = ""
                    ' Same ";" join as the price-list selector: A and B give "A;B", and no ticks
                    ' clears the field.
                    Dim FilasMarcadas As DataGridViewRow() = Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(Row) Row.Cells("Checked").Value = True).Select(Function(Row) Row).ToArray()
                    For Each Row As DataGridViewRow In FilasMarcadas
                        If FilasMarcadas.Last().Equals(Row) Then
                            Fidelizaciones = Fidelizaciones & Row.Cells("Codigo").Value

                        Else
                            Fidelizaciones = Fidelizaciones & Row.Cells("Codigo").Value & ";"
                        End If
                    Next
                    ' The field is replaced as a whole, so codes shown there earlier are kept only
                    ' if their rows are ticked again.
                    Frm_Promociones.Txt_Fidelizaciones.Text = Fidelizaciones

                Case "BUSCAR_GRUPOPROMOCION_PROMOCION"
                    ' The promotion-group code is read untrimmed into a String and trimmed in the
                    ' call; AsignarGrupoPromocion receives only the code.
                    Dim CodigoGrupoPromocion As String = Me.Grd_Busqueda.Rows(fila).Cells("CodGrupoPromo").Value
                    Frm_Promociones.AsignarGrupoPromocion(Trim(CodigoGrupoPromocion))
                Case "GRUPO_PROMOCION"
                    Dim CodigoGrupoPromocion As String = Me.Grd_Busqueda.Rows(fila).Cells("CodGrupoPromo").Value
                    ' GRUPO_PROMOCION reads the same CodGrupoPromo column but calls
                    ' Frm_GrupoPromocion.BuscarGrupoPromocion.
                    Frm_GrupoPromocion.BuscarGrupoPromocion(Trim(CodigoGrupoPromocion))
                ' Articles are added one ticked row at a time; this case clears neither list, so
                ' earlier entries stay.
                Case "GRUPOPROMO_ARTICULO_INCLUIR"

                    ' DatosArtIncluir and DatosArtExcluir are read through Tables(0) for every
                    ' ticked row, so each must hold at least one table. A DataSet without tables
                    ' throws there.
                    For Each Row As DataGridViewRow In Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(x) x.Cells("Checked").Value = True).Select(Function(x) x).ToArray()
                        ' An article is added to the include list only if it is in neither the
                        ' include table nor the exclude table, so one article cannot end up on
                        ' both lists. Articles already present are skipped without a message.
                        If Not Frm_GrupoPromocion.ExisteCodigo(Trim(Row.Cells("CodArticulo").Value), Frm_GrupoPromocion.DatosArtIncluir.Tables(0)) Then
                            ' The exclude table is consulted only after the include check has
                            ' passed, so an article already included stops at the first test.
                            If Not Frm_GrupoPromocion.ExisteCodigo(Trim(Row.Cells("CodArticulo").Value), Frm_GrupoPromocion.DatosArtExcluir.Tables(0)) Then

                                ' Code and name are trimmed again for the add call, so each added
                                ' row converts the code cell three times: once per ExisteCodigo
                                ' and once here.
                                Frm_GrupoPromocion.CargarDatosArticuloIncluirGrip(Trim(Row.Cells("CodArticulo").Value), Trim(Row.Cells("NomArticulo").Value))

                            End If
                        End If
                    Next

                ' Multi-select like the include case, with the two membership tests in swapped
                ' order, exclude table first.
                Case "GRUPOPROMO_ARTICULO_EXCLUIR"

                    For Each Row As DataGridViewRow In Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(x) x.Cells("Checked").Value = True).Select(Function(x) x).ToArray()
                        ' Mirror of the include case: articles already excluded or already
                        ' included are skipped.
                        If Not Frm_GrupoPromocion.ExisteCodigo(Trim(Row.Cells("CodArticulo").Value), Frm_GrupoPromocion.DatosArtExcluir.Tables(0)) Then
                            If Not Frm_GrupoPromocion.ExisteCodigo(Trim(Row.Cells("CodArticulo").Value), Frm_GrupoPromocion.DatosArtIncluir.Tables(0)) Then

                                ' The add call receives the same trimmed code and name that the
                                ' tests above checked.
                                Frm_GrupoPromocion.CargarDatosArticuloExcluirGrip(Trim(Row.Cells("CodArticulo").Value), Trim(Row.Cells("NomArticulo").Value))

                            End If
                        End If
                    Next
                Case "TIPO_CLIENTE_SELECTOR_PROMO"

                    Dim TipoCliente As String = ""
                    ' Same ";" join: ticked codes A and B give "A;B", and no ticks clears
                    ' Txt_TipoCliente.
                    Dim FilasMarcadas As DataGridViewRow() = Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(Row) Row.Cells("Checked").Value = True).Select(Function(Row) Row).ToArray()
                    For Each Row As DataGridViewRow In FilasMarcadas
                        If FilasMarcadas.Last().Equals(Row) Then
                            TipoCliente = TipoCliente & Row.Cells("Codigo").Value

                        Else
                            TipoCliente = TipoCliente & Row.Cells("Codigo").Value & ";"
                        End If
                    Next
                    ' The text goes to Frm_Promociones.Txt_TipoCliente. The raffle variant below
                    ' writes to a box with the same name on Frm_RifasYSorteos.
                    Frm_Promociones.Txt_TipoCliente.Text = TipoCliente

                Case "BUSCAR_FORMAPAGO_SELECTOR_PROMOCION"
                    Dim FormasPago As String = ""
                    ' Same ";" join for payment methods: no ticks leaves Txt_FormasPago empty.
                    Dim FilasMarcadas As DataGridViewRow() = Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(Row) Row.Cells("Checked").Value = True).Select(Function(Row) Row).ToArray()
                    For Each Row As DataGridViewRow In FilasMarcadas
                        If FilasMarcadas.Last().Equals(Row) Then
                            FormasPago = FormasPago & Row.Cells("Codigo").Value

                        Else
                            FormasPago = FormasPago & Row.Cells("Codigo").Value & ";"
                        End If
                    Next
                    ' The joined payment-method codes replace Txt_FormasPago on Frm_Promociones.
                    Frm_Promociones.Txt_FormasPago.Text = FormasPago
                Case "COMBO"
                    ' CurrentRow is the row of the current cell, the same row as fila. The code is
                    ' passed untrimmed.
                    Frm_Combos.BuscarCombo(Grd_Busqueda.CurrentRow.Cells("CodCombo").Value)

                Case "BUSCARPRODUCTO_COMBO"
                    ' The article code from CurrentRow is passed raw to AgregarArticulo, untrimmed
                    ' and in whatever type the cell holds.
                    Frm_Combos.AgregarArticulo(Grd_Busqueda.CurrentRow.Cells("CodArticulo").Value)


                Case "ARTICULOS_ALTERNATIVOS_COMBOS"

                    Dim FilasMarcadas As DataGridViewRow() = Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(Row) Row.Cells("Checked").Value = True).Select(Function(Row) Row).ToArray()
                    ' The progress splash is opened before the loop. Closing it is wrapped in an
                    ' empty Try, so a failure there does not stop the dialog from closing.
                    Show_Progress(msg_loading_Stock_Whs, 30)
                    For Each Row As DataGridViewRow In FilasMarcadas

                        ' Only the alternatives table is checked here; this case keeps no exclude
                        ' list.
                        If Not Frm_ComboArtAlternativo.ExisteCodigo(Trim(Row.Cells("CodArticulo").Value), Frm_ComboArtAlternativo.DatosArtAlt) Then
                            ' ExisteCodigo here receives DatosArtAlt itself rather than one of its
                            ' tables, and the add call uses the same trimmed code and name as the
                            ' promotion-group include case.
                            Frm_ComboArtAlternativo.CargarDatosArticuloIncluirGrip(Trim(Row.Cells("CodArticulo").Value), Trim(Row.Cells("NomArticulo").Value))
                        End If
                    Next

                    Try : CerrarSplashRobusto() : Catch : End Try

                Case "BUSCAR_COMBO_EXISTENCIA"
                    ' The combo code goes raw from CurrentRow to Frm_ExistenciaCombo.BuscarCombo,
                    ' as in the COMBO case.
                    Frm_ExistenciaCombo.BuscarCombo(Grd_Busqueda.CurrentRow.Cells("CodCombo").Value)


                Case "BUSCARSORTEO"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value)
                    ' The raffle code is trimmed on read and passed to
                    ' Frm_RifasYSorteos.BuscarSorteo.
                    Frm_RifasYSorteos.BuscarSorteo(cod)
                Case "BUSCAR ARTICULO SORTEO TIPO 02"
                    ' Code and description fill the type-02 fields. Focus and SelectAll then leave
                    ' the quantity box active with its content selected, so typed digits replace
                    ' it.
                    Frm_RifasYSorteos.Txt_CodArticuloSorteoTipo02.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_RifasYSorteos.Txt_DescripcionArticuloSorteoTipo02.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomArticulo").Value)
                    Frm_RifasYSorteos.Txt_CantidadSorteoTipo02.Focus()
                    Frm_RifasYSorteos.Txt_CantidadSorteoTipo02.SelectAll()
                Case "BUSCAR ARTICULO SORTEO TIPO 06"
                    ' Type 06 repeats the type-02 steps with its own controls.
                    Frm_RifasYSorteos.Txt_CodArticuloSorteoTipo06.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_RifasYSorteos.Txt_DescArtSorteoTipo06.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomArticulo").Value)
                    Frm_RifasYSorteos.Txt_CantidadSorteoTipo06.Focus()
                    Frm_RifasYSorteos.Txt_CantidadSorteoTipo06.SelectAll()
                Case "BUSCAR ARTICULO SORTEO TIPO 07"
                    Frm_RifasYSorteos.Txt_CodArticuloSorteoTipo07.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_RifasYSorteos.Txt_DescArtSorteoTipo07.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomArticulo").Value)
                    ' For type 07, focus goes to the optional-article combo box instead of a
                    ' quantity box, and nothing is selected.
                    Frm_RifasYSorteos.Cbo_ArtOpcionalSorteoTipo07.Focus()
                Case "BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO"
                    Dim Fidelizaciones As String = ""
                    ' Same ";" join as the promotion selectors, written to the raffle form.
                    Dim FilasMarcadas As DataGridViewRow() = Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(Row) Row.Cells("Checked").Value = True).Select(Function(Row) Row).ToArray()
                    For Each Row As DataGridViewRow In FilasMarcadas
                        If FilasMarcadas.Last().Equals(Row) Then
                            Fidelizaciones = Fidelizaciones & Row.Cells("Codigo").Value

                        Else
                            Fidelizaciones = Fidelizaciones & Row.Cells("Codigo").Value & ";"
                        End If
                    Next
                    ' Same loyalty join as the promotion selector, written to the raffle form's
                    ' Txt_Fidelizaciones.
                    Frm_RifasYSorteos.Txt_Fidelizaciones.Text = Fidelizaciones
                Case "TIPO_CLIENTE_SELECTOR_SORTEO"
                    Dim TipoCliente As String = ""
                    Dim FilasMarcadas As DataGridViewRow() = Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(Row) Row.Cells("Checked").Value = True).Select(Function(Row) Row).ToArray()
                    For Each Row As DataGridViewRow In FilasMarcadas
                        If FilasMarcadas.Last().Equals(Row) Then
                            TipoCliente = TipoCliente & Row.Cells("Codigo").Value

                        Else
                            TipoCliente = TipoCliente & Row.Cells("Codigo").Value & ";"
                        End If
                    Next
                    ' Joined client-type codes replace Frm_RifasYSorteos.Txt_TipoCliente.
                    Frm_RifasYSorteos.Txt_TipoCliente.Text = TipoCliente
                Case "BUSCAR_FORMAPAGO_SELECTOR_SORTEO"
                    Dim FormasPago As String = ""
                    Dim FilasMarcadas As DataGridViewRow() = Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(Row) Row.Cells("Checked").Value = True).Select(Function(Row) Row).ToArray()
                    For Each Row As DataGridViewRow In FilasMarcadas
                        If FilasMarcadas.Last().Equals(Row) Then
                            FormasPago = FormasPago & Row.Cells("Codigo").Value

                        Else
                            FormasPago = FormasPago & Row.Cells("Codigo").Value & ";"
                        End If
                    Next
                    ' Payment methods for the raffle go to Txt_FormasPagoGrpBx_SorteoTipo05,
                    ' joined with ";" like the other selectors. With nothing ticked the box is
                    ' emptied.
                    Frm_RifasYSorteos.Txt_FormasPagoGrpBx_SorteoTipo05.Text = FormasPago
                Case "GIFTCARD"
                    ' The card code is passed as the raw cell value without Trim. GIFTCARD_RECARGA
                    ' below does the same with the recharge form.
                    Frm_GiftCard.BuscarGiftCard(Grd_Busqueda.Rows(fila).Cells("CodTarjeta").Value)
                Case "GIFTCARD_RECARGA"
                    Frm_RecargaGiftCard.BuscarGiftCard(Grd_Busqueda.Rows(fila).Cells("CodTarjeta").Value)
                Case "CLIENTE_GIFTCARD"
                    ' Client cases by RifCliente trim the value and pass it whole, without the
                    ' prefix split used by the account-statement cases.
                    Dim NumCliente As String = Trim(Grd_Busqueda.Rows(fila).Cells("RifCliente").Value)
                    Frm_GiftCard.BuscarCliente(NumCliente)

                Case "BUSCAR_FIDELIZACION"
                    ' The loyalty code is passed raw, without Trim, to
                    ' Frm_Fidelizacion.BuscarFidelizacion.
                    Frm_Fidelizacion.BuscarFidelizacion(Grd_Busqueda.Rows(fila).Cells("Codigo").Value)

                Case "WALLET"
                    ' Wallet codes are read into a String without Trim and passed as is. The
                    ' recharge and debit cases below follow the same pattern on their own forms.
                    Dim CodWallet As String = Me.Grd_Busqueda.Rows(fila).Cells("CodWallet").Value
                    Frm_Wallet.BuscarWallet(CodWallet)

                Case "GRUPO_WALLET"
                    ' Group code and name are written untrimmed through Object-to-String
                    ' conversion.
                    Frm_Wallet.Txt_GrpWallet.Text = Me.Grd_Busqueda.Rows(fila).Cells("GrpWallet").Value
                    Frm_Wallet.Lbl_GrpWallet.Text = Me.Grd_Busqueda.Rows(fila).Cells("Nombre").Value
                    ' SelectedValue receives the raw Moneda value, with no Trim or conversion.
                    Frm_Wallet.Cbo_Moneda.SelectedValue = Me.Grd_Busqueda.Rows(fila).Cells("Moneda").Value
                    ' Saldo is shown rounded to two decimals, so 1500 shows as "1,500.00" under
                    ' en-US.
                    Frm_Wallet.Txt_Saldo.Text = FormatNumber(Me.Grd_Busqueda.Rows(fila).Cells("Saldo").Value, 2)


                Case "WALLET_RECARGA"
                    Dim CodWallet As String = Me.Grd_Busqueda.Rows(fila).Cells("CodWallet").Value
                    Frm_RecargaWallet.BuscarWallet(CodWallet)

                Case "WALLET_DEBITO"
                    Dim CodWallet As String = Me.Grd_Busqueda.Rows(fila).Cells("CodWallet").Value
                    Frm_DebitoWallet.BuscarWallet(CodWallet)

                Case "CLIENTE_WALLET"
                    Dim NumCliente As String = Trim(Grd_Busqueda.Rows(fila).Cells("RifCliente").Value)
                    ' Same trimmed RifCliente lookup as CLIENTE_GIFTCARD, sent to
                    ' Frm_Wallet.BuscarCliente.
                    Frm_Wallet.BuscarCliente(NumCliente)

                Case "BUSQUEDA_MAESTRO_GRUPO_WALLET"
                    ' The wallet-group code is passed raw to BuscarGrupoWallet.
                    Frm_MaestroGrupoWallet.BuscarGrupoWallet(Grd_Busqueda.Rows(fila).Cells("GrpWallet").Value)
                Case "BUSCAR_CAMPAÑA_DONACIONES"
                    Dim codigo As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value)
                    ' Campaign codes are trimmed and passed to BuscarCampaniaDonaciones. The next
                    ' case writes an article code into Txt_ArtServicio instead of calling a
                    ' method.
                    Frm_Donaciones.BuscarCampaniaDonaciones(codigo)
                Case "BUSCAR_ARTICULO_CAMPAÑA_DONACIONES"
                    Dim codigo As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_Donaciones.Txt_ArtServicio.Text = codigo

                Case "BUSCARCLIENTE"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodCliente").Value)
                    ' The client code is trimmed on read and passed to Frm_Clientes.BuscarCliente.
                    Frm_Clientes.BuscarCliente(cod)
                Case "LISTAPRECIOS_CLIENTE"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoListaPrecio").Value)
                    ' The price-list code and its name both go to text boxes on Frm_Clientes,
                    ' trimmed.
                    Frm_Clientes.Txt_CodListaPrecio.Text = cod
                    Frm_Clientes.Txt_DescListaPrecios.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreListaPrecio").Value)
                Case "BUSCAR_FIDELIZACIONES_CLIENTE"
                    Dim cod As String = Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value
                    ' The loyalty code is written untrimmed into Txt_TipoFidelizacion, and no name
                    ' is shown for it.
                    Frm_Clientes.Txt_TipoFidelizacion.Text = cod

                Case "TIPO_CLIENTE"
                    Dim cod As String = Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value
                    ' Code and name of the client type are written untrimmed to the two text
                    ' boxes.
                    Frm_Clientes.Txt_CodTipoCliente.Text = cod
                    Frm_Clientes.Txt_DescTipoCliente.Text = Me.Grd_Busqueda.Rows(fila).Cells("Nombre").Value

                Case "BUSCAR_VENDEDOR_CLIENTE"
                    ' ToString on the raw value turns DBNull into "", while Nothing throws. The
                    ' name goes to Text and the code to Tag, so the seller code has to be read
                    ' from Tag.
                    Frm_Clientes.Txt_Vendedor.Text = Me.Grd_Busqueda.CurrentRow.Cells("NombreVendedor").Value.ToString
                    Frm_Clientes.Txt_Vendedor.Tag = Me.Grd_Busqueda.CurrentRow.Cells("CodigoVendedor").Value.ToString

                Case "LISTA_DIRECCIONES_CLIENTE"
                    ' Looks up the full DataRow in DatosBusqueda whose first column, read as
                    ' Integer, equals the grid's Id, so the opener gets every column of the source
                    ' table and not just the visible cells. The trimmed Id text is converted to a
                    ' number for the comparison. First() throws InvalidOperationException when no
                    ' row matches, and Field(Of Integer) throws on a DBNull in that column.
                    Dim Drfila As DataRow = DatosBusqueda.Tables(0).AsEnumerable().Where(Function(r) r.Field(Of Integer)(0) = Trim(Grd_Busqueda.Rows(fila).Cells("Id").Value)).First()
                    ' CargarDatos receives a DataRow of DatosBusqueda, not the DataGridViewRow.
                    Frm_ClienteDirecciones.CargarDatos(Drfila)

                Case "BUSCAR_PROVEEDOR_MAESTRO"
                    ' The supplier id is trimmed and passed to Frm_Proveedor.BuscarProvedor.
                    Frm_Proveedor.BuscarProvedor(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_Proveedor").Value))
                Case "TIPO_PROVEEDOR"
                    ' Name shown in Text, code kept in Tag; the country and state cases below
                    ' follow the same split.
                    Frm_Proveedor.Txt_TipoProveedor.Text = Me.Grd_Busqueda.Rows(fila).Cells("Nombre").Value
                    ' Tag stores the cell value as an Object with no conversion, so it keeps the
                    ' column's own type, DBNull included, while Text above goes through string
                    ' conversion.
                    Frm_Proveedor.Txt_TipoProveedor.Tag = Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value
                Case "PAIS_PROVEEDOR"
                    Frm_Proveedor.Txt_Pais.Text = Me.Grd_Busqueda.Rows(fila).Cells("NombrePais").Value
                    Frm_Proveedor.Txt_Pais.Tag = Me.Grd_Busqueda.Rows(fila).Cells("IDPais").Value
                Case "ESTADO_PROVEEDOR"
                    Frm_Proveedor.Txt_Estado.Text = Me.Grd_Busqueda.Rows(fila).Cells("NombreEstado").Value
                    Frm_Proveedor.Txt_Estado.Tag = Me.Grd_Busqueda.Rows(fila).Cells("IDEstado").Value
                Case "RETENCION_IVA_PROVEEDOR"
                    ' Same code-and-rate pattern as RETENCIONES, but no name is written to
                    ' Frm_Proveedor.
                    Frm_Proveedor.Txt_CodigoRetencionIVA.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value)
                    Frm_Proveedor.Txt_PorcRetencionIVA.Text = FormatNumber(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Tasa").Value), 2)

                Case "BUSCARCLIENTEESTADOCUENTA"
                    Dim cliente As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("RifCliente").Value)
                    ' RifCliente is split so the first character is the prefix, the second is
                    ' dropped and the rest is the number: "V-12345678" gives prefix "V" and
                    ' "12345678". Substring(2) throws ArgumentOutOfRangeException when the trimmed
                    ' value is shorter than two characters.
                    Frm_ListadoEstadoCuentaAnticipoCliente.Txt_RifCliente.Text = cliente.Substring(2)
                    ' The prefix is assigned only after Substring(2) has succeeded. A
                    ' one-character value therefore throws before Cmb_Prefijo changes, while a
                    ' two-character value such as "V-" gives prefix "V" and an empty number.
                    Frm_ListadoEstadoCuentaAnticipoCliente.Cmb_Prefijo.Text = cliente.Substring(0, 1)
                    Frm_ListadoEstadoCuentaAnticipoCliente.lbl_nomcliente.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomCliente").Value)
                Case "BUSCARCLIENTELISTADOANTICIPOS"
                    Dim cliente As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("RifCliente").Value)
                    ' Same split as the account-statement case, written to Frm_ListadoAnticipos.
                    Frm_ListadoAnticipos.Txt_RifCliente.Text = cliente.Substring(2)
                    Frm_ListadoAnticipos.Cmb_Prefijo.Text = cliente.Substring(0, 1)
                    Frm_ListadoAnticipos.lbl_nomcliente.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomCliente").Value)

                Case "PAGO_PROVEEDORES"
                    ' The payment case and the two voucher cases below each pass one trimmed
                    ' document number to an assignment method on their own form.
                    Frm_PagoProveedores.AsignarInfoPago(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NroPago").Value))
                Case "COMPROBANTE_IVA"
                    Frm_ComprobantesIVA.AsignarInfoComprobante(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NroComprobante").Value))
                Case "COMPROBANTE_ISLR"
                    Frm_ComprobantesISLR.AsignarInfoComprobante(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NroComprobante").Value))
                Case "BUSCARCUENTASAP"
                    ' Account code goes to txt_cuenta and description to Label3. The counterpart
                    ' case below uses txt_contra and Label4.
                    Frm_CajaOperativa.txt_cuenta.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoCuenta").Value)
                    Frm_CajaOperativa.Label3.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("DescripcionCuenta").Value)
                Case "BUSCARCUENTASAPCONTRAPARTIDA"
                    Frm_CajaOperativa.txt_contra.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoCuenta").Value)
                    Frm_CajaOperativa.Label4.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("DescripcionCuenta").Value)
                Case "CAJAOPERATIVAABIERTA"
                    ' The trimmed Codigo column is passed to
                    ' Frm_CajaO_A.BuscarAperturaCajaOperativa.
                    Frm_CajaO_A.BuscarAperturaCajaOperativa(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value))
                Case "CAJAOPERATIVA1"
                    ' The description is written before the box id; both come trimmed from the
                    ' same row.
                    Frm_CajaO_A.Txt_descripcioncaja.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Descripcion").Value)
                    Frm_CajaO_A.Txt_codigocaja.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_CajaOperativa").Value)
                Case "CAJAOPERATIVACOMPACTA"

                    ' A closed box is not opened directly. The user is asked whether to enable it:
                    ' Yes prepares a new opening, and No closes this dialog without passing
                    ' anything. Execution still reaches the Caso reset and Close below either way.
                    If Trim(Me.Grd_Busqueda.Rows(fila).Cells("Estatus").Value) = "Cerrada" Then
                        ' MsgBox blocks until the user answers, and only Yes continues with the
                        ' setup below.
                        If MsgBox("Esta caja operativa esta cerrada.¿Desea habilitar la caja para abrirla?", MsgBoxStyle.Question + vbYesNo) = MsgBoxResult.Yes Then
                            ' The box id is trimmed, while TipoCaja two lines below is assigned
                            ' without Trim.
                            Frm_CajaO_Compacta.CodigoCajaOperativa = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_CajaOperativa").Value)
                            Frm_CajaO_Compacta.Txt_CajaDesc.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Descripcion").Value)
                            Frm_CajaO_Compacta.TipoCajaOperativa = Me.Grd_Busqueda.Rows(fila).Cells("TipoCaja").Value
                            ' In this branch Btn_CerrarAnular is disabled and lbl_estatus reads
                            ' "Por generar". The open-box branch enables the button and shows
                            ' "Abierta".
                            Frm_CajaO_Compacta.Btn_Procesar.Text = "Aceptar"
                            Frm_CajaO_Compacta.Btn_CerrarAnular.Text = "Cerrar/Anular"
                            Frm_CajaO_Compacta.Btn_CerrarAnular.Enabled = False
                            Frm_CajaO_Compacta.lbl_estatus.Text = "Por generar"
                            ' Here the opening number comes from Correlativos("Apertura"), whereas
                            ' the open-box branch takes it from the grid's CodigoUltApertura.
                            Frm_CajaO_Compacta.Txt_AperturaCierre.Text = Frm_CajaO_Compacta.Correlativos("Apertura")
                            ' SaldoAnterior receives the same trimmed box id as
                            ' CodigoCajaOperativa.
                            Frm_CajaO_Compacta.SaldoAnterior(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_CajaOperativa").Value))
                            Frm_CajaO_Compacta.LblAperturaCierre.Text = "N° apertura"

                            ' ActivarControlesCajaPrincipal(False) runs for every closed box,
                            ' whatever TipoCaja holds. The open-box branch picks True or False
                            ' from TipoCajaOperativa.
                            Frm_CajaO_Compacta.ActivarControlesCajaPrincipal(False)
                            ' The concept list is cleared and reloaded before SelectedIndex is set
                            ' to 1, which needs at least two items or throws
                            ' ArgumentOutOfRangeException.
                            Frm_CajaO_Compacta.Cbo_concepto_caja.Items.Clear()
                            Frm_CajaO_Compacta.CargarCombo_cbo_concepto()
                            Frm_CajaO_Compacta.Txt_CajaDesc_Hija.Text = ""
                            Frm_CajaO_Compacta.Txt_MontoCajaHija.Text = ""
                            Frm_CajaO_Compacta.Btn_Transacciones.Enabled = False
                            Frm_CajaO_Compacta.ToolStrip_Transacciones.Visible = True
                            Frm_CajaO_Compacta.Cbo_concepto_caja.SelectedIndex = 1
                            Frm_CajaO_Compacta.Cbo_concepto_caja.Enabled = False
                            ' Txt_CajaDesc_Hija was blanked above and now takes the description
                            ' set from the grid at the top of this branch, so that earlier
                            ' assignment has to stay before this line.
                            Frm_CajaO_Compacta.Txt_CajaDesc_Hija.Text = Frm_CajaO_Compacta.Txt_CajaDesc.Text
                            ' Assigning 0 to Text stores the string "0".
                            Frm_CajaO_Compacta.Txt_MontoCajaHija.Text = 0
                            Frm_CajaO_Compacta.Txt_Origen.Enabled = True
                            Frm_CajaO_Compacta.Txt_Origen.Text = ""
                            ' SelectAll runs before Focus, so the box gets focus with its "0"
                            ' already selected for overwriting.
                            Frm_CajaO_Compacta.Txt_MontoCajaHija.SelectAll()
                            Frm_CajaO_Compacta.Txt_MontoCajaHija.Focus()
                        Else
                            Me.Close()
                        End If

                    Else
                        ' Any Estatus other than "Cerrada", an empty one included, takes this
                        ' branch. It loads the existing opening named by CodigoUltApertura instead
                        ' of generating a new number.
                        Frm_CajaO_Compacta.CodigoCajaOperativa = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_CajaOperativa").Value)
                        Frm_CajaO_Compacta.Txt_CajaDesc.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Descripcion").Value)
                        Frm_CajaO_Compacta.TipoCajaOperativa = Me.Grd_Busqueda.Rows(fila).Cells("TipoCaja").Value
                        Frm_CajaO_Compacta.lbl_estatus.Text = "Abierta"
                        Frm_CajaO_Compacta.Btn_Procesar.Text = "Aceptar"
                        Frm_CajaO_Compacta.Btn_CerrarAnular.Enabled = True
                        ' CodigoUltApertura is written untrimmed here and passed untrimmed to
                        ' CargarDatosLine, while BuscarAperturaCajaOperativa below receives the
                        ' trimmed Codigo column.
                        Frm_CajaO_Compacta.Txt_AperturaCierre.Text = Me.Grd_Busqueda.Rows(fila).Cells("CodigoUltApertura").Value
                        Frm_CajaO_Compacta.CargarDatosLine(Me.Grd_Busqueda.Rows(fila).Cells("CodigoUltApertura").Value)
                        ' Txt_AperturaCierre is assigned again after CargarDatosLine, so it holds
                        ' the grid's CodigoUltApertura whatever that call left in it.
                        Frm_CajaO_Compacta.Txt_AperturaCierre.Text = Me.Grd_Busqueda.Rows(fila).Cells("CodigoUltApertura").Value
                        Frm_CajaO_Compacta.BuscarAperturaCajaOperativa(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Codigo").Value))
                        Frm_CajaO_Compacta.LblAperturaCierre.Text = "N° apertura"
                        ' TipoCajaOperativa is tested as a Boolean. True enables the principal-box
                        ' controls and offers monthly closing; False keeps them off and offers
                        ' daily closing.
                        If Frm_CajaO_Compacta.TipoCajaOperativa Then
                            Frm_CajaO_Compacta.ActivarControlesCajaPrincipal(True)
                            Frm_CajaO_Compacta.Btn_Transacciones.Enabled = False
                            Frm_CajaO_Compacta.Btn_CerrarAnular.Text = "Cierre mensual"
                            ' SelectedIndex -1 leaves the concept combo with no selection for a
                            ' principal box, whereas the closed-box branch picks index 1.
                            Frm_CajaO_Compacta.Cbo_concepto_caja.SelectedIndex = -1
                            Frm_CajaO_Compacta.Txt_MontoCajaHija.Text = 0
                            Frm_CajaO_Compacta.Txt_Origen.Enabled = True
                            Frm_CajaO_Compacta.Txt_Origen.Text = ""
                            ' Txt_fecha is read after CargarDatosLine and
                            ' BuscarAperturaCajaOperativa have run, so the date compared is
                            ' whatever the form shows at this point.
                            Dim FechaCaja As Date = CDate(Frm_CajaO_Compacta.Txt_fecha.Text)
                            ' Compares whole months as year*12+month and ignores days. A box dated
                            ' month 12 of year Y gives 12Y+12, and today in month 1 of year Y+1
                            ' gives 12Y+13, so the reminder appears from the first day of the new
                            ' month. CDate reads Txt_fecha with the current culture and throws if
                            ' the text is not a date.
                            If Today.Year * 12 + Today.Month > FechaCaja.Year * 12 + FechaCaja.Month Then
                                ' The message only informs. Setup continues, and the amount box
                                ' still gets focus afterwards.
                                MsgBox("Debe realizar el cierre mensual de esta caja operativa", MsgBoxStyle.Information)
                            End If
                            Frm_CajaO_Compacta.Txt_MontoCajaHija.SelectAll()
                            Frm_CajaO_Compacta.Txt_MontoCajaHija.Focus()
                        Else
                            ' A box whose type tests False gets the principal controls turned off,
                            ' the transactions button enabled and daily closing offered. Unlike
                            ' the principal branch, the concept combo, amount and origin boxes are
                            ' not reset, and no month check is made.
                            Frm_CajaO_Compacta.ActivarControlesCajaPrincipal(False)
                            Frm_CajaO_Compacta.Btn_Transacciones.Enabled = True
                            Frm_CajaO_Compacta.Btn_CerrarAnular.Text = "Cierre diario"
                            Frm_CajaO_Compacta.ActivarControlesCajaPrincipal(False)
                            Frm_CajaO_Compacta.Btn_Transacciones.Enabled = True
                            Frm_CajaO_Compacta.Btn_CerrarAnular.Text = "Cierre diario"
                        End If

                    End If
                Case "CAJAOPERATIVA"
                    ' The trimmed box id goes to Frm_CajaOperativa.BuscarCajaOperativa.
                    Frm_CajaOperativa.BuscarCajaOperativa(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_CajaOperativa").Value))
                Case "BUSCAR_MOVIMIENTOSBOVEDA"
                    ' FechaTransaccion goes through Trim's string conversion, so a Date cell
                    ' arrives as text in the current culture's format.
                    Frm_MovimientosBoveda.BuscarMovimiento(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NroTransaccion").Value), Trim(Me.Grd_Busqueda.Rows(fila).Cells("FechaTransaccion").Value))
                Case "BUSCAR_PROVEEDOR_BENEFICIARIO"
                    ' Both vault-movement forms expose BuscarProvedor. The beneficiary here and
                    ' the creditor case below both read Id_Proveedor.
                    Frm_MovimientosBoveda.BuscarProvedor(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_Proveedor").Value))

                Case "BUSCAR_MOVIMIENTOSBOVEDAINGRESOS"
                    Frm_MovimientosBovedaIngresos.BuscarMovimiento(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NroTransaccion").Value), Trim(Me.Grd_Busqueda.Rows(fila).Cells("FechaTransaccion").Value))
                Case "BUSCAR_ACREEDOR_RENEFICIARIO"
                    Frm_MovimientosBovedaIngresos.BuscarProvedor(Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_Proveedor").Value))

                Case "BUSCAR_TRASLADOBOVEDA"
                    Frm_TrasladoBoveda.BuscarMovimiento(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NroTransaccion").Value), Trim(Me.Grd_Busqueda.Rows(fila).Cells("FechaTransaccion").Value))

                Case "BUSCARVALES"
                    ' The voucher number is trimmed and passed to Frm_Vales.BuscarVales.
                    Frm_Vales.BuscarVales(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NroVale").Value))
                Case "BUSCARVALEACONCILIAR"
                    ' The DataGridViewRow itself is passed, so AgregarInfoControles reads the
                    ' cells of this grid's row object directly. BUSCARARTICULOSVALESFACTURAS does
                    ' the same with AgregarArticuloControles.
                    Frm_RelacionVales.AgregarInfoControles(Me.Grd_Busqueda.Rows(fila))
                Case "BUSCARARTICULOSVALESFACTURAS"
                    Frm_RelacionVales.AgregarArticuloControles(Me.Grd_Busqueda.Rows(fila))
                Case "PROVEEDOR"
                    Dim codproveedor As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_Proveedor").Value)
                    ' The supplier id is trimmed on read, and only Ds_GBusqueda receives the
                    ' result.
                    Ds_GBusqueda = Ws.GetProveedorByCodigo(codproveedor)
                ' ARTICULO and ARTICULO_BYALMACEN share one branch and one call, so Ds_GBusqueda
                ' is filled the same way for both.
                Case "ARTICULO", "ARTICULO_BYALMACEN"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Ds_GBusqueda = Ws.GetArticuloAByCodBusqueda(cod)

                Case "ALMACEN"
                    Dim cod As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value)
                    ' The store lookup reads CodigoAlmacen and fills Ds_GBusqueda through
                    ' GetParametrizacion_Almacenes_ById.
                    Ds_GBusqueda = Ws.GetParametrizacion_Almacenes_ById(cod)
                Case "SELECCIONAR_RRMM"
                    ' The retention selector reads from CurrentRow, the row of the current cell,
                    ' and writes code and name without Trim. SELECCIONAR_ISLR below is identical.
                    Frm_SelectorRetencion.Txt_CodRetencion.Text = Me.Grd_Busqueda.CurrentRow.Cells("CodRetencion").Value
                    Frm_SelectorRetencion.Txt_DescRetencion.Text = Me.Grd_Busqueda.CurrentRow.Cells("Nombre").Value
                    ' CDec runs first, so a non-numeric or DBNull percentage throws before any
                    ' formatting; 75 shows as "75.00".
                    Frm_SelectorRetencion.Txt_PorcRetencion.Text = FormatNumber(CDec(Me.Grd_Busqueda.CurrentRow.Cells("Porcentaje").Value), 2)
                Case "SELECCIONAR_ISLR"
                    Frm_SelectorRetencion.Txt_CodRetencion.Text = Me.Grd_Busqueda.CurrentRow.Cells("CodRetencion").Value
                    Frm_SelectorRetencion.Txt_DescRetencion.Text = Me.Grd_Busqueda.CurrentRow.Cells("Nombre").Value
                    Frm_SelectorRetencion.Txt_PorcRetencion.Text = FormatNumber(CDec(Me.Grd_Busqueda.CurrentRow.Cells("Porcentaje").Value), 2)

                Case "ORDEN_A_ENTRADA"
                    ' Both purchase-order cases only fill Ds_GBusqueda, one with
                    ' GetEntradaFromOrdenById and one with GetOrdenById, both from the trimmed
                    ' NumDoc.
                    Ds_GBusqueda = Ws.GetEntradaFromOrdenById(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NumDoc").Value))
                Case "ORDEN_A_FACTURA_PROVEEDOR"
                    Ds_GBusqueda = Ws.GetOrdenById(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NumDoc").Value))
                Case "NROGUIAETIQUETA"
                    Frm_ImprimeEtiquetasRecepcion.Txt_iddepartamento.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NroGuia").Value)
                    ' BuscarProducto receives the text box content set on the line above, which is
                    ' the trimmed NroGuia.
                    Frm_ImprimeEtiquetasRecepcion.BuscarProducto(Frm_ImprimeEtiquetasRecepcion.Txt_iddepartamento.Text)
                Case "BUSQUEDA_UBICACION_ENTRADA_MERCANCIA"
                    Frm_EntradaUbicaciones.Txt_CodUbicacion.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodUbicacion").Value)
                Case "BUSQUEDA_UBICACION_FACTURA_PROVEEDOR"
                    Frm_FacturaDeProveedorUbicaciones.Txt_CodUbicacion.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodUbicacion").Value)
                Case "FACTURA_PROVEEDOR_A_NOTA_CREDITO_PROVEEDOR"
                    ' The trimmed NumDoc is the only input to
                    ' GetNotaCreditoProveedorFromFacturaProveedorById.
                    Ds_GBusqueda = Ws.GetNotaCreditoProveedorFromFacturaProveedorById(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NumDoc").Value))
                Case "ARTICULO_NOTA_CREDITO_PROVEEDOR_FACTURA"
                    ' The invoice number is taken from Frm_NotaCreditoDeProveedor.Txt_Factura, so
                    ' that form must already show the invoice. NroLinea is passed untrimmed.
                    Ds_GBusqueda = Ws.GetArticuloFacturaProveedorTo_NCP(Frm_NotaCreditoDeProveedor.Txt_Factura.Text, Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value), Me.Grd_Busqueda.Rows(fila).Cells("NroLinea").Value)
                Case "ARTICULO_SERVICIO_NOTA_CREDITO_PROVEEDOR"
                    ' The trimmed article code goes to GetMotivoServicioCompraByCodigo, and the
                    ' result replaces Ds_GBusqueda.
                    Ds_GBusqueda = Ws.GetMotivoServicioCompraByCodigo(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value))
                Case "BUSCAR_LOTES_NOTA_CREDITO_PROVEEDOR_FACTURA"
                    ' The lot number is written first, then expiry date and existence, so a
                    ' failure on the date leaves the lot already written.
                    Frm_NotaCreditoDeProveedorLotes.Txt_NroLote.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Lote").Value)
                    ' Assigning the grid value to the DateTimePicker converts it to Date. DBNull
                    ' throws, and a date outside MinDate/MaxDate throws
                    ' ArgumentOutOfRangeException.
                    Frm_NotaCreditoDeProveedorLotes.Dtp_FechaExpiracion.Value = Me.Grd_Busqueda.Rows(fila).Cells("FechaExpiracion").Value
                    ' The digit count comes from ConfigPOS.Interfaces.NumDecimalesCantidad, so
                    ' 12.5 with 3 digits shows "12.500".
                    Frm_NotaCreditoDeProveedorLotes.Txt_Existencia.Text = FormatNumber(Me.Grd_Busqueda.Rows(fila).Cells("Existencia").Value, ConfigPOS.Interfaces.NumDecimalesCantidad)
                    ' Focus ends on Txt_Cantidad of the lot form, after all three lot fields are
                    ' filled.
                    Frm_NotaCreditoDeProveedorLotes.Txt_Cantidad.Focus()
                Case "BUSQUEDA_UBICACION_NOTA_CREDITO_PROVEEDOR_FACTURA"
                    Frm_NotaCreditoDeProveedorUbicaciones.Txt_CodUbicacion.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodUbicacion").Value)
                    ' This location case formats the Existencia column, while the adjustment and
                    ' transfer location cases below format Exist_Disponible.
                    Frm_NotaCreditoDeProveedorUbicaciones.Txt_Existencia.Text = FormatNumber(Me.Grd_Busqueda.Rows(fila).Cells("Existencia").Value, ConfigPOS.Interfaces.NumDecimalesCantidad)
                    Frm_NotaCreditoDeProveedorUbicaciones.Txt_Cantidad.Focus()

                Case "BUSCARARTICULOAJUSTE"
                    ' Article and store codes are passed raw as cell Objects, without Trim.
                    Frm_AjusteInventario.BuscarArticulo(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value, Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value)

                Case "BUSCAR_LOTES_AJUSTE_NEGATIVO"
                    Frm_AjusteLotesNegativo.Txt_NroLote.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Lote").Value)
                    ' Same DateTimePicker assignment as the credit-note lot case, but existence
                    ' here comes from Exist_Disponible.
                    Frm_AjusteLotesNegativo.Dtp_FechaExpiracion.Value = Me.Grd_Busqueda.Rows(fila).Cells("FechaExpiracion").Value
                    Frm_AjusteLotesNegativo.Txt_Existencia.Text = FormatNumber(Me.Grd_Busqueda.Rows(fila).Cells("Exist_Disponible").Value, ConfigPOS.Interfaces.NumDecimalesCantidad)
                    Frm_AjusteLotesNegativo.Txt_Cantidad.Focus()
                Case "BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_POSITIVO"
                    ' The location code is trimmed; the existence shown is set on the next line
                    ' from the constant 0.
                    Frm_AjusteUbicaciones.Txt_CodUbicacion.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodUbicacion").Value)
                    ' A positive adjustment always starts from an existence of 0, formatted with
                    ' the quantity decimals, rather than from the grid's available stock.
                    Frm_AjusteUbicaciones.Txt_Existencia.Text = FormatNumber(0, ConfigPOS.Interfaces.NumDecimalesCantidad)
                    Frm_AjusteUbicaciones.Txt_Cantidad.Focus()
                Case "BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_NEGATIVO"
                    Frm_AjusteUbicaciones.Txt_CodUbicacion.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodUbicacion").Value)
                    ' The negative adjustment takes the grid's Exist_Disponible, formatted with
                    ' the quantity decimals.
                    Frm_AjusteUbicaciones.Txt_Existencia.Text = FormatNumber(Me.Grd_Busqueda.Rows(fila).Cells("Exist_Disponible").Value, ConfigPOS.Interfaces.NumDecimalesCantidad)
                    Frm_AjusteUbicaciones.Txt_Cantidad.Focus()
                Case "BUSCAR_ARTICULO_TRASLADO_MERCANCIA"
                    ' The transfer article case passes trimmed article and store codes to
                    ' Frm_TrasladoMercancia.BuscarArticulo.
                    Frm_TrasladoMercancia.BuscarArticulo(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value), Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value))
                Case "BUSCAR_ALMACEN_ORIGEN_TRASLADO_MERCANCIA"
                    Dim codsucmia As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodSucursal").Value) ' carga la sucursal mia

                    ' The chosen store must belong to the origin branch already shown on the
                    ' transfer form. On a mismatch, Exit Sub leaves Caso set and the dialog open,
                    ' so the user can pick again.
                    If Frm_TrasladoMercancia.Txt_CodSucOrigen.Text = codsucmia Then
                        ' AsignarAlmacenOrigen runs only on a branch match, with trimmed store
                        ' code and name.
                        Frm_TrasladoMercancia.AsignarAlmacenOrigen(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value), Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreAlmacen").Value))
                    Else
                        ' The warning is shown through the transfer form's MensajeLocal with
                        ' TipoMensaje.Advertencia.
                        Frm_TrasladoMercancia.MensajeLocal("El Almacen seleccionado no pertenece a la Sucural de Origen", Globales.TipoMensaje.Advertencia)
                        Exit Sub ' si da error no se asigna 
                    End If
                Case "BUSCAR_SUCURSAL_DESTINO_TRASLADO_MERCANCIA"
                    ' Destination branch and destination store carry no branch check: the trimmed
                    ' code and name go straight to their assignment methods.
                    Frm_TrasladoMercancia.AsignarSucursalDestino(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodSucursal").Value), Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomSucursal").Value))
                Case "BUSCAR_ALMACEN_DESTINO_TRASLADO_MERCANCIA"
                    Frm_TrasladoMercancia.AsignarAlmacenDestino(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value), Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreAlmacen").Value))
                Case "BUSCAR_LOTES_TRASLADO_MERCANCIA_NEGATIVO"
                    Frm_TrasladoMercanciaLotesNegativo.Txt_NroLote.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Lote").Value)
                    ' Same lot filling as the negative adjustment case, written to the transfer
                    ' lot form.
                    Frm_TrasladoMercanciaLotesNegativo.Dtp_FechaExpiracion.Value = Me.Grd_Busqueda.Rows(fila).Cells("FechaExpiracion").Value
                    Frm_TrasladoMercanciaLotesNegativo.Txt_Existencia.Text = FormatNumber(Me.Grd_Busqueda.Rows(fila).Cells("Exist_Disponible").Value, ConfigPOS.Interfaces.NumDecimalesCantidad)
                    Frm_TrasladoMercanciaLotesNegativo.Txt_Cantidad.Focus()
                Case "BUSQUEDA_UBICACION_TRASLADO_MERCANCIA"
                    Frm_TrasladoMercanciaUbicaciones.Txt_CodUbicacion.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodUbicacion").Value)
                    ' Transfer locations format Exist_Disponible with the quantity decimals and
                    ' then focus the quantity box.
                    Frm_TrasladoMercanciaUbicaciones.Txt_Existencia.Text = FormatNumber(Me.Grd_Busqueda.Rows(fila).Cells("Exist_Disponible").Value, ConfigPOS.Interfaces.NumDecimalesCantidad)
                    Frm_TrasladoMercanciaUbicaciones.Txt_Cantidad.Focus()
                Case "BUSCAR_TRASLADO_MERCANCIA_A_RECEPCIONAR"
                    ' The trimmed document number goes to
                    ' Frm_RecepcionTrasladosNORVALOR.BuscarTraslado.
                    Frm_RecepcionTrasladosNORVALOR.BuscarTraslado(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NumDoc").Value))
                Case "BUSQUEDA_UBICACION_TRASLADO_MERCANCIA_A_RECEPCIONAR"
                    Frm_RecepcionTrasladosMercanciaUbicaciones.Txt_CodUbicacion.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodUbicacion").Value)

                Case "BUSCARAJUSTEINVENTARIO_ERP"
                    ' The adjustment code is passed raw. BUSCARARTICULOAJUSTE_ERP below passes
                    ' article and store codes raw to BuscarTodosArticulos.
                    Frm_AjusteInventarioConERP.BuscarAjuste(Me.Grd_Busqueda.Rows(fila).Cells("CodAjuste").Value)
                Case "BUSCARARTICULOAJUSTE_ERP"
                    Frm_AjusteInventarioConERP.BuscarTodosArticulos(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value, Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value)
                Case "BUSCAR_ENTREGAS"

                    ' The document number is read and trimmed twice: once for the text box and
                    ' once for Get_EntregasSAPLine, whose result replaces DatosEntregaLine before
                    ' any totals run.
                    Frm_RecepcionEntregaSAP.txt_document.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NrodocumentoSap").Value)
                    Frm_RecepcionEntregaSAP.DatosEntregaLine = Ws.Get_EntregasSAPLine(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NrodocumentoSap").Value))
                    ' Article and quantity inputs are enabled unconditionally for the loaded
                    ' delivery.
                    Frm_RecepcionEntregaSAP.Txt_Articulo.Enabled = True
                    Frm_RecepcionEntregaSAP.Txt_Cantidad.Enabled = True
                    ' Btn_Conteo is enabled here and may be turned off again by the zero-quantity
                    ' check below.
                    Frm_RecepcionEntregaSAP.Btn_Conteo.Enabled = True
                    Frm_RecepcionEntregaSAP.Totalizar()
                    ' Rebuilds Cantidad_Devuelta on every line as Cantidad minus
                    ' Cantidad_Procesada, so 10 ordered with 4 processed leaves 6. This runs after
                    ' the first Totalizar, so only the second Totalizar below sees these values.
                    For index = 0 To Frm_RecepcionEntregaSAP.DatosEntregaLine.Tables(0).Rows.Count - 1 Step 1
                        Frm_RecepcionEntregaSAP.DatosEntregaLine.Tables(0).Rows(index).Item("Cantidad_Devuelta") = Frm_RecepcionEntregaSAP.DatosEntregaLine.Tables(0).Rows(index).Item("Cantidad") - Frm_RecepcionEntregaSAP.DatosEntregaLine.Tables(0).Rows(index).Item("Cantidad_Procesada")
                    Next
                    'valida si ha sido procesado anteriormente
                    For Each Row As DataRow In Frm_RecepcionEntregaSAP.DatosEntregaLine.Tables(0).Rows
                        ' One line with Cantidad 0 is enough to disable counting for the whole
                        ' delivery. CDec throws on a DBNull quantity.
                        If CDec(Row.Item("Cantidad")) = 0 Then
                            ' Exit For stops at the first zero line, so lines after it are not
                            ' inspected.
                            Frm_RecepcionEntregaSAP.Btn_Conteo.Enabled = False
                            Exit For
                        End If
                    Next
                    ' ActualizarGrid runs after the quantities are rewritten and before the second
                    ' Totalizar.
                    Frm_RecepcionEntregaSAP.ActualizarGrid()
                    Frm_RecepcionEntregaSAP.Totalizar()
                    ' Focus ends on the article box once both totals have run.
                    Frm_RecepcionEntregaSAP.Txt_Articulo.Focus()

                Case "BUSCAR_ENTREGAS_PROFIT_2K8"
                    ' The document number is read from the first grid column by position, so this
                    ' case depends on column order rather than on a column name.
                    Frm_RecepcionEntregasProfit.txt_document.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells(0).Value)
                    ' DatosEntregaLine is replaced with the lines fetched for that same
                    ' first-column value.
                    Frm_RecepcionEntregasProfit.DatosEntregaLine = Ws.Get_TransacionalEntregasProfitLine(Trim(Me.Grd_Busqueda.Rows(fila).Cells(0).Value))
                    Frm_RecepcionEntregasProfit.Totalizar()
                    ' Every line is marked as fully processed by copying Cantidad into
                    ' Cantidad_Procesada, so 10 stays 10; the SAP delivery case computes a
                    ' remainder instead.
                    For index = 0 To Frm_RecepcionEntregasProfit.DatosEntregaLine.Tables(0).Rows.Count - 1 Step 1
                        Frm_RecepcionEntregasProfit.DatosEntregaLine.Tables(0).Rows(index).Item("Cantidad_Procesada") = Frm_RecepcionEntregasProfit.DatosEntregaLine.Tables(0).Rows(index).Item("Cantidad")
                    Next
                    ' As in BUSCAR_ENTREGAS, the grid is refreshed and totals recomputed after the
                    ' per-line changes. The first Totalizar above saw the lines before
                    ' Cantidad_Procesada was overwritten.
                    Frm_RecepcionEntregasProfit.ActualizarGrid()
                    Frm_RecepcionEntregasProfit.Totalizar()

                Case "BUSCAR_ARTICULO_SOLICITUD_TRASLADO_MERCANCIA"
                    ' The request-form cases from here mirror the transfer-form cases above, with
                    ' Frm_SolicitudTrasladoMercancia as the target.
                    Frm_SolicitudTrasladoMercancia.BuscarArticulo(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value), Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value))
                Case "BUSCAR_ALMACEN_ORIGEN_SOLICITUD_TRASLADO_MERCANCIA"
                    Dim codsucmia As String = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodSucursal").Value) ' carga la sucursal mia

                    ' Same branch check as the transfer case: a mismatch exits with Caso kept and
                    ' the dialog still open.
                    If Frm_SolicitudTrasladoMercancia.Txt_CodSucOrigen.Text = codsucmia Then
                        Frm_SolicitudTrasladoMercancia.AsignarAlmacenOrigen(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value), Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreAlmacen").Value))
                    Else
                        Frm_SolicitudTrasladoMercancia.MensajeLocal("El Almacen seleccionado no pertenece a la Sucural de Origen", Globales.TipoMensaje.Advertencia)
                        Exit Sub ' si da error no se asigna 
                    End If
                Case "BUSCAR_SUCURSAL_DESTINO_SOLICITUD_TRASLADO_MERCANCIA"
                    Frm_SolicitudTrasladoMercancia.AsignarSucursalDestino(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodSucursal").Value), Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomSucursal").Value))
                Case "BUSCAR_ALMACEN_DESTINO_SOLICITUD_TRASLADO_MERCANCIA"
                    Frm_SolicitudTrasladoMercancia.AsignarAlmacenDestino(Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodigoAlmacen").Value), Trim(Me.Grd_Busqueda.Rows(fila).Cells("NombreAlmacen").Value))
                Case "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_TRASLADO_FORM_TRASLADOS"
                    ' This case sends the request number to Frm_TrasladoMercancia, not to the
                    ' request form.
                    Frm_TrasladoMercancia.BuscarTrasladoFromSolicitud(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NumDoc").Value))
                Case "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_A_PROCESAR"
                    ' The trimmed NumDoc goes to
                    ' Frm_SolicitudTrasladoMercanciaRecibidas.BuscarSolicitudTraslado.
                    Frm_SolicitudTrasladoMercanciaRecibidas.BuscarSolicitudTraslado(Trim(Me.Grd_Busqueda.Rows(fila).Cells("NumDoc").Value))
                Case "BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP"
                    Dim ListaPrecio As String = ""
                    ' The separator here is "," rather than the ";" used by the promotion and
                    ' raffle selectors, so A and B give "A,B" in Txt_ListasPrecioSelected.
                    Dim FilasMarcadas As DataGridViewRow() = Me.Grd_Busqueda.Rows.OfType(Of DataGridViewRow)().Where(Function(Row) Row.Cells("Checked").Value = True).Select(Function(Row) Row).ToArray()
                    For Each Row As DataGridViewRow In FilasMarcadas
                        If FilasMarcadas.Last().Equals(Row) Then
                            ListaPrecio = ListaPrecio & Row.Cells("CodigoListaPrecio").Value
                        Else
                            ListaPrecio = ListaPrecio & Row.Cells("CodigoListaPrecio").Value & ","
                        End If
                    Next

                    ' With no FormularioOrigen the list goes to Frm_BajardelErpSelect. Otherwise
                    ' the opener's Name picks the target, and any unknown name also falls back to
                    ' Frm_BajardelErpSelect.
                    If IsNothing(FormularioOrigen) Then
                        Frm_BajardelErpSelect.Txt_ListasPrecioSelected.Text = ListaPrecio

                    Else ' si la busqueda es llamada desde el formulario de "FormularioActivo" se usa la variable de "FormularioOrigen" con la ruta del formulario debe llamarla

                        ' FormularioOrigen.Name is the form's Name property, compared with the
                        ' three literal names below.
                        Select Case FormularioOrigen.Name
                            Case "Frm_BajardelErpSelect"
                                Frm_BajardelErpSelect.Txt_ListasPrecioSelected.Text = ListaPrecio

                            Case "Frm_BajardelErpSelectSAP_R3"
                                Frm_BajardelErpSelectSAP_R3.Txt_ListasPrecioSelected.Text = ListaPrecio
                            Case "Frm_BajardelErpSelectHANA"
                                Frm_BajardelErpSelectHANA.Txt_ListasPrecioSelected.Text = ListaPrecio

                            Case Else
                                Frm_BajardelErpSelect.Txt_ListasPrecioSelected.Text = ListaPrecio

                        End Select


                    End If

                Case "USUARIO_LISTADO_MOV_CAJA"
                    ' The user filter cases from here through USUARIO_LISTADO_VENTAS_GENERAL write
                    ' trimmed Id_Usuario and Nombre into same-named controls on four listing
                    ' forms.
                    Frm_ListaMovimientoCaja.Txt_IdUsuario.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_Usuario").Value)
                    Frm_ListaMovimientoCaja.Lbl_nombre.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Nombre").Value)
                Case "USUARIO_LISTADO_ARQUEOS"
                    Frm_ListadoArqueoDeCajaPorCierreDeTurno.Txt_IdUsuario.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_Usuario").Value)
                    Frm_ListadoArqueoDeCajaPorCierreDeTurno.Lbl_nombre.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Nombre").Value)
                Case "USUARIO_LISTADO_IOD"
                    Frm_ListadoIOD.Txt_IdUsuario.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_Usuario").Value)
                    Frm_ListadoIOD.Lbl_nombre.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Nombre").Value)
                Case "USUARIO_LISTADO_VENTAS_GENERAL"
                    Frm_ListaVentas.Txt_IdUsuario.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Id_Usuario").Value)
                    Frm_ListaVentas.Lbl_nombre.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Nombre").Value)
                Case "BUSCARCLIENTEFACTURA"
                    ' Client filters for the invoice, credit-sale and credit-payment listings
                    ' write CodCliente into txt_cedula and NomCliente into Lbl_nombre.
                    Frm_ListaFacturasClientes.txt_cedula.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodCliente").Value)
                    Frm_ListaFacturasClientes.Lbl_nombre.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomCliente").Value)
                Case "BUSCAR_CLIENTAVENTACREDITO"
                    Frm_ListaVentasCredito.txt_cedula.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodCliente").Value)
                    Frm_ListaVentasCredito.Lbl_nombre.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomCliente").Value)
                Case "BUSCAR_CLIENTE_ABONOSFACTURA"
                    Frm_ListadoAbonosFactCredito.txt_cedula.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodCliente").Value)
                    Frm_ListadoAbonosFactCredito.Lbl_nombre.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomCliente").Value)
                Case "BUSCARCLIENTEVENTASPORCOBRAR"
                    ' Same prefix/number split as the Substring cases, but Mid is 1-based and does
                    ' not throw on short input: "V" gives prefix "V" and an empty number.
                    Frm_ListadoCuentasCobrar.Cmb_Prefijo.Text = Mid(Trim(Me.Grd_Busqueda.Rows(fila).Cells("RifCliente").Value), 1, 1)
                    ' Mid(..., 3) starts at the third character, matching Substring(2), but
                    ' returns an empty string for short input instead of throwing. "V-" therefore
                    ' gives an empty number.
                    Frm_ListadoCuentasCobrar.Txt_RifCliente.Text = Mid(Trim(Me.Grd_Busqueda.Rows(fila).Cells("RifCliente").Value), 3)
                    Frm_ListadoCuentasCobrar.lbl_nomcliente.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomCliente").Value)
                Case "BUSCAR_CLIENTE_FACTURAS_VENCIDAS"
                    ' Same Mid split, written to the overdue-invoice listing.
                    Frm_ListadoFacturasPlazoVencido.Cmb_Prefijo.Text = Mid(Trim(Me.Grd_Busqueda.Rows(fila).Cells("RifCliente").Value), 1, 1)
                    Frm_ListadoFacturasPlazoVencido.Txt_RifCliente.Text = Mid(Trim(Me.Grd_Busqueda.Rows(fila).Cells("RifCliente").Value), 3)
                    Frm_ListadoFacturasPlazoVencido.lbl_nomcliente.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomCliente").Value)
                Case "BUSCAR_ARTICULO_LISTA_COSTOGANANCIA"
                    ' The cost-and-profit listing receives only the text box value, with no
                    ' CodArticulo field set.
                    Frm_ListadoCostoGanancias.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO" 'Lista de ventas por artículo
                    ' For these listing filters the code goes both to Txt_CodArticulo and to the
                    ' form's CodArticulo field, each read and trimmed separately.
                    Frm_ListaVentasProducto.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_ListaVentasProducto.CodArticulo = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO_RESUMIDO"
                    Frm_ListaMovimientoProductoInventarioResumido.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_ListaMovimientoProductoInventarioResumido.CodArticulo = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "BUSCAR_ARTICULO_LISTADO_VENTA_X_ARTICULO" 'Lista de ventas por artículo
                    Frm_ListaVentasPorArticulo.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_ListaVentasPorArticulo.CodArticulo = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO" 'Movimientos de producto de inventario
                    Frm_ListaMovimientoProductoInventario.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_ListaMovimientoProductoInventario.CodArticulo = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO_RESUMIDO"
                    Frm_ListaVentasProductoResumido.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_ListaVentasProductoResumido.CodArticulo = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "BUSCAR_ARTICULO_LISTADO_COMPRAS_X_PRODUCTO" 'Listado de compras por artículo
                    Frm_ListaComprasPorArticulo.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_ListaComprasPorArticulo.CodArticulo = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "BUSCARPRODUCTOAUDITORIA"
                    Frm_ListadoAuditoriaStock.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_ListadoAuditoriaStock.CodArticulo = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)


                Case "BUSCARLISTADOENTRADA"
                    ' Frm_ListadoEntradas.Txt_RifCliente receives the CodArticulo value here.
                    Frm_ListadoEntradas.Txt_RifCliente.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)

                Case "BUSCARLISTADOENTRADA1"
                    ' BUSCARLISTADOENTRADA1 writes the trimmed article code to Frm_Insuficiencia
                    ' instead.
                    Frm_Insuficiencia.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "USUARIO_REPORTE"
                    ' The user filter writes Nombre, not an id, into
                    ' Frm_ListadoEntradas.Txt_usuario.
                    Frm_ListadoEntradas.Txt_usuario.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("Nombre").Value)

                Case "BUSCAR_TRASLADO_REALIZADO_REPORTE"
                    ' Transfer reports take the document number in Txt_NDocumento and the article
                    ' code in Txt_CodArticulo, on either the sent or the received listing form.
                    Frm_TrasladosRealizados.Txt_NDocumento.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NumDoc").Value)
                Case "BUSCAR_TRASLADO_RECIBIDO_REPORTE"
                    frm_Listado_Recepciones_Mercancia.Txt_NDocumento.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NumDoc").Value)
                Case "BUSCAR_ARTICULO_TRASLADO_REALIZADO_REPORTE"
                    Frm_TrasladosRealizados.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "BUSCAR_ARTICULO_TRASLADO_RECIBIDO_REPORTE"
                    frm_Listado_Recepciones_Mercancia.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)

                Case "BUSCAR_ARTICULO_LISTADO_DISPONIBILIDAD_SERIALES"
                    ' Serial and shrinkage listings get the trimmed article code. Only the
                    ' shrinkage case also sets the form's CodArticulo field.
                    Frm_ListadoSerialesDisponible.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "BUSCAR_ARTICULO_LISTADO_AUDITORIA_SERIALES"
                    Frm_ListadoAuditoriaDeSeriales.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "BUSCAR_ARTICULO_LISTADO_MOTIVOS_MERMA"
                    Frm_ListaMotivosMerma.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                    Frm_ListaMotivosMerma.CodArticulo = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)
                Case "BUSCAR_ARTICULO_LISTADO_PROMOCIONES_ACTIVAS"
                    Frm_ListadoPromocionesActivasPorArticulo.Txt_CodArticulo.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodArticulo").Value)

                Case "BUSCAR_CLIENTE_LISTADO_GIFTCARDS"
                    ' Gift-card and wallet listings take CodCliente and NomCliente in the same two
                    ' controls as the invoice listings.
                    Frm_ListadoGiftCards.txt_cedula.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodCliente").Value)
                    Frm_ListadoGiftCards.Lbl_nombre.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomCliente").Value)

                Case "BUSCAR_CLIENTE_LISTADO_WALLETS"
                    Frm_ListadoWallets.txt_cedula.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("CodCliente").Value)
                    Frm_ListadoWallets.Lbl_nombre.Text = Trim(Me.Grd_Busqueda.Rows(fila).Cells("NomCliente").Value)

                Case "GRUPO_WALLET_LISTADO_TRANSACCIONES"
                    ' Group code and name go untrimmed to the wallet transactions listing.
                    Frm_ListadoTransaccionesWallets.Txt_GrpWallet.Text = Me.Grd_Busqueda.Rows(fila).Cells("GrpWallet").Value
                    Frm_ListadoTransaccionesWallets.Lbl_GrpWallet.Text = Me.Grd_Busqueda.Rows(fila).Cells("Nombre").Value

            End Select
            ' Caso is reset before closing so this instance does not carry the case into a later
            ' use. The Exit Sub branches above skip both the reset and the close.
            Me.Caso = ""
            ' Close runs on every path that reaches the end, including a Caso with no matching
            ' case. In the closed-box No branch the form has already been closed once.
            Me.Close()
        End If
    End Sub

End Class
