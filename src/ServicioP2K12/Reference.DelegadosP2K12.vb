Option Strict Off
Option Explicit On

Namespace ServicioP2K12
    
    ''' <summary>
    ''' Declares one public delegate per completion notification in the ServicioP2K12 namespace.
    ''' Each pairs an Object sender with its own matching CompletedEventArgs type. The delegates
    ''' share no state and impose no call order among themselves. Option Strict Off allows
    ''' late-bound and implicitly narrowing calls against these handlers. VB relaxed delegate
    ''' conversion also lets methods with broader parameters, or none, be attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarImpuestos2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarImpuestos2K12CompletedEventArgs)
    
    ''' <summary>
    ''' The lowercase k in 2k12 is only spelling; VB identifiers ignore case, so a type differing
    ''' only in that letter would clash.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetExistenciasLote2k12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetExistenciasLote2k12CompletedEventArgs)
    
    ''' <summary>
    ''' Its args type differs from the one above, so a handler typed for one cannot attach to the
    ''' other unless one derives from it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetExistenciasLote2k12TransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetExistenciasLote2k12TransaccionalCompletedEventArgs)
    
    ''' <summary>
    ''' As a Sub it returns nothing, so any outcome a handler needs must be read from e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarExistenciasLote2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarExistenciasLote2K12CompletedEventArgs)
    
    ''' <summary>
    ''' AddressOf needs a Sub whose parameters accept Object and this args type, or broader types
    ''' under relaxed conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetPedidosOrCotizacionesCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetPedidosOrCotizacionesCompletedEventArgs)
    
    ''' <summary>
    ''' Both parameters are ByVal: reassigning them in a handler leaves the caller's references
    ''' unchanged, though e's members stay shared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetPedidosOrCotizacionDsALL2k12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetPedidosOrCotizacionDsALL2k12CompletedEventArgs)
    
    ''' <summary>
    ''' An untyped lambda Sub(s, ev) attaches here and takes its parameter types from this
    ''' signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub InsertFacturaEnEsperaPedidoCotizacionProfitCompletedEventHandler(ByVal sender As Object, ByVal e As InsertFacturaEnEsperaPedidoCotizacionProfitCompletedEventArgs)
    
    ''' <summary>
    ''' AddHandler builds an invocation list that runs handlers in the order they were added.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetFacturasSincronizarCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetFacturasSincronizarCompletedEventArgs)
    
    ''' <summary>
    ''' If one handler in a combined list throws, the handlers after it do not run.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetFacturasProfitDsALLCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetFacturasProfitDsALLCompletedEventArgs)
    
    ''' <summary>
    ''' Adding the same method twice makes it run twice; RemoveHandler drops one matching entry per
    ''' call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub InsertFacturaRealizadaProfitCompletedEventHandler(ByVal sender As Object, ByVal e As InsertFacturaRealizadaProfitCompletedEventArgs)
    
    ''' <summary>
    ''' Invoking a Nothing variable of this type throws NullReferenceException, while RaiseEvent
    ''' skips the call when no handler is attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablasFacturasByCodigoConsolidadoProfit2K12CompletedEventHandler(ByVal sender As Object, ByVal e As GetTablasFacturasByCodigoConsolidadoProfit2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Relaxed conversion lets a parameterless Sub attach here, ignoring both sender and e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarFactura2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarFactura2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Delegate instances are immutable, so combining handlers yields a new instance and earlier
    ''' references keep their old list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablaCobrosHDRConsolidadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetTablaCobrosHDRConsolidadoProfitCompletedEventArgs)
    
    ''' <summary>
    ''' The sender is typed Object, so a handler must cast it; with Option Strict Off a late-bound
    ''' call skips the cast and fails at run time if the member is absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablaCobrosByCodigoConsolidadoProfit2K12CompletedEventHandler(ByVal sender As Object, ByVal e As GetTablaCobrosByCodigoConsolidadoProfit2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Public access lets code in other assemblies declare and attach handlers of this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablasReciboCobroByNroCobroConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetTablasReciboCobroByNroCobroConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' On .NET Framework the compiler also emits BeginInvoke and EndInvoke beside Invoke.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarCobro2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarCobro2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Code outside this namespace needs an Imports or a qualified name to refer to this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNCHDRConsolidadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetNCHDRConsolidadoProfitCompletedEventArgs)
    
    ''' <summary>
    ''' The Fiscal variant has its own args type, so handlers for it and for the delegate above are
    ''' not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNCHDRConsolidadoProfitFiscalCompletedEventHandler(ByVal sender As Object, ByVal e As GetNCHDRConsolidadoProfitFiscalCompletedEventArgs)
    
    ''' <summary>
    ''' A field of this delegate type starts as Nothing until a handler is assigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTablasNCreditoByCodigoConsolidadoProfit2K12CompletedEventHandler(ByVal sender As Object, ByVal e As GetTablasNCreditoByCodigoConsolidadoProfit2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Handlers run synchronously on whichever thread calls Invoke, so thread-affine objects must
    ''' be reached by marshalling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarNotaCredito2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarNotaCredito2K12CompletedEventArgs)
    
    ''' <summary>
    ''' An exception thrown inside a handler propagates to the code that invoked the delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFacturasPorEnviarDespachoERPCompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturasPorEnviarDespachoERPCompletedEventArgs)
    
    ''' <summary>
    ''' For an instance-method handler, the delegate holds its target, keeping it reachable while
    ''' subscribed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetDatosFacturaProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetDatosFacturaProfitCompletedEventArgs)
    
    ''' <summary>
    ''' Invoke takes sender first and e second; with Option Strict Off, swapped arguments may
    ''' compile and fail with InvalidCastException at run time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFacturaSerialConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturaSerialConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' The handler may be Shared or an instance method; both bind through AddressOf.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarNotaDespacho2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarNotaDespacho2K12CompletedEventArgs)
    
    ''' <summary>
    ''' A handler declared with more parameters than this delegate cannot attach, even under relaxed
    ''' conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetAnticiposHDRConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetAnticiposHDRConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' Passing Nothing for sender is allowed by the signature, so handlers that use sender should
    ''' check it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetAnticiposSelectRowConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetAnticiposSelectRowConsolidadoCompletedEventArgs)
    
    ''' <summary>
    ''' Like every delegate here it is a sealed class deriving from MulticastDelegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarAdelanto2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarAdelanto2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Its args type appears only in this signature here, so a rename must change both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetAlmacenes2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetAlmacenes2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Delegate equality compares method and target, which is how RemoveHandler finds the entry to
    ''' drop.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarAlmacen2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarAlmacen2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Handlers may be attached with AddHandler or through Handles on a WithEvents field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetBancos2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetBancos2K12CompletedEventArgs)
    
    ''' <summary>
    ''' A handler that itself raises further events runs them nested on the same stack.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarBancos2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarBancos2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Each handler runs to completion before the next one in the list starts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetCajas2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetCajas2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Func and Action cannot stand in for this type; a conversion must build a new delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarCajas2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarCajas2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Under Option Strict Off, a handler with a narrower second parameter type may still be
    ''' accepted through a runtime cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetTarjetas2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetTarjetas2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Invoking the delegate with a plain Object where e is expected compiles under Option Strict
    ''' Off but fails at run time if the types do not match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetDatosTarjeta2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetDatosTarjeta2K12CompletedEventArgs)
    
    ''' <summary>
    ''' With no handler attached, nothing observes the notification, and any data in e goes unused.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetCuentasBancos2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetCuentasBancos2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Because the parameter list is fixed, adding a field for handlers means changing the args
    ''' type, not this delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarCuentasBancos2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarCuentasBancos2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Lambdas capturing local variables keep those variables alive for as long as the handler is
    ''' attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetMonedas2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetMonedas2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Removing a lambda needs the same delegate instance that was added, so it must be stored
    ''' first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarMonedas2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarMonedas2K12CompletedEventArgs)
    
    ''' <summary>
    ''' GetInvocationList returns the attached handlers so each can be called and checked
    ''' separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetVendedores2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetVendedores2K12CompletedEventArgs)
    
    ''' <summary>
    ''' The All suffix is part of the name only; the signature is the same shape as every other
    ''' delegate here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetArticulosAll2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetArticulosAll2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Its Transaccional args type is distinct from the one above, so shared handler code needs a
    ''' common parameter type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetArticulosAll2K12TransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetArticulosAll2K12TransaccionalCompletedEventArgs)
    
    ''' <summary>
    ''' Delegate.Combine with Nothing returns the other operand, so adding to an empty field works.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarArticulos2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarArticulos2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Exceptions from DynamicInvoke arrive wrapped in TargetInvocationException, unlike a direct
    ''' Invoke.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetCategoriasCostoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetCategoriasCostoProfitCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers returning early still let the rest of the invocation list run.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetExistenciaByAlmacen2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetExistenciaByAlmacen2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Attaching the same handler from multiple threads at once on a plain field can lose updates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarExistencias2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarExistencias2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Calling Invoke explicitly and calling the variable directly run the same handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetPrecios2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetPrecios2K12CompletedEventArgs)
    
    ''' <summary>
    ''' This variant's args type is separate, so handlers written for the delegate above cannot bind
    ''' here without a conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetPrecios2K12TransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetPrecios2K12TransaccionalCompletedEventArgs)
    
    ''' <summary>
    ''' A handler attached during invocation joins later calls, not the one in progress.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarPrecios2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarPrecios2K12CompletedEventArgs)
    
    ''' <summary>
    ''' MulticastDelegate.Remove with a handler not in the list returns the list unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetListaPreciosAll2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetListaPreciosAll2K12CompletedEventArgs)
    
    ''' <summary>
    ''' The lowercase k again only spells the name and does not distinguish it by case from other
    ''' identifiers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitSincronizarListaPrecioAll2k12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarListaPrecioAll2k12CompletedEventArgs)
    
    ''' <summary>
    ''' A handler that reads from e after the call has returned sees whatever the args object holds
    ''' then.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitGetImpuestos2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitGetImpuestos2K12CompletedEventArgs)
    
    ''' <summary>
    ''' The sender and e both arrive by reference to the same objects the raiser passed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetParametrizacionSelectAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetParametrizacionSelectAllCompletedEventArgs)
    
    ''' <summary>
    ''' Target and Method properties expose which handler a single-entry delegate calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetParametrizacionIntegracionCompletedEventHandler(ByVal sender As Object, ByVal e As GetParametrizacionIntegracionCompletedEventArgs)
    
    ''' <summary>
    ''' A handler signature written with explicit types must list Object and this args type, in that
    ''' order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetClienteSelectRifCompletedEventHandler(ByVal sender As Object, ByVal e As GetClienteSelectRifCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers attached with Handles are wired when the WithEvents field is assigned and unwired
    ''' when it is replaced.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ProfitIntegrarCliente2K12CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitIntegrarCliente2K12CompletedEventArgs)
    
    ''' <summary>
    ''' Closing the file with this delegate changes nothing else; order of declarations here carries
    ''' no meaning.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFacturasPorEnviarProfitCompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturasPorEnviarProfitCompletedEventArgs)
    
End Namespace
