Namespace ServicioP2K8

    ''' <summary>
    ''' As in the other service file, each delegate pairs with an args type of the same name.
    ''' Updating the service reference rewrites these lines.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub ProfitSincronizarExistencias2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarExistencias2K8CompletedEventArgs)

    ''' <summary>
    ''' This batch variant has its own args type, distinct from the single-call delegate above. The
    ''' two completion handlers are not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub ProfitSincronizarExistenciasLote2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarExistenciasLote2K8CompletedEventArgs)

    ''' <summary>
    ''' A Delegate Sub declaration produces a sealed class derived from MulticastDelegate whose
    ''' Invoke takes the sender and the impuestos args. A handler attached with AddHandler and
    ''' AddressOf must accept those two parameters, or under VB relaxed delegate conversion no
    ''' parameters at all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub ProfitSincronizarImpuestos2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarImpuestos2K8CompletedEventArgs)

    ''' <summary>
    ''' GeneratedCodeAttribute only records the producing tool and its version in metadata. It
    ''' changes neither which handlers this delegate accepts nor how they are invoked.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub ProfitSincronizarMonedas2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarMonedas2K8CompletedEventArgs)

    ''' <summary>
    ''' Because the delegate is a Sub, a handler cannot return a value through it. Anything a
    ''' handler works out has to go to state that the handler reaches by itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub ProfitSincronizarPrecios2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarPrecios2K8CompletedEventArgs)

    ''' <summary>
    ''' Several handlers can be combined into one instance of this type. Invoke runs them one after
    ''' another in the order they were combined, and an exception thrown by one skips the rest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub ProfitSincronizarRetenciones2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarRetenciones2K8CompletedEventArgs)

    ''' <summary>
    ''' sender is typed Object. A handler that needs members of the object that raised the
    ''' completion must first cast it, for example with DirectCast, to the type it expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub ProfitSincronizarTarjetas2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarTarjetas2K8CompletedEventArgs)

    ''' <summary>
    ''' e is passed ByVal, so assigning a new object to e inside a handler changes only that
    ''' handler's copy. Changes made through e's members are seen by every other handler that
    ''' receives the same object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub ProfitSincronizarTasaCambio2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarTasaCambio2K8CompletedEventArgs)

    ''' <summary>
    ''' This name lacks the 2K8 suffix carried by most of its neighbours, and its args type is
    ''' spelled the same way. Adding the suffix in only one of the two places breaks the pairing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub ProfitSincronizarUnidadesConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarUnidadesConsolidadoCompletedEventArgs)

    ''' <summary>
    ''' The args type is named without a namespace, so it is looked up in ServicioP2K8 before any
    ''' Imports. A same-named type imported from elsewhere does not take its place.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub ProfitSincronizarVendedor2K8CompletedEventHandler(ByVal sender As Object, ByVal e As ProfitSincronizarVendedor2K8CompletedEventArgs)

    ''' <summary>
    ''' Two delegate types with identical parameter lists are still different types in VB. An
    ''' instance of this one cannot be assigned to a variable of another; wrap it with New
    ''' OtherHandler(AddressOf d.Invoke) instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub SincronizarEntradaTransaccionalProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarEntradaTransaccionalProfit2K8CompletedEventArgs)

    ''' <summary>
    ''' Delegate.Combine throws ArgumentException when its operands are of different delegate types.
    ''' A chain for this operation therefore cannot absorb handlers built for its neighbours.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateAjustesProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAjustesProfit2K8CompletedEventArgs)

    ''' <summary>
    ''' A lambda such as Sub(s, a) passed to AddHandler takes its parameter types from this
    ''' signature. Here a is typed as UpdateAnticipoEnviadoProfitCompletedEventArgs without an As
    ''' clause.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateAnticipoEnviadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAnticipoEnviadoProfitCompletedEventArgs)

    ''' <summary>
    ''' RemoveHandler detaches a handler only if it names the same method and target used with
    ''' AddHandler. A separate lambda with an identical body is a different delegate and stays
    ''' attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateArticuloIntegradoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateArticuloIntegradoCompletedEventArgs)

    ''' <summary>
    ''' Three delegates report the cobro update: "Consolidado", "ConsolidadoProfit" and
    ''' "ConsolidadoProfitFiscal". Each completes a different operation with its own args type, so a
    ''' handler attached to one is not called when the others finish.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateCobroEnviadoASAPConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCobroEnviadoASAPConsolidadoCompletedEventArgs)

    ''' <summary>
    ''' Visual Basic compares identifiers without regard to case. A new delegate here that differed
    ''' from this one only in letter case would clash with it rather than add a fourth form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateCobroEnviadoASAPConsolidadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCobroEnviadoASAPConsolidadoProfitCompletedEventArgs)

    ''' <summary>
    ''' For AddressOf to accept a handler for this Fiscal form, the handler's e must be
    ''' UpdateCobroEnviadoASAPConsolidadoProfitFiscalCompletedEventArgs or a type that it converts
    ''' to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateCobroEnviadoASAPConsolidadoProfitFiscalCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCobroEnviadoASAPConsolidadoProfitFiscalCompletedEventArgs)

    ''' <summary>
    ''' Invoking a variable of this type that holds Nothing throws NullReferenceException, whereas
    ''' RaiseEvent on an event with no handlers does nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateDepartamentoArticuloIntegradoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDepartamentoArticuloIntegradoCompletedEventArgs)

    ''' <summary>
    ''' This delegate is Public at namespace level, so any project that references the assembly can
    ''' use it. Renaming it can break code outside this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateDevolucionProveedorProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDevolucionProveedorProfit2K8CompletedEventArgs)

    ''' <summary>
    ''' A handler may declare e as a wider type such as Object and still bind through relaxed
    ''' conversion. It must then cast back before using members of
    ''' UpdateExistenciaConsolidadoCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateExistenciaConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateExistenciaConsolidadoCompletedEventArgs)

    ''' <summary>
    ''' On .NET Framework the compiler also emits BeginInvoke and EndInvoke for this type. An
    ''' exception thrown by a handler during BeginInvoke surfaces only when EndInvoke is called.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateFacturaCompraProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaCompraProfit2K8CompletedEventArgs)

    ''' <summary>
    ''' A Handles clause binds a method of this signature only to an event declared with this
    ''' delegate type on a WithEvents field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateFacturaDespachoEnviadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaDespachoEnviadoProfitCompletedEventArgs)

    ''' <summary>
    ''' Nothing here links this delegate to the pedidos-or-cotizacion delegate further down, even
    ''' though both names end in AKLKProfit. Each needs its own handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateFacturaEnviadoAKLKProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaEnviadoAKLKProfitCompletedEventArgs)

    ''' <summary>
    ''' The factura update comes in the same three forms as the cobro update above, each with its
    ''' own args type. Subscribe to each form separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateFacturaEnviadoASAPConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaEnviadoASAPConsolidadoCompletedEventArgs)

    ''' <summary>
    ''' A handler written for the plain Consolidado form cannot be reused here unless its e
    ''' parameter is a type that both args types convert to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateFacturaEnviadoASAPConsolidadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaEnviadoASAPConsolidadoProfitCompletedEventArgs)

    ''' <summary>
    ''' The factura, cobro and NC updates each have a Fiscal form. The nota de débito update below
    ''' has only the Profit form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateFacturaEnviadoASAPConsolidadoProfitFiscalCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaEnviadoASAPConsolidadoProfitFiscalCompletedEventArgs)

    ''' <summary>
    ''' Both parameters are ByVal, and delegate binding requires the passing mechanism to match. A
    ''' handler declared with ByRef parameters is therefore rejected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateFacturaProveedorIntegradoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaProveedorIntegradoProfitCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateGeneracionCompuestosProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateGeneracionCompuestosProfit2K8CompletedEventArgs)

    ''' <summary>
    ''' The UpdateLogErrorIntegradorGiftCard delegate below is a different type. A single handler
    ''' serves both only if its e is typed wide enough for each args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateGiftCardEnviadaProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateGiftCardEnviadaProfitCompletedEventArgs)

    ''' <summary>
    ''' The Grupo, SubGrupo, Marca, Departamento and Articulo Integrado updates look alike but each
    ''' names its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateGrupoArticuloIntegradoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateGrupoArticuloIntegradoCompletedEventArgs)

    ''' <summary>
    ''' Each UpdateLogErrorIntegrador delegate from here on completes a different operation, with a
    ''' separate args type per document kind. A handler written for one kind does not receive
    ''' completions of the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateLogErrorIntegradorAnticipoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorIntegradorAnticipoCompletedEventArgs)

    ''' <summary>
    ''' Because the log-error delegates differ only by args type, one handler for all of them can
    ''' take e As Object and test the runtime type with TypeOf.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateLogErrorIntegradorCobroCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorIntegradorCobroCompletedEventArgs)

    ''' <summary>
    ''' This unsuffixed log-error delegate is one more separate type, not a common base for the
    ''' suffixed delegates around it. Attaching a handler here does not catch their completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateLogErrorIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorIntegradorCompletedEventArgs)

    ''' <summary>
    ''' This delegate and UpdateFacturaProveedorIntegradoProfit above share no type, so AddressOf
    ''' for one rejects a handler typed for the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateLogErrorIntegradorFactProveedorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorIntegradorFactProveedorCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateLogErrorIntegradorGiftCardCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorIntegradorGiftCardCompletedEventArgs)

    ''' <summary>
    ''' The NC in this name matches the NC of the update delegates below only as text; the types are
    ''' independent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateLogErrorIntegradorNCCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorIntegradorNCCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateLogErrorIntegradorNotaDebitoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorIntegradorNotaDebitoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateMarcaArticuloIntegradoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateMarcaArticuloIntegradoCompletedEventArgs)

    ''' <summary>
    ''' The NC update also comes in "Consolidado", "ConsolidadoProfit" and "ConsolidadoProfitFiscal"
    ''' forms, each with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateNCEnviadoASAPConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNCEnviadoASAPConsolidadoCompletedEventArgs)

    ''' <summary>
    ''' Adding another NC form would require both a new delegate and an args type whose names match
    ''' it exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateNCEnviadoASAPConsolidadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNCEnviadoASAPConsolidadoProfitCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateNCEnviadoASAPConsolidadoProfitFiscalCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNCEnviadoASAPConsolidadoProfitFiscalCompletedEventArgs)

    ''' <summary>
    ''' This file has only the Profit form of the nota de débito update; no plain Consolidado or
    ''' Fiscal delegate goes with it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateNotaDebitoEnviadoASAPConsolidadoProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNotaDebitoEnviadoASAPConsolidadoProfitCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateNotaRecepcionProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNotaRecepcionProfit2K8CompletedEventArgs)

    ''' <summary>
    ''' Or sits inside the identifier here, so it is part of the name and not an operator. The args
    ''' type repeats it in the same position.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdatePedidosOrCotizacionEnviadoAKLKProfitCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePedidosOrCotizacionEnviadoAKLKProfitCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateSubGrupoArticuloIntegradoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSubGrupoArticuloIntegradoCompletedEventArgs)

    ''' <summary>
    ''' As with the other delegates, e accepts UpdateTrasladoProfit2K8CompletedEventArgs or any type
    ''' derived from it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdateTrasladoProfit2K8CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateTrasladoProfit2K8CompletedEventArgs)

    ''' <summary>
    ''' The name is used exactly as the args type below spells it. Correcting the spelling in only
    ''' one of the two places stops the project from compiling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub UpdatetClientesSincronizadoTransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatetClientesSincronizadoTransaccionalCompletedEventArgs)

End Namespace
