Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPB1
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SAPWSSoap", [Namespace]:="http://www.norvalor.com.ve/")>  _
    Partial Public Class SAPWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each field here is a System.Threading.SendOrPostCallback, a delegate that takes a single
        ''' Object state argument. Each one shares its name stem with one Public Event ending in
        ''' "Completed" further down. For example,
        ''' GetSerialesSAPSucursalIntegradorOperationCompleted goes with
        ''' GetSerialesSAPSucursalIntegradorCompleted. None has an initializer, so each field is
        ''' Nothing until code inside SAPWS assigns it. Invoking a field that is still Nothing
        ''' throws a NullReferenceException.
        ''' </summary>
        Private GetSerialesSAPSucursalIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SincronizarSerialesTransaccional is one of three Sincronizar...Seriales fields, together
        ''' with SincronizarSerialesSAPB1All and SincronizarSerialesSAPB1Integrador further down.
        ''' They are instance fields, not Shared, so a value assigned in one SAPWS object is not
        ''' seen by another SAPWS object.
        ''' </summary>
        Private SincronizarSerialesTransaccionalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The base class, SoapHttpClientProtocol, has an InvokeAsync method that takes a
        ''' SendOrPostCallback as its completion callback, and every field here has that delegate
        ''' type. GetListadoFacturasPorEnviarSAP is a prefix of the next field's name, so a text
        ''' search for it also finds GetListadoFacturasPorEnviarSAPLine.
        ''' </summary>
        Private GetListadoFacturasPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Cobros and ComprobanteRetencionIVA detail fields below end in LINE, all in capitals,
        ''' while this one ends in Line. VB compares identifiers without regard to case, so the two
        ''' spellings would collide only if the rest of the stem matched, and here it does not.
        ''' </summary>
        Private GetListadoFacturasPorEnviarSAPLineOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetArticulosFacturasPorEnviarSAPLine has Facturas in the plural. The matching
        ''' _Individual field further down is GetArticulosFacturaPorEnviarSAP_Individual, with
        ''' Factura singular. Trimming or adding the suffix does not turn one name into the other.
        ''' </summary>
        Private GetArticulosFacturasPorEnviarSAPLineOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateNumEntradaArticulosFacturasPorEnviarSAPLine is the only stem that begins with
        ''' UpdateNumEntrada. The event list below follows the same order as these fields, so its
        ''' event sits at the matching position there.
        ''' </summary>
        Private UpdateNumEntradaArticulosFacturasPorEnviarSAPLineOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateFacturaEnviadoASAPIntegrador has no B1 and no suffix. The _Individual and
        ''' _Individual_Fiscal variants read UpdateFacturaEnviadoASAPB1Integrador_..., so the three
        ''' are distinct identifiers, each with its own Completed event.
        ''' </summary>
        Private UpdateFacturaEnviadoASAPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetListadoCobrosPorEnviarSAP goes with GetListadoCobrosPorEnviarSAPCompleted. The next
        ''' field's stem is this one with LINE appended.
        ''' </summary>
        Private GetListadoCobrosPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' LINE is written in capitals here and in GetListadoCobrosPorEnviarSAPLINECompleted.
        ''' Because VB ignores case in identifiers, typing Line in either place still names the same
        ''' member. Keeping the capitals identical keeps case-sensitive text searches working.
        ''' </summary>
        Private GetListadoCobrosPorEnviarSAPLINEOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateCobroEnviadoASAP ends at ASAP with no Integrador. The Factura, Notas, Vueltos and
        ''' Ajustes update fields in this block all end in ASAPIntegrador, so this stem cannot be
        ''' built by analogy with them.
        ''' </summary>
        Private UpdateCobroEnviadoASAPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetListadoNotasCreditoPorEnviarSAP contains NotasCredito, but the detail field after it
        ''' is GetListadoNotasPorEnviarSAPLine, without Credito. The two stems share only the prefix
        ''' GetListadoNotas.
        ''' </summary>
        Private GetListadoNotasCreditoPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Line is in mixed case here, as in the Facturas detail field. The Cobros and
        ''' ComprobanteRetencionIVA detail fields use LINE instead.
        ''' </summary>
        Private GetListadoNotasPorEnviarSAPLineOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateNotasEnviadoASAPIntegrador follows the Factura pattern. Its _Individual and
        ''' _Individual_Fiscal variants put B1 before Integrador
        ''' (UpdateNotasEnviadoASAPB1Integrador_Individual), so adding the suffix alone does not
        ''' produce their names.
        ''' </summary>
        Private UpdateNotasEnviadoASAPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The three Vueltos fields here (list, ByCodigo and update) come back further down with
        ''' _Individual appended to each stem. In that set the update keeps ASAPIntegrador without
        ''' B1, unlike the Factura, Cobro, Notas and Anticipo _Individual updates, which use
        ''' ASAPB1Integrador.
        ''' </summary>
        Private GetListadoVueltosPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ByCodigo sits between Vueltos and PorEnviar. The Ajustes counterpart,
        ''' GetListadoAjustesByCodigoPorEnviarSAP, puts ByCodigo in the same place.
        ''' </summary>
        Private GetListadoVueltosByCodigoPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateVueltosEnviadoASAPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetListadoDeAjustesPorEnviarSAP has De after GetListado, and
        ''' GetListadoAjustesByCodigoPorEnviarSAP does not. A name built by analogy with the Vueltos
        ''' field, GetListadoAjustesPorEnviarSAP, matches no field or event declared here.
        ''' </summary>
        Private GetListadoDeAjustesPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoAjustesByCodigoPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateAjustesEnviadoASAPIntegrador is the last Ajustes field. Unlike Vueltos, Ajustes
        ''' has no _Individual variant among these fields.
        ''' </summary>
        Private UpdateAjustesEnviadoASAPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The ComprobanteRetencionIVA fields take the same shape as the Cobros fields: a header
        ''' stem, the same stem plus LINE in capitals, and an update,
        ''' UpdateComprobanteRetencionIVAEnviadoASAP, that ends without Integrador just as
        ''' UpdateCobroEnviadoASAP does.
        ''' </summary>
        Private GetComprobanteRetencionIVAPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetComprobanteRetencionIVAPorEnviarSAPLINEOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateComprobanteRetencionIVAEnviadoASAPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetVerificaDocumentosCompletosPorEnviarASAP and GetVerificaDocumento, further down, both
        ''' start with GetVerificaDocumento. A search for the shorter stem also matches this one,
        ''' yet each is a separate field with its own event.
        ''' </summary>
        Private GetVerificaDocumentosCompletosPorEnviarASAPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetArticuloConsultaEntradaASAP uses ASAP, and its event,
        ''' GetArticuloConsultaEntradaASAPCompleted, repeats that spelling. This keeps the field and
        ''' the event matched letter for letter.
        ''' </summary>
        Private GetArticuloConsultaEntradaASAPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _Individual fields that start here and the _Individual_Fiscal fields that start
        ''' below are separate callbacks, each with its own event. They share no state, so changing
        ''' one stem leaves the other untouched.
        ''' </summary>
        Private GetListaFacturasHDRPorEnviarSAPB1_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetDatosFacturaPorEnviarSAPB1_Individual goes with the header field just above it,
        ''' GetListaFacturasHDRPorEnviarSAPB1_Individual. That stem starts with GetLista, not
        ''' GetListado as the older list fields do.
        ''' </summary>
        Private GetDatosFacturaPorEnviarSAPB1_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetArticulosFacturaPorEnviarSAP_Individual is the only Factura _Individual stem with no
        ''' B1 after SAP. It is also the one Factura _Individual field with no _Individual_Fiscal
        ''' counterpart.
        ''' </summary>
        Private GetArticulosFacturaPorEnviarSAP_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Worked example of the naming: the stem UpdateFacturaEnviadoASAPB1Integrador_Individual
        ''' gives this field (stem plus OperationCompleted), the event
        ''' UpdateFacturaEnviadoASAPB1Integrador_IndividualCompleted and its handler type (stem plus
        ''' CompletedEventHandler). VB also creates a hidden backing field named after the event
        ''' plus Event, so the OperationCompleted ending never clashes with it.
        ''' </summary>
        Private UpdateFacturaEnviadoASAPB1Integrador_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetDatosCobroCashea sits between the Factura _Individual fields and the Factura
        ''' _Individual_Fiscal fields, and it carries neither suffix. It pairs with
        ''' GetDatosCobroCasheaCompleted, not with any GetDatosCobroPorEnviarSAPB1_... field.
        ''' </summary>
        Private GetDatosCobroCasheaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _Individual_Fiscal stems for Factura, Cobro and NotaCredito each mirror an
        ''' _Individual stem with the same prefix. Keep the two spellings apart so each callback
        ''' still lines up with its own event.
        ''' </summary>
        Private GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The full _Individual stem is a prefix of this field's name. A search-and-replace on
        ''' GetDatosFacturaPorEnviarSAPB1_Individual would therefore also change this field and its
        ''' _Individual_Fiscal event.
        ''' </summary>
        Private GetDatosFacturaPorEnviarSAPB1_Individual_FiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Factura _Individual_Fiscal fields number three (Lista, Datos and Update), one fewer
        ''' than the Factura _Individual fields, which also include
        ''' GetArticulosFacturaPorEnviarSAP_Individual.
        ''' </summary>
        Private UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetListaCobroPorEnviarSAPB1_Individual uses Lista and the singular Cobro. The older
        ''' GetListadoCobrosPorEnviarSAP uses Listado and Cobros, so one name cannot be derived from
        ''' the other by adding a suffix.
        ''' </summary>
        Private GetListaCobroPorEnviarSAPB1_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDatosCobroPorEnviarSAPB1_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The plain UpdateCobroEnviadoASAP, this _Individual stem and the _Individual_Fiscal stem
        ''' all begin with UpdateCobroEnviadoASAP. A prefix search on that text returns all three.
        ''' </summary>
        Private UpdateCobroEnviadoASAPB1Integrador_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateDocEntryIGTF_Factura sits among the Cobro fields, but it pairs by name only with
        ''' UpdateDocEntryIGTF_FacturaCompleted, not with any Cobro event.
        ''' </summary>
        Private UpdateDocEntryIGTF_FacturaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Cobro _Individual_Fiscal fields repeat the Cobro _Individual stems (Lista, Datos,
        ''' Update) with _Fiscal appended. As with Factura, each _Individual stem is a prefix of its
        ''' _Fiscal twin.
        ''' </summary>
        Private GetListaCobroPorEnviarSAPB1_Individual_FiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDatosCobroPorEnviarSAPB1_Individual_FiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Notas _Individual fields mix three forms: NotasCredito here, NotaCredito in
        ''' GetDatosNotaCreditoPorEnviarSAPB1_Individual, and plain Notas in
        ''' UpdateNotasEnviadoASAPB1Integrador_Individual.
        ''' </summary>
        Private GetListaNotasCreditoPorEnviarSAPB1_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Nota is singular in this stem. A name written as
        ''' GetDatosNotasCreditoPorEnviarSAPB1_Individual matches no field or event declared in this
        ''' class.
        ''' </summary>
        Private GetDatosNotaCreditoPorEnviarSAPB1_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateNotasEnviadoASAPB1Integrador_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Notas _Individual_Fiscal fields keep the same three forms (NotasCredito, NotaCredito
        ''' and Notas) and append _Fiscal, so the singular and plural spellings carry over
        ''' unchanged.
        ''' </summary>
        Private GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetListadoVueltosPorEnviarSAP_Individual is the base Vueltos stem plus _Individual. It
        ''' keeps the older Listado...SAP wording rather than the Lista...SAPB1 wording used by the
        ''' Factura, Cobro, Notas and Anticipo _Individual list fields.
        ''' </summary>
        Private GetListadoVueltosPorEnviarSAP_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoVueltosByCodigoPorEnviarSAP_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateVueltosEnviadoASAPIntegrador_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Anticipo appears only in _Individual fields (Lista, Datos, Update), with no base or
        ''' _Fiscal variant. Their stems use the Lista...SAPB1 and ASAPB1Integrador wording of the
        ''' Factura _Individual fields.
        ''' </summary>
        Private GetListaAnticipoPorEnviarSAPB1_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDatosAnticipoPorEnviarSAPB1_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateAnticipoEnviadoASAPB1Integrador_IndividualOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetArqueoCaja_EgresosPorEnviarSAP has an underscore and the plural Egresos. Its update,
        ''' UpdateArqueoCajaEgresoEnviadoSAP, has no underscore and the singular Egreso. Both end in
        ''' SAP with no A in front.
        ''' </summary>
        Private GetArqueoCaja_EgresosPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateArqueoCajaEgresoEnviadoSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Anulado pair keeps that shape and inserts Anulado after Egresos in the Get stem and
        ''' after Egreso in the Update stem.
        ''' </summary>
        Private GetArqueoCaja_EgresosAnuladoPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateArqueoCajaEgresoAnuladoEnviadoSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetMermasPorEnviarASAP uses ASAP. Its companion GetListadoMermasDetalles has no SAP in
        ''' its name at all, so the two do not share a suffix.
        ''' </summary>
        Private GetMermasPorEnviarASAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoMermasDetallesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateMermaEnviadoaSAPIntegrador has a lowercase a before SAP. VB treats identifiers
        ''' case-insensitively, so UpdateMermaEnviadoASAPIntegrador names this same member, and
        ''' declaring both would be a duplicate-name error.
        ''' </summary>
        Private UpdateMermaEnviadoaSAPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four UpdateLogError fields, for Fact, NC, Cobro and Anticipo, are independent
        ''' callbacks. Each matches exactly one UpdateLogError...Completed event.
        ''' </summary>
        Private UpdateLogErrorFactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateLogErrorNCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateLogErrorCobroOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateLogErrorAnticipoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetParametrizacionSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetListasPrecioBuscadorSelector has Listas plural and Precio singular.
        ''' GetListaPreciosSAPAll has Lista singular and Precios plural, and
        ''' SincronizarListaPrecioSAPB1All has both singular. These are three unrelated stems.
        ''' </summary>
        Private GetListasPrecioBuscadorSelectorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCorreoNotificacionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CrearInsuficiencia is the only stem that begins with Crear. It still follows the
        ''' stem-plus-OperationCompleted pattern, and its event is CrearInsuficienciaCompleted.
        ''' </summary>
        Private CrearInsuficienciaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' From here to SincronizarGrupoArticulosAjustesSAPB1All, the fields come in
        ''' Get.../Sincronizar... pairs, one pair per catalogue. Each half is its own callback with
        ''' its own event, so the pairing exists only in the names.
        ''' </summary>
        Private GetAlmacenSAPB1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Within these catalogue pairs, every Sincronizar stem ends in SAPB1All, but the Get stems
        ''' vary: GetAlmacenSAPB1, GetBancosSAPAll, GetVendedorSAP, GetMotivosAjustesCostos. A Get
        ''' name cannot be derived from its Sincronizar partner.
        ''' </summary>
        Private SincronizarAlmacenSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Worked example: the stem GetBancosSAPAll gives this field, the event
        ''' GetBancosSAPAllCompleted of type GetBancosSAPAllCompletedEventHandler, and VB's hidden
        ''' event backing field GetBancosSAPAllCompletedEvent. A new field named with a Completed
        ''' ending would therefore collide with that hidden field.
        ''' </summary>
        Private GetBancosSAPAllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarBancosSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetImpuestosSAPAllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarImpuestosSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListaPreciosSAPAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SincronizarListaPrecioSAPB1All has Precio singular, while its Get partner above,
        ''' GetListaPreciosSAPAll, has Precios plural.
        ''' </summary>
        Private SincronizarListaPrecioSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetVendedorSAP has neither B1 nor All, the shortest Get stem among the pairs. Its
        ''' partner is SincronizarVendedorSAPB1All.
        ''' </summary>
        Private GetVendedorSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarVendedorSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPlandeCuentasSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Get half says Cuentas, plural, and this Sincronizar half says Cuenta, singular. Both
        ''' keep a lowercase de, which VB ignores when matching identifiers.
        ''' </summary>
        Private SincronizarPlandeCuentaSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMonedasSAPAllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarMonedasSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSeriesSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarSeriesSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetRetencionesSAPB1 stops at SAPB1 with no All, as GetAlmacenSAPB1 does. Their
        ''' Sincronizar partners both add All.
        ''' </summary>
        Private GetRetencionesSAPB1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarRetencionesSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetMotivosAjustesCostos carries Costos and no SAP. Its partner,
        ''' SincronizarMotivosAjustesSAPB1All, drops Costos.
        ''' </summary>
        Private GetMotivosAjustesCostosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarMotivosAjustesSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetGrupoArticulosAjustes also has no SAP in its name. It is the last Get half before the
        ''' Articulos stems begin.
        ''' </summary>
        Private GetGrupoArticulosAjustesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarGrupoArticulosAjustesSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Articulos stems that follow differ only by suffixes such as All, Integrador,
        ''' AllIntegrador and IntegradorConsolidado. Each suffixed name is a distinct field for a
        ''' distinct event, so a near-match must not be treated as the same one.
        ''' </summary>
        Private GetArticulosSAPAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SincronizarArticulosSAPB1All is a prefix of SincronizarArticulosSAPB1AllIntegrador, and
        ''' SincronizarArticulosSAPB1Integrador differs from that one only by All. A prefix search
        ''' on the first name returns two of the three fields.
        ''' </summary>
        Private SincronizarArticulosSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetArticulosIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetArticulosSAPSucursalIntegrador ends in SAPSucursalIntegrador, the same ending as the
        ''' first field, GetSerialesSAPSucursalIntegrador. The two names differ only by Articulos
        ''' against Seriales.
        ''' </summary>
        Private GetArticulosSAPSucursalIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarArticulosSAPB1AllIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetArticulosSAPIntegradorConsolidado puts Consolidado after Integrador. It is the only
        ''' stem in the class with that word.
        ''' </summary>
        Private GetArticulosSAPIntegradorConsolidadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarArticulosSAPB1IntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ActualizaEstatusArticulosIntegrador is the only stem that begins with Actualiza rather
        ''' than Update, so a search for Update... fields does not find it.
        ''' </summary>
        Private ActualizaEstatusArticulosIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateBloquearArticuloEliminadoSAPB1Integrador uses the singular Articulo, while the
        ''' other Articulos stems around it use the plural.
        ''' </summary>
        Private UpdateBloquearArticuloEliminadoSAPB1IntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetExistenciaSAPAll shares the GetExistenciaSAP prefix with the per-document
        ''' GetExistenciaSAP...Sucursal fields further down. A search on that prefix returns all of
        ''' them together.
        ''' </summary>
        Private GetExistenciaSAPAllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarExistenciaSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SincronizarPreciosArticulosSAPB1AllNew and
        ''' SincronizarPreciosArticulosSAPB1AllPorConfirmacion are two separate callbacks. They are
        ''' not a single callback that takes a flag.
        ''' </summary>
        Private GetPreciosArticulosSAPAllNewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Get half, GetPreciosArticulosSAPAllNew, has no B1, while this Sincronizar half has
        ''' SAPB1AllNew. The PorConfirmacion field that follows shares the prefix
        ''' SincronizarPreciosArticulosSAPB1All.
        ''' </summary>
        Private SincronizarPreciosArticulosSAPB1AllNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarPreciosArticulosSAPB1AllPorConfirmacionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The stem ends in lowercase integrador. VB ignores case, so
        ''' GetPreciosArticulosSAPB1Integrador would name this same member and could not be declared
        ''' alongside it.
        ''' </summary>
        Private GetPreciosArticulosSAPB1integradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetCodBarrasSAPB1 is a prefix of GetCodBarrasSAPB1Articulo on the next field, so a text
        ''' search for this name also returns that one.
        ''' </summary>
        Private GetCodBarrasSAPB1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCodBarrasSAPB1ArticuloOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Sincronizar barcode fields say Barras, while the Get fields say CodBarras.
        ''' SincronizarBarrasSAPB1All is a prefix of SincronizarBarrasSAPB1AllIntegrador further
        ''' down.
        ''' </summary>
        Private SincronizarBarrasSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetItemCodeByCodeBar and GetItemCodeByCodeBarPOS are separate fields. The POS suffix is
        ''' part of the name and pairs with its own Completed event.
        ''' </summary>
        Private GetItemCodeByCodeBarOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemCodeByCodeBarPOSOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetCodBarrasByCodArticulo and GetCodBarrasSAPB1Articulo both end with Articulo but
        ''' differ in the middle (ByCod against SAPB1). They are separate fields with separate
        ''' events.
        ''' </summary>
        Private GetCodBarrasByCodArticuloOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarBarrasSAPB1AllIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' BarCode is spelled in English and Sap in mixed case. Because VB ignores case, SAP would
        ''' name the same identifier. The stem differs from DeleteBarCodeSapArticuloIntegrador only
        ''' in its leading verb.
        ''' </summary>
        Private UpdateBarCodeSapArticuloIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' UpdateBarraArticulosBloqueados uses the singular Barra, unlike the Barras and CodBarras
        ''' stems around it.
        ''' </summary>
        Private UpdateBarraArticulosBloqueadosOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' DeleteBarCodeSapArticuloIntegrador is the only stem in the class that begins with
        ''' Delete. The later Integrador document fields use Borrar as their leading verb.
        ''' </summary>
        Private DeleteBarCodeSapArticuloIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSerialesSAPB1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SincronizarSerialesSAPB1All and SincronizarSerialesSAPB1Integrador, further down, share
        ''' the prefix SincronizarSerialesSAPB1 and differ only in the final word.
        ''' </summary>
        Private SincronizarSerialesSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SincronizarAuditoriaSerialesSAPB1ByDoc ends in ByDoc, while
        ''' GetSerialesSAPSucursalByDocumentoIntegrador spells out ByDocumento. Neither name can be
        ''' derived from the other.
        ''' </summary>
        Private SincronizarAuditoriaSerialesSAPB1ByDocOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCondicionesDePagoSAPB1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SincronizarCondicionesDePagoSAPB1All keeps a capital De, unlike the lowercase de in the
        ''' PlandeCuenta stems. VB ignores that difference when it matches identifiers.
        ''' </summary>
        Private SincronizarCondicionesDePagoSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetSucursalesSAPAll and GetSucursalesSAPAll1 are two distinct fields for two distinct
        ''' events, and the trailing 1 is part of the name. Merging them would leave one of the two
        ''' events without a callback of its own.
        ''' </summary>
        Private GetSucursalesSAPAllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSucursalesSAPAll1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVerificaDocumentoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarEntradaMercanciaSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SincronizarAuditoriaStockTransaccional is one of three stems ending in Transaccional,
        ''' together with SincronizarSerialesTransaccional and SincronizarEntragaTransaccional. Each
        ''' has its own Completed event.
        ''' </summary>
        Private SincronizarAuditoriaStockTransaccionalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This stem is the first field's stem, GetSerialesSAPSucursalIntegrador, with ByDocumento
        ''' inserted before Integrador. The two are separate callbacks.
        ''' </summary>
        Private GetSerialesSAPSucursalByDocumentoIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarSerialesSAPB1IntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' From here on, most document kinds follow the same pattern: a Get...Integrador field, a
        ''' Borrar...Integrador field, a GetExistenciaSAP...Sucursal field, then the per-source
        ''' lookups. Keep that grouping when adding a document kind, so that its callbacks can be
        ''' found together.
        ''' </summary>
        Private GetEntradaIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Entrada shows the grouping pattern. GetEntradaIntegrador, BorrarEntradaIntegrador and
        ''' GetExistenciaSAPEntradaSucursal1 use the singular Entrada, and the lookups that follow,
        ''' GetEntradasPorCompraGenerico and GetEntradasPorCompraSAPB1, switch to the plural
        ''' Entradas.
        ''' </summary>
        Private BorrarEntradaIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The trailing 1 in GetExistenciaSAPEntradaSucursal1 is part of the identifier, and no
        ''' field here has the same name without it. Its event is
        ''' GetExistenciaSAPEntradaSucursal1Completed.
        ''' </summary>
        Private GetExistenciaSAPEntradaSucursal1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEntradasPorCompraGenericoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEntradasPorCompraSAPB1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetEntradaINVIntegrador writes INV in capitals and BorrarEntradaInvIntegrador writes
        ''' Inv. VB ignores the case difference, but the leading verbs differ, so these remain two
        ''' identifiers.
        ''' </summary>
        Private GetEntradaINVIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarEntradaInvIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetExistenciaSAPEntradaPorInventarioSucursal differs from
        ''' GetExistenciaSAPEntregaPorInventarioSucursal, at the end of the class, only by Entrada
        ''' against Entrega. Check which one you mean before changing either.
        ''' </summary>
        Private GetExistenciaSAPEntradaPorInventarioSucursalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Inventraio is spelled the same way in this field and in
        ''' GetEntradasPorInventraioIntegradorCompleted. If either is renamed, rename both, or the
        ''' pair no longer lines up by name.
        ''' </summary>
        Private GetEntradasPorInventraioIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetEntradasPorInventraioSAPB1 uses the same Inventraio spelling as its event
        ''' GetEntradasPorInventraioSAPB1Completed, so keep the two identical.
        ''' </summary>
        Private GetEntradasPorInventraioSAPB1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The FP fields start with GetFPIntegrador and BorrarFPIntegrador. Their third field is
        ''' GetFacturaProveedorSapSucursal1, which does not start with GetExistenciaSAP as the
        ''' Entrada one does.
        ''' </summary>
        Private GetFPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarFPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Sap is in mixed case and the name ends in 1, the same shape as
        ''' GetNotaDebitoProveedorSapSucursal1 below. VB's case-insensitivity makes Sap and SAP the
        ''' same identifier.
        ''' </summary>
        Private GetFacturaProveedorSapSucursal1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFacturaProveedorPorCompraGenericoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetFacturaProveedorPorCompraIntegradorAll ends in All. The NotaDebitoProveedor and
        ''' NotaDebitoCliente counterparts end in PorCompraIntegrador with no All.
        ''' </summary>
        Private GetFacturaProveedorPorCompraIntegradorAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The NDP fields follow the FP fields slot for slot: Get and Borrar with NDP, then
        ''' GetNotaDebitoProveedorSapSucursal1, PorCompraGenerico and PorCompraIntegrador.
        ''' </summary>
        Private GetNDPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarNDPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotaDebitoProveedorSapSucursal1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotaDebitoProveedorPorCompraGenericoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotaDebitoProveedorPorCompraIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The NCP fields differ from the FP and NDP fields: their third slot is
        ''' GetExistenciaSAPDevolucionNCPSucursal, and the lookups are
        ''' GetNotaCreditoProveedorAuditoriaIntegrador and GetNotaCreditoProveedorSAPB1 rather than
        ''' PorCompra stems.
        ''' </summary>
        Private GetNCPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarNCPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetExistenciaSAPDevolucionNCPSucursalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotaCreditoProveedorAuditoriaIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotaCreditoProveedorSAPB1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Contabilizacion fields begin with GetEntradaContIntegrador, whose stem says
        ''' EntradaCont, while BorrarContabilizacionIntegrador says Contabilizacion. This group has
        ''' no GetExistenciaSAP...Sucursal field.
        ''' </summary>
        Private GetEntradaContIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarContabilizacionIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContabilizacionSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContabilizacionIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContabilizacionIntegradorTodosOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetSalidaInventarioIntegrador, singular, and GetSalidasInventarioIntegrador, plural, a
        ''' few fields below, differ by one letter s. They are separate fields paired with separate
        ''' events.
        ''' </summary>
        Private GetSalidaInventarioIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarSalidaInvIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetExistenciaSAPSalidasSucursal uses the plural Salidas, like the lookup fields after
        ''' it, not the singular Salida of the first field in this group.
        ''' </summary>
        Private GetExistenciaSAPSalidasSucursalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSalidasInventarioIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSalidasInventarioSAPB1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Transferencia fields have Get, Borrar and GetExistenciaSAPTransferenciaSucursal.
        ''' Next comes GetAlmacenIntegradorSelectRow, which has no Transferencia in its name, and
        ''' then the RestaOrigen and SumaOrigen lookups.
        ''' </summary>
        Private GetTransferenciaIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarTransferenciaIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetExistenciaSAPTransferenciaSucursalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetAlmacenIntegradorSelectRow and GetAlmacenSAPB1, declared earlier, share only the
        ''' GetAlmacen prefix. They are unrelated fields with separate events.
        ''' </summary>
        Private GetAlmacenIntegradorSelectRowOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTransferenciaRestaOrigenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTransferenciaRestaOrigenTodosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTransferenciaSumaOrigenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTransferenciaSumaOrigenTodosOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetDevolucionIntegrador uses the singular Devolucion, while the lookup
        ''' GetDevolucionesCompraIntegrador uses the plural Devoluciones followed by Compra.
        ''' </summary>
        Private GetDevolucionIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarDevolucionIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetExistenciaSAPDevolucionSucursal, GetExistenciaSAPDevolucionNCPSucursal and
        ''' GetExistenciaSAPDevolucionNotaCreditoClienteSucursal share the prefix
        ''' GetExistenciaSAPDevolucion and the ending Sucursal. Only the middle word tells the three
        ''' apart.
        ''' </summary>
        Private GetExistenciaSAPDevolucionSucursalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDevolucionesCompraIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDevolucionesCompraSAPB1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The NotaDebitoCliente fields mirror NDP. However, GetNotaDebitoClienteSapSucursal has no
        ''' trailing 1, unlike GetNotaDebitoProveedorSapSucursal1 and
        ''' GetFacturaProveedorSapSucursal1.
        ''' </summary>
        Private GetNotaDebitoClienteIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarNotaDebitoClienteIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotaDebitoClienteSapSucursalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetNotaDebitoClientePorCompraGenerico and the PorCompraIntegrador field after it repeat
        ''' the NotaDebitoProveedor lookup stems with Cliente in place of Proveedor.
        ''' </summary>
        Private GetNotaDebitoClientePorCompraGenericoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotaDebitoClientePorCompraIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The NotaCreditoCliente fields mirror NCP: an Auditoria...Integrador lookup and a SAPB1
        ''' lookup follow the Get, Borrar and GetExistenciaSAP...Sucursal fields.
        ''' </summary>
        Private GetNotaCreditoClienteIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarNotaCreditoClienteIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetExistenciaSAPDevolucionNotaCreditoClienteSucursal is the longest GetExistenciaSAP
        ''' stem. It pairs with GetExistenciaSAPDevolucionNotaCreditoClienteSucursalCompleted.
        ''' </summary>
        Private GetExistenciaSAPDevolucionNotaCreditoClienteSucursalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotaCreditoClienteAuditoriaIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotaCreditoClienteSAPB1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' In the Entrega fields, GetURLSucursalDocumento sits between GetEntregaIntegrador and
        ''' BorrarEntregaInvIntegrador, so the Get-then-Borrar order seen in the other groups is
        ''' broken by one field here.
        ''' </summary>
        Private GetEntregaIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetURLSucursalDocumento and GetURLEntregaSucursal are separate fields despite the
        ''' similar names, and each pairs only with its own Completed event.
        ''' </summary>
        Private GetURLSucursalDocumentoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' BorrarEntregaInvIntegrador and BorrarEntradaInvIntegrador differ only by Entrega against
        ''' Entrada. Each pairs with its own Borrar...Completed event.
        ''' </summary>
        Private BorrarEntregaInvIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetURLEntregaSucursal and GetURLSucursalDocumento are the only two stems that start with
        ''' GetURL, and they place Sucursal differently.
        ''' </summary>
        Private GetURLEntregaSucursalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetExistenciaSAPEntregaPorInventarioSucursal is the third field of the Entrega group. It
        ''' matches the Entrada group's GetExistenciaSAPEntradaPorInventarioSucursal except for one
        ''' word.
        ''' </summary>
        Private GetExistenciaSAPEntregaPorInventarioSucursalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Entraga is spelled the same way here and in SincronizarEntragaTransaccionalCompleted. If
        ''' either is renamed, rename both, so the pair still lines up by name.
        ''' </summary>
        Private SincronizarEntragaTransaccionalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This Boolean has no initializer, so it starts False for every new SAPWS instance. It is
        ''' Private, so only code inside SAPWS can set it. Any logic that reads it gets False until
        ''' that code runs.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Event GetSerialesSAPSucursalIntegradorCompleted As GetSerialesSAPSucursalIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarSerialesTransaccionalCompleted As SincronizarSerialesTransaccionalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoFacturasPorEnviarSAPCompleted As GetListadoFacturasPorEnviarSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoFacturasPorEnviarSAPLineCompleted As GetListadoFacturasPorEnviarSAPLineCompletedEventHandler
        
        '''<remarks/>
        Public Event GetArticulosFacturasPorEnviarSAPLineCompleted As GetArticulosFacturasPorEnviarSAPLineCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompleted As UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFacturaEnviadoASAPIntegradorCompleted As UpdateFacturaEnviadoASAPIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoCobrosPorEnviarSAPCompleted As GetListadoCobrosPorEnviarSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoCobrosPorEnviarSAPLINECompleted As GetListadoCobrosPorEnviarSAPLINECompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateCobroEnviadoASAPCompleted As UpdateCobroEnviadoASAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoNotasCreditoPorEnviarSAPCompleted As GetListadoNotasCreditoPorEnviarSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoNotasPorEnviarSAPLineCompleted As GetListadoNotasPorEnviarSAPLineCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateNotasEnviadoASAPIntegradorCompleted As UpdateNotasEnviadoASAPIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoVueltosPorEnviarSAPCompleted As GetListadoVueltosPorEnviarSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoVueltosByCodigoPorEnviarSAPCompleted As GetListadoVueltosByCodigoPorEnviarSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateVueltosEnviadoASAPIntegradorCompleted As UpdateVueltosEnviadoASAPIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoDeAjustesPorEnviarSAPCompleted As GetListadoDeAjustesPorEnviarSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoAjustesByCodigoPorEnviarSAPCompleted As GetListadoAjustesByCodigoPorEnviarSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateAjustesEnviadoASAPIntegradorCompleted As UpdateAjustesEnviadoASAPIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetComprobanteRetencionIVAPorEnviarSAPCompleted As GetComprobanteRetencionIVAPorEnviarSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetComprobanteRetencionIVAPorEnviarSAPLINECompleted As GetComprobanteRetencionIVAPorEnviarSAPLINECompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateComprobanteRetencionIVAEnviadoASAPCompleted As UpdateComprobanteRetencionIVAEnviadoASAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetVerificaDocumentosCompletosPorEnviarASAPCompleted As GetVerificaDocumentosCompletosPorEnviarASAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetArticuloConsultaEntradaASAPCompleted As GetArticuloConsultaEntradaASAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListaFacturasHDRPorEnviarSAPB1_IndividualCompleted As GetListaFacturasHDRPorEnviarSAPB1_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDatosFacturaPorEnviarSAPB1_IndividualCompleted As GetDatosFacturaPorEnviarSAPB1_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event GetArticulosFacturaPorEnviarSAP_IndividualCompleted As GetArticulosFacturaPorEnviarSAP_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFacturaEnviadoASAPB1Integrador_IndividualCompleted As UpdateFacturaEnviadoASAPB1Integrador_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDatosCobroCasheaCompleted As GetDatosCobroCasheaCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalCompleted As GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDatosFacturaPorEnviarSAPB1_Individual_FiscalCompleted As GetDatosFacturaPorEnviarSAPB1_Individual_FiscalCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalCompleted As UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListaCobroPorEnviarSAPB1_IndividualCompleted As GetListaCobroPorEnviarSAPB1_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDatosCobroPorEnviarSAPB1_IndividualCompleted As GetDatosCobroPorEnviarSAPB1_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateCobroEnviadoASAPB1Integrador_IndividualCompleted As UpdateCobroEnviadoASAPB1Integrador_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateDocEntryIGTF_FacturaCompleted As UpdateDocEntryIGTF_FacturaCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListaCobroPorEnviarSAPB1_Individual_FiscalCompleted As GetListaCobroPorEnviarSAPB1_Individual_FiscalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDatosCobroPorEnviarSAPB1_Individual_FiscalCompleted As GetDatosCobroPorEnviarSAPB1_Individual_FiscalCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalCompleted As UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListaNotasCreditoPorEnviarSAPB1_IndividualCompleted As GetListaNotasCreditoPorEnviarSAPB1_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDatosNotaCreditoPorEnviarSAPB1_IndividualCompleted As GetDatosNotaCreditoPorEnviarSAPB1_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateNotasEnviadoASAPB1Integrador_IndividualCompleted As UpdateNotasEnviadoASAPB1Integrador_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalCompleted As GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalCompleted As GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalCompleted As UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoVueltosPorEnviarSAP_IndividualCompleted As GetListadoVueltosPorEnviarSAP_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoVueltosByCodigoPorEnviarSAP_IndividualCompleted As GetListadoVueltosByCodigoPorEnviarSAP_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateVueltosEnviadoASAPIntegrador_IndividualCompleted As UpdateVueltosEnviadoASAPIntegrador_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListaAnticipoPorEnviarSAPB1_IndividualCompleted As GetListaAnticipoPorEnviarSAPB1_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDatosAnticipoPorEnviarSAPB1_IndividualCompleted As GetDatosAnticipoPorEnviarSAPB1_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateAnticipoEnviadoASAPB1Integrador_IndividualCompleted As UpdateAnticipoEnviadoASAPB1Integrador_IndividualCompletedEventHandler
        
        '''<remarks/>
        Public Event GetArqueoCaja_EgresosPorEnviarSAPCompleted As GetArqueoCaja_EgresosPorEnviarSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateArqueoCajaEgresoEnviadoSAPCompleted As UpdateArqueoCajaEgresoEnviadoSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetArqueoCaja_EgresosAnuladoPorEnviarSAPCompleted As GetArqueoCaja_EgresosAnuladoPorEnviarSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateArqueoCajaEgresoAnuladoEnviadoSAPCompleted As UpdateArqueoCajaEgresoAnuladoEnviadoSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetMermasPorEnviarASAPCompleted As GetMermasPorEnviarASAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoMermasDetallesCompleted As GetListadoMermasDetallesCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateMermaEnviadoaSAPIntegradorCompleted As UpdateMermaEnviadoaSAPIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLogErrorFactCompleted As UpdateLogErrorFactCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLogErrorNCCompleted As UpdateLogErrorNCCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLogErrorCobroCompleted As UpdateLogErrorCobroCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLogErrorAnticipoCompleted As UpdateLogErrorAnticipoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetParametrizacionSelectAllCompleted As GetParametrizacionSelectAllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListasPrecioBuscadorSelectorCompleted As GetListasPrecioBuscadorSelectorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCorreoNotificacionCompleted As GetCorreoNotificacionCompletedEventHandler
        
        '''<remarks/>
        Public Event CrearInsuficienciaCompleted As CrearInsuficienciaCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAlmacenSAPB1Completed As GetAlmacenSAPB1CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarAlmacenSAPB1AllCompleted As SincronizarAlmacenSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetBancosSAPAllCompleted As GetBancosSAPAllCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarBancosSAPB1AllCompleted As SincronizarBancosSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetImpuestosSAPAllCompleted As GetImpuestosSAPAllCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarImpuestosSAPB1AllCompleted As SincronizarImpuestosSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListaPreciosSAPAllCompleted As GetListaPreciosSAPAllCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarListaPrecioSAPB1AllCompleted As SincronizarListaPrecioSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetVendedorSAPCompleted As GetVendedorSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarVendedorSAPB1AllCompleted As SincronizarVendedorSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPlandeCuentasSAPB1AllCompleted As GetPlandeCuentasSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarPlandeCuentaSAPB1AllCompleted As SincronizarPlandeCuentaSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetMonedasSAPAllCompleted As GetMonedasSAPAllCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarMonedasSAPB1AllCompleted As SincronizarMonedasSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSeriesSAPB1AllCompleted As GetSeriesSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarSeriesSAPB1AllCompleted As SincronizarSeriesSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRetencionesSAPB1Completed As GetRetencionesSAPB1CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarRetencionesSAPB1AllCompleted As SincronizarRetencionesSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetMotivosAjustesCostosCompleted As GetMotivosAjustesCostosCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarMotivosAjustesSAPB1AllCompleted As SincronizarMotivosAjustesSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetGrupoArticulosAjustesCompleted As GetGrupoArticulosAjustesCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarGrupoArticulosAjustesSAPB1AllCompleted As SincronizarGrupoArticulosAjustesSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetArticulosSAPAllCompleted As GetArticulosSAPAllCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarArticulosSAPB1AllCompleted As SincronizarArticulosSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetArticulosIntegradorCompleted As GetArticulosIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetArticulosSAPSucursalIntegradorCompleted As GetArticulosSAPSucursalIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarArticulosSAPB1AllIntegradorCompleted As SincronizarArticulosSAPB1AllIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetArticulosSAPIntegradorConsolidadoCompleted As GetArticulosSAPIntegradorConsolidadoCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarArticulosSAPB1IntegradorCompleted As SincronizarArticulosSAPB1IntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event ActualizaEstatusArticulosIntegradorCompleted As ActualizaEstatusArticulosIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateBloquearArticuloEliminadoSAPB1IntegradorCompleted As UpdateBloquearArticuloEliminadoSAPB1IntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetExistenciaSAPAllCompleted As GetExistenciaSAPAllCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarExistenciaSAPB1AllCompleted As SincronizarExistenciaSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPreciosArticulosSAPAllNewCompleted As GetPreciosArticulosSAPAllNewCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarPreciosArticulosSAPB1AllNewCompleted As SincronizarPreciosArticulosSAPB1AllNewCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarPreciosArticulosSAPB1AllPorConfirmacionCompleted As SincronizarPreciosArticulosSAPB1AllPorConfirmacionCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPreciosArticulosSAPB1integradorCompleted As GetPreciosArticulosSAPB1integradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCodBarrasSAPB1Completed As GetCodBarrasSAPB1CompletedEventHandler
        
        '''<remarks/>
        Public Event GetCodBarrasSAPB1ArticuloCompleted As GetCodBarrasSAPB1ArticuloCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarBarrasSAPB1AllCompleted As SincronizarBarrasSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetItemCodeByCodeBarCompleted As GetItemCodeByCodeBarCompletedEventHandler
        
        '''<remarks/>
        Public Event GetItemCodeByCodeBarPOSCompleted As GetItemCodeByCodeBarPOSCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCodBarrasByCodArticuloCompleted As GetCodBarrasByCodArticuloCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarBarrasSAPB1AllIntegradorCompleted As SincronizarBarrasSAPB1AllIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateBarCodeSapArticuloIntegradorCompleted As UpdateBarCodeSapArticuloIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateBarraArticulosBloqueadosCompleted As UpdateBarraArticulosBloqueadosCompletedEventHandler
        
        '''<remarks/>
        Public Event DeleteBarCodeSapArticuloIntegradorCompleted As DeleteBarCodeSapArticuloIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSerialesSAPB1Completed As GetSerialesSAPB1CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarSerialesSAPB1AllCompleted As SincronizarSerialesSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarAuditoriaSerialesSAPB1ByDocCompleted As SincronizarAuditoriaSerialesSAPB1ByDocCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCondicionesDePagoSAPB1Completed As GetCondicionesDePagoSAPB1CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarCondicionesDePagoSAPB1AllCompleted As SincronizarCondicionesDePagoSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSucursalesSAPAllCompleted As GetSucursalesSAPAllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSucursalesSAPAll1Completed As GetSucursalesSAPAll1CompletedEventHandler
        
        '''<remarks/>
        Public Event GetVerificaDocumentoCompleted As GetVerificaDocumentoCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarEntradaMercanciaSAPB1AllCompleted As SincronizarEntradaMercanciaSAPB1AllCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarAuditoriaStockTransaccionalCompleted As SincronizarAuditoriaStockTransaccionalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSerialesSAPSucursalByDocumentoIntegradorCompleted As GetSerialesSAPSucursalByDocumentoIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarSerialesSAPB1IntegradorCompleted As SincronizarSerialesSAPB1IntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetEntradaIntegradorCompleted As GetEntradaIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event BorrarEntradaIntegradorCompleted As BorrarEntradaIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetExistenciaSAPEntradaSucursal1Completed As GetExistenciaSAPEntradaSucursal1CompletedEventHandler
        
        '''<remarks/>
        Public Event GetEntradasPorCompraGenericoCompleted As GetEntradasPorCompraGenericoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetEntradasPorCompraSAPB1Completed As GetEntradasPorCompraSAPB1CompletedEventHandler
        
        '''<remarks/>
        Public Event GetEntradaINVIntegradorCompleted As GetEntradaINVIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event BorrarEntradaInvIntegradorCompleted As BorrarEntradaInvIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetExistenciaSAPEntradaPorInventarioSucursalCompleted As GetExistenciaSAPEntradaPorInventarioSucursalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetEntradasPorInventraioIntegradorCompleted As GetEntradasPorInventraioIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetEntradasPorInventraioSAPB1Completed As GetEntradasPorInventraioSAPB1CompletedEventHandler
        
        '''<remarks/>
        Public Event GetFPIntegradorCompleted As GetFPIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event BorrarFPIntegradorCompleted As BorrarFPIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFacturaProveedorSapSucursal1Completed As GetFacturaProveedorSapSucursal1CompletedEventHandler
        
        '''<remarks/>
        Public Event GetFacturaProveedorPorCompraGenericoCompleted As GetFacturaProveedorPorCompraGenericoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFacturaProveedorPorCompraIntegradorAllCompleted As GetFacturaProveedorPorCompraIntegradorAllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNDPIntegradorCompleted As GetNDPIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event BorrarNDPIntegradorCompleted As BorrarNDPIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotaDebitoProveedorSapSucursal1Completed As GetNotaDebitoProveedorSapSucursal1CompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotaDebitoProveedorPorCompraGenericoCompleted As GetNotaDebitoProveedorPorCompraGenericoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotaDebitoProveedorPorCompraIntegradorCompleted As GetNotaDebitoProveedorPorCompraIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNCPIntegradorCompleted As GetNCPIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event BorrarNCPIntegradorCompleted As BorrarNCPIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetExistenciaSAPDevolucionNCPSucursalCompleted As GetExistenciaSAPDevolucionNCPSucursalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotaCreditoProveedorAuditoriaIntegradorCompleted As GetNotaCreditoProveedorAuditoriaIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotaCreditoProveedorSAPB1Completed As GetNotaCreditoProveedorSAPB1CompletedEventHandler
        
        '''<remarks/>
        Public Event GetEntradaContIntegradorCompleted As GetEntradaContIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event BorrarContabilizacionIntegradorCompleted As BorrarContabilizacionIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetContabilizacionSAPCompleted As GetContabilizacionSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetContabilizacionIntegradorCompleted As GetContabilizacionIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetContabilizacionIntegradorTodosCompleted As GetContabilizacionIntegradorTodosCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSalidaInventarioIntegradorCompleted As GetSalidaInventarioIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event BorrarSalidaInvIntegradorCompleted As BorrarSalidaInvIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetExistenciaSAPSalidasSucursalCompleted As GetExistenciaSAPSalidasSucursalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSalidasInventarioIntegradorCompleted As GetSalidasInventarioIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSalidasInventarioSAPB1Completed As GetSalidasInventarioSAPB1CompletedEventHandler
        
        '''<remarks/>
        Public Event GetTransferenciaIntegradorCompleted As GetTransferenciaIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event BorrarTransferenciaIntegradorCompleted As BorrarTransferenciaIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetExistenciaSAPTransferenciaSucursalCompleted As GetExistenciaSAPTransferenciaSucursalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAlmacenIntegradorSelectRowCompleted As GetAlmacenIntegradorSelectRowCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTransferenciaRestaOrigenCompleted As GetTransferenciaRestaOrigenCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTransferenciaRestaOrigenTodosCompleted As GetTransferenciaRestaOrigenTodosCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTransferenciaSumaOrigenCompleted As GetTransferenciaSumaOrigenCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTransferenciaSumaOrigenTodosCompleted As GetTransferenciaSumaOrigenTodosCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDevolucionIntegradorCompleted As GetDevolucionIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event BorrarDevolucionIntegradorCompleted As BorrarDevolucionIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetExistenciaSAPDevolucionSucursalCompleted As GetExistenciaSAPDevolucionSucursalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDevolucionesCompraIntegradorCompleted As GetDevolucionesCompraIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDevolucionesCompraSAPB1Completed As GetDevolucionesCompraSAPB1CompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotaDebitoClienteIntegradorCompleted As GetNotaDebitoClienteIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event BorrarNotaDebitoClienteIntegradorCompleted As BorrarNotaDebitoClienteIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotaDebitoClienteSapSucursalCompleted As GetNotaDebitoClienteSapSucursalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotaDebitoClientePorCompraGenericoCompleted As GetNotaDebitoClientePorCompraGenericoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotaDebitoClientePorCompraIntegradorCompleted As GetNotaDebitoClientePorCompraIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotaCreditoClienteIntegradorCompleted As GetNotaCreditoClienteIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event BorrarNotaCreditoClienteIntegradorCompleted As BorrarNotaCreditoClienteIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetExistenciaSAPDevolucionNotaCreditoClienteSucursalCompleted As GetExistenciaSAPDevolucionNotaCreditoClienteSucursalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotaCreditoClienteAuditoriaIntegradorCompleted As GetNotaCreditoClienteAuditoriaIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotaCreditoClienteSAPB1Completed As GetNotaCreditoClienteSAPB1CompletedEventHandler
        
        '''<remarks/>
        Public Event GetEntregaIntegradorCompleted As GetEntregaIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetURLSucursalDocumentoCompleted As GetURLSucursalDocumentoCompletedEventHandler
        
        '''<remarks/>
        Public Event BorrarEntregaInvIntegradorCompleted As BorrarEntregaInvIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetURLEntregaSucursalCompleted As GetURLEntregaSucursalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetExistenciaSAPEntregaPorInventarioSucursalCompleted As GetExistenciaSAPEntregaPorInventarioSucursalCompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarEntragaTransaccionalCompleted As SincronizarEntragaTransaccionalCompletedEventHandler
        
    End Class
    
End Namespace
