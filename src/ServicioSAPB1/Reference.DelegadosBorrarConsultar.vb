Namespace ServicioSAPB1

    ''' <summary>
    ''' Every delegate in this file has the same shape: sender As Object, plus an args type named
    ''' after the same operation with "CompletedEventArgs" appended. Each delegate refers to its
    ''' args type by name, so renaming one without the other stops the project from compiling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub ActualizaEstatusArticulosIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaEstatusArticulosIntegradorCompletedEventArgs)

    ''' <summary>
    ''' Invoke passes the sender and a BorrarContabilizacionIntegradorCompletedEventArgs to each
    ''' attached handler, in the order the handlers were combined.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub BorrarContabilizacionIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarContabilizacionIntegradorCompletedEventArgs)

    ''' <summary>
    ''' This delegate and the devoluciones compra delegates further down have separate args types,
    ''' so no typed handler binds to both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub BorrarDevolucionIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarDevolucionIntegradorCompletedEventArgs)

    ''' <summary>
    ''' BorrarEntrada and BorrarEntradaInv differ only by the Inv infix, yet they are unrelated
    ''' types. Renaming an args type must be matched in exactly one delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub BorrarEntradaIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarEntradaIntegradorCompletedEventArgs)

    ''' <summary>
    ''' Attaching a handler meant for BorrarEntregaInv here compiles only if the handler's e accepts
    ''' both args types. With a specific e type, the compiler rejects the mismatch.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub BorrarEntradaInvIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarEntradaInvIntegradorCompletedEventArgs)

    ''' <summary>
    ''' Under VB relaxed delegate conversion, a parameterless Sub also binds here. This fits code
    ''' that needs to know only that the operation finished.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub BorrarEntregaInvIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarEntregaInvIntegradorCompletedEventArgs)

    ''' <summary>
    ''' FP, NCP and NDP are kept exactly as written in both the delegate and the args type names.
    ''' Changing the letters in one place breaks the pairing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub BorrarFPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarFPIntegradorCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub BorrarNCPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarNCPIntegradorCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub BorrarNDPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarNDPIntegradorCompletedEventArgs)

    ''' <summary>
    ''' The cliente credit-note and debit-note deletions take their own args types, which are
    ''' distinct from those of the NCP and NDP delegates above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub BorrarNotaCreditoClienteIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarNotaCreditoClienteIntegradorCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub BorrarNotaDebitoClienteIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarNotaDebitoClienteIntegradorCompletedEventArgs)

    ''' <summary>
    ''' Code that invokes a variable of this type directly must check it for Nothing first.
    ''' RaiseEvent already skips an event with no handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub BorrarSalidaInvIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarSalidaInvIntegradorCompletedEventArgs)

    ''' <summary>
    ''' The GetExistenciaSAPTransferenciaSucursal completion below arrives through a different
    ''' delegate type, not through this one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub BorrarTransferenciaIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarTransferenciaIntegradorCompletedEventArgs)

    ''' <summary>
    ''' This is the only Crear delegate in the file. It has the same two-parameter shape, so the
    ''' binding rules of the Borrar group apply to it unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub CrearInsuficienciaCompletedEventHandler(ByVal sender As Object, ByVal e As CrearInsuficienciaCompletedEventArgs)

    ''' <summary>
    ''' Apart from its English verb, this delegate has the same shape as the Borrar ones; only its
    ''' args type sets it apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub DeleteBarCodeSapArticuloIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteBarCodeSapArticuloIntegradorCompletedEventArgs)

    ''' <summary>
    ''' The same args object reaches every handler in a combined chain. Members one handler sets on
    ''' it are seen by the handlers that run after it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetAlmacenIntegradorSelectRowCompletedEventHandler(ByVal sender As Object, ByVal e As GetAlmacenIntegradorSelectRowCompletedEventArgs)

    ''' <summary>
    ''' Both this delegate and the one above name a warehouse operation, but each uses its own args
    ''' type. A handler written for one is not a match for the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetAlmacenSAPB1CompletedEventHandler(ByVal sender As Object, ByVal e As GetAlmacenSAPB1CompletedEventArgs)

    ''' <summary>
    ''' The underscore is an ordinary identifier character. The Anulado variant here and the variant
    ''' without Anulado just below are different types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetArqueoCaja_EgresosAnuladoPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetArqueoCaja_EgresosAnuladoPorEnviarSAPCompletedEventArgs)

    ''' <summary>
    ''' A handler whose e names the args type without Anulado binds to this delegate and not to the
    ''' one above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetArqueoCaja_EgresosPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetArqueoCaja_EgresosPorEnviarSAPCompletedEventArgs)

    ''' <summary>
    ''' Each handler receives only the args type named for its own operation. Two handlers for
    ''' different operations cannot share one typed parameter, even when their names differ only by
    ''' a suffix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetArticuloConsultaEntradaASAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetArticuloConsultaEntradaASAPCompletedEventArgs)

    ''' <summary>
    ''' This _Individual articulos factura query has no _Fiscal partner, unlike several GetDatos
    ''' delegates further down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetArticulosFacturaPorEnviarSAP_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As GetArticulosFacturaPorEnviarSAP_IndividualCompletedEventArgs)

    ''' <summary>
    ''' This file has both a Line and a LINE suffix. VB ignores case in identifiers, so a new name
    ''' that differed from an existing one only by case would clash.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetArticulosFacturasPorEnviarSAPLineCompletedEventHandler(ByVal sender As Object, ByVal e As GetArticulosFacturasPorEnviarSAPLineCompletedEventArgs)

    ''' <summary>
    ''' Delegates with identical parameter lists are still not assignable to one another. Convert
    ''' with New TargetHandler(AddressOf d.Invoke).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetArticulosIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetArticulosIntegradorCompletedEventArgs)

    ''' <summary>
    ''' The All, Consolidado and Sucursal articulos queries, this one and the next two, each
    ''' complete through a separate delegate type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetArticulosSAPAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetArticulosSAPAllCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetArticulosSAPIntegradorConsolidadoCompletedEventHandler(ByVal sender As Object, ByVal e As GetArticulosSAPIntegradorConsolidadoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetArticulosSAPSucursalIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetArticulosSAPSucursalIntegradorCompletedEventArgs)

    ''' <summary>
    ''' Delegate.Combine throws ArgumentException for operands of different delegate types, so the
    ''' bancos chain cannot absorb handlers from the neighbouring queries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetBancosSAPAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetBancosSAPAllCompletedEventArgs)

    ''' <summary>
    ''' The ByCodArticulo, SAPB1Articulo and plain SAPB1 CodBarras delegates each bind only a
    ''' handler whose e fits their own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetCodBarrasByCodArticuloCompletedEventHandler(ByVal sender As Object, ByVal e As GetCodBarrasByCodArticuloCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetCodBarrasSAPB1ArticuloCompletedEventHandler(ByVal sender As Object, ByVal e As GetCodBarrasSAPB1ArticuloCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetCodBarrasSAPB1CompletedEventHandler(ByVal sender As Object, ByVal e As GetCodBarrasSAPB1CompletedEventArgs)

    ''' <summary>
    ''' The SAP and SAPLINE forms of the retención IVA query are separate types. One handler for
    ''' both must take e as a type that both args types convert to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetComprobanteRetencionIVAPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetComprobanteRetencionIVAPorEnviarSAPCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetComprobanteRetencionIVAPorEnviarSAPLINECompletedEventHandler(ByVal sender As Object, ByVal e As GetComprobanteRetencionIVAPorEnviarSAPLINECompletedEventArgs)

    ''' <summary>
    ''' sender is Object, so a handler must cast it before calling members of whatever object raised
    ''' the completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetCondicionesDePagoSAPB1CompletedEventHandler(ByVal sender As Object, ByVal e As GetCondicionesDePagoSAPB1CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetContabilizacionIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetContabilizacionIntegradorCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetContabilizacionIntegradorTodosCompletedEventHandler(ByVal sender As Object, ByVal e As GetContabilizacionIntegradorTodosCompletedEventArgs)

    ''' <summary>
    ''' GetContabilizacionSAP and the two Integrador forms above are three unrelated delegate types,
    ''' despite their shared stem.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetContabilizacionSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetContabilizacionSAPCompletedEventArgs)

    ''' <summary>
    ''' As a Sub delegate it returns nothing to whatever invokes it. A handler can report back only
    ''' through state it reaches by itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetCorreoNotificacionCompletedEventHandler(ByVal sender As Object, ByVal e As GetCorreoNotificacionCompletedEventArgs)

    ''' <summary>
    ''' The anticipo, cobro, factura and nota de crédito delegates that follow come in pairs: a
    ''' plain "_Individual" form and an "_Individual_Fiscal" form. Each form declares its own args
    ''' type, so a handler typed for one form does not match the other's delegate. Subscribe to both
    ''' forms separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetDatosAnticipoPorEnviarSAPB1_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As GetDatosAnticipoPorEnviarSAPB1_IndividualCompletedEventArgs)

    ''' <summary>
    ''' This cobro delegate sits among the _Individual forms but carries neither suffix, and it
    ''' stands alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetDatosCobroCasheaCompletedEventHandler(ByVal sender As Object, ByVal e As GetDatosCobroCasheaCompletedEventArgs)

    ''' <summary>
    ''' A handler attached here gets only GetDatosCobroPorEnviarSAPB1_IndividualCompletedEventArgs,
    ''' so the _Individual_Fiscal completion needs a handler bound to the next delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetDatosCobroPorEnviarSAPB1_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As GetDatosCobroPorEnviarSAPB1_IndividualCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetDatosCobroPorEnviarSAPB1_Individual_FiscalCompletedEventHandler(ByVal sender As Object, ByVal e As GetDatosCobroPorEnviarSAPB1_Individual_FiscalCompletedEventArgs)

    ''' <summary>
    ''' On .NET Framework this type also gets BeginInvoke and EndInvoke. An exception thrown by a
    ''' handler during BeginInvoke surfaces only at EndInvoke.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetDatosFacturaPorEnviarSAPB1_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As GetDatosFacturaPorEnviarSAPB1_IndividualCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetDatosFacturaPorEnviarSAPB1_Individual_FiscalCompletedEventHandler(ByVal sender As Object, ByVal e As GetDatosFacturaPorEnviarSAPB1_Individual_FiscalCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetDatosNotaCreditoPorEnviarSAPB1_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As GetDatosNotaCreditoPorEnviarSAPB1_IndividualCompletedEventArgs)

    ''' <summary>
    ''' RemoveHandler detaches only a handler that names the same method and target used with
    ''' AddHandler. A new lambda with an identical body stays attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalCompletedEventHandler(ByVal sender As Object, ByVal e As GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalCompletedEventArgs)

    ''' <summary>
    ''' GetDevolucionIntegrador and BorrarDevolucionIntegrador share a stem but complete through
    ''' different args types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetDevolucionIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetDevolucionIntegradorCompletedEventArgs)

    ''' <summary>
    ''' The Integrador and SAPB1 forms of the devoluciones compra query are separate types, so each
    ''' needs its own handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetDevolucionesCompraIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetDevolucionesCompraIntegradorCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetDevolucionesCompraSAPB1CompletedEventHandler(ByVal sender As Object, ByVal e As GetDevolucionesCompraSAPB1CompletedEventArgs)

    ''' <summary>
    ''' The Cont, INV and plain Entrada queries differ only in the middle of the name. VB treats INV
    ''' and Inv as the same spelling, so case alone can never tell two names apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetEntradaContIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetEntradaContIntegradorCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetEntradaINVIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetEntradaINVIntegradorCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetEntradaIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetEntradaIntegradorCompletedEventArgs)

    ''' <summary>
    ''' The Generico and SAPB1 forms of the entradas por compra query are distinct delegate types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetEntradasPorCompraGenericoCompletedEventHandler(ByVal sender As Object, ByVal e As GetEntradasPorCompraGenericoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetEntradasPorCompraSAPB1CompletedEventHandler(ByVal sender As Object, ByVal e As GetEntradasPorCompraSAPB1CompletedEventArgs)

    ''' <summary>
    ''' As above, this name must match the args type spelling character for character.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetEntradasPorInventraioIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetEntradasPorInventraioIntegradorCompletedEventArgs)

    ''' <summary>
    ''' This SAPB1 form repeats the stem exactly as the Integrador form above does. All four names,
    ''' two delegates and two args types, must stay identical.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetEntradasPorInventraioSAPB1CompletedEventHandler(ByVal sender As Object, ByVal e As GetEntradasPorInventraioSAPB1CompletedEventArgs)

    ''' <summary>
    ''' This delegate is separate from BorrarEntregaInvIntegrador above; a handler for one is never
    ''' called for the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetEntregaIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetEntregaIntegradorCompletedEventArgs)

    ''' <summary>
    ''' The GetExistenciaSAP delegates from here on are separate operations, each with its own args
    ''' type. Reusing a handler across them needs a parameter type both args types convert to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetExistenciaSAPAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetExistenciaSAPAllCompletedEventArgs)

    ''' <summary>
    ''' NCP appears unchanged here as in the Borrar delegate, and the args type must spell it the
    ''' same way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetExistenciaSAPDevolucionNCPSucursalCompletedEventHandler(ByVal sender As Object, ByVal e As GetExistenciaSAPDevolucionNCPSucursalCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetExistenciaSAPDevolucionNotaCreditoClienteSucursalCompletedEventHandler(ByVal sender As Object, ByVal e As GetExistenciaSAPDevolucionNotaCreditoClienteSucursalCompletedEventArgs)

    ''' <summary>
    ''' This plain Devolucion form is a separate type from the NCP and NotaCreditoCliente forms just
    ''' above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetExistenciaSAPDevolucionSucursalCompletedEventHandler(ByVal sender As Object, ByVal e As GetExistenciaSAPDevolucionSucursalCompletedEventArgs)

    ''' <summary>
    ''' This delegate and the EntregaPorInventario delegate below differ by a single word and are
    ''' distinct types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetExistenciaSAPEntradaPorInventarioSucursalCompletedEventHandler(ByVal sender As Object, ByVal e As GetExistenciaSAPEntradaPorInventarioSucursalCompletedEventArgs)

    ''' <summary>
    ''' The trailing 1 is part of the identifier. Removing it from either the delegate or its args
    ''' type breaks the pairing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetExistenciaSAPEntradaSucursal1CompletedEventHandler(ByVal sender As Object, ByVal e As GetExistenciaSAPEntradaSucursal1CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetExistenciaSAPEntregaPorInventarioSucursalCompletedEventHandler(ByVal sender As Object, ByVal e As GetExistenciaSAPEntregaPorInventarioSucursalCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetExistenciaSAPSalidasSucursalCompletedEventHandler(ByVal sender As Object, ByVal e As GetExistenciaSAPSalidasSucursalCompletedEventArgs)

    ''' <summary>
    ''' A handler declared with e As Object always binds through relaxed conversion, because every
    ''' reference type widens to Object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetExistenciaSAPTransferenciaSucursalCompletedEventHandler(ByVal sender As Object, ByVal e As GetExistenciaSAPTransferenciaSucursalCompletedEventArgs)

    ''' <summary>
    ''' GetFPIntegrador matches BorrarFPIntegrador by name, yet the two are unrelated delegate
    ''' types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetFPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetFPIntegradorCompletedEventArgs)

    ''' <summary>
    ''' The Generico, IntegradorAll and SapSucursal1 forms of the factura proveedor query each
    ''' complete through their own delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetFacturaProveedorPorCompraGenericoCompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturaProveedorPorCompraGenericoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetFacturaProveedorPorCompraIntegradorAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturaProveedorPorCompraIntegradorAllCompletedEventArgs)

    ''' <summary>
    ''' Sap is written in mixed case here, unlike SAP elsewhere. Because VB ignores case,
    ''' SapSucursal1 and SAPSucursal1 would be the same name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetFacturaProveedorSapSucursal1CompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturaProveedorSapSucursal1CompletedEventArgs)

    ''' <summary>
    ''' This delegate is Public at namespace level and reachable from any project that references
    ''' the assembly, so renaming it can break code elsewhere.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetGrupoArticulosAjustesCompletedEventHandler(ByVal sender As Object, ByVal e As GetGrupoArticulosAjustesCompletedEventArgs)

    ''' <summary>
    ''' GeneratedCodeAttribute only adds metadata naming a tool and its version. It changes neither
    ''' binding nor invocation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetImpuestosSAPAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetImpuestosSAPAllCompletedEventArgs)

    ''' <summary>
    ''' As with every delegate here, the attribute on this line applies to the declaration that
    ''' follows it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")> _
    Public Delegate Sub GetItemCodeByCodeBarCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemCodeByCodeBarCompletedEventArgs)

End Namespace
