Partial Public Class Frm_Busqueda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The whole list loaded for Caso when the form opens. Buscar filters this copy in memory.
    ''' </summary>
    Public DatosBusqueda As New DataSet
    ''' <summary>
    ''' Number of the additional-field table, set by the ADICIONAL n callers.
    ''' </summary>
    Public IdAdicional As Integer
    ''' <summary>
    ''' Warehouse and supplier whose articles ARTICULO_BYALMACEN lists.
    ''' </summary>
    Public AlmacenBusqueda As String = ""
    ''' <summary>
    ''' Both start as empty strings and are passed unchanged to GetArticulosPorProveedor, so a
    ''' caller that opens ARTICULO_BYALMACEN without setting them sends two empty codes.
    ''' </summary>
    Public ProveedorBusqueda As String = ""
    ''' <summary>
    ''' The form that opened the dialog, when pasar must know which one to write back to.
    ''' </summary>
    Public FormularioOrigen As Form

    ''' <summary>
    ''' Loads the list for Caso from the back end and shows it unfiltered. A Caso with no list here
    ''' leaves DatosBusqueda without tables, and Buscar reports it.
    ''' </summary>
    Private Sub Frm_Busqueda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the loading and the Checked column sit inside the Try. A failing service call shows
        ' its message and control falls through to Buscar. The assignment happens only after a
        ' call returns, so a failure leaves DatosBusqueda holding what it held before; on a fresh
        ' form that is the empty DataSet created with the field.
        Try
            ' Each Case maps one or more Caso strings to a single loader. Several Casos share a
            ' loader and differ in the columns their filters search, so adding a Caso here also
            ' needs its filter in FiltroPorCaso.
            Select Case Caso
                Case "BUSCARALMACENSAP", "BUSCARALMACENSAPCAJAS"
                    ' Both warehouse Casos read the complete SAP warehouse list; their filters
                    ' search the same code and name columns.
                    DatosBusqueda = Ws.GetAlmacenSAPB1All()
                Case "BUSCARLISTAPRECIOSAP", "BUSCARLISTAPRECIOSAPMAYOR", "LISTAPRECIO", "LISTAPRECIOBASE", "LISTAPRECIOS_CLIENTE"
                    DatosBusqueda = Ws.GetListaPrecioBaseAll()
                Case "BUSCARCLIENTESAP"
                    ' This is the one branch that hands the ERP connection type and URL from
                    ' ConfigPOS to the service, so those settings must be loaded before the dialog
                    ' opens.
                    DatosBusqueda = Ws.GetClienteContadoSAP(ConfigPOS.ERP.TipoConexion, ConfigPOS.ERP.UrlERP)
                Case "BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP"
                    DatosBusqueda = Ws.GetListasPrecioBuscadorSelector()
                Case "BUSCARCMONEDASSAP"
                    DatosBusqueda = Ws.GetMonedasSAPB1All()
                Case "BUSCARIMPUESTOSAP"
                    DatosBusqueda = Ws.GetImpuestosSAPB1All()
                Case "BUSQUEDADEGRUPOARTICULO_PPL", "BUSQUEDADEGRUPOARTICULO", "GRUPO ARTICULO"
                    DatosBusqueda = Ws.GetGrupoArticuloSAPB1All()
                Case "RETENCIONES", "RETENCION_IVA_PROVEEDOR"
                    DatosBusqueda = Ws.GetRetencionesAll()
                Case "BUSQUEDA_MAESTRO_ALMACEN"
                    DatosBusqueda = Ws.GetAlmacenesMaestro()
                Case "BUSQUEDA_SUCURSALES", "BUSCAR_SUCURSAL_DESTINO_TRASLADO_MERCANCIA", "BUSCAR_SUCURSAL_DESTINO_SOLICITUD_TRASLADO_MERCANCIA"
                    DatosBusqueda = Ws.GetSucursalesDestino()
                Case "BUSQUEDA_MAESTRO_UBICACION"
                    ' Reads the warehouse code from the default instance of
                    ' Frm_MaestroUbicaciones, so that form must have filled Txt_CodAlmacen before
                    ' this dialog loads. The master pickers pass "" as the second argument, where
                    ' the document pickers below pass "False".
                    DatosBusqueda = Ws.GetUbicacionesByAlmacen(Frm_MaestroUbicaciones.Txt_CodAlmacen.Text, "")
                Case "BUSQUEDA_UBICACION_MAESTRO_ALMACEN"
                    DatosBusqueda = Ws.GetUbicacionesByAlmacen(Frm_MaestroAlmacen.Txt_CodAlmacen.Text, "")
                Case "BUSQUEDA_ALMACEN_UBICACION", "BUSCAR_ALMACEN_DESTINO_TRASLADO_MERCANCIA", "BUSCAR_ALMACEN_DESTINO_SOLICITUD_TRASLADO_MERCANCIA"
                    DatosBusqueda = Ws.GetAlmacenesAll()
                Case "ALMACEN", "BUSCAR_ALMACEN_ORIGEN_TRASLADO_MERCANCIA", "BUSCAR_ALMACEN_ORIGEN_SOLICITUD_TRASLADO_MERCANCIA"
                    ' The origin-warehouse Casos use the branch-with-warehouse list, whose filters
                    ' search warehouse and branch code columns together.
                    DatosBusqueda = Ws.GetSucursalesAlmacen()
                Case "BUSCARCTAMERCHANT1"
                    DatosBusqueda = Ws.GetCuentaMerchantSelectAll()
                Case "BUSCARCUENTAMERCHANT", "BUSCARCUENTAFORMAPAGO", "BUSCARCUENTAFORMAREINTEGRO", "BUSCARCUENTASAP", "BUSCARCUENTASAPCONTRAPARTIDA"
                    ' Five account Casos read the same chart of accounts; the account filters
                    ' search CodigoCuenta and DescripcionCuenta.
                    DatosBusqueda = Ws.GetPlandeCuentaSapAll()
                Case "BUSCARCUENTABANCARIAMERCHANT", "BUSCARCUENTABANCARIA"
                    DatosBusqueda = Ws.GetCuentaBancoAll()
                Case "BUSCARBANCOFORMAPAGOMERCHANT", "BUSCARBANCOFORMAPAGO"
                    DatosBusqueda = Ws.GetBancoAll()
                Case "BUSCARTARJETAMERCHANT", "BUSCARTARJETA"
                    DatosBusqueda = Ws.GetTarjetaAll()
                Case "BUSCARCAJAERPFORMAPAGOMERCHANT", "BUSCARCAJAERPFORMAPAGO"
                    DatosBusqueda = Ws.GetCajasERP()
                Case "MOTIVOS_AjusteInv"
                    DatosBusqueda = Ws.GetMotivosAjusteALl()
                ' These masters' service has only a ById lookup; an empty code lists them all.
                Case "MOTIVOS_NC"
                    DatosBusqueda = Ws.GetMotivosNCById("")
                Case "MOTIVOS_NotaDebito"
                    DatosBusqueda = Ws.GetMotivosNotaDebitoById("")
                Case "MOTIVOS_Descuentos"
                    DatosBusqueda = Ws.GetMotivosDescuentosById("")
                Case "MOTIVOS_CambioPrecio"
                    DatosBusqueda = Ws.GetMotivosCambioPrecioById("")
                Case "CANAL_DE_VENTA"
                    DatosBusqueda = Ws.GetCanalDeVentaById("")
                Case "MEDIOS_DE_ENVIO"
                    DatosBusqueda = Ws.GetMedioDeEnvioById("")
                Case "BUSQUEDA_MAESTRO_TIPO_CONTRIBUYENTE"
                    DatosBusqueda = Ws.GetTipoContribuyentesAll()
                Case "NIVEL_USUARIO"
                    DatosBusqueda = Ws.GetNivelUsuariosAll()
                Case "USUARIO", "USUARIO_WALLET", "USUARIO_LISTADO_MOV_CAJA", "USUARIO_LISTADO_ARQUEOS", "USUARIO_LISTADO_IOD", "USUARIO_LISTADO_VENTAS_GENERAL", "USUARIO_REPORTE"
                    DatosBusqueda = Ws.GetUsuariosAll()
                Case "BUSCARVENDEDORSAP", "BUSCAR_VENDEDOR_APP_MOVIL", "BUSCAR_VENDEDOR_CLIENTE"
                    DatosBusqueda = Ws.GetVendedorSapB1All()
                Case "VENDEDOR"
                    DatosBusqueda = Ws.GetSapVendedoresAll()
                Case "USUARIO_APP_MOVIL"
                    DatosBusqueda = Ws.GetUsuariosAppMovilAll()
                Case "REPARTIDOR"
                    DatosBusqueda = Ws.GetRepartidoresAll()
                Case "BUSCARCAJA"
                    DatosBusqueda = Ws.GetCajaSelectAll()
                Case "BUSCARFPAGOCAJAS"
                    DatosBusqueda = Ws.GetFormaPagoAll_MultiSelector()
                Case "BUSCARFORMAREINTEGROCAJAS"
                    DatosBusqueda = Ws.GetFormaReintegroAll_MultiSelector()
                Case "BUSCARSERIESAP"
                    DatosBusqueda = Ws.GetSerieSapAll()
                Case "DEPARTAMENTOCAJA", "DEPARTAMENTO"
                    DatosBusqueda = Ws.GetDepartamentoSelectAll()
                Case "BUSCARENCARGADO"
                    DatosBusqueda = Ws.GetEncargadoSelectAll()
                Case "BUSCARFORMAPAGO"
                    DatosBusqueda = Ws.GetFpagoAll()
                Case "BUSCARFORMAREINTEGRO"
                    DatosBusqueda = Ws.GetFormaReintegroAll()
                Case "BUSQUEDA_UNIDAD_MEDIDA", "BUSQUEDA_UND_MED_COMPRA_MAESTROARTICULO", "BUSQUEDA_UND_MED_VENTA_MAESTROARTICULO", "BUSQUEDA_UNIDAD_MEDIDA_MAESTRO_GRUPOSUM"
                    DatosBusqueda = Ws.GetUnidadesMedidaAll()
                Case "BUSQUEDA_GRUPO_UNIDAD_MEDIDA"
                    DatosBusqueda = Ws.GetGruposUnidadesMedidaAll()
                Case "BUSQUEDASUBGRUPO", "SUBGRUPO ARTICULO"
                    DatosBusqueda = Ws.GetSubgrupo_SelectAll()
                Case "MARCA"
                    DatosBusqueda = Ws.GetMarcaAll()
                Case "BUSQUEDA_MAESTRO_CATEGORIA"
                    DatosBusqueda = Ws.GetCategoriasAll()
                Case "BUSQUEDA_MAESTRO_TEXTURA"
                    DatosBusqueda = Ws.GetTexturasAll()
                Case "BUSQUEDA_MAESTRO_COMPOSICION"
                    DatosBusqueda = Ws.GetComposicionAll()
                Case "BUSQUEDA_MAESTRO_FORMAGEOMETRICA"
                    DatosBusqueda = Ws.GetFormaGeometricaAll()
                Case "BUSQUEDA_MAESTRO_COLORES"
                    DatosBusqueda = Ws.GetColoresAll()
                Case "BUSQUEDA_MAESTRO_TIPOARTICULO"
                    DatosBusqueda = Ws.GetTipoArticuloAll()
                Case "ADICIONAL 1", "ADICIONAL 2", "ADICIONAL 3", "ADICIONAL 4", "ADICIONAL 5", "ADICIONAL 6", "ADICIONAL 7", "ADICIONAL 8", "ADICIONAL 9", "ADICIONAL 10"
                    ' All ten ADICIONAL Casos load through this one call, and only IdAdicional
                    ' picks the table, so it must be set before the dialog loads; left unset it is
                    ' 0.
                    DatosBusqueda = Ws.GetTablaAdicionalSelectAll(IdAdicional)
                Case "BUSCARPROMOCION"
                    DatosBusqueda = Ws.GetConsultarPromocionHDR()
                Case "BUSCAR_LISTASPRECIO_PROMOCION"
                    DatosBusqueda = Ws.GetListasPrecioBuscadorPromocion()
                Case "BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION", "BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO"
                    DatosBusqueda = Ws.GetFidelizacionesActivasSelector()
                Case "BUSCAR_GRUPOPROMOCION_PROMOCION", "GRUPO_PROMOCION"
                    DatosBusqueda = Ws.GetGruposPromocionBuscador()
                Case "GRUPOPROMO_ARTICULO_INCLUIR", "GRUPOPROMO_ARTICULO_EXCLUIR"
                    ' The include and exclude pickers load the same article set; Checked, added
                    ' below, records what the user ticks.
                    DatosBusqueda = Ws.GetArticuloPromocionBusqueda()
                Case "TIPO_CLIENTE_SELECTOR_PROMO", "TIPO_CLIENTE_SELECTOR_SORTEO"
                    DatosBusqueda = Ws.GetTipoClienteSelector()
                Case "BUSCAR_FORMAPAGO_SELECTOR_PROMOCION", "BUSCAR_FORMAPAGO_SELECTOR_SORTEO"
                    DatosBusqueda = Ws.GetFormaPagoSelectorPromocion()
                Case "ARTICULOS_ALTERNATIVOS_COMBOS"
                    DatosBusqueda = Ws.GetArticuloAltComboBusqueda()
                Case "COMBO", "BUSCAR_COMBO_EXISTENCIA"
                    ' COMBO and the existence lookup share ConsultarCombos and search the same
                    ' CodCombo and NombreCombo columns.
                    DatosBusqueda = Ws.ConsultarCombos()
                Case "BUSCARSORTEO"
                    DatosBusqueda = Ws.GetConsultarSorteosHDR()
                Case "GIFTCARD", "GIFTCARD_RECARGA"
                    DatosBusqueda = Ws.GetGiftCardAll()
                Case "BUSCAR_FIDELIZACION", "BUSCAR_FIDELIZACIONES_CLIENTE"
                    DatosBusqueda = Ws.GetFidelizacionSelectAllBuscador()
                Case "WALLET", "WALLET_RECARGA", "WALLET_DEBITO"
                    DatosBusqueda = Ws.GetWalletAll()
                Case "GRUPO_WALLET", "BUSQUEDA_MAESTRO_GRUPO_WALLET", "GRUPO_WALLET_LISTADO_TRANSACCIONES"
                    DatosBusqueda = Ws.GetGrupoWalletAll()
                Case "BUSCAR_CAMPAÑA_DONACIONES"
                    DatosBusqueda = Ws.GetCampaniasDonacionesAll()
                Case "BUSCARCLIENTE", "CLIENTE_GIFTCARD", "CLIENTE_WALLET", "BUSCARCLIENTEESTADOCUENTA", "BUSCARCLIENTELISTADOANTICIPOS", "BUSCARCLIENTEFACTURA",
                     "BUSCAR_CLIENTAVENTACREDITO", "BUSCAR_CLIENTE_ABONOSFACTURA", "BUSCARCLIENTEVENTASPORCOBRAR", "BUSCAR_CLIENTE_FACTURAS_VENCIDAS",
                     "BUSCAR_CLIENTE_LISTADO_GIFTCARDS", "BUSCAR_CLIENTE_LISTADO_WALLETS"
                    ' Twelve customer Casos share one list. Their filters differ: some search
                    ' CodCliente, others RifCliente, and the listing and credit ones search
                    ' CodCliente, RifCliente and NomCliente together.
                    DatosBusqueda = Ws.GetClienteSelectAll()
                Case "TIPO_CLIENTE"
                    DatosBusqueda = Ws.GetTipoClienteAll()
                Case "BUSCAR_PROVEEDOR_MAESTRO", "PROVEEDOR", "BUSCAR_PROVEEDOR_BENEFICIARIO", "BUSCAR_ACREEDOR_RENEFICIARIO"
                    DatosBusqueda = Ws.GetProveedoresAll()
                Case "TIPO_PROVEEDOR"
                    DatosBusqueda = Ws.GetTipoProveedorAll()
                Case "PAIS_PROVEEDOR"
                    DatosBusqueda = Ws.GetPaises()
                Case "ESTADO_PROVEEDOR"
                    ' The country code travels in the Tag of Frm_Proveedor's country box, an
                    ' Object passed as it stands. If nothing set the Tag, it is Nothing and that
                    ' is what the service receives.
                    DatosBusqueda = Ws.GetEstadosByCodPias(Frm_Proveedor.Txt_Pais.Tag)
                Case "SELECCIONAR_ISLR", "SELECCIONAR_RRMM"
                    ' ISLR and RRMM share one loader; the retention type comes from
                    ' Frm_SelectorRetencion, and both pass the same empty second argument.
                    DatosBusqueda = Ws.GetRetencionAllByTipoRet(Frm_SelectorRetencion.TipoRetencion, "")
                Case "NROGUIAETIQUETA"
                    DatosBusqueda = Ws.GetNumeroGuiaEtiquetaAll()
                Case "PAGO_PROVEEDORES"
                    DatosBusqueda = Ws.GetPagosProveedores_All()
                Case "COMPROBANTE_IVA"
                    DatosBusqueda = Ws.GetComprobantesRetencionIVA_All()
                Case "COMPROBANTE_ISLR"
                    DatosBusqueda = Ws.GetComprobantesRetencionISLR_All()
                Case "CAJAOPERATIVA1", "CAJAOPERATIVA"
                    DatosBusqueda = Ws.GetCajaOperativaAll()
                Case "CAJAOPERATIVACOMPACTA"
                    DatosBusqueda = Ws.GetCajaOperativaSelectPrincipalyAbiertas()
                Case "CAJAOPERATIVAABIERTA", "CAJAOPERATIVACERRADA"
                    DatosBusqueda = Ws.GetAperturaCajaOperativaEgresoAll()
                Case "CAJAOPERATIVACOMPACTAHIJAS"
                    ' Child registers are loaded for the opening or closing number shown on
                    ' Frm_CajaO_Compacta when this dialog loads.
                    DatosBusqueda = Ws.GetCajaOperativaLineCompactaHija(Frm_CajaO_Compacta.Txt_AperturaCierre.Text)
                Case "BUSCAR_MOVIMIENTOSBOVEDA"
                    DatosBusqueda = Ws.GetbuscarMovimientosBovedaHDR()
                Case "BUSCAR_MOVIMIENTOSBOVEDAINGRESOS"
                    DatosBusqueda = Ws.GetbuscarMovimientosBovedaHDR_Ingresos()
                Case "BUSCAR_TRASLADOBOVEDA"
                    DatosBusqueda = Ws.GetbuscarTrasladosBovedaHDR()
                Case "BUSCARVALES"
                    DatosBusqueda = Ws.GetValesSelectAll()
                Case "BUSCARVALEACONCILIAR"
                    DatosBusqueda = Ws.GetValesAConciliarAll()
                Case "BUSCARARTICULOSVALESFACTURAS"
                    DatosBusqueda = Ws.GetArticuloValeFacturasTodos()
                Case "ARTICULO_BYALMACEN"
                    ' Like the ADICIONAL branch, this one is driven by fields the caller sets on
                    ' this form rather than by another form's controls.
                    DatosBusqueda = Ws.GetArticulosPorProveedor(AlmacenBusqueda, ProveedorBusqueda)
                Case "BUSCARARTICULOAJUSTE"
                    DatosBusqueda = Ws.GetArticulosPorAlmacen(Frm_AjusteInventario.Txt_CodAlmacen.Text)
                Case "BUSCARARTICULOAJUSTE_ERP"
                    ' SelectedValue is an Object. When no item is selected it is Nothing, and that
                    ' is what the service receives.
                    DatosBusqueda = Ws.GetArticulosPorAlmacen(Frm_AjusteInventarioConERP.cmb_AlmOrigen.SelectedValue)
                ' The location and lot pickers list the warehouse of the document that opened them
                ' and, where stock is shown, the article of their line.
                Case "BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_POSITIVO"
                    ' Positive adjustments pass only the warehouse. The negative case below also
                    ' passes the article code and the adjustment document number.
                    DatosBusqueda = Ws.GetUbicacionesByAlmacen(Frm_AjusteInventario.Txt_CodAlmacen.Text, "False")
                Case "BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_NEGATIVO"
                    ' Three values come from two forms: the article from Frm_AjusteUbicaciones,
                    ' and the warehouse and document number from Frm_AjusteInventario. All must be
                    ' filled before this dialog loads.
                    DatosBusqueda = Ws.GetUbicacionesArticuloByAlmacen(Frm_AjusteUbicaciones.Lbl_CodArticulo.Text, Frm_AjusteInventario.Txt_CodAlmacen.Text, Frm_AjusteInventario.Txt_NumDocumento.Text)
                Case "BUSCAR_LOTES_AJUSTE_NEGATIVO"
                    DatosBusqueda = Ws.GetLotesByCodArticulo(Frm_AjusteLotesNegativo.Lbl_CodArticulo.Text, Frm_AjusteInventario.Txt_CodAlmacen.Text, Frm_AjusteInventario.Txt_NumDocumento.Text)
                Case "BUSQUEDA_UBICACION_ENTRADA_MERCANCIA"
                    DatosBusqueda = Ws.GetUbicacionesByAlmacen(Frm_EntradaDeMercancia.Txt_CodAlmacen.Text, "False")
                Case "BUSQUEDA_UBICACION_FACTURA_PROVEEDOR"
                    DatosBusqueda = Ws.GetUbicacionesByAlmacen(Frm_FacturaDeProveedor.Txt_CodAlmacen.Text, "False")
                Case "BUSQUEDA_UBICACION_NOTA_CREDITO_PROVEEDOR_FACTURA"
                    ' Credit-note pickers key on the supplier invoice number and the base line
                    ' number held by the location form, not on a warehouse.
                    DatosBusqueda = Ws.GetUbicacionesFacturaProveedorByNumDoc(Frm_NotaCreditoDeProveedorUbicaciones.Lbl_CodArticulo.Text, Frm_NotaCreditoDeProveedor.Txt_Factura.Text, Frm_NotaCreditoDeProveedorUbicaciones.NroLineaDocBase)
                Case "BUSCAR_LOTES_NOTA_CREDITO_PROVEEDOR_FACTURA"
                    DatosBusqueda = Ws.GetLotesFacturaProveedorByNumDoc(Frm_NotaCreditoDeProveedorLotes.Lbl_CodArticulo.Text, Frm_NotaCreditoDeProveedor.Txt_Factura.Text, Frm_NotaCreditoDeProveedorLotes.NroLineaDocBase)
                Case "BUSQUEDA_UBICACION_TRASLADO_MERCANCIA"
                    ' The transfer picker reads the origin warehouse, because that is where stock
                    ' leaves from; the reception picker below uses the destination warehouse.
                    DatosBusqueda = Ws.GetUbicacionesArticuloByAlmacen(Frm_TrasladoMercanciaUbicaciones.Lbl_CodArticulo.Text, Frm_TrasladoMercancia.Txt_CodAlmOrigen.Text, Frm_TrasladoMercancia.Txt_NumDocumento.Text)
                Case "BUSCAR_LOTES_TRASLADO_MERCANCIA_NEGATIVO"
                    DatosBusqueda = Ws.GetLotesByCodArticulo(Frm_TrasladoMercanciaLotesNegativo.Lbl_CodArticulo.Text, Frm_TrasladoMercancia.Txt_CodAlmOrigen.Text, Frm_TrasladoMercancia.Txt_NumDocumento.Text)
                Case "BUSQUEDA_UBICACION_TRASLADO_MERCANCIA_A_RECEPCIONAR"
                    DatosBusqueda = Ws.GetUbicacionesByAlmacen(Frm_RecepcionTrasladosNORVALOR.Txt_CodAlmDestino.Text, "False")
                Case "BUSCAR_ARTICULO_TRASLADO_MERCANCIA"
                    ' Transfer and transfer-request article pickers both list articles of the
                    ' origin warehouse typed on their own form.
                    DatosBusqueda = Ws.GetArticulosPorAlmacen(Frm_TrasladoMercancia.Txt_CodAlmOrigen.Text)
                Case "BUSCAR_ARTICULO_SOLICITUD_TRASLADO_MERCANCIA"
                    DatosBusqueda = Ws.GetArticulosPorAlmacen(Frm_SolicitudTrasladoMercancia.Txt_CodAlmOrigen.Text)
                Case "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_A_PROCESAR"
                    ' Pending requests and transfers are asked for the branch code held in
                    ' ConfigPOS.Sucursal.
                    DatosBusqueda = Ws.GetSolicitudesTrasladosMercanciaPorProcesarAll(ConfigPOS.Sucursal.CodSucursal)
                Case "BUSCAR_TRASLADO_MERCANCIA_A_RECEPCIONAR"
                    DatosBusqueda = Ws.GetTrasladosMercanciaPorRecepcionarAll(ConfigPOS.Sucursal.CodSucursal)
                Case "LISTA_DIRECCIONES_CLIENTE"
                    DatosBusqueda = Ws.GetDireccionesClienteByCodCliente(Frm_ClienteDirecciones.CodCliente)
                Case "ORDEN_A_FACTURA_PROVEEDOR"
                    DatosBusqueda = Ws.GetBuscarOrdenSelectAll()
                Case "BUSCAR_TRASLADO_REALIZADO_REPORTE"
                    DatosBusqueda = Ws.GetTrasladoMercanciaSelectAll(ConfigPOS.Sucursal.CodSucursal)
                Case "BUSCAR_TRASLADO_RECIBIDO_REPORTE"
                    DatosBusqueda = Ws.GetBuscarTrasladoRecibidoSelectAll(ConfigPOS.Sucursal.CodSucursal)
                Case "ORDEN_A_ENTRADA"
                    DatosBusqueda = Ws.GetBuscarOrdenSelectAll_To_Entrada()
                Case "FACTURA_PROVEEDOR_A_NOTA_CREDITO_PROVEEDOR"
                    DatosBusqueda = Ws.GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedor()
                Case "ARTICULO_NOTA_CREDITO_PROVEEDOR_FACTURA"
                    DatosBusqueda = Ws.GetArticuloFacturaProveedorAllBusquedaTo_NCP(Frm_NotaCreditoDeProveedor.Txt_Factura.Text)
                Case "ARTICULO_SERVICIO_NOTA_CREDITO_PROVEEDOR"
                    DatosBusqueda = Ws.GetMotivosFinancierosComprasAllBusqueda()
                Case "BUSCARAJUSTEINVENTARIO_ERP"
                    DatosBusqueda = Ws.GetAjusteInventarioAllNew()
                Case "BUSCAR_ENTREGAS"
                    DatosBusqueda = Ws.GetEntregaSapSelectAll()
                Case "BUSCAR_ENTREGAS_PROFIT_2K8"
                    DatosBusqueda = Ws.GetTransaccionalEntregaProfitSelectAll()
                Case "PRELIMINAR_CAMBIO_PRECIO"
                    ' There is no service call here. DatosBusqueda becomes a reference to the
                    ' DataSet Frm_CambioDePrecio already holds, so the rows shown are that form's
                    ' preview rows, and any change to them is seen there too.
                    DatosBusqueda = Frm_CambioDePrecio.ds_Datos
                Case "MAESTROARTICULO", "ARTICULO", "BUSCAR_ARTICULO_AUDITORIA_PRECIO", "BUSCARPRODUCTO_COMBO",
                     "BUSCAR ARTICULO SORTEO TIPO 02", "BUSCAR ARTICULO SORTEO TIPO 06", "BUSCAR ARTICULO SORTEO TIPO 07", "BUSCAR_ARTICULO_CAMPAÑA_DONACIONES",
                     "BUSCAR_ARTICULO_LISTA_COSTOGANANCIA", "BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO", "BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO_RESUMIDO",
                     "BUSCAR_ARTICULO_LISTADO_VENTA_X_ARTICULO", "BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO", "BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO_RESUMIDO",
                     "BUSCAR_ARTICULO_LISTADO_COMPRAS_X_PRODUCTO", "BUSCARPRODUCTOAUDITORIA", "BUSCARLISTADOENTRADA", "BUSCARLISTADOENTRADA1",
                     "BUSCAR_ARTICULO_TRASLADO_REALIZADO_REPORTE", "BUSCAR_ARTICULO_TRASLADO_RECIBIDO_REPORTE", "BUSCAR_ARTICULO_LISTADO_DISPONIBILIDAD_SERIALES",
                     "BUSCAR_ARTICULO_LISTADO_AUDITORIA_SERIALES", "BUSCAR_ARTICULO_LISTADO_MOTIVOS_MERMA", "BUSCAR_ARTICULO_LISTADO_PROMOCIONES_ACTIVAS"
                    ' The widest group of article Casos all read the full article list. Their
                    ' filters search CodArticulo and NomArticulo, and some of them also search
                    ' CodBarra.
                    DatosBusqueda = Ws.GetArticulosTodosBusqueda()
            End Select

            ' The multi-select cases tick rows in a Checked column, which pasar reads back.
            If DatosBusqueda.Tables.Count > 0 AndAlso Not DatosBusqueda.Tables(0).Columns.Contains("Checked") Then
                ' UCase on both sides makes this check ignore the letter case of Caso.
                Select Case UCase(Caso)
                    Case UCase("BUSCAR_LISTASPRECIO_PROMOCION"), UCase("GRUPOPROMO_ARTICULO_INCLUIR"), UCase("GRUPOPROMO_ARTICULO_EXCLUIR"), UCase("BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP"), UCase("BUSCARFPAGOCAJAS"), UCase("BUSCARFORMAREINTEGROCAJAS"), UCase("ARTICULOS_ALTERNATIVOS_COMBOS"), UCase("BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO"), UCase("TIPO_CLIENTE_SELECTOR_SORTEO"), UCase("BUSCAR_FORMAPAGO_SELECTOR_SORTEO"), UCase("TIPO_CLIENTE_SELECTOR_PROMO"), UCase("BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION"), UCase("BUSCAR_FORMAPAGO_SELECTOR_PROMOCION")
                        ' A Boolean column makes the grid generate a tick box for it. Only the
                        ' thirteen multi-select Casos listed get one, and the Contains guard above
                        ' keeps Columns.Add from failing on a duplicate name when the table
                        ' already has Checked.
                        Dim Checked As DataColumn = DatosBusqueda.Tables(0).Columns.Add("Checked", GetType(Boolean))
                        ' Ordinal 0 puts the tick box first and moves every loaded column one
                        ' place right. Anything reading these tables by position must count
                        ' Checked as column 0.
                        Checked.SetOrdinal(0)
                        ' A new column holds DBNull in rows already present. Setting False gives
                        ' each row a real Boolean, so a list of 3 rows opens with 3 unticked boxes
                        ' and reads of Checked on them never meet DBNull.
                        For Each Fila As DataRow In DatosBusqueda.Tables(0).Rows
                            Fila("Checked") = False
                        Next
                End Select
            End If
        Catch ex As Exception
            ' The message uses the application's error title; the form stays open and still goes
            ' on to Buscar.
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, msg_app_error)
        End Try

        ' Runs outside the Try, so the grid is bound once on load whether loading worked or not.
        Buscar()
        ' The typing goes to the filter box as soon as the dialog shows.
        ActiveControl = Txt_Filtro.Control
    End Sub

    ''' <summary>
    ''' Buscar rebinds the grid on every search, so the columns are set up again each time: only the
    ''' Checked tick box can be edited.
    ''' </summary>
    Private Sub Grd_Busqueda_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles Grd_Busqueda.DataBindingComplete
        ' Generated grid columns take the source column's name, so a table without Checked ends up
        ' wholly read-only.
        For Each Columna As DataGridViewColumn In Grd_Busqueda.Columns
            Columna.ReadOnly = Columna.Name <> "Checked"
        Next
        ' AllCells sizes each column to its widest cell over every row, header included, so this
        ' work grows with the number of rows bound.
        Grd_Busqueda.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
    End Sub

End Class
