' Declares the SOAP client calls that read, integrate and mark as sent the consolidated cobro and
' credit note (NC) records, plus one invoice query. Each remote operation follows the same
' pattern. A blocking method sends its arguments through Invoke and casts element 0 of the reply.
' A short async overload forwards Nothing as userState. A full async overload binds a
' per-operation completion delegate on first use and starts InvokeAsync. When the base class
' finishes, it hands that delegate an InvokeCompletedEventArgs, which the delegate repacks into an
' operation-specific args object and raises as that operation's Completed event. Read calls return
' DataSets, while update, log and integrate calls return a string.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K8
    
    Partial Public Class P2K8WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts GetTablasReciboCobroByNroCobroConsolidado without blocking. InvokeAsync maps the
        ''' array onto the SOAP parameters by position, so the strings must stay in the order
        ''' NroCobro, CodCaja, CodApertura.
        ''' </summary>
        Public Overloads Sub GetTablasReciboCobroByNroCobroConsolidadoAsync(ByVal NroCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' The completion delegate is created only on the first async call and kept in this
            ' field. Every later call on the same instance reuses that delegate, because nothing
            ' shown here resets the field.
            If (Me.GetTablasReciboCobroByNroCobroConsolidadoOperationCompleted Is Nothing) Then
                Me.GetTablasReciboCobroByNroCobroConsolidadoOperationCompleted = AddressOf Me.OnGetTablasReciboCobroByNroCobroConsolidadoOperationCompleted
            End If
            ' userState becomes the token for this pending call. The base class rejects a second
            ' outstanding call that reuses the same non-null userState, and CancelAsync can only
            ' target calls that were started with a state object.
            Me.InvokeAsync("GetTablasReciboCobroByNroCobroConsolidado", New Object() {NroCobro, CodCaja, CodApertura}, Me.GetTablasReciboCobroByNroCobroConsolidadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the base class completes the request. arg carries the results, any error, the
        ''' cancellation flag and the caller's userState.
        ''' </summary>
        Private Sub OnGetTablasReciboCobroByNroCobroConsolidadoOperationCompleted(ByVal arg As Object)
            ' The hidden backing field that VB keeps for the event is Nothing while no handler is
            ' attached. With no subscriber the outcome is dropped without notice, and that
            ' includes any server or transport error.
            If (Not (Me.GetTablasReciboCobroByNroCobroConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged. Handlers
                ' should check Error and Cancelled first, because a failed or cancelled call
                ' carries no usable return value.
                RaiseEvent GetTablasReciboCobroByNroCobroConsolidadoCompleted(Me, New GetTablasReciboCobroByNroCobroConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped literal style puts the arguments inside an element named after the operation,
        ''' with one child element per parameter name. Renaming NumCobro, CodCaja, CodApertura or
        ''' NumDocERP here therefore changes the XML the server receives. The action and both
        ''' namespaces must match the service contract exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateCobroEnviadoASAPConsolidadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCobroEnviadoASAPConsolidadoProfit(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String) As String
            ' Blocks the calling thread until the reply arrives. The string passed to Invoke must
            ' equal this method's own name, because the base class looks up the attribute and
            ' parameter metadata by that name. A SOAP fault or network failure comes back as an
            ' exception, not as a return value.
            Dim results() As Object = Me.Invoke("UpdateCobroEnviadoASAPConsolidadoProfit", New Object() {NumCobro, CodCaja, CodApertura, NumDocERP})
            ' Element 0 of results is the operation's return value. A nil or absent reply element
            ' yields Nothing, so callers should not assume a non-empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Such calls cannot be singled out later with CancelAsync,
        ''' and completion handlers cannot tell apart several such calls that are pending at once.
        ''' </summary>
        Public Overloads Sub UpdateCobroEnviadoASAPConsolidadoProfitAsync(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String)
            Me.UpdateCobroEnviadoASAPConsolidadoProfitAsync(NumCobro, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub
        
        Public Overloads Sub UpdateCobroEnviadoASAPConsolidadoProfitAsync(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String, ByVal userState As Object)
            ' Same lazy binding as the other operations. The delegate points at the handler below,
            ' which is the only code that raises this operation's Completed event.
            If (Me.UpdateCobroEnviadoASAPConsolidadoProfitOperationCompleted Is Nothing) Then
                Me.UpdateCobroEnviadoASAPConsolidadoProfitOperationCompleted = AddressOf Me.OnUpdateCobroEnviadoASAPConsolidadoProfitOperationCompleted
            End If
            ' The four strings travel in the order NumCobro, CodCaja, CodApertura, NumDocERP,
            ' matching the synchronous signature above.
            Me.InvokeAsync("UpdateCobroEnviadoASAPConsolidadoProfit", New Object() {NumCobro, CodCaja, CodApertura, NumDocERP}, Me.UpdateCobroEnviadoASAPConsolidadoProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised through the context captured when InvokeAsync was called. In a forms
        ''' application started from the UI thread, handlers therefore run on that thread rather
        ''' than on a network thread.
        ''' </summary>
        Private Sub OnUpdateCobroEnviadoASAPConsolidadoProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCobroEnviadoASAPConsolidadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCobroEnviadoASAPConsolidadoProfitCompleted(Me, New UpdateCobroEnviadoASAPConsolidadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same four-string signature as UpdateCobroEnviadoASAPConsolidadoProfit and
        ''' differs only in operation name and action. The compiler cannot catch a call to the wrong
        ''' one of the two.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateCobroEnviadoASAPConsolidadoProfitFiscal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCobroEnviadoASAPConsolidadoProfitFiscal(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String) As String
            ' The operation name string here must carry the Fiscal suffix. If it is copied without
            ' the suffix, the call silently picks up the attribute of the non-Fiscal method.
            Dim results() As Object = Me.Invoke("UpdateCobroEnviadoASAPConsolidadoProfitFiscal", New Object() {NumCobro, CodCaja, CodApertura, NumDocERP})
            ' As with the non-Fiscal variant, a nil reply yields Nothing rather than an empty
            ' string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateCobroEnviadoASAPConsolidadoProfitFiscalAsync(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String)
            ' Forwards Nothing as userState, so this call cannot be cancelled individually.
            Me.UpdateCobroEnviadoASAPConsolidadoProfitFiscalAsync(NumCobro, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub
        
        Public Overloads Sub UpdateCobroEnviadoASAPConsolidadoProfitFiscalAsync(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String, ByVal userState As Object)
            ' Uses its own cached delegate field, separate from the non-Fiscal operation, so
            ' completions of the two variants raise different events.
            If (Me.UpdateCobroEnviadoASAPConsolidadoProfitFiscalOperationCompleted Is Nothing) Then
                Me.UpdateCobroEnviadoASAPConsolidadoProfitFiscalOperationCompleted = AddressOf Me.OnUpdateCobroEnviadoASAPConsolidadoProfitFiscalOperationCompleted
            End If
            Me.InvokeAsync("UpdateCobroEnviadoASAPConsolidadoProfitFiscal", New Object() {NumCobro, CodCaja, CodApertura, NumDocERP}, Me.UpdateCobroEnviadoASAPConsolidadoProfitFiscalOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCobroEnviadoASAPConsolidadoProfitFiscalOperationCompleted(ByVal arg As Object)
            ' With no handler attached to UpdateCobroEnviadoASAPConsolidadoProfitFiscalCompleted,
            ' the reply and any error are discarded.
            If (Not (Me.UpdateCobroEnviadoASAPConsolidadoProfitFiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCobroEnviadoASAPConsolidadoProfitFiscalCompleted(Me, New UpdateCobroEnviadoASAPConsolidadoProfitFiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only NCobro and the log text. Unlike UpdateLogErrorIntegradorNC further down, it
        ''' sends no CodCaja or CodApertura, so the two log calls are not interchangeable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorIntegradorCobro", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorIntegradorCobro(ByVal NCobro As String, ByVal LogErrorIntegrador As String) As String
            ' The wrapped request element gets two children, NCobro and LogErrorIntegrador, in
            ' that order.
            Dim results() As Object = Me.Invoke("UpdateLogErrorIntegradorCobro", New Object() {NCobro, LogErrorIntegrador})
            ' Returns the server's string reply as is. No status check is made here, so
            ' interpreting the reply is left to the caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateLogErrorIntegradorCobroAsync(ByVal NCobro As String, ByVal LogErrorIntegrador As String)
            ' Delegates to the overload below with a Nothing state.
            Me.UpdateLogErrorIntegradorCobroAsync(NCobro, LogErrorIntegrador, Nothing)
        End Sub
        
        Public Overloads Sub UpdateLogErrorIntegradorCobroAsync(ByVal NCobro As String, ByVal LogErrorIntegrador As String, ByVal userState As Object)
            ' Binds the completion delegate once per instance, on the first async log call.
            If (Me.UpdateLogErrorIntegradorCobroOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorIntegradorCobroOperationCompleted = AddressOf Me.OnUpdateLogErrorIntegradorCobroOperationCompleted
            End If
            ' InvokeAsync returns immediately. Any failure is reported only through the Completed
            ' event, and only if a handler is attached.
            Me.InvokeAsync("UpdateLogErrorIntegradorCobro", New Object() {NCobro, LogErrorIntegrador}, Me.UpdateLogErrorIntegradorCobroOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateLogErrorIntegradorCobroOperationCompleted(ByVal arg As Object)
            ' Skips the repacking entirely when nothing is subscribed, so no args object is
            ' created for an unobserved call.
            If (Not (Me.UpdateLogErrorIntegradorCobroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateLogErrorIntegradorCobroCompleted(Me, New UpdateLogErrorIntegradorCobroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Each DataSet argument is written as XML into its own parameter element, so the request
        ''' grows with the rows in all five sets.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitIntegrarCobro2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarCobro2K8(ByVal DatosCobro As System.Data.DataSet, ByVal DatosFactura As System.Data.DataSet, ByVal DatosRecibos As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' The array order DatosCobro, DatosFactura, DatosRecibos, DatosCliente,
            ' DatosConfiguracion must match the parameter list. Swapping two DataSets still
            ' compiles, but each set is then sent under the wrong element name.
            Dim results() As Object = Me.Invoke("ProfitIntegrarCobro2K8", New Object() {DatosCobro, DatosFactura, DatosRecibos, DatosCliente, DatosConfiguracion})
            ' The integration outcome comes back as a single string. Callers must inspect it
            ' themselves, because only transport errors and SOAP faults raise exceptions.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitIntegrarCobro2K8Async(ByVal DatosCobro As System.Data.DataSet, ByVal DatosFactura As System.Data.DataSet, ByVal DatosRecibos As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            ' Forwards all five DataSets with a Nothing state.
            Me.ProfitIntegrarCobro2K8Async(DatosCobro, DatosFactura, DatosRecibos, DatosCliente, DatosConfiguracion, Nothing)
        End Sub
        
        Public Overloads Sub ProfitIntegrarCobro2K8Async(ByVal DatosCobro As System.Data.DataSet, ByVal DatosFactura As System.Data.DataSet, ByVal DatosRecibos As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            ' The cached delegate is shared by every ProfitIntegrarCobro2K8Async call on this
            ' instance.
            If (Me.ProfitIntegrarCobro2K8OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarCobro2K8OperationCompleted = AddressOf Me.OnProfitIntegrarCobro2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitIntegrarCobro2K8", New Object() {DatosCobro, DatosFactura, DatosRecibos, DatosCliente, DatosConfiguracion}, Me.ProfitIntegrarCobro2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitIntegrarCobro2K8OperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the result of the integration and any error it raised are
            ' lost.
            If (Not (Me.ProfitIntegrarCobro2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The repacked args keep UserState, which lets a handler match the reply to the
                ' call that started it when several are pending.
                RaiseEvent ProfitIntegrarCobro2K8Completed(Me, New ProfitIntegrarCobro2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments, so the wrapped request element is empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNCHDRConsolidadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNCHDRConsolidadoProfit() As System.Data.DataSet
            ' New Object(-1) {} declares an array whose upper bound is -1, which means zero
            ' elements. That matches the operation's empty parameter list.
            Dim results() As Object = Me.Invoke("GetNCHDRConsolidadoProfit", New Object(-1) {})
            ' The reply is cast to DataSet. A nil result gives Nothing, so check for it before
            ' reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetNCHDRConsolidadoProfitAsync()
            ' Forwards Nothing, so a handler cannot distinguish overlapping calls to this
            ' parameterless query.
            Me.GetNCHDRConsolidadoProfitAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNCHDRConsolidadoProfitAsync(ByVal userState As Object)
            ' The delegate is bound on first use, as for the other operations.
            If (Me.GetNCHDRConsolidadoProfitOperationCompleted Is Nothing) Then
                Me.GetNCHDRConsolidadoProfitOperationCompleted = AddressOf Me.OnGetNCHDRConsolidadoProfitOperationCompleted
            End If
            ' Sends an empty argument array, the same as the blocking call.
            Me.InvokeAsync("GetNCHDRConsolidadoProfit", New Object(-1) {}, Me.GetNCHDRConsolidadoProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNCHDRConsolidadoProfitOperationCompleted(ByVal arg As Object)
            ' With no subscriber the returned DataSet is discarded.
            If (Not (Me.GetNCHDRConsolidadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNCHDRConsolidadoProfitCompleted(Me, New GetNCHDRConsolidadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Fiscal variant of GetNCHDRConsolidadoProfit. It has the same empty signature and
        ''' DataSet result, and only the operation name and action differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNCHDRConsolidadoProfitFiscal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNCHDRConsolidadoProfitFiscal() As System.Data.DataSet
            ' Uses the same zero-length argument array as the non-Fiscal variant.
            Dim results() As Object = Me.Invoke("GetNCHDRConsolidadoProfitFiscal", New Object(-1) {})
            ' The cast works on whatever DataSet the server serialized. The table layout is
            ' defined by the service, not by this code.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetNCHDRConsolidadoProfitFiscalAsync()
            ' No-state overload for the Fiscal query.
            Me.GetNCHDRConsolidadoProfitFiscalAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNCHDRConsolidadoProfitFiscalAsync(ByVal userState As Object)
            ' Keeps a separate cached delegate from GetNCHDRConsolidadoProfit, so the two queries
            ' raise different events.
            If (Me.GetNCHDRConsolidadoProfitFiscalOperationCompleted Is Nothing) Then
                Me.GetNCHDRConsolidadoProfitFiscalOperationCompleted = AddressOf Me.OnGetNCHDRConsolidadoProfitFiscalOperationCompleted
            End If
            ' Starts the Fiscal query without blocking.
            Me.InvokeAsync("GetNCHDRConsolidadoProfitFiscal", New Object(-1) {}, Me.GetNCHDRConsolidadoProfitFiscalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNCHDRConsolidadoProfitFiscalOperationCompleted(ByVal arg As Object)
            ' Raises GetNCHDRConsolidadoProfitFiscalCompleted only when a handler is attached.
            If (Not (Me.GetNCHDRConsolidadoProfitFiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNCHDRConsolidadoProfitFiscalCompleted(Me, New GetNCHDRConsolidadoProfitFiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends NDocumento, CodCaja and CodApertura as three child elements named after these
        ''' parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablasNCreditoByCodigoConsolidadoProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablasNCreditoByCodigoConsolidadoProfit2K8(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' The array order must match the parameter order NDocumento, CodCaja, CodApertura.
            Dim results() As Object = Me.Invoke("GetTablasNCreditoByCodigoConsolidadoProfit2K8", New Object() {NDocumento, CodCaja, CodApertura})
            ' Returns the tables for the requested document as one DataSet, or Nothing on a nil
            ' reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTablasNCreditoByCodigoConsolidadoProfit2K8Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            ' Forwards Nothing as the state object.
            Me.GetTablasNCreditoByCodigoConsolidadoProfit2K8Async(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub
        
        Public Overloads Sub GetTablasNCreditoByCodigoConsolidadoProfit2K8Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' Caches the completion delegate on the first async call.
            If (Me.GetTablasNCreditoByCodigoConsolidadoProfit2K8OperationCompleted Is Nothing) Then
                Me.GetTablasNCreditoByCodigoConsolidadoProfit2K8OperationCompleted = AddressOf Me.OnGetTablasNCreditoByCodigoConsolidadoProfit2K8OperationCompleted
            End If
            ' Uses the same positional argument order as the blocking call.
            Me.InvokeAsync("GetTablasNCreditoByCodigoConsolidadoProfit2K8", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetTablasNCreditoByCodigoConsolidadoProfit2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTablasNCreditoByCodigoConsolidadoProfit2K8OperationCompleted(ByVal arg As Object)
            ' Completion is dropped when no handler is attached.
            If (Not (Me.GetTablasNCreditoByCodigoConsolidadoProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTablasNCreditoByCodigoConsolidadoProfit2K8Completed(Me, New GetTablasNCreditoByCodigoConsolidadoProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNCEnviadoASAPConsolidadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNCEnviadoASAPConsolidadoProfit(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String) As String
            ' The operation name must match this method's name exactly for Invoke to find its SOAP
            ' metadata.
            Dim results() As Object = Me.Invoke("UpdateNCEnviadoASAPConsolidadoProfit", New Object() {NumNota, CodCaja, CodApertura, NumDocERP})
            ' Returns the server's string reply, which is Nothing when the reply element is nil.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateNCEnviadoASAPConsolidadoProfitAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String)
            ' Forwards with a Nothing state.
            Me.UpdateNCEnviadoASAPConsolidadoProfitAsync(NumNota, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub
        
        Public Overloads Sub UpdateNCEnviadoASAPConsolidadoProfitAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String, ByVal userState As Object)
            ' Binds this operation's own completion delegate once.
            If (Me.UpdateNCEnviadoASAPConsolidadoProfitOperationCompleted Is Nothing) Then
                Me.UpdateNCEnviadoASAPConsolidadoProfitOperationCompleted = AddressOf Me.OnUpdateNCEnviadoASAPConsolidadoProfitOperationCompleted
            End If
            ' Starts the call with arguments in the order NumNota, CodCaja, CodApertura,
            ' NumDocERP.
            Me.InvokeAsync("UpdateNCEnviadoASAPConsolidadoProfit", New Object() {NumNota, CodCaja, CodApertura, NumDocERP}, Me.UpdateNCEnviadoASAPConsolidadoProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateNCEnviadoASAPConsolidadoProfitOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the reply and any error are discarded.
            If (Not (Me.UpdateNCEnviadoASAPConsolidadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateNCEnviadoASAPConsolidadoProfitCompleted(Me, New UpdateNCEnviadoASAPConsolidadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Fiscal twin of UpdateNCEnviadoASAPConsolidadoProfit. Its signature is identical, so
        ''' only the method chosen decides which operation runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNCEnviadoASAPConsolidadoProfitFiscal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNCEnviadoASAPConsolidadoProfitFiscal(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String) As String
            ' The name string carries the Fiscal suffix to match this method.
            Dim results() As Object = Me.Invoke("UpdateNCEnviadoASAPConsolidadoProfitFiscal", New Object() {NumNota, CodCaja, CodApertura, NumDocERP})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateNCEnviadoASAPConsolidadoProfitFiscalAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String)
            ' No-state overload.
            Me.UpdateNCEnviadoASAPConsolidadoProfitFiscalAsync(NumNota, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub
        
        Public Overloads Sub UpdateNCEnviadoASAPConsolidadoProfitFiscalAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String, ByVal userState As Object)
            ' Uses a delegate field separate from the non-Fiscal NC update.
            If (Me.UpdateNCEnviadoASAPConsolidadoProfitFiscalOperationCompleted Is Nothing) Then
                Me.UpdateNCEnviadoASAPConsolidadoProfitFiscalOperationCompleted = AddressOf Me.OnUpdateNCEnviadoASAPConsolidadoProfitFiscalOperationCompleted
            End If
            Me.InvokeAsync("UpdateNCEnviadoASAPConsolidadoProfitFiscal", New Object() {NumNota, CodCaja, CodApertura, NumDocERP}, Me.UpdateNCEnviadoASAPConsolidadoProfitFiscalOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateNCEnviadoASAPConsolidadoProfitFiscalOperationCompleted(ByVal arg As Object)
            ' Raises the Fiscal completion event only if something is subscribed.
            If (Not (Me.UpdateNCEnviadoASAPConsolidadoProfitFiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateNCEnviadoASAPConsolidadoProfitFiscalCompleted(Me, New UpdateNCEnviadoASAPConsolidadoProfitFiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike UpdateLogErrorIntegradorCobro, this call identifies the record by NumNota
        ''' together with CodCaja and CodApertura.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorIntegradorNC", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorIntegradorNC(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String) As String
            ' The four values are sent in the order NumNota, CodCaja, CodApertura,
            ' LogErrorIntegrador.
            Dim results() As Object = Me.Invoke("UpdateLogErrorIntegradorNC", New Object() {NumNota, CodCaja, CodApertura, LogErrorIntegrador})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateLogErrorIntegradorNCAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String)
            ' Forwards with a Nothing state.
            Me.UpdateLogErrorIntegradorNCAsync(NumNota, CodCaja, CodApertura, LogErrorIntegrador, Nothing)
        End Sub
        
        Public Overloads Sub UpdateLogErrorIntegradorNCAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String, ByVal userState As Object)
            ' Caches the completion delegate on first use.
            If (Me.UpdateLogErrorIntegradorNCOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorIntegradorNCOperationCompleted = AddressOf Me.OnUpdateLogErrorIntegradorNCOperationCompleted
            End If
            ' Starts the log update without blocking the caller.
            Me.InvokeAsync("UpdateLogErrorIntegradorNC", New Object() {NumNota, CodCaja, CodApertura, LogErrorIntegrador}, Me.UpdateLogErrorIntegradorNCOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateLogErrorIntegradorNCOperationCompleted(ByVal arg As Object)
            ' An error in writing the log is lost if no handler is attached.
            If (Not (Me.UpdateLogErrorIntegradorNCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateLogErrorIntegradorNCCompleted(Me, New UpdateLogErrorIntegradorNCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter order differs from ProfitIntegrarCobro2K8. DatosFactura comes first and
        ''' DatosNotaCredito third, so DataSets cannot be passed across positionally from the cobro
        ''' call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitIntegrarNotaCredito2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarNotaCredito2K8(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosNotaCredito As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' The array order DatosFactura, DatosCliente, DatosNotaCredito, DatosConfiguracion
            ' must match the signature.
            Dim results() As Object = Me.Invoke("ProfitIntegrarNotaCredito2K8", New Object() {DatosFactura, DatosCliente, DatosNotaCredito, DatosConfiguracion})
            ' Returns the integration reply string for the caller to interpret.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitIntegrarNotaCredito2K8Async(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosNotaCredito As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            ' Forwards the four DataSets with a Nothing state.
            Me.ProfitIntegrarNotaCredito2K8Async(DatosFactura, DatosCliente, DatosNotaCredito, DatosConfiguracion, Nothing)
        End Sub
        
        Public Overloads Sub ProfitIntegrarNotaCredito2K8Async(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosNotaCredito As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            ' Binds this operation's completion delegate once per instance.
            If (Me.ProfitIntegrarNotaCredito2K8OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarNotaCredito2K8OperationCompleted = AddressOf Me.OnProfitIntegrarNotaCredito2K8OperationCompleted
            End If
            ' Uses the same positional order as the blocking call.
            Me.InvokeAsync("ProfitIntegrarNotaCredito2K8", New Object() {DatosFactura, DatosCliente, DatosNotaCredito, DatosConfiguracion}, Me.ProfitIntegrarNotaCredito2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitIntegrarNotaCredito2K8OperationCompleted(ByVal arg As Object)
            ' With no subscriber, the outcome of the integration is dropped.
            If (Not (Me.ProfitIntegrarNotaCredito2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitIntegrarNotaCredito2K8Completed(Me, New ProfitIntegrarNotaCredito2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another parameterless query returning a DataSet, sent with an empty wrapped request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturasPorEnviarDespachoERP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturasPorEnviarDespachoERP() As System.Data.DataSet
            ' Uses a zero-length argument array, the same as the other parameterless queries.
            Dim results() As Object = Me.Invoke("GetFacturasPorEnviarDespachoERP", New Object(-1) {})
            ' A nil reply gives Nothing instead of an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFacturasPorEnviarDespachoERPAsync()
            ' Forwards Nothing as userState.
            Me.GetFacturasPorEnviarDespachoERPAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetFacturasPorEnviarDespachoERPAsync(ByVal userState As Object)
            ' Binds the completion delegate only when the field is still Nothing.
            If (Me.GetFacturasPorEnviarDespachoERPOperationCompleted Is Nothing) Then
                Me.GetFacturasPorEnviarDespachoERPOperationCompleted = AddressOf Me.OnGetFacturasPorEnviarDespachoERPOperationCompleted
            End If
            ' Starts the query. Its result arrives through the cached delegate, not through a
            ' return value.
            Me.InvokeAsync("GetFacturasPorEnviarDespachoERP", New Object(-1) {}, Me.GetFacturasPorEnviarDespachoERPOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
