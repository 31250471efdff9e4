Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K8
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="P2K8WSSoap", [Namespace]:="http://www.norvalor.com.ve/")>  _
    Partial Public Class P2K8WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' SoapHttpClientProtocol's Timeout defaults to 100000 milliseconds, which is 100 seconds.
        ''' A synchronous call on this proxy that runs longer fails with a WebException unless
        ''' Timeout is raised before the call.
        ''' </summary>
        Private ProfitGetFacturasSincronizarOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Like all the callback fields here, this one is Private, so only code inside P2K8WS can
        ''' read or replace it. The public name for this operation is the
        ''' ProfitGetFacturasProfitDsALLCompleted event further down.
        ''' </summary>
        Private ProfitGetFacturasProfitDsALLOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A SendOrPostCallback takes a single Object argument and returns nothing, the shape that
        ''' SynchronizationContext.Post and Send accept. Whatever state a callback needs must
        ''' therefore arrive through that one Object and be cast back by the receiver.
        ''' </summary>
        Private InsertFacturaRealizadaProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The field has no initializer, so it holds Nothing until something assigns it. Calling
        ''' Invoke on it while it is Nothing throws a NullReferenceException.
        ''' </summary>
        Private UpdateFacturaEnviadoAKLKProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Grupo, SubGrupo, Marca, Departamento and plain Articulo each get three fields in the
        ''' same order: a Get...PorIntegrarProfit name, a ProfitIntegrar... name and an
        ''' Update...Integrado name, each with an event of matching name below.
        ''' </summary>
        Private GetGrupoArticuloPorIntegrarProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field and ProfitIntegrarGrupoArticuloCompleted pair up only by spelling. No
        ''' declaration in the class ties a field to its event, so renaming one leaves the other as
        ''' it was.
        ''' </summary>
        Private ProfitIntegrarGrupoArticuloOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The field is an instance member, not Shared, so two P2K8WS objects keep separate
        ''' callbacks, and assigning this field on one proxy does not touch another.
        ''' </summary>
        Private UpdateGrupoArticuloIntegradoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Assigning a delegate to a field replaces whatever it held. Unlike AddHandler on the
        ''' events below, it does not combine with an earlier value.
        ''' </summary>
        Private GetSubGrupoArticuloPorIntegrarProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A callback stored here can be a lambda or an AddressOf method. Either way the Object it
        ''' receives carries no compile-time type, so the receiver must cast it before use.
        ''' </summary>
        Private ProfitIntegrarSubGrupoArticuloOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The order of these declarations has no effect on how the class behaves, since every
        ''' field is reached by name, so new fields can go anywhere in the class.
        ''' </summary>
        Private UpdateSubGrupoArticuloIntegradoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Marca trio repeats the Grupo pattern with distinct names, so a callback kept for one
        ''' Marca step is not visible through the fields of the other two.
        ''' </summary>
        Private GetMarcaArticuloPorIntegrarProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitIntegrarMarcaArticuloOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateMarcaArticuloIntegradoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Departamento follows the same three names. None of these fields is shared across item
        ''' kinds, so setting one for Departamento leaves the Grupo, SubGrupo and Marca fields
        ''' unchanged.
        ''' </summary>
        Private GetDepartamentoArticuloPorIntegrarProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitIntegrarDepartamentoArticuloOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDepartamentoArticuloIntegradoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The plain Articulo names have no kind word before Articulo, so a text search for
        ''' "ArticuloPorIntegrar" also matches the Grupo, SubGrupo, Marca and Departamento fields.
        ''' Searching for "GetArticuloPorIntegrar" finds this one alone.
        ''' </summary>
        Private GetArticuloPorIntegrarProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitIntegrarArticuloOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateArticuloIntegradoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The FacturaProveedor Get names are the only ones in the class that end in "Integrar".
        ''' This group keeps its own log-error field, UpdateLogErrorIntegradorFactProveedor, next to
        ''' it rather than beside UpdateLogErrorIntegrador further down.
        ''' </summary>
        Private GetFacturasProveedorHDRConsolidadoIntegrarOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Both "Tablas" and "Tabla" appear in these names, as in GetTablasFacturas... here and
        ''' GetTablaCobros... below. The event to attach to must be spelled exactly as declared.
        ''' </summary>
        Private GetTablasFacturasProveedorByCodigoConsolidadoIntegrarOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' In this group only the integrate step carries the 2K8 suffix, and the Get and Update
        ''' names beside it have none, so searching for "2K8" alone does not find the whole group.
        ''' </summary>
        Private ProfitIntegrarFacturaProveedor2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateFacturaProveedorIntegradoProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateLogErrorIntegradorFactProveedorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetParametrizacionSelectAll and GetParametrizacionIntegracion further down are separate
        ''' names, each with its own field and its own event.
        ''' </summary>
        Private GetParametrizacionSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Only some of the Consolidado invoice names from here to
        ''' CreateUpdateFacturaTransConsolidado have a Profit-suffixed counterpart further down:
        ''' GetTablasFacturasByCodigoConsolidadoProfit2K8 and
        ''' UpdateFacturaEnviadoASAPConsolidadoProfit. The two sets share no fields.
        ''' </summary>
        Private GetFacturasHDRConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTablasFacturasByCodigoConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetFacturaExisteConsolidado, like GetCobroExisteConsolidado and GetNCExisteConsolidado
        ''' below, has no Profit-suffixed counterpart anywhere in the class.
        ''' </summary>
        Private GetFacturaExisteConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateFacturaEnviadoASAPConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CreateUpdateFacturaTransConsolidado is the only invoice name here with "Trans". Its
        ''' Cobro and NotaCredito counterparts below, CreateUpdateCobroConsolidado and
        ''' CreateUpdateNotaCreditoConsolidado, do not have it.
        ''' </summary>
        Private CreateUpdateFacturaTransConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Cobro fields mirror the invoice fields just above step for step: header, ByCodigo,
        ''' Existe, EnviadoASAP update and CreateUpdate, each with a callback of its own.
        ''' </summary>
        Private GetTablaCobrosHDRConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTablaCobrosByCodigoConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCobroExisteConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateCobroEnviadoASAPConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateUpdateCobroConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The NC group spells its document three ways, NC, NCredito and NotaCredito, so a search
        ''' for any one of them finds only part of the group.
        ''' </summary>
        Private GetNCHDRConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTablasNCreditoByCodigoConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNCExisteConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateNCEnviadoASAPConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateUpdateNotaCreditoConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateExistenciaConsolidado stands alone in this block. ProfitGetExistenciaByAlmacen2K8
        ''' and ProfitSincronizarExistencias2K8 further down are different operations with different
        ''' fields.
        ''' </summary>
        Private UpdateExistenciaConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' From here to UpdateAjustesProfit2K8, each inventory document has at least a ProfitGet, a
        ''' Create and an Update name. Traslados adds CreateTrasladoOrigenProfit2K8 and
        ''' SincronizarEntradaTransaccionalProfit2K8, and Traslados and GeneracionCompuestos each
        ''' add a Renglones Get.
        ''' </summary>
        Private ProfitGetTraslados2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitGetTrasladoRenglones2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CreateTrasladoProfit2K8 and CreateTrasladoOrigenProfit2K8 are distinct operations, and a
        ''' callback kept for one is never reached through the other's field.
        ''' </summary>
        Private CreateTrasladoProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateTrasladoProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateTrasladoOrigenProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarEntradaTransaccionalProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The FacturasCompra Get name is plural, while CreateFacturaCompraProfit2K8 and
        ''' UpdateFacturaCompraProfit2K8 are singular, so each must be spelled as declared.
        ''' </summary>
        Private ProfitGetFacturasCompra2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateFacturaCompraProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateFacturaCompraProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name says DevolucionesProveedor, plural, while the Create field below says
        ''' DevolucionProveedor and has no "Profit" before 2K8. The Update field has both "Profit"
        ''' and the singular.
        ''' </summary>
        Private ProfitGetDevolucionesProveedor2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateDevolucionProveedor2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateDevolucionProveedorProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitGetGeneracionCompuestos2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Renglones field sits between the header Get and the Create field, as
        ''' ProfitGetTrasladoRenglones2K8 does for Traslados.
        ''' </summary>
        Private ProfitGetGeneracionCompuestosRenglones2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateGeneracionCompuestosProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateGeneracionCompuestosProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' NotaRecepcion keeps the singular across Get, Create and Update, unlike Ajustes just
        ''' below.
        ''' </summary>
        Private ProfitGetNotaRecepcion2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateNotaRecepcionProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateNotaRecepcionProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ProfitGetAjustes2K8 and UpdateAjustesProfit2K8 use the plural, while
        ''' CreateAjusteProfit2K8 uses the singular.
        ''' </summary>
        Private ProfitGetAjustes2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateAjusteProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateAjustesProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetParametrizacionIntegracionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetClienteSelectRif and ProfitIntegrarCliente2K8 are the only Cliente names outside the
        ''' Transaccional group near the end, and they share no fields with it.
        ''' </summary>
        Private GetClienteSelectRifOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitIntegrarCliente2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Facturas, Cobro and NC each close their group below with an UpdateLogErrorIntegrador
        ''' name followed by a ProfitIntegrar...2K8 name. The Despacho group has no log-error field,
        ''' and the GiftCard group has no ProfitIntegrar field.
        ''' </summary>
        Private GetFacturasPorEnviarProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Fiscal variant has its own callback field and its own event, apart from the one
        ''' above. A handler attached to GetFacturasPorEnviarProfitCompleted does not hear
        ''' GetFacturasPorEnviarProfitFiscal finishing. The same split holds for the other Fiscal
        ''' pairs below.
        ''' </summary>
        Private GetFacturasPorEnviarProfitFiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is distinct from GetTablasFacturasByCodigoConsolidadoOperationCompleted above. The
        ''' two operations report completion through different events and do not share handlers.
        ''' </summary>
        Private GetTablasFacturasByCodigoConsolidadoProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A search for "EnviadoASAPConsolidadoProfit" matches this field, its Fiscal sibling
        ''' below, and the Cobro, NC and NotaDebito forms. Searching for
        ''' "EnviadoASAPConsolidadoProfitFiscal" narrows it to the Fiscal ones.
        ''' </summary>
        Private UpdateFacturaEnviadoASAPConsolidadoProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateFacturaEnviadoASAPConsolidadoProfitFiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Each document type has its own log-error operation: Cobro, NC, Anticipo, GiftCard,
        ''' NotaDebito and FactProveedor. Each has its own field and event, so a handler on this one
        ''' hears only UpdateLogErrorIntegrador itself.
        ''' </summary>
        Private UpdateLogErrorIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ProfitIntegrarFactura2K8 is distinct from ProfitIntegrarFacturaProveedor2K8 near the
        ''' top, yet a search for "ProfitIntegrarFactura" matches both.
        ''' </summary>
        Private ProfitIntegrarFactura2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Here "Tabla" is singular and "Profit" has no 2K8 after it, while the ByCodigo field
        ''' below ends in "Profit2K8". Each spelling must be used as declared.
        ''' </summary>
        Private GetTablaCobrosHDRConsolidadoProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTablaCobrosHDRConsolidadoProfitFiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTablaCobrosByCodigoConsolidadoProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the only name in the class keyed "ByNroCobro" rather than "ByCodigo", and it has
        ''' no Profit or 2K8 suffix.
        ''' </summary>
        Private GetTablasReciboCobroByNroCobroConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateCobroEnviadoASAPConsolidadoProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateCobroEnviadoASAPConsolidadoProfitFiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateLogErrorIntegradorCobro sits between the Cobro updates and ProfitIntegrarCobro2K8,
        ''' the same place the plain log-error field takes in the invoice group.
        ''' </summary>
        Private UpdateLogErrorIntegradorCobroOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitIntegrarCobro2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The NC header field comes in plain Profit and ProfitFiscal forms, as the invoice and
        ''' Cobro headers do, while its ByCodigo field has only a Profit2K8 form.
        ''' </summary>
        Private GetNCHDRConsolidadoProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNCHDRConsolidadoProfitFiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTablasNCreditoByCodigoConsolidadoProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateNCEnviadoASAPConsolidadoProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateNCEnviadoASAPConsolidadoProfitFiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateLogErrorIntegradorNCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitIntegrarNotaCredito2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetFacturasPorEnviarDespachoERP is distinct from GetFacturasPorEnviarProfit and its
        ''' Fiscal form, though a search for "GetFacturasPorEnviar" matches all three.
        ''' </summary>
        Private GetFacturasPorEnviarDespachoERPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDatosFacturaProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetFacturaSerialConsolidado sits among the Despacho fields yet has no "Despacho" in its
        ''' name, so a search for "Despacho" finds only three of this group's five fields.
        ''' </summary>
        Private GetFacturaSerialConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateFacturaDespachoEnviadoProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitIntegrarNotaDespacho2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' For Anticipo the integrate field is named ProfitIntegrarAdelanto2K8. A search for
        ''' "Anticipo" therefore finds the Get, Update and log-error fields of this group but not
        ''' the integrate one.
        ''' </summary>
        Private GetAnticiposHDRConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateAnticipoEnviadoProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAnticiposSelectRowConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateLogErrorIntegradorAnticipoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitIntegrarAdelanto2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetGitfCardSelect and GetGiftCardConsolidado are different names with separate fields
        ''' and events. Handlers must be attached under the exact names as declared.
        ''' </summary>
        Private GetGitfCardSelectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetGiftCardConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name ends "Enviada" where the other update names in the class use "Enviado", so
        ''' attaching to its event by analogy with the others will not compile.
        ''' </summary>
        Private UpdateGiftCardEnviadaProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateLogErrorIntegradorGiftCardOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotaDebitoPorEnviarProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "NotasDebito" is plural in this name, while the NotaDebito fields beside it use the
        ''' singular.
        ''' </summary>
        Private GetTablasNotasDebitoByCodigoConsolidadoProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateNotaDebitoEnviadoASAPConsolidadoProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last of the seven log-error fields. Searching for "UpdateLogErrorIntegrador"
        ''' lists all seven, the plain one included.
        ''' </summary>
        Private UpdateLogErrorIntegradorNotaDebitoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Visual Basic names are case-insensitive, so the lower-case "k" here does not make this
        ''' name distinct. A new member spelled the same except for letter case, such as one ending
        ''' in "2K8", would clash with it.
        ''' </summary>
        Private ProfitIntegrarNotaDebito2k8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' From here to ProfitSincronizarClientesTransaccional2K8, the names mostly pair a
        ''' ProfitGet... with a ProfitSincronizar.... ProfitGetDatosTarjeta2K8,
        ''' ProfitSincronizarUnidadesConsolidado and GetCategoriasCostoProfit stand without a
        ''' partner.
        ''' </summary>
        Private ProfitGetBancos2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarBancos2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitGetCajas2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarCajas2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitGetTarjetas2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarTarjetas2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitGetDatosTarjeta2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitGetCuentasBancos2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarCuentasBancos2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Get name uses the plural Almacenes, while its Sincronizar partner uses the singular
        ''' Almacen. Vendedores and Vendedor follow the same split.
        ''' </summary>
        Private ProfitGetAlmacenes2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarAlmacen2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitGetImpuestos2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarImpuestos2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitGetMonedas2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarMonedas2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitGetVendedores2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarVendedor2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ProfitGetArticulosAll2K8 pairs with ProfitSincronizarArticulos2K8, whose name drops
        ''' "All".
        ''' </summary>
        Private ProfitGetArticulosAll2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Transaccional variant has its own field and event, apart from
        ''' ProfitGetArticulosAll2K8. The same holds for the Precios, ExistenciasLote and Clientes
        ''' pairs further down.
        ''' </summary>
        Private ProfitGetArticulosAll2K8TransaccionalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarArticulos2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This Sincronizar name has no 2K8 suffix and ends in Consolidado instead.
        ''' </summary>
        Private ProfitSincronizarUnidadesConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetCategoriasCostoProfit starts with Get rather than ProfitGet, unlike the names around
        ''' it.
        ''' </summary>
        Private GetCategoriasCostoProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ExistenciaByAlmacen, Existencias and ExistenciasLote are three distinct stems, so each
        ''' Get and Sincronizar name in this area must be matched to its own stem.
        ''' </summary>
        Private ProfitGetExistenciaByAlmacen2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarExistencias2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitGetPrecios2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is separate from ProfitGetPrecios2K8OperationCompleted. Each operation keeps its
        ''' own callback.
        ''' </summary>
        Private ProfitGetPrecios2K8TransaccionalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarPrecios2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ProfitGetTasa2K8 pairs with ProfitSincronizarTasaCambio2K8, and the longer Sincronizar
        ''' name is the exact one to use.
        ''' </summary>
        Private ProfitGetTasa2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarTasaCambio2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ProfitGetCondicionCredito2k8 and ProfitSincronizarCondicionCredito2K8 differ in their
        ''' verbs as well as in letter case, so they remain two distinct names.
        ''' </summary>
        Private ProfitGetCondicionCredito2k8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarCondicionCredito2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitGetExistenciasLote2k8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is separate from ProfitGetExistenciasLote2k8OperationCompleted. As there, the
        ''' lower-case "k" does not distinguish the name; the "Transaccional" suffix does.
        ''' </summary>
        Private ProfitGetExistenciasLote2k8TransaccionalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarExistenciasLote2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' As with CondicionCredito, the Get name ends "2k8" and its Sincronizar partner ends
        ''' "2K8". The verbs keep them apart.
        ''' </summary>
        Private ProfitGetRetenciones2k8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarRetenciones2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Clientes Transaccional group has two Get names, an UpdatetClientes... name and a
        ''' Sincronizar name ending in 2K8. Only the last carries that suffix.
        ''' </summary>
        Private ProfitGetClientesTransaccionalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Unico variant has its own field and event, apart from
        ''' ProfitGetClientesTransaccional.
        ''' </summary>
        Private ProfitGetClientesTransaccionalUnicoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The name is used exactly as declared. A handler must be attached to
        ''' UpdatetClientesSincronizadoTransaccionalCompleted under that same spelling to receive
        ''' its completions.
        ''' </summary>
        Private UpdatetClientesSincronizadoTransaccionalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProfitSincronizarClientesTransaccional2K8OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The first Get here says PedidosOrCotizaciones, plural, while the DsALL Get and the AKLK
        ''' update use PedidosOrCotizacion.
        ''' </summary>
        Private ProfitGetPedidosOrCotizacionesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name and ProfitGetFacturasProfitDsALL at the top are the only ones ending in DsALL,
        ''' and each keeps its own field.
        ''' </summary>
        Private ProfitGetPedidosOrCotizacionDsALLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePedidosOrCotizacionEnviadoAKLKProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' InsertFacturaEnEsperaPedidoCotizacionProfit and InsertFacturaRealizadaProfit at the top
        ''' are the only names in the class that start with Insert.
        ''' </summary>
        Private InsertFacturaEnEsperaPedidoCotizacionProfitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This Boolean field has no initializer, so it starts False. It is a separate member from
        ''' the base class's UseDefaultCredentials property.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Visual Basic makes a hidden backing field for every event, named after the event plus
        ''' "Event", so this one gets ProfitGetFacturasSincronizarCompletedEvent. Adding a member
        ''' with that name to any part of this class causes a name clash. The same applies to every
        ''' event below.
        ''' </summary>
        Public Event ProfitGetFacturasSincronizarCompleted As ProfitGetFacturasSincronizarCompletedEventHandler
        
        ''' <summary>
        ''' Each event below belongs to one P2K8WS instance. A handler attached to one proxy runs
        ''' only for that proxy and does not carry over to a newly created one.
        ''' </summary>
        Public Event ProfitGetFacturasProfitDsALLCompleted As ProfitGetFacturasProfitDsALLCompletedEventHandler
        
        ''' <summary>
        ''' Attaching the same delegate twice with AddHandler makes it run twice per raise, and one
        ''' RemoveHandler takes off a single occurrence.
        ''' </summary>
        Public Event InsertFacturaRealizadaProfitCompleted As InsertFacturaRealizadaProfitCompletedEventHandler
        
        ''' <summary>
        ''' If no handler is attached, RaiseEvent on this event does nothing, so raising it without
        ''' subscribers is not an error.
        ''' </summary>
        Public Event UpdateFacturaEnviadoAKLKProfitCompleted As UpdateFacturaEnviadoAKLKProfitCompletedEventHandler
        
        ''' <summary>
        ''' Handlers run one after another in the order they were attached. If one throws, the ones
        ''' after it do not run for that raise.
        ''' </summary>
        Public Event GetGrupoArticuloPorIntegrarProfitCompleted As GetGrupoArticuloPorIntegrarProfitCompletedEventHandler
        
        ''' <summary>
        ''' An attached handler keeps its target object reachable for as long as the proxy is
        ''' reachable, so a subscriber that is finished with the proxy should detach with
        ''' RemoveHandler.
        ''' </summary>
        Public Event ProfitIntegrarGrupoArticuloCompleted As ProfitIntegrarGrupoArticuloCompletedEventHandler
        
        ''' <summary>
        ''' An AddressOf given to AddHandler here must name a method that Visual Basic can convert
        ''' to the event's delegate type, or the code does not compile.
        ''' </summary>
        Public Event UpdateGrupoArticuloIntegradoCompleted As UpdateGrupoArticuloIntegradoCompletedEventHandler
        
        ''' <summary>
        ''' Only code inside P2K8WS can use RaiseEvent on this event. Code elsewhere can only attach
        ''' and detach handlers.
        ''' </summary>
        Public Event GetSubGrupoArticuloPorIntegrarProfitCompleted As GetSubGrupoArticuloPorIntegrarProfitCompletedEventHandler
        
        ''' <summary>
        ''' A class holding a WithEvents variable of type P2K8WS can write Handles on this event
        ''' instead of calling AddHandler. Its handlers move to the new proxy when that variable is
        ''' reassigned.
        ''' </summary>
        Public Event ProfitIntegrarSubGrupoArticuloCompleted As ProfitIntegrarSubGrupoArticuloCompletedEventHandler
        
        ''' <summary>
        ''' RemoveHandler with a delegate that was never attached leaves the event unchanged and
        ''' raises no error.
        ''' </summary>
        Public Event UpdateSubGrupoArticuloIntegradoCompleted As UpdateSubGrupoArticuloIntegradoCompletedEventHandler
        
        Public Event GetMarcaArticuloPorIntegrarProfitCompleted As GetMarcaArticuloPorIntegrarProfitCompletedEventHandler
        
        Public Event ProfitIntegrarMarcaArticuloCompleted As ProfitIntegrarMarcaArticuloCompletedEventHandler
        
        Public Event UpdateMarcaArticuloIntegradoCompleted As UpdateMarcaArticuloIntegradoCompletedEventHandler
        
        Public Event GetDepartamentoArticuloPorIntegrarProfitCompleted As GetDepartamentoArticuloPorIntegrarProfitCompletedEventHandler
        
        Public Event ProfitIntegrarDepartamentoArticuloCompleted As ProfitIntegrarDepartamentoArticuloCompletedEventHandler
        
        Public Event UpdateDepartamentoArticuloIntegradoCompleted As UpdateDepartamentoArticuloIntegradoCompletedEventHandler
        
        ''' <summary>
        ''' Each event name is the operation name plus "Completed".
        ''' GetArticuloPorIntegrarProfitCompleted and GetGrupoArticuloPorIntegrarProfitCompleted
        ''' above are therefore different events, though they share most of their letters.
        ''' </summary>
        Public Event GetArticuloPorIntegrarProfitCompleted As GetArticuloPorIntegrarProfitCompletedEventHandler
        
        Public Event ProfitIntegrarArticuloCompleted As ProfitIntegrarArticuloCompletedEventHandler
        
        Public Event UpdateArticuloIntegradoCompleted As UpdateArticuloIntegradoCompletedEventHandler
        
        Public Event GetFacturasProveedorHDRConsolidadoIntegrarCompleted As GetFacturasProveedorHDRConsolidadoIntegrarCompletedEventHandler
        
        Public Event GetTablasFacturasProveedorByCodigoConsolidadoIntegrarCompleted As GetTablasFacturasProveedorByCodigoConsolidadoIntegrarCompletedEventHandler
        
        ''' <summary>
        ''' A lambda attached with AddHandler can only be detached with that same delegate instance.
        ''' Writing the same lambda again in RemoveHandler makes a new delegate and leaves the first
        ''' attached, so keep the lambda in a variable if it must be removed.
        ''' </summary>
        Public Event ProfitIntegrarFacturaProveedor2K8Completed As ProfitIntegrarFacturaProveedor2K8CompletedEventHandler
        
        Public Event UpdateFacturaProveedorIntegradoProfitCompleted As UpdateFacturaProveedorIntegradoProfitCompletedEventHandler
        
        Public Event UpdateLogErrorIntegradorFactProveedorCompleted As UpdateLogErrorIntegradorFactProveedorCompletedEventHandler
        
        ''' <summary>
        ''' By contrast, AddressOf on the same method of the same object yields equal delegates.
        ''' RemoveHandler with a fresh AddressOf expression does detach a handler attached that way.
        ''' </summary>
        Public Event GetParametrizacionSelectAllCompleted As GetParametrizacionSelectAllCompletedEventHandler
        
        Public Event GetFacturasHDRConsolidadoCompleted As GetFacturasHDRConsolidadoCompletedEventHandler
        
        Public Event GetTablasFacturasByCodigoConsolidadoCompleted As GetTablasFacturasByCodigoConsolidadoCompletedEventHandler
        
        Public Event GetFacturaExisteConsolidadoCompleted As GetFacturaExisteConsolidadoCompletedEventHandler
        
        Public Event UpdateFacturaEnviadoASAPConsolidadoCompleted As UpdateFacturaEnviadoASAPConsolidadoCompletedEventHandler
        
        Public Event CreateUpdateFacturaTransConsolidadoCompleted As CreateUpdateFacturaTransConsolidadoCompletedEventHandler
        
        ''' <summary>
        ''' Removing a handler from inside another handler does not stop it for the raise already
        ''' under way. A delegate list never changes once built, and the raise keeps working through
        ''' the one it started with, so the removal takes effect from the next raise.
        ''' </summary>
        Public Event GetTablaCobrosHDRConsolidadoCompleted As GetTablaCobrosHDRConsolidadoCompletedEventHandler
        
        Public Event GetTablaCobrosByCodigoConsolidadoCompleted As GetTablaCobrosByCodigoConsolidadoCompletedEventHandler
        
        Public Event GetCobroExisteConsolidadoCompleted As GetCobroExisteConsolidadoCompletedEventHandler
        
        Public Event UpdateCobroEnviadoASAPConsolidadoCompleted As UpdateCobroEnviadoASAPConsolidadoCompletedEventHandler
        
        Public Event CreateUpdateCobroConsolidadoCompleted As CreateUpdateCobroConsolidadoCompletedEventHandler
        
        Public Event GetNCHDRConsolidadoCompleted As GetNCHDRConsolidadoCompletedEventHandler
        
        Public Event GetTablasNCreditoByCodigoConsolidadoCompleted As GetTablasNCreditoByCodigoConsolidadoCompletedEventHandler
        
        Public Event GetNCExisteConsolidadoCompleted As GetNCExisteConsolidadoCompletedEventHandler
        
        Public Event UpdateNCEnviadoASAPConsolidadoCompleted As UpdateNCEnviadoASAPConsolidadoCompletedEventHandler
        
        Public Event CreateUpdateNotaCreditoConsolidadoCompleted As CreateUpdateNotaCreditoConsolidadoCompletedEventHandler
        
        ''' <summary>
        ''' A handler given as AddressOf a Shared method carries no target object, so attaching it
        ''' keeps no instance alive through this event.
        ''' </summary>
        Public Event UpdateExistenciaConsolidadoCompleted As UpdateExistenciaConsolidadoCompletedEventHandler
        
        Public Event ProfitGetTraslados2K8Completed As ProfitGetTraslados2K8CompletedEventHandler
        
        Public Event ProfitGetTrasladoRenglones2K8Completed As ProfitGetTrasladoRenglones2K8CompletedEventHandler
        
        Public Event CreateTrasladoProfit2K8Completed As CreateTrasladoProfit2K8CompletedEventHandler
        
        Public Event UpdateTrasladoProfit2K8Completed As UpdateTrasladoProfit2K8CompletedEventHandler
        
        Public Event CreateTrasladoOrigenProfit2K8Completed As CreateTrasladoOrigenProfit2K8CompletedEventHandler
        
        Public Event SincronizarEntradaTransaccionalProfit2K8Completed As SincronizarEntradaTransaccionalProfit2K8CompletedEventHandler
        
        ''' <summary>
        ''' Code outside the class cannot assign to this event with = or read its handler list.
        ''' AddHandler and RemoveHandler are the only ways in.
        ''' </summary>
        Public Event ProfitGetFacturasCompra2K8Completed As ProfitGetFacturasCompra2K8CompletedEventHandler
        
        Public Event CreateFacturaCompraProfit2K8Completed As CreateFacturaCompraProfit2K8CompletedEventHandler
        
        Public Event UpdateFacturaCompraProfit2K8Completed As UpdateFacturaCompraProfit2K8CompletedEventHandler
        
        Public Event ProfitGetDevolucionesProveedor2K8Completed As ProfitGetDevolucionesProveedor2K8CompletedEventHandler
        
        Public Event CreateDevolucionProveedor2K8Completed As CreateDevolucionProveedor2K8CompletedEventHandler
        
        Public Event UpdateDevolucionProveedorProfit2K8Completed As UpdateDevolucionProveedorProfit2K8CompletedEventHandler
        
        Public Event ProfitGetGeneracionCompuestos2K8Completed As ProfitGetGeneracionCompuestos2K8CompletedEventHandler
        
        ''' <summary>
        ''' Handles on this event needs a class-level WithEvents field. A local variable cannot be
        ''' declared WithEvents, so handlers for a proxy held in a local must be attached with
        ''' AddHandler.
        ''' </summary>
        Public Event ProfitGetGeneracionCompuestosRenglones2K8Completed As ProfitGetGeneracionCompuestosRenglones2K8CompletedEventHandler
        
        Public Event CreateGeneracionCompuestosProfit2K8Completed As CreateGeneracionCompuestosProfit2K8CompletedEventHandler
        
        Public Event UpdateGeneracionCompuestosProfit2K8Completed As UpdateGeneracionCompuestosProfit2K8CompletedEventHandler
        
        Public Event ProfitGetNotaRecepcion2K8Completed As ProfitGetNotaRecepcion2K8CompletedEventHandler
        
        Public Event CreateNotaRecepcionProfit2K8Completed As CreateNotaRecepcionProfit2K8CompletedEventHandler
        
        Public Event UpdateNotaRecepcionProfit2K8Completed As UpdateNotaRecepcionProfit2K8CompletedEventHandler
        
        Public Event ProfitGetAjustes2K8Completed As ProfitGetAjustes2K8CompletedEventHandler
        
        Public Event CreateAjusteProfit2K8Completed As CreateAjusteProfit2K8CompletedEventHandler
        
        Public Event UpdateAjustesProfit2K8Completed As UpdateAjustesProfit2K8CompletedEventHandler
        
        ''' <summary>
        ''' Setting a WithEvents field of type P2K8WS to Nothing detaches every handler that field's
        ''' Handles clauses attached, so later raises on the old proxy no longer reach them.
        ''' </summary>
        Public Event GetParametrizacionIntegracionCompleted As GetParametrizacionIntegracionCompletedEventHandler
        
        Public Event GetClienteSelectRifCompleted As GetClienteSelectRifCompletedEventHandler
        
        Public Event ProfitIntegrarCliente2K8Completed As ProfitIntegrarCliente2K8CompletedEventHandler
        
        ''' <summary>
        ''' Reflection sees this event under its declared name. Type.GetEvent matches that name
        ''' case-sensitively unless BindingFlags.IgnoreCase is passed.
        ''' </summary>
        Public Event GetFacturasPorEnviarProfitCompleted As GetFacturasPorEnviarProfitCompletedEventHandler
        
        ''' <summary>
        ''' This is a separate event from GetFacturasPorEnviarProfitCompleted. Code that must react
        ''' to both operations has to attach a handler to each.
        ''' </summary>
        Public Event GetFacturasPorEnviarProfitFiscalCompleted As GetFacturasPorEnviarProfitFiscalCompletedEventHandler
        
        ''' <summary>
        ''' Separate from GetTablasFacturasByCodigoConsolidadoCompleted. A handler on one is not
        ''' called when the other operation completes.
        ''' </summary>
        Public Event GetTablasFacturasByCodigoConsolidadoProfit2K8Completed As GetTablasFacturasByCodigoConsolidadoProfit2K8CompletedEventHandler
        
        Public Event UpdateFacturaEnviadoASAPConsolidadoProfitCompleted As UpdateFacturaEnviadoASAPConsolidadoProfitCompletedEventHandler
        
        Public Event UpdateFacturaEnviadoASAPConsolidadoProfitFiscalCompleted As UpdateFacturaEnviadoASAPConsolidadoProfitFiscalCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for UpdateLogErrorIntegrador. The per-document log-error operations further
        ''' down each raise their own Completed event.
        ''' </summary>
        Public Event UpdateLogErrorIntegradorCompleted As UpdateLogErrorIntegradorCompletedEventHandler
        
        ''' <summary>
        ''' One method can serve several of these events only if it converts to each event's
        ''' delegate type, and it needs a separate AddHandler for each event.
        ''' </summary>
        Public Event ProfitIntegrarFactura2K8Completed As ProfitIntegrarFactura2K8CompletedEventHandler
        
        Public Event GetTablaCobrosHDRConsolidadoProfitCompleted As GetTablaCobrosHDRConsolidadoProfitCompletedEventHandler
        
        Public Event GetTablaCobrosHDRConsolidadoProfitFiscalCompleted As GetTablaCobrosHDRConsolidadoProfitFiscalCompletedEventHandler
        
        Public Event GetTablaCobrosByCodigoConsolidadoProfit2K8Completed As GetTablaCobrosByCodigoConsolidadoProfit2K8CompletedEventHandler
        
        ''' <summary>
        ''' Handlers attached here run on whatever thread executes the RaiseEvent statement. This
        ''' declaration does not move them to any other thread.
        ''' </summary>
        Public Event GetTablasReciboCobroByNroCobroConsolidadoCompleted As GetTablasReciboCobroByNroCobroConsolidadoCompletedEventHandler
        
        Public Event UpdateCobroEnviadoASAPConsolidadoProfitCompleted As UpdateCobroEnviadoASAPConsolidadoProfitCompletedEventHandler
        
        Public Event UpdateCobroEnviadoASAPConsolidadoProfitFiscalCompleted As UpdateCobroEnviadoASAPConsolidadoProfitFiscalCompletedEventHandler
        
        Public Event UpdateLogErrorIntegradorCobroCompleted As UpdateLogErrorIntegradorCobroCompletedEventHandler
        
        Public Event ProfitIntegrarCobro2K8Completed As ProfitIntegrarCobro2K8CompletedEventHandler
        
        Public Event GetNCHDRConsolidadoProfitCompleted As GetNCHDRConsolidadoProfitCompletedEventHandler
        
        Public Event GetNCHDRConsolidadoProfitFiscalCompleted As GetNCHDRConsolidadoProfitFiscalCompletedEventHandler
        
        Public Event GetTablasNCreditoByCodigoConsolidadoProfit2K8Completed As GetTablasNCreditoByCodigoConsolidadoProfit2K8CompletedEventHandler
        
        Public Event UpdateNCEnviadoASAPConsolidadoProfitCompleted As UpdateNCEnviadoASAPConsolidadoProfitCompletedEventHandler
        
        Public Event UpdateNCEnviadoASAPConsolidadoProfitFiscalCompleted As UpdateNCEnviadoASAPConsolidadoProfitFiscalCompletedEventHandler
        
        Public Event UpdateLogErrorIntegradorNCCompleted As UpdateLogErrorIntegradorNCCompletedEventHandler
        
        Public Event ProfitIntegrarNotaCredito2K8Completed As ProfitIntegrarNotaCredito2K8CompletedEventHandler
        
        ''' <summary>
        ''' Because RaiseEvent calls handlers synchronously, a slow handler holds up the code that
        ''' raised the event until it returns.
        ''' </summary>
        Public Event GetFacturasPorEnviarDespachoERPCompleted As GetFacturasPorEnviarDespachoERPCompletedEventHandler
        
        Public Event GetDatosFacturaProfitCompleted As GetDatosFacturaProfitCompletedEventHandler
        
        Public Event GetFacturaSerialConsolidadoCompleted As GetFacturaSerialConsolidadoCompletedEventHandler
        
        Public Event UpdateFacturaDespachoEnviadoProfitCompleted As UpdateFacturaDespachoEnviadoProfitCompletedEventHandler
        
        Public Event ProfitIntegrarNotaDespacho2K8Completed As ProfitIntegrarNotaDespacho2K8CompletedEventHandler
        
        Public Event GetAnticiposHDRConsolidadoCompleted As GetAnticiposHDRConsolidadoCompletedEventHandler
        
        Public Event UpdateAnticipoEnviadoProfitCompleted As UpdateAnticipoEnviadoProfitCompletedEventHandler
        
        Public Event GetAnticiposSelectRowConsolidadoCompleted As GetAnticiposSelectRowConsolidadoCompletedEventHandler
        
        Public Event UpdateLogErrorIntegradorAnticipoCompleted As UpdateLogErrorIntegradorAnticipoCompletedEventHandler
        
        Public Event ProfitIntegrarAdelanto2K8Completed As ProfitIntegrarAdelanto2K8CompletedEventHandler
        
        ''' <summary>
        ''' A search for "GiftCard" does not find this event, since its name has "Gitf" where the
        ''' others have "Gift". GetGiftCardConsolidadoCompleted just below is the one that matches.
        ''' </summary>
        Public Event GetGitfCardSelectCompleted As GetGitfCardSelectCompletedEventHandler
        
        Public Event GetGiftCardConsolidadoCompleted As GetGiftCardConsolidadoCompletedEventHandler
        
        ''' <summary>
        ''' As with its field, the event name here ends "EnviadaProfitCompleted", and no name ending
        ''' "EnviadoProfitCompleted" exists for GiftCard in the class.
        ''' </summary>
        Public Event UpdateGiftCardEnviadaProfitCompleted As UpdateGiftCardEnviadaProfitCompletedEventHandler
        
        Public Event UpdateLogErrorIntegradorGiftCardCompleted As UpdateLogErrorIntegradorGiftCardCompletedEventHandler
        
        Public Event GetNotaDebitoPorEnviarProfitCompleted As GetNotaDebitoPorEnviarProfitCompletedEventHandler
        
        Public Event GetTablasNotasDebitoByCodigoConsolidadoProfit2K8Completed As GetTablasNotasDebitoByCodigoConsolidadoProfit2K8CompletedEventHandler
        
        Public Event UpdateNotaDebitoEnviadoASAPConsolidadoProfitCompleted As UpdateNotaDebitoEnviadoASAPConsolidadoProfitCompletedEventHandler
        
        Public Event UpdateLogErrorIntegradorNotaDebitoCompleted As UpdateLogErrorIntegradorNotaDebitoCompletedEventHandler
        
        ''' <summary>
        ''' As with the field above, the lower-case "k" does not set this event apart. Attaching a
        ''' handler to a name that differs only in case binds to this same event.
        ''' </summary>
        Public Event ProfitIntegrarNotaDebito2k8Completed As ProfitIntegrarNotaDebito2k8CompletedEventHandler
        
        ''' <summary>
        ''' An exception thrown by a handler passes out through RaiseEvent to the code that raised
        ''' the event, since nothing in this declaration catches it.
        ''' </summary>
        Public Event ProfitGetBancos2K8Completed As ProfitGetBancos2K8CompletedEventHandler
        
        Public Event ProfitSincronizarBancos2K8Completed As ProfitSincronizarBancos2K8CompletedEventHandler
        
        Public Event ProfitGetCajas2K8Completed As ProfitGetCajas2K8CompletedEventHandler
        
        Public Event ProfitSincronizarCajas2K8Completed As ProfitSincronizarCajas2K8CompletedEventHandler
        
        Public Event ProfitGetTarjetas2K8Completed As ProfitGetTarjetas2K8CompletedEventHandler
        
        Public Event ProfitSincronizarTarjetas2K8Completed As ProfitSincronizarTarjetas2K8CompletedEventHandler
        
        Public Event ProfitGetDatosTarjeta2K8Completed As ProfitGetDatosTarjeta2K8CompletedEventHandler
        
        Public Event ProfitGetCuentasBancos2K8Completed As ProfitGetCuentasBancos2K8CompletedEventHandler
        
        Public Event ProfitSincronizarCuentasBancos2K8Completed As ProfitSincronizarCuentasBancos2K8CompletedEventHandler
        
        Public Event ProfitGetAlmacenes2K8Completed As ProfitGetAlmacenes2K8CompletedEventHandler
        
        Public Event ProfitSincronizarAlmacen2K8Completed As ProfitSincronizarAlmacen2K8CompletedEventHandler
        
        Public Event ProfitGetImpuestos2K8Completed As ProfitGetImpuestos2K8CompletedEventHandler
        
        Public Event ProfitSincronizarImpuestos2K8Completed As ProfitSincronizarImpuestos2K8CompletedEventHandler
        
        Public Event ProfitGetMonedas2K8Completed As ProfitGetMonedas2K8CompletedEventHandler
        
        Public Event ProfitSincronizarMonedas2K8Completed As ProfitSincronizarMonedas2K8CompletedEventHandler
        
        Public Event ProfitGetVendedores2K8Completed As ProfitGetVendedores2K8CompletedEventHandler
        
        Public Event ProfitSincronizarVendedor2K8Completed As ProfitSincronizarVendedor2K8CompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic checks event names at compile time, so a misspelled name in AddHandler or
        ''' Handles fails the build rather than quietly attaching nothing.
        ''' </summary>
        Public Event ProfitGetArticulosAll2K8Completed As ProfitGetArticulosAll2K8CompletedEventHandler
        
        ''' <summary>
        ''' This event is raised for the Transaccional operation only. Handlers on
        ''' ProfitGetArticulosAll2K8Completed are not called for it.
        ''' </summary>
        Public Event ProfitGetArticulosAll2K8TransaccionalCompleted As ProfitGetArticulosAll2K8TransaccionalCompletedEventHandler
        
        Public Event ProfitSincronizarArticulos2K8Completed As ProfitSincronizarArticulos2K8CompletedEventHandler
        
        Public Event ProfitSincronizarUnidadesConsolidadoCompleted As ProfitSincronizarUnidadesConsolidadoCompletedEventHandler
        
        Public Event GetCategoriasCostoProfitCompleted As GetCategoriasCostoProfitCompletedEventHandler
        
        Public Event ProfitGetExistenciaByAlmacen2K8Completed As ProfitGetExistenciaByAlmacen2K8CompletedEventHandler
        
        Public Event ProfitSincronizarExistencias2K8Completed As ProfitSincronizarExistencias2K8CompletedEventHandler
        
        Public Event ProfitGetPrecios2K8Completed As ProfitGetPrecios2K8CompletedEventHandler
        
        Public Event ProfitGetPrecios2K8TransaccionalCompleted As ProfitGetPrecios2K8TransaccionalCompletedEventHandler
        
        Public Event ProfitSincronizarPrecios2K8Completed As ProfitSincronizarPrecios2K8CompletedEventHandler
        
        Public Event ProfitGetTasa2K8Completed As ProfitGetTasa2K8CompletedEventHandler
        
        Public Event ProfitSincronizarTasaCambio2K8Completed As ProfitSincronizarTasaCambio2K8CompletedEventHandler
        
        Public Event ProfitGetCondicionCredito2k8Completed As ProfitGetCondicionCredito2k8CompletedEventHandler
        
        Public Event ProfitSincronizarCondicionCredito2K8Completed As ProfitSincronizarCondicionCredito2K8CompletedEventHandler
        
        Public Event ProfitGetExistenciasLote2k8Completed As ProfitGetExistenciasLote2k8CompletedEventHandler
        
        Public Event ProfitGetExistenciasLote2k8TransaccionalCompleted As ProfitGetExistenciasLote2k8TransaccionalCompletedEventHandler
        
        Public Event ProfitSincronizarExistenciasLote2K8Completed As ProfitSincronizarExistenciasLote2K8CompletedEventHandler
        
        Public Event ProfitGetRetenciones2k8Completed As ProfitGetRetenciones2k8CompletedEventHandler
        
        Public Event ProfitSincronizarRetenciones2K8Completed As ProfitSincronizarRetenciones2K8CompletedEventHandler
        
        Public Event ProfitGetClientesTransaccionalCompleted As ProfitGetClientesTransaccionalCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for the Unico operation. Handlers on ProfitGetClientesTransaccionalCompleted
        ''' are not called for it.
        ''' </summary>
        Public Event ProfitGetClientesTransaccionalUnicoCompleted As ProfitGetClientesTransaccionalUnicoCompletedEventHandler
        
        Public Event UpdatetClientesSincronizadoTransaccionalCompleted As UpdatetClientesSincronizadoTransaccionalCompletedEventHandler
        
        Public Event ProfitSincronizarClientesTransaccional2K8Completed As ProfitSincronizarClientesTransaccional2K8CompletedEventHandler
        
        Public Event ProfitGetPedidosOrCotizacionesCompleted As ProfitGetPedidosOrCotizacionesCompletedEventHandler
        
        Public Event ProfitGetPedidosOrCotizacionDsALLCompleted As ProfitGetPedidosOrCotizacionDsALLCompletedEventHandler
        
        Public Event UpdatePedidosOrCotizacionEnviadoAKLKProfitCompleted As UpdatePedidosOrCotizacionEnviadoAKLKProfitCompletedEventHandler
        
        ''' <summary>
        ''' Declaration order among events has no effect. Each is raised on its own, and handlers
        ''' attached to one never run for another.
        ''' </summary>
        Public Event InsertFacturaEnEsperaPedidoCotizacionProfitCompleted As InsertFacturaEnEsperaPedidoCotizacionProfitCompletedEventHandler
        
    End Class
    
End Namespace
