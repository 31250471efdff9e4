Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K12
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarTarjetas2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarTarjetas2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Only a method taking an Object and a ProfitSincronizarUnidadesConsolidadoCompletedEventArgs
    ''' can be bound here, or one with no parameters through Visual Basic relaxed delegate
    ''' conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarUnidadesConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarUnidadesConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' Declared as a Sub, so nothing a handler computes flows back to the invoker; any outcome must
    ''' travel through the args object or through state the handler writes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarVendedor2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarVendedor2K12CompletedEventArgs)
    
    ''' <summary>
    ''' If one handler in the invocation list throws, the exception leaves the invocation and any
    ''' handler subscribed after it does not run.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateAnticipoEnviadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAnticipoEnviadoProfitCompletedEventArgs)
    
    ''' <summary>
    ''' Delegate types are never interchangeable, even with the same parameter shape, so a handler
    ''' bound to this type cannot be passed where the invoice or credit-note variants below are
    ''' expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateCobroEnviadoASAPConsolidadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCobroEnviadoASAPConsolidadoProfitCompletedEventArgs)
    
    ''' <summary>
    ''' The e parameter has an exact type, so a handler can read members of
    ''' UpdateFacturaDespachoEnviadoProfitCompletedEventArgs without a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateFacturaDespachoEnviadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaDespachoEnviadoProfitCompletedEventArgs)
    
    ''' <summary>
    ''' RemoveHandler needs a delegate to the same method and target; a lambda written twice yields
    ''' two different delegates, so the second will not detach the first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateFacturaEnviadoAKLKProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaEnviadoAKLKProfitCompletedEventArgs)
    
    ''' <summary>
    ''' Kept separate from the invoice completion types declared above it, so subscribers cannot
    ''' confuse the two notifications.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateFacturaEnviadoASAPConsolidadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaEnviadoASAPConsolidadoProfitCompletedEventArgs)
    
    ''' <summary>
    ''' One of the UpdateLogErrorIntegrador family of four; each family member has its own args
    ''' type, so logging handlers are not shared among them without an adapter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateLogErrorIntegradorAnticipoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorIntegradorAnticipoCompletedEventArgs)
    
    ''' <summary>
    ''' A handler attached twice is called twice, because the invocation list keeps duplicates;
    ''' detaching once removes only one of the entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateLogErrorIntegradorCobroCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorIntegradorCobroCompletedEventArgs)
    
    ''' <summary>
    ''' The base member of the UpdateLogErrorIntegrador family; the Anticipo, Cobro and NC variants
    ''' around it are unrelated types, not subtypes of this one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateLogErrorIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorIntegradorCompletedEventArgs)
    
    ''' <summary>
    ''' As with every delegate here, a sender of Nothing is allowed by the signature, so a handler
    ''' that casts sender should check it before use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateLogErrorIntegradorNCCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorIntegradorNCCompletedEventArgs)
    
    ''' <summary>
    ''' Paired with a Fiscal variant on the next declaration; each has its own args type, so one
    ''' handler serves both only if it is written for a common base of the two args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateNCEnviadoASAPConsolidadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNCEnviadoASAPConsolidadoProfitCompletedEventArgs)
    
    ''' <summary>
    ''' Separate from the non-fiscal credit-note type above, so each event can be wired to different
    ''' handling logic.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateNCEnviadoASAPConsolidadoProfitFiscalCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNCEnviadoASAPConsolidadoProfitFiscalCompletedEventArgs)
    
    ''' <summary>
    ''' Closes the ServicioP2K12 set; every delegate in this namespace follows the same (Object,
    ''' specific args) shape.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12CompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12CompletedEventArgs)
    
End Namespace

