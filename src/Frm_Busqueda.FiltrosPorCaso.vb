Partial Public Class Frm_Busqueda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row filter of Buscar: one predicate per Caso, True when the typed text (cpe, already trimmed
    ''' and lower-cased by Buscar) occurs in one of the columns that case lists. An empty cpe
    ''' matches every row.
    ''' </summary>
    Friend NotInheritable Class lb
        Public cpe As String

        ' A listed column the loaded table lacks is skipped; DBNull reads as "".
        Private Function Contiene(dp As DataRow, ParamArray columnas() As String) As Boolean
            If cpe = "" Then Return True
            For Each columna As String In columnas
                If dp.Table.Columns.Contains(columna) AndAlso dp(columna).ToString.ToLower.Contains(cpe) Then Return True
            Next
            Return False
        End Function

        ' BUSCARALMACENSAP
        Friend Function cpf(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoAlmacen", "NombreAlmacen")
        End Function

        ' BUSCARCLIENTESAP
        Friend Function cpg(dp As DataRow) As Boolean
            Return Contiene(dp, "CardCode", "CardName")
        End Function

        ' BUSCARLISTAPRECIOSAP
        Friend Function cph(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' BUSCARLISTAPRECIOSAPMAYOR
        Friend Function cpi(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' BUSCARCMONEDASSAP
        Friend Function cpj(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoMoneda", "DescripcionMoneda")
        End Function

        ' BUSCARIMPUESTOSAP
        Friend Function cpk(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoImpuesto", "NombreImpuesto")
        End Function

        ' BUSQUEDADEGRUPOARTICULO_PPL
        Friend Function cpl(dp As DataRow) As Boolean
            Return Contiene(dp, "Id", "Descripcion")
        End Function

        ' RETENCIONES
        Friend Function cpm(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' BUSQUEDA_MAESTRO_ALMACEN
        Friend Function cpn(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoAlmacen", "NombreAlmacen")
        End Function

        ' BUSQUEDA_SUCURSALES
        Friend Function cpo(dp As DataRow) As Boolean
            Return Contiene(dp, "CodSucursal", "NomSucursal")
        End Function

        ' BUSQUEDA_UBICACION_MAESTRO_ALMACEN
        Friend Function cpp(dp As DataRow) As Boolean
            Return Contiene(dp, "CodUbicacion", "Nombre")
        End Function

        ' BUSQUEDA_ALMACEN_UBICACION
        Friend Function cpq(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoAlmacen", "NombreAlmacen")
        End Function

        ' BUSQUEDA_MAESTRO_UBICACION
        Friend Function cpr(dp As DataRow) As Boolean
            Return Contiene(dp, "CodUbicacion", "Nombre")
        End Function

        ' BUSCARCTAMERCHANT1
        Friend Function cps(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' BUSCARCUENTAMERCHANT
        Friend Function cpt(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoCuenta", "DescripcionCuenta")
        End Function

        ' BUSCARCUENTABANCARIAMERCHANT
        Friend Function cpu(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoBanco", "NombreBanco")
        End Function

        ' BUSCARTARJETAMERCHANT
        Friend Function cpv(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoTarjeta", "NombreTarjeta")
        End Function

        ' BUSCARCAJAERPFORMAPAGOMERCHANT
        Friend Function cpw(dp As DataRow) As Boolean
            ' pasar reads this case's code and name by position, so the filter does too.
            Return cpe = "" OrElse dp(0).ToString.ToLower.Contains(cpe) OrElse dp(1).ToString.ToLower.Contains(cpe)
        End Function

        ' BUSCARBANCOFORMAPAGOMERCHANT
        Friend Function cpx(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoBanco", "NombreBanco")
        End Function

        ' MOTIVOS_NC
        Friend Function cpy(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoMotivo", "Descripcion")
        End Function

        ' MOTIVOS_NotaDebito
        Friend Function cpz(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoMotivo", "NombreMotivo")
        End Function

        ' MOTIVOS_AjusteInv
        Friend Function cqa(dp As DataRow) As Boolean
            Return Contiene(dp, "CodMotivo", "NombreMotivo", "DescripcionMotivo")
        End Function

        ' MOTIVOS_Descuentos
        Friend Function cqb(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoMotivo", "NombreMotivo")
        End Function

        ' MOTIVOS_CambioPrecio
        Friend Function cqc(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoMotivo", "NombreMotivo")
        End Function

        ' CANAL_DE_VENTA
        Friend Function cqd(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Descripcion")
        End Function

        ' MEDIOS_DE_ENVIO
        Friend Function cqe(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Descripcion")
        End Function

        ' BUSQUEDA_MAESTRO_TIPO_CONTRIBUYENTE
        Friend Function cqf(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' BUSCAR_ARTICULO_AUDITORIA_PRECIO
        Friend Function cqg(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' NIVEL_USUARIO
        Friend Function cqh(dp As DataRow) As Boolean
            Return Contiene(dp, "UserID", "Nombre")
        End Function

        ' USUARIO
        Friend Function cqi(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_Usuario", "Nombre")
        End Function

        ' USUARIO_WALLET
        Friend Function cqj(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_Usuario", "Nombre")
        End Function

        ' BUSCARVENDEDORSAP
        Friend Function cqk(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoVendedor", "NombreVendedor")
        End Function

        ' USUARIO_APP_MOVIL
        Friend Function cql(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoUsuario", "Nombre")
        End Function

        ' BUSCAR_VENDEDOR_APP_MOVIL
        Friend Function cqm(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoVendedor", "NombreVendedor")
        End Function

        ' VENDEDOR
        Friend Function cqn(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoVendedor", "NombreVendedor")
        End Function

        ' REPARTIDOR
        Friend Function cqo(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' BUSCARCAJA
        Friend Function cqp(dp As DataRow) As Boolean
            Return Contiene(dp, "CodCaja", "NomCaja")
        End Function

        ' BUSCARFPAGOCAJAS
        Friend Function cqq(dp As DataRow) As Boolean
            Return Contiene(dp, "CodFPago", "Descripcion")
        End Function

        ' BUSCARFORMAREINTEGROCAJAS
        Friend Function cqr(dp As DataRow) As Boolean
            Return Contiene(dp, "CodFPago", "Descripcion")
        End Function

        ' BUSCARALMACENSAPCAJAS
        Friend Function cqs(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoAlmacen", "NombreAlmacen")
        End Function

        ' BUSCARSERIESAP
        Friend Function cqt(dp As DataRow) As Boolean
            Return Contiene(dp, "Serie", "Nombre")
        End Function

        ' DEPARTAMENTOCAJA
        Friend Function cqu(dp As DataRow) As Boolean
            Return Contiene(dp, "CodDepartamento", "Descripcion")
        End Function

        ' BUSCARENCARGADO
        Friend Function cqv(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_Cargo", "Nombre")
        End Function

        ' BUSCARFORMAPAGO
        Friend Function cqw(dp As DataRow) As Boolean
            Return Contiene(dp, "CodFPago", "Descripcion")
        End Function

        ' BUSCARCUENTABANCARIA
        Friend Function cqx(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoBanco", "NombreBanco")
        End Function

        ' BUSCARTARJETA
        Friend Function cqy(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoTarjeta", "NombreTarjeta")
        End Function

        ' BUSCARCUENTAFORMAPAGO
        Friend Function cqz(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoCuenta", "DescripcionCuenta")
        End Function

        ' BUSCARCAJAERPFORMAPAGO
        Friend Function cra(dp As DataRow) As Boolean
            Return Contiene(dp, "CodCaja", "NomCaja")
        End Function

        ' BUSCARBANCOFORMAPAGO
        Friend Function crb(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoBanco", "NombreBanco")
        End Function

        ' BUSCARFORMAREINTEGRO
        Friend Function crc(dp As DataRow) As Boolean
            Return Contiene(dp, "CodFPago", "Descripcion")
        End Function

        ' BUSCARCUENTAFORMAREINTEGRO
        Friend Function crd(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoCuenta", "DescripcionCuenta")
        End Function

        ' MAESTROARTICULO
        Friend Function cre(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' BUSQUEDA_UND_MED_COMPRA_MAESTROARTICULO
        Friend Function crf(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_UndMd", "NombreUndMedida")
        End Function

        ' BUSQUEDA_UND_MED_VENTA_MAESTROARTICULO
        Friend Function crg(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_UndMd", "NombreUndMedida")
        End Function

        ' LISTAPRECIO
        Friend Function crh(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' LISTAPRECIOBASE
        Friend Function cri(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' PRELIMINAR_CAMBIO_PRECIO
        Friend Function crj(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' BUSQUEDA_UNIDAD_MEDIDA
        Friend Function crk(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_UndMd", "NombreUndMedida")
        End Function

        ' BUSQUEDA_GRUPO_UNIDAD_MEDIDA
        Friend Function crl(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_GrpUndMd", "NombreGrpUndMedida")
        End Function

        ' BUSQUEDA_UNIDAD_MEDIDA_MAESTRO_GRUPOSUM
        Friend Function crm(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_UndMd", "NombreUndMedida")
        End Function

        ' BUSQUEDADEGRUPOARTICULO
        Friend Function crn(dp As DataRow) As Boolean
            Return Contiene(dp, "ID", "Descripcion")
        End Function

        ' GRUPO ARTICULO
        Friend Function cro(dp As DataRow) As Boolean
            Return Contiene(dp, "ID", "Descripcion")
        End Function

        ' BUSQUEDASUBGRUPO
        Friend Function crp(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Descripcion")
        End Function

        ' SUBGRUPO ARTICULO
        Friend Function crq(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Descripcion")
        End Function

        ' MARCA
        Friend Function crr(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' DEPARTAMENTO
        Friend Function crs(dp As DataRow) As Boolean
            Return Contiene(dp, "CodDepartamento", "Descripcion")
        End Function

        ' BUSQUEDA_MAESTRO_CATEGORIA
        Friend Function crt(dp As DataRow) As Boolean
            Return Contiene(dp, "IdCategoria", "NombreCategoria")
        End Function

        ' BUSQUEDA_MAESTRO_TEXTURA
        Friend Function cru(dp As DataRow) As Boolean
            Return Contiene(dp, "IdTextura", "NombreTextura")
        End Function

        ' BUSQUEDA_MAESTRO_COMPOSICION
        Friend Function crv(dp As DataRow) As Boolean
            Return Contiene(dp, "IdComposicion", "NombreComposicion")
        End Function

        ' BUSQUEDA_MAESTRO_FORMAGEOMETRICA
        Friend Function crw(dp As DataRow) As Boolean
            Return Contiene(dp, "IdFormGeom", "NombreFormGeom")
        End Function

        ' BUSQUEDA_MAESTRO_COLORES
        Friend Function crx(dp As DataRow) As Boolean
            Return Contiene(dp, "IdColor", "NombreColor")
        End Function

        ' BUSQUEDA_MAESTRO_TIPOARTICULO
        Friend Function cry(dp As DataRow) As Boolean
            Return Contiene(dp, "IdTipo", "NombreTipo")
        End Function

        ' ADICIONAL 1, ADICIONAL 2, ADICIONAL 3, ADICIONAL 4, ADICIONAL 5, ADICIONAL 6, ADICIONAL 7, ADICIONAL 8, ADICIONAL 9, ADICIONAL 10
        Friend Function crz(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' BUSCARPROMOCION
        Friend Function csa(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Descripcion")
        End Function

        ' BUSCAR_LISTASPRECIO_PROMOCION
        Friend Function csb(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION
        Friend Function csc(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' BUSCAR_GRUPOPROMOCION_PROMOCION
        Friend Function csd(dp As DataRow) As Boolean
            Return Contiene(dp, "CodGrupoPromo", "Descripcion")
        End Function

        ' GRUPO_PROMOCION
        Friend Function cse(dp As DataRow) As Boolean
            Return Contiene(dp, "CodGrupoPromo", "Descripcion")
        End Function

        ' GRUPOPROMO_ARTICULO_INCLUIR
        Friend Function csf(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' GRUPOPROMO_ARTICULO_EXCLUIR
        Friend Function csg(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' TIPO_CLIENTE_SELECTOR_PROMO
        Friend Function csh(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' BUSCAR_FORMAPAGO_SELECTOR_PROMOCION
        Friend Function csi(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' COMBO
        Friend Function csj(dp As DataRow) As Boolean
            Return Contiene(dp, "CodCombo", "NombreCombo")
        End Function

        ' BUSCARPRODUCTO_COMBO
        Friend Function csk(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' ARTICULOS_ALTERNATIVOS_COMBOS
        Friend Function csl(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_COMBO_EXISTENCIA
        Friend Function csm(dp As DataRow) As Boolean
            Return Contiene(dp, "CodCombo", "NombreCombo")
        End Function

        ' BUSCARSORTEO
        Friend Function csn(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Descripcion")
        End Function

        ' BUSCAR ARTICULO SORTEO TIPO 02, BUSCAR ARTICULO SORTEO TIPO 06, BUSCAR ARTICULO SORTEO TIPO 07
        Friend Function cso(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO
        Friend Function csp(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' TIPO_CLIENTE_SELECTOR_SORTEO
        Friend Function csq(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' BUSCAR_FORMAPAGO_SELECTOR_SORTEO
        Friend Function csr(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' GIFTCARD, GIFTCARD_RECARGA
        Friend Function css(dp As DataRow) As Boolean
            Return Contiene(dp, "CodTarjeta", "CodCliente", "Descripcion")
        End Function

        ' CLIENTE_GIFTCARD
        Friend Function cst(dp As DataRow) As Boolean
            Return Contiene(dp, "RifCliente", "NomCliente")
        End Function

        ' BUSCAR_FIDELIZACION
        Friend Function csu(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' WALLET, WALLET_RECARGA, WALLET_DEBITO
        Friend Function csv(dp As DataRow) As Boolean
            Return Contiene(dp, "CodWallet", "CodCliente")
        End Function

        ' GRUPO_WALLET
        Friend Function csw(dp As DataRow) As Boolean
            Return Contiene(dp, "GrpWallet", "Nombre")
        End Function

        ' CLIENTE_WALLET
        Friend Function csx(dp As DataRow) As Boolean
            Return Contiene(dp, "RifCliente", "NomCliente")
        End Function

        ' BUSQUEDA_MAESTRO_GRUPO_WALLET
        Friend Function csy(dp As DataRow) As Boolean
            Return Contiene(dp, "GrpWallet", "Nombre")
        End Function

        ' BUSCAR_CAMPAÑA_DONACIONES
        Friend Function csz(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Descripcion")
        End Function

        ' BUSCAR_ARTICULO_CAMPAÑA_DONACIONES
        Friend Function cta(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCARCLIENTE
        Friend Function ctb(dp As DataRow) As Boolean
            Return Contiene(dp, "CodCliente", "NomCliente")
        End Function

        ' LISTAPRECIOS_CLIENTE
        Friend Function ctc(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' BUSCAR_FIDELIZACIONES_CLIENTE
        Friend Function ctd(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' TIPO_CLIENTE
        Friend Function cte(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' BUSCAR_VENDEDOR_CLIENTE
        Friend Function ctf(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoVendedor", "NombreVendedor")
        End Function

        ' LISTA_DIRECCIONES_CLIENTE
        Friend Function ctg(dp As DataRow) As Boolean
            Return Contiene(dp, "CodDireccion", "Direccion")
        End Function

        ' BUSCAR_PROVEEDOR_MAESTRO
        Friend Function cth(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_Proveedor", "Rif", "NombreProveedor")
        End Function

        ' TIPO_PROVEEDOR
        Friend Function cti(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' PAIS_PROVEEDOR
        Friend Function ctj(dp As DataRow) As Boolean
            Return Contiene(dp, "IDPais", "NombrePais")
        End Function

        ' ESTADO_PROVEEDOR
        Friend Function ctk(dp As DataRow) As Boolean
            Return Contiene(dp, "IDEstado", "NombreEstado")
        End Function

        ' RETENCION_IVA_PROVEEDOR
        Friend Function ctl(dp As DataRow) As Boolean
            Return Contiene(dp, "Codigo", "Nombre")
        End Function

        ' BUSCARCLIENTEESTADOCUENTA
        Friend Function ctm(dp As DataRow) As Boolean
            Return Contiene(dp, "RifCliente", "NomCliente")
        End Function

        ' BUSCARCLIENTELISTADOANTICIPOS
        Friend Function ctn(dp As DataRow) As Boolean
            Return Contiene(dp, "RifCliente", "NomCliente")
        End Function

        ' PAGO_PROVEEDORES
        Friend Function cto(dp As DataRow) As Boolean
            Return Contiene(dp, "NroPago")
        End Function

        ' COMPROBANTE_IVA
        Friend Function ctp(dp As DataRow) As Boolean
            Return Contiene(dp, "NroComprobante")
        End Function

        ' COMPROBANTE_ISLR
        Friend Function ctq(dp As DataRow) As Boolean
            Return Contiene(dp, "NroComprobante")
        End Function

        ' BUSCARCUENTASAP
        Friend Function ctr(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoCuenta", "DescripcionCuenta")
        End Function

        ' CAJAOPERATIVA1
        Friend Function cts(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_CajaOperativa", "Descripcion")
        End Function

        ' CAJAOPERATIVACOMPACTA
        Friend Function ctt(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_CajaOperativa", "Descripcion")
        End Function

        ' CAJAOPERATIVA
        Friend Function ctu(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_CajaOperativa", "Descripcion")
        End Function

        ' BUSCAR_MOVIMIENTOSBOVEDA
        Friend Function ctv(dp As DataRow) As Boolean
            Return Contiene(dp, "RIF", "NomReceptor", "TipoTransaccion", "Motivo", "NroTransaccion")
        End Function

        ' BUSCAR_PROVEEDOR_BENEFICIARIO
        Friend Function ctw(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_Proveedor", "Rif", "Nombreproveedor")
        End Function

        ' BUSCAR_MOVIMIENTOSBOVEDAINGRESOS
        Friend Function ctx(dp As DataRow) As Boolean
            Return Contiene(dp, "RIF", "NomReceptor", "TipoTransaccion", "Motivo", "NroTransaccion")
        End Function

        ' BUSCAR_ACREEDOR_RENEFICIARIO
        Friend Function cty(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_Proveedor", "Rif", "Nombreproveedor")
        End Function

        ' BUSCAR_TRASLADOBOVEDA
        Friend Function ctz(dp As DataRow) As Boolean
            Return Contiene(dp, "RIF", "NomReceptor", "TipoTransaccion", "Motivo", "NroTransaccion")
        End Function

        ' BUSCARVALES
        Friend Function cua(dp As DataRow) As Boolean
            Return Contiene(dp, "NroVale", "Rif", "NomReceptor")
        End Function

        ' BUSCARVALEACONCILIAR
        Friend Function cub(dp As DataRow) As Boolean
            Return Contiene(dp, "NroVale", "Rif", "NomReceptor")
        End Function

        ' BUSCARARTICULOSVALESFACTURAS
        Friend Function cuc(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo", "CodBarra")
        End Function

        ' PROVEEDOR
        Friend Function cud(dp As DataRow) As Boolean
            Return Contiene(dp, "Id_Proveedor", "NombreProveedor")
        End Function

        ' ARTICULO, ARTICULO_BYALMACEN
        Friend Function cue(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' ALMACEN
        Friend Function cuf(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoAlmacen", "NombreAlmacen", "CodSucursal", "NomSucursal")
        End Function

        ' SELECCIONAR_RRMM
        Friend Function cug(dp As DataRow) As Boolean
            Return Contiene(dp, "CodRetencion", "Nombre")
        End Function

        ' SELECCIONAR_ISLR
        Friend Function cuh(dp As DataRow) As Boolean
            Return Contiene(dp, "CodRetencion", "Nombre")
        End Function

        ' ORDEN_A_ENTRADA
        Friend Function cui(dp As DataRow) As Boolean
            Return Contiene(dp, "NumDoc")
        End Function

        ' BUSQUEDA_UBICACION_ENTRADA_MERCANCIA
        Friend Function cuj(dp As DataRow) As Boolean
            Return Contiene(dp, "CodUbicacion", "Nombre")
        End Function

        ' BUSQUEDA_UBICACION_FACTURA_PROVEEDOR
        Friend Function cuk(dp As DataRow) As Boolean
            Return Contiene(dp, "CodUbicacion", "Nombre")
        End Function

        ' ARTICULO_NOTA_CREDITO_PROVEEDOR_FACTURA
        Friend Function cul(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' ARTICULO_SERVICIO_NOTA_CREDITO_PROVEEDOR
        Friend Function cum(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' FACTURA_PROVEEDOR_A_NOTA_CREDITO_PROVEEDOR
        Friend Function cun(dp As DataRow) As Boolean
            Return Contiene(dp, "NumDoc")
        End Function

        ' BUSCAR_LOTES_NOTA_CREDITO_PROVEEDOR_FACTURA
        Friend Function cuo(dp As DataRow) As Boolean
            Return Contiene(dp, "Lote")
        End Function

        ' BUSQUEDA_UBICACION_NOTA_CREDITO_PROVEEDOR_FACTURA
        Friend Function cup(dp As DataRow) As Boolean
            Return Contiene(dp, "CodUbicacion", "Nombre")
        End Function

        ' BUSCARARTICULOAJUSTE
        Friend Function cuq(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_LOTES_AJUSTE_NEGATIVO
        Friend Function cur(dp As DataRow) As Boolean
            Return Contiene(dp, "Lote")
        End Function

        ' BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_POSITIVO
        Friend Function cus(dp As DataRow) As Boolean
            Return Contiene(dp, "CodUbicacion", "Nombre")
        End Function

        ' BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_NEGATIVO
        Friend Function cut(dp As DataRow) As Boolean
            Return Contiene(dp, "CodUbicacion", "NomUbicacion")
        End Function

        ' BUSCAR_ARTICULO_TRASLADO_MERCANCIA
        Friend Function cuu(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_ALMACEN_ORIGEN_TRASLADO_MERCANCIA
        Friend Function cuv(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoSucursal", "CodigoAlmacen", "CodSucursal")
        End Function

        ' BUSCAR_SUCURSAL_DESTINO_TRASLADO_MERCANCIA
        Friend Function cuw(dp As DataRow) As Boolean
            Return Contiene(dp, "CodSucursal", "NomSucursal")
        End Function

        ' BUSCAR_ALMACEN_DESTINO_TRASLADO_MERCANCIA
        Friend Function cux(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoAlmacen", "NombreAlmacen")
        End Function

        ' BUSCAR_LOTES_TRASLADO_MERCANCIA_NEGATIVO
        Friend Function cuy(dp As DataRow) As Boolean
            Return Contiene(dp, "Lote")
        End Function

        ' BUSQUEDA_UBICACION_TRASLADO_MERCANCIA
        Friend Function cuz(dp As DataRow) As Boolean
            Return Contiene(dp, "CodUbicacion", "NomUbicacion")
        End Function

        ' BUSCAR_TRASLADO_MERCANCIA_A_RECEPCIONAR
        Friend Function cva(dp As DataRow) As Boolean
            Return Contiene(dp, "NumDoc", "NomAlmOrigen", "NomSucursalOrigen")
        End Function

        ' BUSQUEDA_UBICACION_TRASLADO_MERCANCIA_A_RECEPCIONAR
        Friend Function cvb(dp As DataRow) As Boolean
            Return Contiene(dp, "CodUbicacion", "Nombre")
        End Function

        ' BUSCARAJUSTEINVENTARIO_ERP
        Friend Function cvc(dp As DataRow) As Boolean
            Return Contiene(dp, "CodAjuste", "TipoAjuste")
        End Function

        ' BUSCARARTICULOAJUSTE_ERP
        Friend Function cvd(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_ENTREGAS
        Friend Function cve(dp As DataRow) As Boolean
            Return Contiene(dp, "NrodocumentoSap")
        End Function

        ' BUSCAR_ENTREGAS_PROFIT_2K8
        Friend Function cvf(dp As DataRow) As Boolean
            Return Contiene(dp, "NrodocumentoSap")
        End Function

        ' BUSCAR_ARTICULO_SOLICITUD_TRASLADO_MERCANCIA
        Friend Function cvg(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_ALMACEN_ORIGEN_SOLICITUD_TRASLADO_MERCANCIA
        Friend Function cvh(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoSucursal", "CodigoAlmacen", "CodSucursal")
        End Function

        ' BUSCAR_SUCURSAL_DESTINO_SOLICITUD_TRASLADO_MERCANCIA
        Friend Function cvi(dp As DataRow) As Boolean
            Return Contiene(dp, "CodSucursal", "NomSucursal")
        End Function

        ' BUSCAR_ALMACEN_DESTINO_SOLICITUD_TRASLADO_MERCANCIA
        Friend Function cvj(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoAlmacen", "NombreAlmacen")
        End Function

        ' BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_TRASLADO_FORM_TRASLADOS
        Friend Function cvk(dp As DataRow) As Boolean
            Return Contiene(dp, "NumDoc", "NomSucursalOrigen")
        End Function

        ' BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_A_PROCESAR
        Friend Function cvl(dp As DataRow) As Boolean
            Return Contiene(dp, "NumDoc", "NomSucursalOrigen")
        End Function

        ' BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP
        Friend Function cvm(dp As DataRow) As Boolean
            Return Contiene(dp, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' USUARIO_LISTADO_MOV_CAJA
        Friend Function cvn(dp As DataRow) As Boolean
            Return Contiene(dp, "Nombre", "Id_Usuario")
        End Function

        ' USUARIO_LISTADO_ARQUEOS
        Friend Function cvo(dp As DataRow) As Boolean
            Return Contiene(dp, "Nombre", "Id_Usuario")
        End Function

        ' USUARIO_LISTADO_IOD
        Friend Function cvp(dp As DataRow) As Boolean
            Return Contiene(dp, "Nombre", "Id_Usuario")
        End Function

        ' USUARIO_LISTADO_VENTAS_GENERAL
        Friend Function cvq(dp As DataRow) As Boolean
            Return Contiene(dp, "Nombre", "Id_Usuario")
        End Function

        ' BUSCARCLIENTEFACTURA
        Friend Function cvr(dp As DataRow) As Boolean
            Return Contiene(dp, "CodCliente", "RifCliente", "NomCliente")
        End Function

        ' BUSCAR_CLIENTAVENTACREDITO, BUSCAR_CLIENTE_ABONOSFACTURA, BUSCARCLIENTEVENTASPORCOBRAR, BUSCAR_CLIENTE_FACTURAS_VENCIDAS
        Friend Function cvs(dp As DataRow) As Boolean
            Return Contiene(dp, "CodCliente", "RifCliente", "NomCliente")
        End Function

        ' BUSCAR_ARTICULO_LISTA_COSTOGANANCIA
        Friend Function cvt(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO, BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO_RESUMIDO
        Friend Function cvu(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_VENTA_X_ARTICULO
        Friend Function cvv(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO, BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO_RESUMIDO
        Friend Function cvw(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_COMPRAS_X_PRODUCTO
        Friend Function cvx(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCARPRODUCTOAUDITORIA
        Friend Function cvy(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCARLISTADOENTRADA
        Friend Function cvz(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCARLISTADOENTRADA1
        Friend Function cwa(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' USUARIO_REPORTE
        Friend Function cwb(dp As DataRow) As Boolean
            Return Contiene(dp, "Nombre", "Id_Usuario")
        End Function

        ' BUSCAR_TRASLADO_REALIZADO_REPORTE
        Friend Function cwc(dp As DataRow) As Boolean
            Return Contiene(dp, "NumDoc")
        End Function

        ' BUSCAR_TRASLADO_RECIBIDO_REPORTE
        Friend Function cwd(dp As DataRow) As Boolean
            Return Contiene(dp, "NumDoc")
        End Function

        ' BUSCAR_ARTICULO_TRASLADO_REALIZADO_REPORTE, BUSCAR_ARTICULO_TRASLADO_RECIBIDO_REPORTE
        Friend Function cwe(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_DISPONIBILIDAD_SERIALES, BUSCAR_ARTICULO_LISTADO_AUDITORIA_SERIALES
        Friend Function cwf(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_MOTIVOS_MERMA
        Friend Function cwg(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_PROMOCIONES_ACTIVAS
        Friend Function cwh(dp As DataRow) As Boolean
            Return Contiene(dp, "CodArticulo", "NomArticulo", "CodBarra")
        End Function

        ' BUSCAR_CLIENTE_LISTADO_GIFTCARDS
        Friend Function cwi(dp As DataRow) As Boolean
            Return Contiene(dp, "CodCliente", "RifCliente", "NomCliente")
        End Function

        ' BUSCAR_CLIENTE_LISTADO_WALLETS
        Friend Function cwj(dp As DataRow) As Boolean
            Return Contiene(dp, "CodCliente", "RifCliente", "NomCliente")
        End Function

        ' GRUPO_WALLET_LISTADO_TRANSACCIONES
        Friend Function cwk(dp As DataRow) As Boolean
            Return Contiene(dp, "GrpWallet", "Nombre")
        End Function

        ' NROGUIAETIQUETA
        Friend Function cwl(dp As DataRow) As Boolean
            Return Contiene(dp, "NroGuia")
        End Function
    End Class

End Class
