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

    ''' <summary>
    ''' Filters the rows of DatosBusqueda.Tables(0) with the FiltroPorCaso predicate that Caso
    ''' selects, then binds the result to Grd_Busqueda. Caso picks the predicate, Txt_Filtro
    ''' supplies the text, and the grid's DataSource is the only state this method writes. A fresh
    ''' FiltroPorCaso is built on every call, so no filter state carries over from one search to the
    ''' next. The lower-casing of the filter text follows the current culture, so predicates that
    ''' compare it with row text must lower-case their side the same way for mixed-case data to
    ''' match.
    ''' </summary>
    Private Sub Buscar()
        ' Every step sits inside this Try, including reading Txt_Filtro and Tables(0), so no
        ' failure leaves this method as an exception; each one surfaces only as a message box.
        Try

            'Muestra el resultado en la Grilla
            Dim filtro As New Frm_Busqueda.FiltroPorCaso() ' Nueva instancia de la clase "FiltroPorCaso"

            ' Normalised once here so every predicate sees the same value. For example, "  Caja 1
            ' " becomes "caja 1", and input made only of spaces becomes an empty string.
            filtro.TextoFiltro = Txt_Filtro.Text.Trim.ToLower

            ' Starts as every row of the first table. A value of Caso that no branch below
            ' reassigns keeps this sequence, and the grid then shows the whole loaded list
            ' unfiltered. If DatosBusqueda is Nothing or has no tables, the exception goes to the
            ' Catch below.
            Dim lst As IEnumerable(Of DataRow) = DatosBusqueda.Tables(0).AsEnumerable

            'Establece el resultado de la consulta
            Select Case Caso

                ' Select Case tests Caso against each literal in order and runs only the first
                ' match. Under VB's default Option Compare Binary the test is exact and
                ' case-sensitive, so "busquedasap" or a trailing space in Caso reaches no branch
                ' and leaves lst unfiltered.
                Case "BUSCARALMACENSAP"
                    ' Each branch only builds the query; no row is tested until the result is
                    ' enumerated further down. The predicate captures filtro, so it reads whatever
                    ' TextoFiltro holds at enumeration time, not when the query is built.
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARALMACENSAP(row)
                ' BUSCARCLIENTESAP has its own predicate, separate from BUSCARCLIENTE,
                ' BUSCARCLIENTEFACTURA and the other client searches further down, so editing one
                ' client search leaves the rest as they are.
                Case "BUSCARCLIENTESAP"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCLIENTESAP(row)
                ' The regular and wholesale SAP price-list searches call two different predicates,
                ' so a change to one does not reach the other.
                Case "BUSCARLISTAPRECIOSAP"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARLISTAPRECIOSAP(row)
                Case "BUSCARLISTAPRECIOSAPMAYOR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARLISTAPRECIOSAPMAYOR(row)
                Case "BUSCARCMONEDASSAP"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCMONEDASSAP(row)
                Case "BUSCARIMPUESTOSAP"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARIMPUESTOSAP(row)
                ' This _PPL variant does not share its predicate with the plain
                ' BUSQUEDADEGRUPOARTICULO case further down, which calls
                ' Filtro_BUSQUEDADEGRUPOARTICULO.
                Case "BUSQUEDADEGRUPOARTICULO_PPL"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDADEGRUPOARTICULO_PPL(row)
                ' RETENCIONES is matched separately from RETENCION_IVA_PROVEEDOR and
                ' SELECCIONAR_ISLR further down, and each of the three calls a different
                ' predicate.
                Case "RETENCIONES"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_RETENCIONES(row)
                ' The warehouse, branch and location master searches from here to
                ' BUSQUEDA_MAESTRO_UBICACION each have a predicate of their own, and none of them
                ' is reused by the ALMACEN case further down.
                Case "BUSQUEDA_MAESTRO_ALMACEN"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_MAESTRO_ALMACEN(row)
                Case "BUSQUEDA_SUCURSALES"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_SUCURSALES(row)
                Case "BUSQUEDA_UBICACION_MAESTRO_ALMACEN"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_UBICACION_MAESTRO_ALMACEN(row)
                Case "BUSQUEDA_ALMACEN_UBICACION"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_ALMACEN_UBICACION(row)
                Case "BUSQUEDA_MAESTRO_UBICACION"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_MAESTRO_UBICACION(row)
                ' The merchant cases from here to BUSCARBANCOFORMAPAGOMERCHANT match the same
                ' kinds of lookup as BUSCARCUENTABANCARIA, BUSCARTARJETA, BUSCARCAJAERPFORMAPAGO
                ' and BUSCARBANCOFORMAPAGO below. They call their own MERCHANT predicates, so the
                ' two sets filter independently.
                Case "BUSCARCTAMERCHANT1"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCTAMERCHANT1(row)
                Case "BUSCARCUENTAMERCHANT"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCUENTAMERCHANT(row)
                Case "BUSCARCUENTABANCARIAMERCHANT"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCUENTABANCARIAMERCHANT(row)
                Case "BUSCARTARJETAMERCHANT"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARTARJETAMERCHANT(row)
                Case "BUSCARCAJAERPFORMAPAGOMERCHANT"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCAJAERPFORMAPAGOMERCHANT(row)
                Case "BUSCARBANCOFORMAPAGOMERCHANT"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARBANCOFORMAPAGOMERCHANT(row)
                ' After the prefix, the MOTIVOS_ literals mix upper and lower case, as in
                ' MOTIVOS_NotaDebito and MOTIVOS_AjusteInv. Under a binary compare the caller must
                ' set Caso with exactly this casing, or the grid shows the whole table.
                Case "MOTIVOS_NC"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_MOTIVOS_NC(row)
                Case "MOTIVOS_NotaDebito"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_MOTIVOS_NotaDebito(row)
                Case "MOTIVOS_AjusteInv"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_MOTIVOS_AjusteInv(row)
                Case "MOTIVOS_Descuentos"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_MOTIVOS_Descuentos(row)
                Case "MOTIVOS_CambioPrecio"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_MOTIVOS_CambioPrecio(row)
                ' The sales channel and shipping method lookups are two separate branches with two
                ' separate predicates.
                Case "CANAL_DE_VENTA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_CANAL_DE_VENTA(row)
                Case "MEDIOS_DE_ENVIO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_MEDIOS_DE_ENVIO(row)
                Case "BUSQUEDA_MAESTRO_TIPO_CONTRIBUYENTE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_MAESTRO_TIPO_CONTRIBUYENTE(row)
                Case "BUSCAR_ARTICULO_AUDITORIA_PRECIO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_AUDITORIA_PRECIO(row)
                ' NIVEL_USUARIO, USUARIO, USUARIO_WALLET and USUARIO_APP_MOVIL each call a
                ' distinct predicate, so the same typed text can select different rows in each
                ' mode.
                Case "NIVEL_USUARIO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_NIVEL_USUARIO(row)
                Case "USUARIO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_USUARIO(row)
                Case "USUARIO_WALLET"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_USUARIO_WALLET(row)
                ' The seller searches are spread over four separate literals: this one,
                ' BUSCAR_VENDEDOR_APP_MOVIL, VENDEDOR and BUSCAR_VENDEDOR_CLIENTE. Each has its
                ' own predicate.
                Case "BUSCARVENDEDORSAP"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARVENDEDORSAP(row)
                Case "USUARIO_APP_MOVIL"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_USUARIO_APP_MOVIL(row)
                Case "BUSCAR_VENDEDOR_APP_MOVIL"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_VENDEDOR_APP_MOVIL(row)
                Case "VENDEDOR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_VENDEDOR(row)
                Case "REPARTIDOR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_REPARTIDOR(row)
                ' The register configuration searches from here to BUSCARCUENTAFORMAREINTEGRO pair
                ' each literal with a same-named predicate, one to one.
                Case "BUSCARCAJA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCAJA(row)
                Case "BUSCARFPAGOCAJAS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARFPAGOCAJAS(row)
                Case "BUSCARFORMAREINTEGROCAJAS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARFORMAREINTEGROCAJAS(row)
                ' The register-scoped warehouse search is matched apart from BUSCARALMACENSAP at
                ' the top of the list and does not share its predicate.
                Case "BUSCARALMACENSAPCAJAS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARALMACENSAPCAJAS(row)
                Case "BUSCARSERIESAP"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARSERIESAP(row)
                Case "DEPARTAMENTOCAJA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_DEPARTAMENTOCAJA(row)
                Case "BUSCARENCARGADO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARENCARGADO(row)
                Case "BUSCARFORMAPAGO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARFORMAPAGO(row)
                Case "BUSCARCUENTABANCARIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCUENTABANCARIA(row)
                Case "BUSCARTARJETA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARTARJETA(row)
                Case "BUSCARCUENTAFORMAPAGO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCUENTAFORMAPAGO(row)
                Case "BUSCARCAJAERPFORMAPAGO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCAJAERPFORMAPAGO(row)
                Case "BUSCARBANCOFORMAPAGO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARBANCOFORMAPAGO(row)
                Case "BUSCARFORMAREINTEGRO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARFORMAREINTEGRO(row)
                Case "BUSCARCUENTAFORMAREINTEGRO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCUENTAFORMAREINTEGRO(row)
                ' The item master search and its two unit-of-measure lookups, for purchase and for
                ' sale, use three distinct predicates.
                Case "MAESTROARTICULO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_MAESTROARTICULO(row)
                Case "BUSQUEDA_UND_MED_COMPRA_MAESTROARTICULO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_UND_MED_COMPRA_MAESTROARTICULO(row)
                Case "BUSQUEDA_UND_MED_VENTA_MAESTROARTICULO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_UND_MED_VENTA_MAESTROARTICULO(row)
                ' LISTAPRECIO and LISTAPRECIOBASE are separate branches, and so are the SAP
                ' price-list cases near the top, so each price-list screen filters on its own
                ' rules.
                Case "LISTAPRECIO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_LISTAPRECIO(row)
                Case "LISTAPRECIOBASE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_LISTAPRECIOBASE(row)
                Case "PRELIMINAR_CAMBIO_PRECIO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_PRELIMINAR_CAMBIO_PRECIO(row)
                Case "BUSQUEDA_UNIDAD_MEDIDA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_UNIDAD_MEDIDA(row)

                ' The unit-of-measure group lookups here are matched apart from
                ' BUSQUEDA_UNIDAD_MEDIDA just above, even though the names overlap.
                Case "BUSQUEDA_GRUPO_UNIDAD_MEDIDA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_GRUPO_UNIDAD_MEDIDA(row)
                Case "BUSQUEDA_UNIDAD_MEDIDA_MAESTRO_GRUPOSUM"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_UNIDAD_MEDIDA_MAESTRO_GRUPOSUM(row)
                Case "BUSQUEDADEGRUPOARTICULO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDADEGRUPOARTICULO(row)
                ' The literal holds a space, "GRUPO ARTICULO", while the predicate name uses an
                ' underscore. A Caso of "GRUPO_ARTICULO" would match no branch and list every row
                ' unfiltered.
                Case "GRUPO ARTICULO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_GRUPO_ARTICULO(row)
                Case "BUSQUEDASUBGRUPO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDASUBGRUPO(row)
                ' As with the group search, the literal "SUBGRUPO ARTICULO" uses a space, so only
                ' that spelling reaches Filtro_SUBGRUPO_ARTICULO.
                Case "SUBGRUPO ARTICULO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_SUBGRUPO_ARTICULO(row)
                Case "MARCA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_MARCA(row)
                Case "DEPARTAMENTO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_DEPARTAMENTO(row)
                ' The item attribute masters (category, texture, composition, geometric shape,
                ' colours and item type) each map to one predicate with the matching name.
                Case "BUSQUEDA_MAESTRO_CATEGORIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_MAESTRO_CATEGORIA(row)
                Case "BUSQUEDA_MAESTRO_TEXTURA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_MAESTRO_TEXTURA(row)
                Case "BUSQUEDA_MAESTRO_COMPOSICION"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_MAESTRO_COMPOSICION(row)
                Case "BUSQUEDA_MAESTRO_FORMAGEOMETRICA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_MAESTRO_FORMAGEOMETRICA(row)
                Case "BUSQUEDA_MAESTRO_COLORES"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_MAESTRO_COLORES(row)
                Case "BUSQUEDA_MAESTRO_TIPOARTICULO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_MAESTRO_TIPOARTICULO(row)
                ' All ten additional-field searches use the single predicate Filtro_ADICIONAL.
                Case "ADICIONAL 1", "ADICIONAL 2", "ADICIONAL 3", "ADICIONAL 4", "ADICIONAL 5", "ADICIONAL 6", "ADICIONAL 7", "ADICIONAL 8", "ADICIONAL 9", "ADICIONAL 10"
                    ' Only the row is passed, and this method sets nothing on filtro except
                    ' TextoFiltro. Nothing here tells Filtro_ADICIONAL which of the ten fields was
                    ' asked for, so the ten modes differ only by the rows loaded into
                    ' DatosBusqueda.
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_ADICIONAL(row)
                ' The promotion searches and their selectors run from here to
                ' BUSCAR_FORMAPAGO_SELECTOR_PROMOCION. Their loyalty, customer type and payment
                ' method selectors have raffle counterparts further down with different
                ' predicates.
                Case "BUSCARPROMOCION"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARPROMOCION(row)
                Case "BUSCAR_LISTASPRECIO_PROMOCION"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_LISTASPRECIO_PROMOCION(row)
                Case "BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION(row)
                Case "BUSCAR_GRUPOPROMOCION_PROMOCION"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_GRUPOPROMOCION_PROMOCION(row)
                Case "GRUPO_PROMOCION"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_GRUPO_PROMOCION(row)
                Case "GRUPOPROMO_ARTICULO_INCLUIR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_GRUPOPROMO_ARTICULO_INCLUIR(row)
                Case "GRUPOPROMO_ARTICULO_EXCLUIR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_GRUPOPROMO_ARTICULO_EXCLUIR(row)
                ' This promotion customer-type selector, TIPO_CLIENTE_SELECTOR_SORTEO and
                ' TIPO_CLIENTE are three distinct branches, so customer types are filtered three
                ' separate ways depending on the calling screen.
                Case "TIPO_CLIENTE_SELECTOR_PROMO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_TIPO_CLIENTE_SELECTOR_PROMO(row)
                Case "BUSCAR_FORMAPAGO_SELECTOR_PROMOCION"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_FORMAPAGO_SELECTOR_PROMOCION(row)

                ' The combo cases (the combo itself, its products, alternative items and combo
                ' stock) use four separate predicates.
                Case "COMBO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_COMBO(row)
                Case "BUSCARPRODUCTO_COMBO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARPRODUCTO_COMBO(row)
                Case "ARTICULOS_ALTERNATIVOS_COMBOS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_ARTICULOS_ALTERNATIVOS_COMBOS(row)
                Case "BUSCAR_COMBO_EXISTENCIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_COMBO_EXISTENCIA(row)
                ' BUSCARSORTEO filters raffles; the raffle item and selector searches that follow
                ' use other predicates.
                Case "BUSCARSORTEO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARSORTEO(row)
                ' The three raffle item types share Filtro_BUSCAR_ARTICULO_SORTEO.
                Case "BUSCAR ARTICULO SORTEO TIPO 02", "BUSCAR ARTICULO SORTEO TIPO 06", "BUSCAR ARTICULO SORTEO TIPO 07"
                    ' Only these three TIPO codes are listed, so a raffle item search with any
                    ' other code in Caso matches no branch and shows every row.
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_SORTEO(row)
                Case "BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO(row)
                Case "TIPO_CLIENTE_SELECTOR_SORTEO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_TIPO_CLIENTE_SELECTOR_SORTEO(row)
                Case "BUSCAR_FORMAPAGO_SELECTOR_SORTEO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_FORMAPAGO_SELECTOR_SORTEO(row)
                ' Gift card lookup and gift card recharge filter the same way through Filtro_GIFTCARD.
                Case "GIFTCARD", "GIFTCARD_RECARGA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_GIFTCARD(row)
                ' CLIENTE_GIFTCARD is matched apart from BUSCAR_CLIENTE_LISTADO_GIFTCARDS near the
                ' end and uses a different predicate.
                Case "CLIENTE_GIFTCARD"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_CLIENTE_GIFTCARD(row)
                Case "BUSCAR_FIDELIZACION"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_FIDELIZACION(row)

                ' The three wallet modes share Filtro_WALLET.
                Case "WALLET", "WALLET_RECARGA", "WALLET_DEBITO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_WALLET(row)
                ' GRUPO_WALLET, BUSQUEDA_MAESTRO_GRUPO_WALLET and
                ' GRUPO_WALLET_LISTADO_TRANSACCIONES are three wallet group searches with three
                ' predicates.
                Case "GRUPO_WALLET"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_GRUPO_WALLET(row)

                ' CLIENTE_WALLET is matched apart from BUSCAR_CLIENTE_LISTADO_WALLETS further
                ' down, and each calls its own predicate.
                Case "CLIENTE_WALLET"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_CLIENTE_WALLET(row)
                Case "BUSQUEDA_MAESTRO_GRUPO_WALLET"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_MAESTRO_GRUPO_WALLET(row)
                ' Both this literal and the next contain Ñ. Caso must carry that exact character,
                ' so a spelling with a plain N reaches no branch.
                Case "BUSCAR_CAMPAÑA_DONACIONES"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_CAMPAÑA_DONACIONES(row)
                Case "BUSCAR_ARTICULO_CAMPAÑA_DONACIONES"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_CAMPAÑA_DONACIONES(row)


                ' The customer master search and its sub-lookups (price lists, loyalty, customer
                ' type, seller, addresses) run from here to LISTA_DIRECCIONES_CLIENTE, one
                ' predicate each.
                Case "BUSCARCLIENTE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCLIENTE(row)
                Case "LISTAPRECIOS_CLIENTE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_LISTAPRECIOS_CLIENTE(row)
                Case "BUSCAR_FIDELIZACIONES_CLIENTE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_FIDELIZACIONES_CLIENTE(row)
                Case "TIPO_CLIENTE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_TIPO_CLIENTE(row)
                Case "BUSCAR_VENDEDOR_CLIENTE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_VENDEDOR_CLIENTE(row)
                Case "LISTA_DIRECCIONES_CLIENTE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_LISTA_DIRECCIONES_CLIENTE(row)

                ' The supplier master search and its type, country and state lookups each have
                ' their own predicate. The bare PROVEEDOR case further down is matched separately.
                Case "BUSCAR_PROVEEDOR_MAESTRO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_PROVEEDOR_MAESTRO(row)
                Case "TIPO_PROVEEDOR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_TIPO_PROVEEDOR(row)
                Case "PAIS_PROVEEDOR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_PAIS_PROVEEDOR(row)
                Case "ESTADO_PROVEEDOR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_ESTADO_PROVEEDOR(row)

                Case "RETENCION_IVA_PROVEEDOR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_RETENCION_IVA_PROVEEDOR(row)
                ' The account statement and advance listing client searches do not use
                ' Filtro_BUSCAR_CLIENTAVENTACREDITO, unlike the four credit-sale client searches
                ' further down.
                Case "BUSCARCLIENTEESTADOCUENTA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCLIENTEESTADOCUENTA(row)
                Case "BUSCARCLIENTELISTADOANTICIPOS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCLIENTELISTADOANTICIPOS(row)
                ' Supplier payments and the VAT and income tax voucher searches are matched one to
                ' one with their predicates.
                Case "PAGO_PROVEEDORES"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_PAGO_PROVEEDORES(row)
                Case "COMPROBANTE_IVA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_COMPROBANTE_IVA(row)
                Case "COMPROBANTE_ISLR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_COMPROBANTE_ISLR(row)
                Case "BUSCARCUENTASAP"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCUENTASAP(row)
                ' This Case has no statements, so lst keeps every row of the first table and the
                ' typed filter text has no effect on what the grid shows.
                Case "BUSCARCUENTASAPCONTRAPARTIDA"

                ' Like the case above, this one has no body, so it also lists the whole table
                ' whatever the filter text. The three CAJAOPERATIVA cases below do filter.
                Case "CAJAOPERATIVAABIERTA"

                ' CAJAOPERATIVA1, CAJAOPERATIVACOMPACTA and CAJAOPERATIVA each call their own
                ' predicate. Each literal is matched exactly, so none of them catches the others.
                Case "CAJAOPERATIVA1"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_CAJAOPERATIVA1(row)
                Case "CAJAOPERATIVACOMPACTA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_CAJAOPERATIVACOMPACTA(row)
                Case "CAJAOPERATIVA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_CAJAOPERATIVA(row)

                ' Vault movements and vault income are separate branches with separate predicates.
                ' The beneficiary and transfer vault searches further down are separate too.
                Case "BUSCAR_MOVIMIENTOSBOVEDA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_MOVIMIENTOSBOVEDA(row)

                Case "BUSCAR_PROVEEDOR_BENEFICIARIO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_PROVEEDOR_BENEFICIARIO(row)
                Case "BUSCAR_MOVIMIENTOSBOVEDAINGRESOS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_MOVIMIENTOSBOVEDAINGRESOS(row)

                Case "BUSCAR_ACREEDOR_RENEFICIARIO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ACREEDOR_RENEFICIARIO(row)
                Case "BUSCAR_TRASLADOBOVEDA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_TRASLADOBOVEDA(row)
                ' The voucher searches (vouchers, vouchers to reconcile and items on voucher
                ' invoices) use three separate predicates.
                Case "BUSCARVALES"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARVALES(row)
                Case "BUSCARVALEACONCILIAR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARVALEACONCILIAR(row)
                Case "BUSCARARTICULOSVALESFACTURAS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARARTICULOSVALESFACTURAS(row)

                ' The bare PROVEEDOR case uses Filtro_PROVEEDOR, not
                ' Filtro_BUSCAR_PROVEEDOR_MAESTRO, so the two supplier searches can select
                ' different rows for the same text.
                Case "PROVEEDOR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_PROVEEDOR(row)

                ' Item search with or without a warehouse uses the same predicate, Filtro_ARTICULO.
                Case "ARTICULO", "ARTICULO_BYALMACEN"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_ARTICULO(row)

                ' ALMACEN has its own predicate, apart from BUSQUEDA_MAESTRO_ALMACEN and the
                ' transfer origin and destination warehouse cases.
                Case "ALMACEN"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_ALMACEN(row)

                ' Both SELECCIONAR_ cases map one to one to same-named predicates.
                Case "SELECCIONAR_RRMM"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_SELECCIONAR_RRMM(row)
                Case "SELECCIONAR_ISLR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_SELECCIONAR_ISLR(row)

                ' Purchase orders taken into goods receipt and into a supplier invoice both use
                ' Filtro_ORDEN_A_ENTRADA, so a change to it affects both flows.
                Case "ORDEN_A_ENTRADA", "ORDEN_A_FACTURA_PROVEEDOR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_ORDEN_A_ENTRADA(row)
                ' Each document type has its own location search here and further down (goods
                ' receipt, supplier invoice, supplier credit note, positive and negative
                ' adjustments, transfers and transfer reception), one predicate apiece.
                Case "BUSQUEDA_UBICACION_ENTRADA_MERCANCIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_UBICACION_ENTRADA_MERCANCIA(row)
                Case "BUSQUEDA_UBICACION_FACTURA_PROVEEDOR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_UBICACION_FACTURA_PROVEEDOR(row)

                ' The supplier credit note searches for items, service items, source invoices,
                ' lots and locations run from here to
                ' BUSQUEDA_UBICACION_NOTA_CREDITO_PROVEEDOR_FACTURA, each with its own predicate.
                Case "ARTICULO_NOTA_CREDITO_PROVEEDOR_FACTURA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_ARTICULO_NOTA_CREDITO_PROVEEDOR_FACTURA(row)

                Case "ARTICULO_SERVICIO_NOTA_CREDITO_PROVEEDOR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_ARTICULO_SERVICIO_NOTA_CREDITO_PROVEEDOR(row)
                Case "FACTURA_PROVEEDOR_A_NOTA_CREDITO_PROVEEDOR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_FACTURA_PROVEEDOR_A_NOTA_CREDITO_PROVEEDOR(row)
                Case "BUSCAR_LOTES_NOTA_CREDITO_PROVEEDOR_FACTURA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_LOTES_NOTA_CREDITO_PROVEEDOR_FACTURA(row)
                Case "BUSQUEDA_UBICACION_NOTA_CREDITO_PROVEEDOR_FACTURA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_UBICACION_NOTA_CREDITO_PROVEEDOR_FACTURA(row)
                ' BUSCARARTICULOAJUSTE is matched apart from BUSCARARTICULOAJUSTE_ERP further
                ' down, and the two call different predicates.
                Case "BUSCARARTICULOAJUSTE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARARTICULOAJUSTE(row)
                ' The lot searches for negative adjustments, negative transfers and supplier
                ' credit notes are three distinct predicates.
                Case "BUSCAR_LOTES_AJUSTE_NEGATIVO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_LOTES_AJUSTE_NEGATIVO(row)


                Case "BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_POSITIVO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_POSITIVO(row)
                Case "BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_NEGATIVO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_NEGATIVO(row)
                ' The goods transfer cases for items, origin warehouse, destination branch,
                ' destination warehouse and lots each filter through a predicate of their own.
                Case "BUSCAR_ARTICULO_TRASLADO_MERCANCIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_TRASLADO_MERCANCIA(row)
                Case "BUSCAR_ALMACEN_ORIGEN_TRASLADO_MERCANCIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ALMACEN_ORIGEN_TRASLADO_MERCANCIA(row)
                Case "BUSCAR_SUCURSAL_DESTINO_TRASLADO_MERCANCIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_SUCURSAL_DESTINO_TRASLADO_MERCANCIA(row)
                Case "BUSCAR_ALMACEN_DESTINO_TRASLADO_MERCANCIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ALMACEN_DESTINO_TRASLADO_MERCANCIA(row)
                Case "BUSCAR_LOTES_TRASLADO_MERCANCIA_NEGATIVO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_LOTES_TRASLADO_MERCANCIA_NEGATIVO(row)

                Case "BUSQUEDA_UBICACION_TRASLADO_MERCANCIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_UBICACION_TRASLADO_MERCANCIA(row)

                ' Transfers awaiting reception and their location lookup are two separate
                ' predicates.
                Case "BUSCAR_TRASLADO_MERCANCIA_A_RECEPCIONAR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_TRASLADO_MERCANCIA_A_RECEPCIONAR(row)
                Case "BUSQUEDA_UBICACION_TRASLADO_MERCANCIA_A_RECEPCIONAR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSQUEDA_UBICACION_TRASLADO_MERCANCIA_A_RECEPCIONAR(row)
                Case "BUSCARAJUSTEINVENTARIO_ERP"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARAJUSTEINVENTARIO_ERP(row)
                Case "BUSCARARTICULOAJUSTE_ERP"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARARTICULOAJUSTE_ERP(row)
                ' BUSCAR_ENTREGAS and BUSCAR_ENTREGAS_PROFIT_2K8 are matched exactly, and each
                ' calls its own predicate.
                Case "BUSCAR_ENTREGAS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ENTREGAS(row)
                Case "BUSCAR_ENTREGAS_PROFIT_2K8"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ENTREGAS_PROFIT_2K8(row)
                ' The transfer request cases, from here to
                ' BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_A_PROCESAR, mirror the direct transfer cases
                ' above but use their own SOLICITUD predicates.
                Case "BUSCAR_ARTICULO_SOLICITUD_TRASLADO_MERCANCIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_SOLICITUD_TRASLADO_MERCANCIA(row)
                Case "BUSCAR_ALMACEN_ORIGEN_SOLICITUD_TRASLADO_MERCANCIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ALMACEN_ORIGEN_SOLICITUD_TRASLADO_MERCANCIA(row)
                Case "BUSCAR_SUCURSAL_DESTINO_SOLICITUD_TRASLADO_MERCANCIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_SUCURSAL_DESTINO_SOLICITUD_TRASLADO_MERCANCIA(row)
                Case "BUSCAR_ALMACEN_DESTINO_SOLICITUD_TRASLADO_MERCANCIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ALMACEN_DESTINO_SOLICITUD_TRASLADO_MERCANCIA(row)
                Case "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_TRASLADO_FORM_TRASLADOS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_TRASLADO_FORM_TRASLADOS(row)
                Case "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_A_PROCESAR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_A_PROCESAR(row)
                Case "BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP(row)
                ' The user pickers for the register movement, cash count, IOD and general sales
                ' listings each call a distinct predicate, separate from USUARIO and
                ' USUARIO_REPORTE.
                Case "USUARIO_LISTADO_MOV_CAJA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_USUARIO_LISTADO_MOV_CAJA(row)
                Case "USUARIO_LISTADO_ARQUEOS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_USUARIO_LISTADO_ARQUEOS(row)
                Case "USUARIO_LISTADO_IOD"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_USUARIO_LISTADO_IOD(row)
                Case "USUARIO_LISTADO_VENTAS_GENERAL"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_USUARIO_LISTADO_VENTAS_GENERAL(row)


                ' BUSCARCLIENTEFACTURA has its own predicate and is not one of the four cases
                ' below that share Filtro_BUSCAR_CLIENTAVENTACREDITO.
                Case "BUSCARCLIENTEFACTURA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARCLIENTEFACTURA(row)

                ' These four customer searches all use the Filtro_BUSCAR_CLIENTAVENTACREDITO predicate, so a change to it
                ' affects each of them alike.
                Case "BUSCAR_CLIENTAVENTACREDITO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_CLIENTAVENTACREDITO(row)
                Case "BUSCAR_CLIENTE_ABONOSFACTURA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_CLIENTAVENTACREDITO(row)
                Case "BUSCARCLIENTEVENTASPORCOBRAR"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_CLIENTAVENTACREDITO(row)
                Case "BUSCAR_CLIENTE_FACTURAS_VENCIDAS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_CLIENTAVENTACREDITO(row)
                ' The cost and profit list item search is separate from the sales, movement and
                ' purchase listing searches that follow.
                Case "BUSCAR_ARTICULO_LISTA_COSTOGANANCIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_LISTA_COSTOGANANCIA(row)

                ' The detailed and summarised listings share Filtro_BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO, just as the two movement
                ' listings below share Filtro_BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO.
                Case "BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO(row)
                Case "BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO_RESUMIDO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO(row)
                Case "BUSCAR_ARTICULO_LISTADO_VENTA_X_ARTICULO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_LISTADO_VENTA_X_ARTICULO(row)
                Case "BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO(row)
                Case "BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO_RESUMIDO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO(row)
                ' The purchases-by-product listing does not share its predicate with the sales or
                ' movement listings.
                Case "BUSCAR_ARTICULO_LISTADO_COMPRAS_X_PRODUCTO"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_LISTADO_COMPRAS_X_PRODUCTO(row)
                Case "BUSCARPRODUCTOAUDITORIA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARPRODUCTOAUDITORIA(row)
                ' BUSCARLISTADOENTRADA and BUSCARLISTADOENTRADA1 are distinct literals with
                ' distinct predicates.
                Case "BUSCARLISTADOENTRADA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARLISTADOENTRADA(row)
                Case "BUSCARLISTADOENTRADA1"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCARLISTADOENTRADA1(row)
                Case "USUARIO_REPORTE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_USUARIO_REPORTE(row)
                ' Sent and received transfer reports use different predicates for the transfers
                ' themselves. Only their item searches below are merged into one.
                Case "BUSCAR_TRASLADO_REALIZADO_REPORTE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_TRASLADO_REALIZADO_REPORTE(row)
                Case "BUSCAR_TRASLADO_RECIBIDO_REPORTE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_TRASLADO_RECIBIDO_REPORTE(row)

                ' Sent and received transfer reports filter their items with the same predicate,
                ' Filtro_BUSCAR_ARTICULO_TRASLADO_REPORTE.
                Case "BUSCAR_ARTICULO_TRASLADO_REALIZADO_REPORTE", "BUSCAR_ARTICULO_TRASLADO_RECIBIDO_REPORTE"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_TRASLADO_REPORTE(row)

                ' The availability and audit serial listings share Filtro_BUSCAR_ARTICULO_LISTADO_SERIALES.
                Case "BUSCAR_ARTICULO_LISTADO_DISPONIBILIDAD_SERIALES", "BUSCAR_ARTICULO_LISTADO_AUDITORIA_SERIALES"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_LISTADO_SERIALES(row)

                ' The shrinkage reason and active promotion listings each have their own item
                ' predicate.
                Case "BUSCAR_ARTICULO_LISTADO_MOTIVOS_MERMA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_LISTADO_MOTIVOS_MERMA(row)
                Case "BUSCAR_ARTICULO_LISTADO_PROMOCIONES_ACTIVAS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_ARTICULO_LISTADO_PROMOCIONES_ACTIVAS(row)
                ' The gift card and wallet client listings call separate predicates, and neither
                ' reuses the CLIENTE_GIFTCARD or CLIENTE_WALLET ones above.
                Case "BUSCAR_CLIENTE_LISTADO_GIFTCARDS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_CLIENTE_LISTADO_GIFTCARDS(row)
                Case "BUSCAR_CLIENTE_LISTADO_WALLETS"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_BUSCAR_CLIENTE_LISTADO_WALLETS(row)
                Case "GRUPO_WALLET_LISTADO_TRANSACCIONES"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_GRUPO_WALLET_LISTADO_TRANSACCIONES(row)
                ' This is the last branch. A Caso that matches none of the literals falls out of
                ' the Select with lst still holding every row of the first table.
                Case "NROGUIAETIQUETA"
                    lst = From row As DataRow In DatosBusqueda.Tables(0) Where filtro.Filtro_NROGUIAETIQUETA(row)
            End Select


            ' CopyToDataTable throws InvalidOperationException when the sequence has no rows, so
            ' emptiness is checked first. Any runs the predicate only until the first match, and
            ' CopyToDataTable then enumerates the query again from the start, so the filter runs a
            ' second time over those leading rows.
            If lst.Any Then
                ' CopyToDataTable builds a new table from the matching rows and takes its columns
                ' from the source table. The grid binds to this copy, so edits made in the grid do
                ' not reach DatosBusqueda.Tables(0).
                Grd_Busqueda.DataSource = lst.CopyToDataTable
            Else
                ' Clone copies only the column schema, so a search with no matches still gives the
                ' grid the same columns with zero rows instead of leaving the previous result on
                ' screen.
                Grd_Busqueda.DataSource = DatosBusqueda.Tables(0).Clone
            End If
            ' Update only repaints, straight away, the parts of the grid already marked invalid.
            ' The new rows were bound by the DataSource assignment above.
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