Namespace ServicioP2K8
    
    ''' <summary>
    ''' Opens the ServicioP2K8 set, which uses the same handler shape as the block above; its
    ''' members are reached through this namespace's qualifier, not through ServicioP2K12.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CreateAjusteProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As CreateAjusteProfit2K8CompletedEventArgs)
    
    ''' <summary>
    ''' A handler must accept exactly CreateDevolucionProveedor2K8CompletedEventArgs as its second
    ''' parameter; a more derived parameter type will not bind.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CreateDevolucionProveedor2K8CompletedEventHandler(ByVal sender As Object, ByVal e As CreateDevolucionProveedor2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Marked as generated, so tools may regenerate this declaration; changes to its signature
    ''' belong in the service description rather than in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CreateFacturaCompraProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As CreateFacturaCompraProfit2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Invoking a delegate variable that is Nothing throws, while RaiseEvent on an event with no
    ''' handlers does nothing; code that calls Invoke directly must check first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CreateGeneracionCompuestosProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As CreateGeneracionCompuestosProfit2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Instances are immutable: AddHandler builds a new combined delegate rather than changing an
    ''' existing one, so a copy taken earlier keeps its old handler list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CreateNotaRecepcionProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As CreateNotaRecepcionProfit2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Kept apart from the CreateTrasladoProfit2K8 handler type that follows, so handlers for the
    ''' two calls are wired separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CreateTrasladoOrigenProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As CreateTrasladoOrigenProfit2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Handlers run on whatever thread invokes the delegate; UI code in a handler may need to
    ''' marshal back to its own thread.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CreateTrasladoProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As CreateTrasladoProfit2K8CompletedEventArgs)
    
    ''' <summary>
    ''' First of three CreateUpdate...Consolidado completion types, each with its own args class, so
    ''' code shared among them must be factored into a common helper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CreateUpdateCobroConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As CreateUpdateCobroConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' A handler may be a Shared method or an instance method; an instance handler keeps its object
    ''' reachable for as long as the delegate stays subscribed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CreateUpdateFacturaTransConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As CreateUpdateFacturaTransConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' Completes the CreateUpdate...Consolidado trio alongside the collection (Cobro) and invoice
    ''' (FacturaTrans) variants above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CreateUpdateNotaCreditoConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As CreateUpdateNotaCreditoConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' The args type fixes what a handler can read; changing
    ''' GetAnticiposHDRConsolidadoCompletedEventArgs changes every handler bound here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetAnticiposHDRConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetAnticiposHDRConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' Paired with the header-level anticipo type above; a single handler cannot serve both without
    ''' two separate signatures.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetAnticiposSelectRowConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetAnticiposSelectRowConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' First of the ArticuloPorIntegrar family, followed by Departamento, Grupo, Marca and SubGrupo
    ''' variants, each with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetArticuloPorIntegrarProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetArticuloPorIntegrarProfitCompletedEventArgs)
    
    ''' <summary>
    ''' BeginInvoke and EndInvoke exist on delegate types, but the event pattern here expects plain
    ''' synchronous invocation of handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetCategoriasCostoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetCategoriasCostoProfitCompletedEventArgs)
    
    ''' <summary>
    ''' The e parameter is passed ByVal, yet it refers to an object, so a handler can still change
    ''' that object's members for the handlers after it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetClienteSelectRifCompletedEventHandler(ByVal sender As Object, ByVal e As GetClienteSelectRifCompletedEventArgs)
    
    ''' <summary>
    ''' One of three Existe...Consolidado completion types (Cobro, Factura, NC), each bound to its
    ''' own args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetCobroExisteConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetCobroExisteConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' A handler bound here receives the exact args type, so no runtime type test on e is needed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetDatosFacturaProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetDatosFacturaProfitCompletedEventArgs)
    
    ''' <summary>
    ''' Belongs to the ArticuloPorIntegrar family; wire it beside the Departamento integration type
    ''' further down when both steps are handled together.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetDepartamentoArticuloPorIntegrarProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetDepartamentoArticuloPorIntegrarProfitCompletedEventArgs)
    
    ''' <summary>
    ''' Declared independently of the serial and header invoice types that follow, so each
    ''' notification stays distinct at compile time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFacturaExisteConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturaExisteConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' Option Strict Off in this file allows late binding elsewhere in it, but handler binding
    ''' still checks this exact signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFacturaSerialConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturaSerialConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' Header-level invoice completion; the per-code table type is declared separately below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFacturasHDRConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturasHDRConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' Distinct from the two FacturasPorEnviarProfit types after it, so dispatch and Profit send
    ''' paths use separate handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFacturasPorEnviarDespachoERPCompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturasPorEnviarDespachoERPCompletedEventArgs)
    
    ''' <summary>
    ''' Shares its name stem with the Fiscal type on the next declaration, yet the two are unrelated
    ''' delegate types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFacturasPorEnviarProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturasPorEnviarProfitCompletedEventArgs)
    
    ''' <summary>
    ''' The Fiscal counterpart of the type above; a handler taking the non-fiscal args type will not
    ''' bind here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFacturasPorEnviarProfitFiscalCompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturasPorEnviarProfitFiscalCompletedEventArgs)
    
    ''' <summary>
    ''' Header-level supplier invoice completion; the per-code table counterpart is declared further
    ''' down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFacturasProveedorHDRConsolidadoIntegrarCompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturasProveedorHDRConsolidadoIntegrarCompletedEventArgs)
    
    ''' <summary>
    ''' Not interchangeable with the GetGitfCardSelect type below; each has its own args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetGiftCardConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetGiftCardConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' The name is used as declared; a handler must reference it with this exact spelling, since a
    ''' corrected spelling would point to no type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetGitfCardSelectCompletedEventHandler(ByVal sender As Object, ByVal e As GetGitfCardSelectCompletedEventArgs)
    
    ''' <summary>
    ''' Part of the ArticuloPorIntegrar family, matching the ProfitIntegrarGrupoArticulo completion
    ''' type declared later.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetGrupoArticuloPorIntegrarProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetGrupoArticuloPorIntegrarProfitCompletedEventArgs)
    
    ''' <summary>
    ''' Part of the ArticuloPorIntegrar family, matching the ProfitIntegrarMarcaArticulo completion
    ''' type declared later.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetMarcaArticuloPorIntegrarProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetMarcaArticuloPorIntegrarProfitCompletedEventArgs)
    
    ''' <summary>
    ''' Sits beside the Cobro and Factura existence types declared above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNCExisteConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetNCExisteConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' First of three GetNCHDRConsolidado types; the Profit and ProfitFiscal variants below take
    ''' different args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNCHDRConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetNCHDRConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' The Profit variant of the credit-note header completion; it is separate from both the plain
    ''' and the Fiscal types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNCHDRConsolidadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetNCHDRConsolidadoProfitCompletedEventArgs)
    
    ''' <summary>
    ''' The ProfitFiscal variant; it completes the three-way split of credit-note header
    ''' completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNCHDRConsolidadoProfitFiscalCompletedEventHandler(ByVal sender As Object, ByVal e As GetNCHDRConsolidadoProfitFiscalCompletedEventArgs)
    
    ''' <summary>
    ''' Debit-note counterpart of the invoice send types; the matching per-code table type appears
    ''' further down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaDebitoPorEnviarProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaDebitoPorEnviarProfitCompletedEventArgs)
    
    ''' <summary>
    ''' Separate from GetParametrizacionSelectAll below, so the two configuration reads are handled
    ''' independently.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetParametrizacionIntegracionCompletedEventHandler(ByVal sender As Object, ByVal e As GetParametrizacionIntegracionCompletedEventArgs)
    
    ''' <summary>
    ''' A handler that throws here stops any later handlers, which matters if several components
    ''' subscribe to the same configuration result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetParametrizacionSelectAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetParametrizacionSelectAllCompletedEventArgs)
    
    ''' <summary>
    ''' The last of the Get...ArticuloPorIntegrar types, paired with ProfitIntegrarSubGrupoArticulo
    ''' further down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSubGrupoArticuloPorIntegrarProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubGrupoArticuloPorIntegrarProfitCompletedEventArgs)
    
    ''' <summary>
    ''' The plain per-code collection table type; a Profit2K8 variant follows with its own args
    ''' class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablaCobrosByCodigoConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetTablaCobrosByCodigoConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' The Profit2K8 variant of the per-code collection table completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablaCobrosByCodigoConsolidadoProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As GetTablaCobrosByCodigoConsolidadoProfit2K8CompletedEventArgs)
    
    ''' <summary>
    ''' First of three GetTablaCobrosHDRConsolidado types, matching the three-way split used for
    ''' credit-note headers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablaCobrosHDRConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetTablaCobrosHDRConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' The Profit variant of the collection header completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablaCobrosHDRConsolidadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetTablaCobrosHDRConsolidadoProfitCompletedEventArgs)
    
    ''' <summary>
    ''' The ProfitFiscal variant, completing the collection header trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablaCobrosHDRConsolidadoProfitFiscalCompletedEventHandler(ByVal sender As Object, ByVal e As GetTablaCobrosHDRConsolidadoProfitFiscalCompletedEventArgs)
    
    ''' <summary>
    ''' The per-code invoice table completion; its Profit2K8 counterpart is on the next declaration.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablasFacturasByCodigoConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetTablasFacturasByCodigoConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' Profit2K8 counterpart of the invoice table type above, bound to a separate args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablasFacturasByCodigoConsolidadoProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As GetTablasFacturasByCodigoConsolidadoProfit2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Per-code table counterpart of the supplier invoice header type declared earlier.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablasFacturasProveedorByCodigoConsolidadoIntegrarCompletedEventHandler(ByVal sender As Object, ByVal e As GetTablasFacturasProveedorByCodigoConsolidadoIntegrarCompletedEventArgs)
    
    ''' <summary>
    ''' The per-code credit-note table completion; its Profit2K8 counterpart follows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablasNCreditoByCodigoConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetTablasNCreditoByCodigoConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' The Profit2K8 counterpart of the credit-note table type, with its own args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablasNCreditoByCodigoConsolidadoProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As GetTablasNCreditoByCodigoConsolidadoProfit2K8CompletedEventArgs)
    
    ''' <summary>
    ''' The only NotasDebito table type here, and it exists only in the Profit2K8 form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablasNotasDebitoByCodigoConsolidadoProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As GetTablasNotasDebitoByCodigoConsolidadoProfit2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Looked up by NroCobro rather than by Codigo, unlike the other table types, but its handler
    ''' shape is the same.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablasReciboCobroByNroCobroConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetTablasReciboCobroByNroCobroConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' Distinct from InsertFacturaRealizadaProfit below, so pending and completed invoice inserts
    ''' raise separate notifications.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub InsertFacturaEnEsperaPedidoCotizacionProfitCompletedEventHandler(ByVal sender As Object, ByVal e As InsertFacturaEnEsperaPedidoCotizacionProfitCompletedEventArgs)
    
    ''' <summary>
    ''' A handler that needs the raising proxy must cast sender, because the signature types it only
    ''' as Object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub InsertFacturaRealizadaProfitCompletedEventHandler(ByVal sender As Object, ByVal e As InsertFacturaRealizadaProfitCompletedEventArgs)
    
    ''' <summary>
    ''' Begins the long ProfitGet...2K8 run; each entry has its own args class even where the names
    ''' differ only by suffix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetAjustes2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetAjustes2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Paired with ProfitSincronizarAlmacen2K8 further down; the two take unrelated args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetAlmacenes2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetAlmacenes2K8CompletedEventArgs)
    
    ''' <summary>
    ''' The non-transactional form; the Transaccional type that follows cannot share its handlers
    ''' directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetArticulosAll2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetArticulosAll2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Transaccional counterpart of the article listing type above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetArticulosAll2K8TransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetArticulosAll2K8TransaccionalCompletedEventArgs)
    
    ''' <summary>
    ''' Paired with ProfitSincronizarBancos2K8 at the end of the file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetBancos2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetBancos2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Paired with ProfitSincronizarCajas2K8 at the end of the file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetCajas2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetCajas2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Has a single-record Unico variant next; the two take different args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetClientesTransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetClientesTransaccionalCompletedEventArgs)
    
    ''' <summary>
    ''' The Unico variant of the transactional client type above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetClientesTransaccionalUnicoCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetClientesTransaccionalUnicoCompletedEventArgs)
    
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so the lowercase 2k8 in this name cannot
    ''' coexist with a type spelled identically apart from case.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetCondicionCredito2k8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetCondicionCredito2k8CompletedEventArgs)
    
    ''' <summary>
    ''' Paired with ProfitSincronizarCuentasBancos2K8, the last declaration in the file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetCuentasBancos2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetCuentasBancos2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Separate from ProfitGetTarjetas2K8 below, so handlers for card details and card lists stay
    ''' distinct.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetDatosTarjeta2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetDatosTarjeta2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for a supplier return listing; the create counterpart, CreateDevolucionProveedor2K8,
    ''' is declared near the top of this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetDevolucionesProveedor2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetDevolucionesProveedor2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Warehouse-filtered stock completion; the lot-based types follow with their own args classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetExistenciaByAlmacen2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetExistenciaByAlmacen2K8CompletedEventArgs)
    
    ''' <summary>
    ''' The lowercase 2k8 is part of the type name; references must match it in spelling, though
    ''' Visual Basic ignores case.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetExistenciasLote2k8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetExistenciasLote2k8CompletedEventArgs)
    
    ''' <summary>
    ''' Transaccional counterpart of the lot stock type above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetExistenciasLote2k8TransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetExistenciasLote2k8TransaccionalCompletedEventArgs)
    
    ''' <summary>
    ''' Read-side counterpart of CreateFacturaCompraProfit2K8 near the top of this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetFacturasCompra2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetFacturasCompra2K8CompletedEventArgs)
    
    ''' <summary>
    ''' DsALL form of the invoice listing, kept separate from the Sincronizar listing type below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetFacturasProfitDsALLCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetFacturasProfitDsALLCompletedEventArgs)
    
    ''' <summary>
    ''' Not the same delegate as the DsALL invoice type above, even though both concern invoice
    ''' listings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetFacturasSincronizarCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetFacturasSincronizarCompletedEventArgs)
    
    ''' <summary>
    ''' Header-level form; the Renglones type below carries the detail rows under a separate args
    ''' class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetGeneracionCompuestos2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetGeneracionCompuestos2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Detail-row counterpart of the compound generation type above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetGeneracionCompuestosRenglones2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetGeneracionCompuestosRenglones2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Subscribing here before the operation starts matters: handlers added after the event is
    ''' raised do not see earlier notifications.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetImpuestos2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetImpuestos2K8CompletedEventArgs)
    
    ''' <summary>
    ''' The args type is fixed by the declaration; code expecting currency data must read it through
    ''' ProfitGetMonedas2K8CompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetMonedas2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetMonedas2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Read-side counterpart of CreateNotaRecepcionProfit2K8 declared earlier.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetNotaRecepcion2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetNotaRecepcion2K8CompletedEventArgs)
    
    ''' <summary>
    ''' DsALL form of the order or quote listing; the plain form follows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetPedidosOrCotizacionDsALLCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetPedidosOrCotizacionDsALLCompletedEventArgs)
    
    ''' <summary>
    ''' Plain form of the order or quote listing, distinct from the DsALL type above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetPedidosOrCotizacionesCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetPedidosOrCotizacionesCompletedEventArgs)
    
    ''' <summary>
    ''' Non-transactional price listing; the Transaccional variant is next.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetPrecios2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetPrecios2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Transaccional counterpart of the price listing type above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetPrecios2K8TransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetPrecios2K8TransaccionalCompletedEventArgs)
    
    ''' <summary>
    ''' The lowercase 2k8 suffix is kept as declared; handlers must use this exact type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetRetenciones2k8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetRetenciones2k8CompletedEventArgs)
    
    ''' <summary>
    ''' List-level card completion, separate from the ProfitGetDatosTarjeta2K8 detail type above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetTarjetas2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetTarjetas2K8CompletedEventArgs)
    
    ''' <summary>
    ''' A handler attached with an inline lambda cannot later be detached unless the delegate is
    ''' kept in a variable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetTasa2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetTasa2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Detail-row counterpart of the transfer listing type below; the order of declaration does not
    ''' affect which handler runs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetTrasladoRenglones2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetTrasladoRenglones2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Read-side counterpart of CreateTrasladoProfit2K8 near the top of this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetTraslados2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetTraslados2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Has no Sincronizar counterpart in this namespace; the vendor sync type is in ServicioP2K12.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetVendedores2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetVendedores2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Begins the ProfitIntegrar...2K8 run; each integration call has its own completion args
    ''' class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarAdelanto2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarAdelanto2K8CompletedEventArgs)
    
    ''' <summary>
    ''' The article integration completion, alongside the Departamento, Grupo, Marca and SubGrupo
    ''' integration types below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarArticuloCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarArticuloCompletedEventArgs)
    
    ''' <summary>
    ''' The client integration completion; distinct from the transactional client sync type declared
    ''' later.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarCliente2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarCliente2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Collection integration completion; separate from the collection header and table read types
    ''' above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarCobro2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarCobro2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Integration counterpart of GetDepartamentoArticuloPorIntegrarProfit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarDepartamentoArticuloCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarDepartamentoArticuloCompletedEventArgs)
    
    ''' <summary>
    ''' Customer invoice integration; the supplier invoice integration type follows with a different
    ''' args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarFactura2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarFactura2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Supplier invoice integration, separate from the customer invoice type above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarFacturaProveedor2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarFacturaProveedor2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Integration counterpart of GetGrupoArticuloPorIntegrarProfit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarGrupoArticuloCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarGrupoArticuloCompletedEventArgs)
    
    ''' <summary>
    ''' Integration counterpart of GetMarcaArticuloPorIntegrarProfit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarMarcaArticuloCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarMarcaArticuloCompletedEventArgs)
    
    ''' <summary>
    ''' Credit-note integration; the debit-note and dispatch-note types that follow are separate
    ''' delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarNotaCredito2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarNotaCredito2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Uses the lowercase 2k8 spelling, as declared; handlers must name this type exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarNotaDebito2k8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarNotaDebito2k8CompletedEventArgs)
    
    ''' <summary>
    ''' Dispatch-note integration completion, bound only to its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarNotaDespacho2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarNotaDespacho2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Integration counterpart of GetSubGrupoArticuloPorIntegrarProfit, closing the
    ''' article-hierarchy set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarSubGrupoArticuloCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarSubGrupoArticuloCompletedEventArgs)
    
    ''' <summary>
    ''' Begins the ProfitSincronizar...2K8 run; the ServicioP2K12 namespace holds a separate set of
    ''' Sincronizar types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarAlmacen2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarAlmacen2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Article sync completion, separate from the article listing types ProfitGetArticulosAll2K8
    ''' and its Transaccional variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarArticulos2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarArticulos2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Sync counterpart of ProfitGetBancos2K8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarBancos2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarBancos2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Sync counterpart of ProfitGetCajas2K8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarCajas2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarCajas2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Sync counterpart of the transactional client read types declared earlier.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarClientesTransaccional2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarClientesTransaccional2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Sync counterpart of ProfitGetCondicionCredito2k8; note the uppercase 2K8 here versus the
    ''' lowercase form in that name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarCondicionCredito2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarCondicionCredito2K8CompletedEventArgs)
    
    ''' <summary>
    ''' Closes the ServicioP2K8 namespace; like every delegate in this file, it takes an Object
    ''' sender and an operation-specific args object and returns nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarCuentasBancos2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarCuentasBancos2K8CompletedEventArgs)
    
End Namespace
