Imports System
Imports System.Threading.Thread
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Drawing
Imports DevComponents.DotNetBar

Imports NORVALOR_CLASES_KLS_LOCAL_LITE
Imports NORVALOR_CLASES_BD_GLOBAL

Partial Public Class Frm_Busqueda
    Inherits System.Windows.Forms.Form


#Region "RUTINAS PRIVADAS DEL FORMULARIO"

    Private Sub Buscar()
        Try

            'Muestra el resultado en la Grilla
            Dim filtro As New Frm_Busqueda.lb() ' Nueva instancia de la clase "lb"

            ' Normalised once here so every predicate sees the same value. For example, "  Caja 1
            ' " becomes "caja 1", and input made only of spaces becomes an empty string.
            filtro.cpe = Txt_Filtro.Text.Trim.ToLower

            ' Starts as every row of the first table. A value of Caso that no branch below
            ' reassigns keeps this sequence, and the grid then shows the whole loaded list
            ' unfiltered. If DatosBusqueda is Nothing or has no tables, the exception goes to the
            ' Catch below.
            Dim lst As IEnumerable(Of DataRow) = DatosBusqueda.Tables(0).AsEnumerable

            'Establece el resultado de la consulta
            Select Case Caso

                Case "BUSCARALMACENSAP"
                    ' Each branch only builds the query; no row is tested until the result is
                    ' enumerated further down. The predicate captures filtro, so it reads whatever
                    ' cpe holds at enumeration time, not when the query is built.
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpf(dp)
                Case "BUSCARCLIENTESAP"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpg(dp)
                Case "BUSCARLISTAPRECIOSAP"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cph(dp)
                Case "BUSCARLISTAPRECIOSAPMAYOR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpi(dp)
                Case "BUSCARCMONEDASSAP"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpj(dp)
                Case "BUSCARIMPUESTOSAP"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpk(dp)
                Case "BUSQUEDADEGRUPOARTICULO_PPL"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpl(dp)
                Case "RETENCIONES"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpm(dp)
                Case "BUSQUEDA_MAESTRO_ALMACEN"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpn(dp)
                Case "BUSQUEDA_SUCURSALES"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpo(dp)
                Case "BUSQUEDA_UBICACION_MAESTRO_ALMACEN"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpp(dp)
                Case "BUSQUEDA_ALMACEN_UBICACION"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpq(dp)
                Case "BUSQUEDA_MAESTRO_UBICACION"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpr(dp)
                Case "BUSCARCTAMERCHANT1"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cps(dp)
                Case "BUSCARCUENTAMERCHANT"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpt(dp)
                Case "BUSCARCUENTABANCARIAMERCHANT"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpu(dp)
                Case "BUSCARTARJETAMERCHANT"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpv(dp)
                Case "BUSCARCAJAERPFORMAPAGOMERCHANT"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpw(dp)
                Case "BUSCARBANCOFORMAPAGOMERCHANT"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpx(dp)
                Case "MOTIVOS_NC"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpy(dp)
                Case "MOTIVOS_NotaDebito"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cpz(dp)
                Case "MOTIVOS_AjusteInv"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqa(dp)
                Case "MOTIVOS_Descuentos"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqb(dp)
                Case "MOTIVOS_CambioPrecio"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqc(dp)
                Case "CANAL_DE_VENTA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqd(dp)
                Case "MEDIOS_DE_ENVIO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqe(dp)
                Case "BUSQUEDA_MAESTRO_TIPO_CONTRIBUYENTE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqf(dp)
                Case "BUSCAR_ARTICULO_AUDITORIA_PRECIO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqg(dp)
                Case "NIVEL_USUARIO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqh(dp)
                Case "USUARIO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqi(dp)
                Case "USUARIO_WALLET"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqj(dp)
                Case "BUSCARVENDEDORSAP"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqk(dp)
                Case "USUARIO_APP_MOVIL"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cql(dp)
                Case "BUSCAR_VENDEDOR_APP_MOVIL"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqm(dp)
                Case "VENDEDOR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqn(dp)
                Case "REPARTIDOR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqo(dp)
                Case "BUSCARCAJA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqp(dp)
                Case "BUSCARFPAGOCAJAS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqq(dp)
                Case "BUSCARFORMAREINTEGROCAJAS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqr(dp)
                Case "BUSCARALMACENSAPCAJAS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqs(dp)
                Case "BUSCARSERIESAP"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqt(dp)
                Case "DEPARTAMENTOCAJA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqu(dp)
                Case "BUSCARENCARGADO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqv(dp)
                Case "BUSCARFORMAPAGO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqw(dp)
                Case "BUSCARCUENTABANCARIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqx(dp)
                Case "BUSCARTARJETA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqy(dp)
                Case "BUSCARCUENTAFORMAPAGO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cqz(dp)
                Case "BUSCARCAJAERPFORMAPAGO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cra(dp)
                Case "BUSCARBANCOFORMAPAGO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crb(dp)
                Case "BUSCARFORMAREINTEGRO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crc(dp)
                Case "BUSCARCUENTAFORMAREINTEGRO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crd(dp)
                Case "MAESTROARTICULO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cre(dp)
                Case "BUSQUEDA_UND_MED_COMPRA_MAESTROARTICULO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crf(dp)
                Case "BUSQUEDA_UND_MED_VENTA_MAESTROARTICULO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crg(dp)
                Case "LISTAPRECIO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crh(dp)
                Case "LISTAPRECIOBASE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cri(dp)
                Case "PRELIMINAR_CAMBIO_PRECIO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crj(dp)
                Case "BUSQUEDA_UNIDAD_MEDIDA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crk(dp)

                Case "BUSQUEDA_GRUPO_UNIDAD_MEDIDA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crl(dp)
                Case "BUSQUEDA_UNIDAD_MEDIDA_MAESTRO_GRUPOSUM"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crm(dp)
                Case "BUSQUEDADEGRUPOARTICULO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crn(dp)
                Case "GRUPO ARTICULO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cro(dp)
                Case "BUSQUEDASUBGRUPO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crp(dp)
                Case "SUBGRUPO ARTICULO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crq(dp)
                Case "MARCA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crr(dp)
                Case "DEPARTAMENTO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crs(dp)
                Case "BUSQUEDA_MAESTRO_CATEGORIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crt(dp)
                Case "BUSQUEDA_MAESTRO_TEXTURA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cru(dp)
                Case "BUSQUEDA_MAESTRO_COMPOSICION"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crv(dp)
                Case "BUSQUEDA_MAESTRO_FORMAGEOMETRICA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crw(dp)
                Case "BUSQUEDA_MAESTRO_COLORES"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crx(dp)
                Case "BUSQUEDA_MAESTRO_TIPOARTICULO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cry(dp)
                ' All ten additional-field searches use the single predicate crz.
                Case "ADICIONAL 1", "ADICIONAL 2", "ADICIONAL 3", "ADICIONAL 4", "ADICIONAL 5", "ADICIONAL 6", "ADICIONAL 7", "ADICIONAL 8", "ADICIONAL 9", "ADICIONAL 10"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.crz(dp)
                Case "BUSCARPROMOCION"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csa(dp)
                Case "BUSCAR_LISTASPRECIO_PROMOCION"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csb(dp)
                Case "BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csc(dp)
                Case "BUSCAR_GRUPOPROMOCION_PROMOCION"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csd(dp)
                Case "GRUPO_PROMOCION"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cse(dp)
                Case "GRUPOPROMO_ARTICULO_INCLUIR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csf(dp)
                Case "GRUPOPROMO_ARTICULO_EXCLUIR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csg(dp)
                Case "TIPO_CLIENTE_SELECTOR_PROMO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csh(dp)
                Case "BUSCAR_FORMAPAGO_SELECTOR_PROMOCION"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csi(dp)

                Case "COMBO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csj(dp)
                Case "BUSCARPRODUCTO_COMBO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csk(dp)
                Case "ARTICULOS_ALTERNATIVOS_COMBOS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csl(dp)
                Case "BUSCAR_COMBO_EXISTENCIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csm(dp)
                Case "BUSCARSORTEO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csn(dp)
                ' The three raffle item types share cso.
                Case "BUSCAR ARTICULO SORTEO TIPO 02", "BUSCAR ARTICULO SORTEO TIPO 06", "BUSCAR ARTICULO SORTEO TIPO 07"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cso(dp)
                Case "BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csp(dp)
                Case "TIPO_CLIENTE_SELECTOR_SORTEO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csq(dp)
                Case "BUSCAR_FORMAPAGO_SELECTOR_SORTEO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csr(dp)
                ' Gift card lookup and gift card recharge filter the same way through css.
                Case "GIFTCARD", "GIFTCARD_RECARGA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.css(dp)
                Case "CLIENTE_GIFTCARD"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cst(dp)
                Case "BUSCAR_FIDELIZACION"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csu(dp)

                ' The three wallet modes share csv.
                Case "WALLET", "WALLET_RECARGA", "WALLET_DEBITO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csv(dp)
                Case "GRUPO_WALLET"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csw(dp)

                Case "CLIENTE_WALLET"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csx(dp)
                Case "BUSQUEDA_MAESTRO_GRUPO_WALLET"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csy(dp)
                Case "BUSCAR_CAMPAÑA_DONACIONES"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.csz(dp)
                Case "BUSCAR_ARTICULO_CAMPAÑA_DONACIONES"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cta(dp)


                Case "BUSCARCLIENTE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctb(dp)
                Case "LISTAPRECIOS_CLIENTE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctc(dp)
                Case "BUSCAR_FIDELIZACIONES_CLIENTE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctd(dp)
                Case "TIPO_CLIENTE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cte(dp)
                Case "BUSCAR_VENDEDOR_CLIENTE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctf(dp)
                Case "LISTA_DIRECCIONES_CLIENTE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctg(dp)

                Case "BUSCAR_PROVEEDOR_MAESTRO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cth(dp)
                Case "TIPO_PROVEEDOR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cti(dp)
                Case "PAIS_PROVEEDOR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctj(dp)
                Case "ESTADO_PROVEEDOR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctk(dp)

                Case "RETENCION_IVA_PROVEEDOR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctl(dp)
                Case "BUSCARCLIENTEESTADOCUENTA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctm(dp)
                Case "BUSCARCLIENTELISTADOANTICIPOS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctn(dp)
                Case "PAGO_PROVEEDORES"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cto(dp)
                Case "COMPROBANTE_IVA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctp(dp)
                Case "COMPROBANTE_ISLR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctq(dp)
                Case "BUSCARCUENTASAP"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctr(dp)
                Case "BUSCARCUENTASAPCONTRAPARTIDA"

                Case "CAJAOPERATIVAABIERTA"

                Case "CAJAOPERATIVA1"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cts(dp)
                Case "CAJAOPERATIVACOMPACTA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctt(dp)
                Case "CAJAOPERATIVA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctu(dp)

                Case "BUSCAR_MOVIMIENTOSBOVEDA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctv(dp)

                Case "BUSCAR_PROVEEDOR_BENEFICIARIO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctw(dp)
                Case "BUSCAR_MOVIMIENTOSBOVEDAINGRESOS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctx(dp)

                Case "BUSCAR_ACREEDOR_RENEFICIARIO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cty(dp)
                Case "BUSCAR_TRASLADOBOVEDA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.ctz(dp)
                Case "BUSCARVALES"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cua(dp)
                Case "BUSCARVALEACONCILIAR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cub(dp)
                Case "BUSCARARTICULOSVALESFACTURAS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cuc(dp)

                Case "PROVEEDOR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cud(dp)

                ' Item search with or without a warehouse uses the same predicate, cue.
                Case "ARTICULO", "ARTICULO_BYALMACEN"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cue(dp)

                Case "ALMACEN"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cuf(dp)

                Case "SELECCIONAR_RRMM"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cug(dp)
                Case "SELECCIONAR_ISLR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cuh(dp)

                Case "ORDEN_A_ENTRADA", "ORDEN_A_FACTURA_PROVEEDOR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cui(dp)
                Case "BUSQUEDA_UBICACION_ENTRADA_MERCANCIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cuj(dp)
                Case "BUSQUEDA_UBICACION_FACTURA_PROVEEDOR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cuk(dp)

                Case "ARTICULO_NOTA_CREDITO_PROVEEDOR_FACTURA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cul(dp)

                Case "ARTICULO_SERVICIO_NOTA_CREDITO_PROVEEDOR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cum(dp)
                Case "FACTURA_PROVEEDOR_A_NOTA_CREDITO_PROVEEDOR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cun(dp)
                Case "BUSCAR_LOTES_NOTA_CREDITO_PROVEEDOR_FACTURA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cuo(dp)
                Case "BUSQUEDA_UBICACION_NOTA_CREDITO_PROVEEDOR_FACTURA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cup(dp)
                Case "BUSCARARTICULOAJUSTE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cuq(dp)
                Case "BUSCAR_LOTES_AJUSTE_NEGATIVO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cur(dp)


                Case "BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_POSITIVO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cus(dp)
                Case "BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_NEGATIVO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cut(dp)
                Case "BUSCAR_ARTICULO_TRASLADO_MERCANCIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cuu(dp)
                Case "BUSCAR_ALMACEN_ORIGEN_TRASLADO_MERCANCIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cuv(dp)
                Case "BUSCAR_SUCURSAL_DESTINO_TRASLADO_MERCANCIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cuw(dp)
                Case "BUSCAR_ALMACEN_DESTINO_TRASLADO_MERCANCIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cux(dp)
                Case "BUSCAR_LOTES_TRASLADO_MERCANCIA_NEGATIVO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cuy(dp)

                Case "BUSQUEDA_UBICACION_TRASLADO_MERCANCIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cuz(dp)

                Case "BUSCAR_TRASLADO_MERCANCIA_A_RECEPCIONAR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cva(dp)
                Case "BUSQUEDA_UBICACION_TRASLADO_MERCANCIA_A_RECEPCIONAR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvb(dp)
                Case "BUSCARAJUSTEINVENTARIO_ERP"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvc(dp)
                Case "BUSCARARTICULOAJUSTE_ERP"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvd(dp)
                Case "BUSCAR_ENTREGAS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cve(dp)
                Case "BUSCAR_ENTREGAS_PROFIT_2K8"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvf(dp)
                Case "BUSCAR_ARTICULO_SOLICITUD_TRASLADO_MERCANCIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvg(dp)
                Case "BUSCAR_ALMACEN_ORIGEN_SOLICITUD_TRASLADO_MERCANCIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvh(dp)
                Case "BUSCAR_SUCURSAL_DESTINO_SOLICITUD_TRASLADO_MERCANCIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvi(dp)
                Case "BUSCAR_ALMACEN_DESTINO_SOLICITUD_TRASLADO_MERCANCIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvj(dp)
                Case "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_TRASLADO_FORM_TRASLADOS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvk(dp)
                Case "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_A_PROCESAR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvl(dp)
                Case "BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvm(dp)
                Case "USUARIO_LISTADO_MOV_CAJA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvn(dp)
                Case "USUARIO_LISTADO_ARQUEOS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvo(dp)
                Case "USUARIO_LISTADO_IOD"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvp(dp)
                Case "USUARIO_LISTADO_VENTAS_GENERAL"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvq(dp)


                Case "BUSCARCLIENTEFACTURA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvr(dp)

                ' These four customer searches all use the cvs predicate, so a change to it
                ' affects each of them alike.
                Case "BUSCAR_CLIENTAVENTACREDITO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvs(dp)
                Case "BUSCAR_CLIENTE_ABONOSFACTURA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvs(dp)
                Case "BUSCARCLIENTEVENTASPORCOBRAR"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvs(dp)
                Case "BUSCAR_CLIENTE_FACTURAS_VENCIDAS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvs(dp)
                Case "BUSCAR_ARTICULO_LISTA_COSTOGANANCIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvt(dp)

                ' The detailed and summarised listings share cvu, just as the two movement
                ' listings below share cvw.
                Case "BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvu(dp)
                Case "BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO_RESUMIDO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvu(dp)
                Case "BUSCAR_ARTICULO_LISTADO_VENTA_X_ARTICULO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvv(dp)
                Case "BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvw(dp)
                Case "BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO_RESUMIDO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvw(dp)
                Case "BUSCAR_ARTICULO_LISTADO_COMPRAS_X_PRODUCTO"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvx(dp)
                Case "BUSCARPRODUCTOAUDITORIA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvy(dp)
                Case "BUSCARLISTADOENTRADA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cvz(dp)
                Case "BUSCARLISTADOENTRADA1"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cwa(dp)
                Case "USUARIO_REPORTE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cwb(dp)
                Case "BUSCAR_TRASLADO_REALIZADO_REPORTE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cwc(dp)
                Case "BUSCAR_TRASLADO_RECIBIDO_REPORTE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cwd(dp)

                ' Sent and received transfer reports filter their items with the same predicate,
                ' cwe.
                Case "BUSCAR_ARTICULO_TRASLADO_REALIZADO_REPORTE", "BUSCAR_ARTICULO_TRASLADO_RECIBIDO_REPORTE"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cwe(dp)

                ' The availability and audit serial listings share cwf.
                Case "BUSCAR_ARTICULO_LISTADO_DISPONIBILIDAD_SERIALES", "BUSCAR_ARTICULO_LISTADO_AUDITORIA_SERIALES"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cwf(dp)

                Case "BUSCAR_ARTICULO_LISTADO_MOTIVOS_MERMA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cwg(dp)
                Case "BUSCAR_ARTICULO_LISTADO_PROMOCIONES_ACTIVAS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cwh(dp)
                Case "BUSCAR_CLIENTE_LISTADO_GIFTCARDS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cwi(dp)
                Case "BUSCAR_CLIENTE_LISTADO_WALLETS"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cwj(dp)
                Case "GRUPO_WALLET_LISTADO_TRANSACCIONES"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cwk(dp)
                Case "NROGUIAETIQUETA"
                    lst = From dp As DataRow In DatosBusqueda.Tables(0) Where filtro.cwl(dp)
            End Select


            ' CopyToDataTable throws InvalidOperationException when the sequence has no rows, so
            ' emptiness is checked first. Any runs the predicate only until the first match, and
            ' CopyToDataTable then enumerates the query again from the start, so the filter runs a
            ' second time over those leading rows.
            If lst.Any Then
                Grd_Busqueda.DataSource = lst.CopyToDataTable
            Else
                ' Clone copies only the column schema, so a search with no matches still gives the
                ' grid the same columns with zero rows instead of leaving the previous result on
                ' screen.
                Grd_Busqueda.DataSource = DatosBusqueda.Tables(0).Clone
            End If
            Grd_Busqueda.Update()


        Catch ex As Exception
            ' Any exception raised while the predicates run or while the rows are copied ends
            ' here. Because it happens before DataSource is assigned, the grid keeps showing the
            ' previous result.
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, msg_app_error)
        End Try
    End Sub

#End Region

End Class
