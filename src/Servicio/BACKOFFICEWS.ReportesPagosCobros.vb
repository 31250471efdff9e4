Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' This is the asynchronous form of GetFacturasPorCashea. It starts the request and returns
        ''' nothing; the data set arrives only through GetFacturasPorCasheaCompleted.
        ''' </summary>
        Public Overloads Sub GetFacturasPorCasheaAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal userState As Object)
            ' The callback delegate is created once and cached in the field, so every later call
            ' reuses the same instance. Two threads racing past the check would only assign
            ' equivalent delegates.
            If (Me.GetFacturasPorCasheaOperationCompleted Is Nothing) Then
                ' AddressOf produces a SendOrPostCallback bound to this proxy instance. The
                ' completion therefore runs against this same object and reaches the handlers
                ' attached to its GetFacturasPorCasheaCompleted event.
                Me.GetFacturasPorCasheaOperationCompleted = AddressOf Me.OnGetFacturasPorCasheaOperationCompleted
            End If
            ' InvokeAsync returns at once and the reply is handled on a worker thread. The
            ' completion is posted back through the synchronization context captured here, so a
            ' call made from a form's UI thread raises the Completed event on that thread. The
            ' operation name string must equal the name of a synchronous method of this class that
            ' carries the SOAP attribute, because the request format is looked up by that name.
            Me.InvokeAsync("GetFacturasPorCashea", New Object() {Caja, FechaInicio, FechaFin}, Me.GetFacturasPorCasheaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Only the cached delegate calls this, once for each finished request. If the request
        ''' started on a thread with no synchronization context, such as a pool thread, this runs on
        ''' a pool thread, and handlers must marshal to the UI themselves.
        ''' </summary>
        Private Sub OnGetFacturasPorCasheaOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the result is dropped here, including any fault or
            ' cancellation. A call started without subscribing first never reports failure
            ' anywhere.
            If (Not (Me.GetFacturasPorCasheaCompletedEvent) Is Nothing) Then
                ' The framework passes InvokeCompletedEventArgs to this callback when InvokeAsync
                ' finishes, which is what makes the direct cast hold.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded unchanged next to Results. A handler has to
                ' check them before reading the data set, because a failed or cancelled call
                ' carries no usable result.
                RaiseEvent GetFacturasPorCasheaCompleted(Me, New GetFacturasPorCasheaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI and both namespaces must match what the server expects exactly, or the
        ''' request is rejected. With Literal use and Wrapped style each parameter becomes a child
        ''' element named after the Visual Basic parameter, so renaming FechaInicio or FechaFin
        ''' changes the message the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturasPorCasheaTodas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturasPorCasheaTodas(ByVal FechaInicio As Date, ByVal FechaFin As Date) As System.Data.DataSet
            ' Invoke blocks until the reply arrives or the timeout expires. Called from the UI
            ' thread, it freezes the form for that whole time. A SOAP fault surfaces as
            ' SoapException and a transport failure as WebException, and neither is caught here.
            Dim results() As Object = Me.Invoke("GetFacturasPorCasheaTodas", New Object() {FechaInicio, FechaFin})
            ' Element 0 holds the return value. The DataSet is rebuilt from the response XML on
            ' each call, so edits to it stay on the client until sent back through some other
            ' operation.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This returns before the reply arrives. The data set is delivered only through
        ''' GetFacturasPorCasheaTodasCompleted, so a handler should be attached before this call.
        ''' </summary>
        Public Overloads Sub GetFacturasPorCasheaTodasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date)
            ' Passing Nothing as the user state leaves the completed event with no way to tell
            ' this call from another pending call of the same operation. Callers that run several
            ' at once need the overload that takes userState.
            Me.GetFacturasPorCasheaTodasAsync(FechaInicio, FechaFin, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState stays on the client side. It is not placed in the SOAP message, it comes back
        ''' as UserState in the completed event, and it is the key that CancelAsync takes to cancel
        ''' this particular request.
        ''' </summary>
        Public Overloads Sub GetFacturasPorCasheaTodasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal userState As Object)
            ' The delegate field stays Nothing until the first asynchronous call of this
            ' operation, then keeps its value for the life of the proxy.
            If (Me.GetFacturasPorCasheaTodasOperationCompleted Is Nothing) Then
                Me.GetFacturasPorCasheaTodasOperationCompleted = AddressOf Me.OnGetFacturasPorCasheaTodasOperationCompleted
            End If
            ' Two values go out: index 0 is FechaInicio and index 1 is FechaFin, the same order as
            ' GetFacturasPorCasheaTodas. Nothing on this side checks that FechaFin is not earlier
            ' than FechaInicio before sending.
            Me.InvokeAsync("GetFacturasPorCasheaTodas", New Object() {FechaInicio, FechaFin}, Me.GetFacturasPorCasheaTodasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This has the same shape as the GetFacturasPorCashea callback but raises a separate
        ''' event. Handlers of one operation therefore never see the other's completions, even on a
        ''' shared proxy.
        ''' </summary>
        Private Sub OnGetFacturasPorCasheaTodasOperationCompleted(ByVal arg As Object)
            ' In Visual Basic the hidden field named after the event plus "Event" holds the
            ' handler list. RaiseEvent would already skip an empty list, so this test only spares
            ' the cast and the allocation of the event arguments.
            If (Not (Me.GetFacturasPorCasheaTodasCompletedEvent) Is Nothing) Then
                ' Results is the same kind of object array that the synchronous form gets from
                ' Invoke, so the data set sits at element 0 when Error is Nothing.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' RaiseEvent passes this one event-arguments instance to every attached handler,
                ' in the order the handlers were added.
                RaiseEvent GetFacturasPorCasheaTodasCompleted(Me, New GetFacturasPorCasheaTodasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four values go out, two dates followed by two strings. With Wrapped style they become
        ''' four child elements under one request element in the request namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ConsultarNotasCreditoGenerales", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarNotasCreditoGenerales(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal Moneda As String) As System.Data.DataSet
            ' The object array is paired with the declared parameters by position, not by name.
            ' Swapping FechaDesde and FechaHasta here would send each value under the other's
            ' element, and nothing would catch it at compile time.
            Dim results() As Object = Me.Invoke("ConsultarNotasCreditoGenerales", New Object() {FechaDesde, FechaHasta, CodigoCaja, Moneda})
            ' If the response carries no result element, results(0) is Nothing and CType passes
            ' Nothing through. Callers should test the returned data set for Nothing before
            ' reading its tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This forwards to the five-argument overload, so both public forms reach InvokeAsync
        ''' through one path. Changes to the request belong only in the five-argument form.
        ''' </summary>
        Public Overloads Sub ConsultarNotasCreditoGeneralesAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal Moneda As String)
            Me.ConsultarNotasCreditoGeneralesAsync(FechaDesde, FechaHasta, CodigoCaja, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' The reply is queued back to the context that was current here. If the calling form's
        ''' thread is busy, the completion waits until that thread is free.
        ''' </summary>
        Public Overloads Sub ConsultarNotasCreditoGeneralesAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.ConsultarNotasCreditoGeneralesOperationCompleted Is Nothing) Then
                Me.ConsultarNotasCreditoGeneralesOperationCompleted = AddressOf Me.OnConsultarNotasCreditoGeneralesOperationCompleted
            End If
            ' The four values are read at call time into a fresh array. Changing the caller's
            ' variables after this returns does not alter the request already started.
            Me.InvokeAsync("ConsultarNotasCreditoGenerales", New Object() {FechaDesde, FechaHasta, CodigoCaja, Moneda}, Me.ConsultarNotasCreditoGeneralesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Because this is raised through the captured context, a handler may touch controls
        ''' directly when the call started on a form's thread.
        ''' </summary>
        Private Sub OnConsultarNotasCreditoGeneralesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarNotasCreditoGeneralesCompletedEvent) Is Nothing) Then
                ' arg is typed Object because SendOrPostCallback takes a single Object. The cast
                ' restores the concrete arguments type that InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultarNotasCreditoGeneralesCompleted(Me, New ConsultarNotasCreditoGeneralesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' All four parameters are strings, so the compiler cannot catch two of them given in the
        ''' wrong order. Each value is sent under the element named after the parameter in its
        ''' position.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaCreditoLineSeleccionNew1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaCreditoLineSeleccionNew1(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal Moneda As String) As System.Data.DataSet
            ' The array lists one value per declared parameter, four here, in declaration order:
            ' NumNota at index 0 through Moneda at index 3.
            Dim results() As Object = Me.Invoke("GetNotaCreditoLineSeleccionNew1", New Object() {NumNota, CodCaja, CodApertura, Moneda})
            ' The synchronous result comes back with no Error or Cancelled flags. Failure shows up
            ' only as an exception thrown out of Invoke.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This forwarding overload sends no user state and passes the four request values through
        ''' unchanged.
        ''' </summary>
        Public Overloads Sub GetNotaCreditoLineSeleccionNew1Async(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal Moneda As String)
            Me.GetNotaCreditoLineSeleccionNew1Async(NumNota, CodCaja, CodApertura, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state is the fifth argument and never joins the request array. The server
        ''' therefore receives the same four values it would receive from the synchronous method.
        ''' </summary>
        Public Overloads Sub GetNotaCreditoLineSeleccionNew1Async(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetNotaCreditoLineSeleccionNew1OperationCompleted Is Nothing) Then
                Me.GetNotaCreditoLineSeleccionNew1OperationCompleted = AddressOf Me.OnGetNotaCreditoLineSeleccionNew1OperationCompleted
            End If
            ' The array is built in the same order as the synchronous one: NumNota, CodCaja,
            ' CodApertura, Moneda. Keeping the two arrays identical keeps both calling styles
            ' sending the same message.
            Me.InvokeAsync("GetNotaCreditoLineSeleccionNew1", New Object() {NumNota, CodCaja, CodApertura, Moneda}, Me.GetNotaCreditoLineSeleccionNew1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once for each request of this operation that completes, fails or is cancelled.
        ''' </summary>
        Private Sub OnGetNotaCreditoLineSeleccionNew1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaCreditoLineSeleccionNew1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaCreditoLineSeleccionNew1Completed(Me, New GetNotaCreditoLineSeleccionNew1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Estatus is the fourth value. Like CodigoCaja it is a string sent as given, with no check
        ''' on this side against a list of allowed values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoOrdenEntregaGeneral", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoOrdenEntregaGeneral(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal Estatus As String) As System.Data.DataSet
            ' The positional layout matches ConsultarNotasCreditoGenerales, two dates and then two
            ' strings, but the last string here is Estatus instead of Moneda.
            Dim results() As Object = Me.Invoke("GetListadoOrdenEntregaGeneral", New Object() {FechaDesde, FechaHasta, CodigoCaja, Estatus})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Each call sends its own request even when the arguments repeat. No earlier result is
        ''' reused on this side.
        ''' </summary>
        Public Overloads Sub GetListadoOrdenEntregaGeneralAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal Estatus As String)
            Me.GetListadoOrdenEntregaGeneralAsync(FechaDesde, FechaHasta, CodigoCaja, Estatus, Nothing)
        End Sub
        
        ''' <summary>
        ''' Estatus is the last value before userState. A positional call that puts another string
        ''' in that slot compiles and is sent.
        ''' </summary>
        Public Overloads Sub GetListadoOrdenEntregaGeneralAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal Estatus As String, ByVal userState As Object)
            If (Me.GetListadoOrdenEntregaGeneralOperationCompleted Is Nothing) Then
                Me.GetListadoOrdenEntregaGeneralOperationCompleted = AddressOf Me.OnGetListadoOrdenEntregaGeneralOperationCompleted
            End If
            Me.InvokeAsync("GetListadoOrdenEntregaGeneral", New Object() {FechaDesde, FechaHasta, CodigoCaja, Estatus}, Me.GetListadoOrdenEntregaGeneralOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback does not inspect the result. Filtering and error handling are left
        ''' entirely to the subscribers.
        ''' </summary>
        Private Sub OnGetListadoOrdenEntregaGeneralOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoOrdenEntregaGeneralCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoOrdenEntregaGeneralCompleted(Me, New GetListadoOrdenEntregaGeneralCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same shape as GetNotaCreditoLineSeleccionNew1 but without Moneda, so code
        ''' moving between the two must drop or add that argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetOrdenEntregaLineSeleccion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrdenEntregaLineSeleccion(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' Three values go out at indexes 0 to 2. Adding a parameter here would also mean
            ' changing the signature, the Async array and the asynchronous overloads to match.
            Dim results() As Object = Me.Invoke("GetOrdenEntregaLineSeleccion", New Object() {NumNota, CodCaja, CodApertura})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Nothing goes in as the fourth argument of the other overload, where it becomes the user
        ''' state, not a request value.
        ''' </summary>
        Public Overloads Sub GetOrdenEntregaLineSeleccionAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetOrdenEntregaLineSeleccionAsync(NumNota, CodCaja, CodApertura, Nothing)
        End Sub
        
        Public Overloads Sub GetOrdenEntregaLineSeleccionAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.GetOrdenEntregaLineSeleccionOperationCompleted Is Nothing) Then
                Me.GetOrdenEntregaLineSeleccionOperationCompleted = AddressOf Me.OnGetOrdenEntregaLineSeleccionOperationCompleted
            End If
            ' This uses the same three-element order as the synchronous method, so both forms send
            ' identical messages for the same arguments.
            Me.InvokeAsync("GetOrdenEntregaLineSeleccion", New Object() {NumNota, CodCaja, CodApertura}, Me.GetOrdenEntregaLineSeleccionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrdenEntregaLineSeleccionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOrdenEntregaLineSeleccionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Each operation has its own event-arguments type, so a handler written for one of
                ' these events cannot be attached to another.
                RaiseEvent GetOrdenEntregaLineSeleccionCompleted(Me, New GetOrdenEntregaLineSeleccionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request has the same shape as GetListadoVentasXFormaPagoXCajaBanco: Caja, two dates
        ''' and a string. Only the action, the element names and the meaning of the last string
        ''' differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ConsultarPagosFormaPago", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarPagosFormaPago(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal FormaPago As String) As System.Data.DataSet
            ' Caja comes before the dates here, unlike the operations that take only a range. Date
            ' values go out as xs:dateTime, and their Kind decides whether a time-zone offset is
            ' written. That offset can move the range boundaries when client and server are in
            ' different zones.
            Dim results() As Object = Me.Invoke("ConsultarPagosFormaPago", New Object() {Caja, FechaInicio, FechaFin, FormaPago})
            ' Element 0 is the only return value for this operation. No other output comes back
            ' through the results array.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as the fifth argument, so FormaPago stays the last value sent
        ''' to the server.
        ''' </summary>
        Public Overloads Sub ConsultarPagosFormaPagoAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal FormaPago As String)
            Me.ConsultarPagosFormaPagoAsync(Caja, FechaInicio, FechaFin, FormaPago, Nothing)
        End Sub
        
        ''' <summary>
        ''' The four request parameters match the synchronous signature exactly. A change to one
        ''' must be made in all three public methods.
        ''' </summary>
        Public Overloads Sub ConsultarPagosFormaPagoAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal FormaPago As String, ByVal userState As Object)
            If (Me.ConsultarPagosFormaPagoOperationCompleted Is Nothing) Then
                Me.ConsultarPagosFormaPagoOperationCompleted = AddressOf Me.OnConsultarPagosFormaPagoOperationCompleted
            End If
            ' Caja is at index 0, the dates at 1 and 2, and FormaPago at 3. This is the same order
            ' as ConsultarPagosFormaPago above.
            Me.InvokeAsync("ConsultarPagosFormaPago", New Object() {Caja, FechaInicio, FechaFin, FormaPago}, Me.ConsultarPagosFormaPagoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The handler list is read at the moment this runs, so a handler detached before
        ''' completion does not receive the result.
        ''' </summary>
        Private Sub OnConsultarPagosFormaPagoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarPagosFormaPagoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultarPagosFormaPagoCompleted(Me, New ConsultarPagosFormaPagoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation covers all registers, so unlike GetListadoVentasXFormaPagoXCajaBanco it
        ''' takes no Caja. Only the range and NombreBanco are sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoVentasXFormaPagoTodasCajasBancos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoVentasXFormaPagoTodasCajasBancos(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal NombreBanco As String) As System.Data.DataSet
            ' FechaInicio is at index 0, FechaFin at 1 and NombreBanco at 2. There is no register
            ' value anywhere in the array.
            Dim results() As Object = Me.Invoke("GetListadoVentasXFormaPagoTodasCajasBancos", New Object() {FechaInicio, FechaFin, NombreBanco})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This three-argument form passes Nothing as the user state to the four-argument overload
        ''' below.
        ''' </summary>
        Public Overloads Sub GetListadoVentasXFormaPagoTodasCajasBancosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal NombreBanco As String)
            Me.GetListadoVentasXFormaPagoTodasCajasBancosAsync(FechaInicio, FechaFin, NombreBanco, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoVentasXFormaPagoTodasCajasBancosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal NombreBanco As String, ByVal userState As Object)
            If (Me.GetListadoVentasXFormaPagoTodasCajasBancosOperationCompleted Is Nothing) Then
                Me.GetListadoVentasXFormaPagoTodasCajasBancosOperationCompleted = AddressOf Me.OnGetListadoVentasXFormaPagoTodasCajasBancosOperationCompleted
            End If
            ' The three values are sent exactly as in the synchronous method, while userState is
            ' handed to InvokeAsync separately.
            Me.InvokeAsync("GetListadoVentasXFormaPagoTodasCajasBancos", New Object() {FechaInicio, FechaFin, NombreBanco}, Me.GetListadoVentasXFormaPagoTodasCajasBancosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion goes to GetListadoVentasXFormaPagoTodasCajasBancosCompleted only, never
        ''' to the per-register event, even though the two operations differ by one parameter.
        ''' </summary>
        Private Sub OnGetListadoVentasXFormaPagoTodasCajasBancosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoVentasXFormaPagoTodasCajasBancosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoVentasXFormaPagoTodasCajasBancosCompleted(Me, New GetListadoVentasXFormaPagoTodasCajasBancosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action and the wrapper element distinguish this request from the all-registers one.
        ''' A mismatch sends the arguments to the other operation's contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoVentasXFormaPagoXCajaBanco", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoVentasXFormaPagoXCajaBanco(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal NombreBanco As String) As System.Data.DataSet
            ' Caja leads again here, ahead of the dates. The all-registers variant above starts
            ' with the dates instead, so argument lists cannot be copied between the two
            ' unchanged.
            Dim results() As Object = Me.Invoke("GetListadoVentasXFormaPagoXCajaBanco", New Object() {Caja, FechaInicio, FechaFin, NombreBanco})
            ' The return value is read from element 0, as in every synchronous method here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' NombreBanco is forwarded unchanged, and Nothing fills the userState slot.
        ''' </summary>
        Public Overloads Sub GetListadoVentasXFormaPagoXCajaBancoAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal NombreBanco As String)
            Me.GetListadoVentasXFormaPagoXCajaBancoAsync(Caja, FechaInicio, FechaFin, NombreBanco, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoVentasXFormaPagoXCajaBancoAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal NombreBanco As String, ByVal userState As Object)
            If (Me.GetListadoVentasXFormaPagoXCajaBancoOperationCompleted Is Nothing) Then
                Me.GetListadoVentasXFormaPagoXCajaBancoOperationCompleted = AddressOf Me.OnGetListadoVentasXFormaPagoXCajaBancoOperationCompleted
            End If
            ' Caja is at index 0, the dates at 1 and 2, and NombreBanco at 3. This array and the
            ' synchronous one must stay in step.
            Me.InvokeAsync("GetListadoVentasXFormaPagoXCajaBanco", New Object() {Caja, FechaInicio, FechaFin, NombreBanco}, Me.GetListadoVentasXFormaPagoXCajaBancoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback is private, so outside code learns about completion only through the
        ''' public event.
        ''' </summary>
        Private Sub OnGetListadoVentasXFormaPagoXCajaBancoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoVentasXFormaPagoXCajaBancoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoVentasXFormaPagoXCajaBancoCompleted(Me, New GetListadoVentasXFormaPagoXCajaBancoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only a date range is sent. No register, currency or payment filter reaches the server
        ''' from this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ConsultarAbonosFactCreditoTodas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarAbonosFactCreditoTodas(ByVal FechaInicio As Date, ByVal FechaFin As Date) As System.Data.DataSet
            ' Passing Nothing for either Date sends Date.MinValue, because Date is a value type
            ' and Nothing converts to its default.
            Dim results() As Object = Me.Invoke("ConsultarAbonosFactCreditoTodas", New Object() {FechaInicio, FechaFin})
            ' The data set is handed back without any filtering, so whatever rows the server
            ' returned for the range reach the caller unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The two dates are forwarded and the user state is left as Nothing.
        ''' </summary>
        Public Overloads Sub ConsultarAbonosFactCreditoTodasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date)
            Me.ConsultarAbonosFactCreditoTodasAsync(FechaInicio, FechaFin, Nothing)
        End Sub
        
        Public Overloads Sub ConsultarAbonosFactCreditoTodasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal userState As Object)
            If (Me.ConsultarAbonosFactCreditoTodasOperationCompleted Is Nothing) Then
                Me.ConsultarAbonosFactCreditoTodasOperationCompleted = AddressOf Me.OnConsultarAbonosFactCreditoTodasOperationCompleted
            End If
            ' Only the range is placed in the array; userState is passed as a separate argument
            ' and never serialized.
            Me.InvokeAsync("ConsultarAbonosFactCreditoTodas", New Object() {FechaInicio, FechaFin}, Me.ConsultarAbonosFactCreditoTodasOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarAbonosFactCreditoTodasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarAbonosFactCreditoTodasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is true only when the request was cancelled through CancelAsync with
                ' the same user state this call was given.
                RaiseEvent ConsultarAbonosFactCreditoTodasCompleted(Me, New ConsultarAbonosFactCreditoTodasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The element names here are FechaDesde and FechaHasta, not FechaInicio and FechaFin. The
        ''' two spellings are not interchangeable in the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCobrosPorDocumento", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCobrosPorDocumento(ByVal FechaDesde As Date, ByVal FechaHasta As Date) As System.Data.DataSet
            ' Invoke waits at most the proxy's Timeout, whose base default is 100000 milliseconds,
            ' that is 100 seconds. A wide range that takes the server longer than that fails with
            ' a WebException.
            Dim results() As Object = Me.Invoke("GetListadoCobrosPorDocumento", New Object() {FechaDesde, FechaHasta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoCobrosPorDocumentoAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date)
            ' This forwards the range and leaves the user state as Nothing.
            Me.GetListadoCobrosPorDocumentoAsync(FechaDesde, FechaHasta, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoCobrosPorDocumentoAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal userState As Object)
            If (Me.GetListadoCobrosPorDocumentoOperationCompleted Is Nothing) Then
                Me.GetListadoCobrosPorDocumentoOperationCompleted = AddressOf Me.OnGetListadoCobrosPorDocumentoOperationCompleted
            End If
            ' FechaDesde is at index 0 and FechaHasta at 1, as in the synchronous form.
            Me.InvokeAsync("GetListadoCobrosPorDocumento", New Object() {FechaDesde, FechaHasta}, Me.GetListadoCobrosPorDocumentoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoCobrosPorDocumentoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoCobrosPorDocumentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments carry the user state back unchanged, so a handler can match
                ' this completion to the call that started it.
                RaiseEvent GetListadoCobrosPorDocumentoCompleted(Me, New GetListadoCobrosPorDocumentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With no parameters, the request body holds only the wrapper element named after the
        ''' operation, together with the action string given here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetRespuestasAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRespuestasAll() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, because this operation declares no
            ' parameters. The request element goes out with no children.
            Dim results() As Object = Me.Invoke("GetRespuestasAll", New Object(-1) {})
            ' Element 0 is still the return value, even though the request carried nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Nothing lands in the userState parameter of the other overload, because that is its only
        ''' parameter.
        ''' </summary>
        Public Overloads Sub GetRespuestasAllAsync()
            Me.GetRespuestasAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The only argument is the user state. GetRespuestasAllAsync(x) passes x back in the
        ''' completed event and never sends it to the server.
        ''' </summary>
        Public Overloads Sub GetRespuestasAllAsync(ByVal userState As Object)
            If (Me.GetRespuestasAllOperationCompleted Is Nothing) Then
                Me.GetRespuestasAllOperationCompleted = AddressOf Me.OnGetRespuestasAllOperationCompleted
            End If
            ' A new empty array is created for each call, matching the synchronous form.
            Me.InvokeAsync("GetRespuestasAll", New Object(-1) {}, Me.GetRespuestasAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRespuestasAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRespuestasAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRespuestasAllCompleted(Me, New GetRespuestasAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CodRespuesta follows the two dates as the third value and is sent as a string, exactly
        ''' as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteRespuestasMerchant", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteRespuestasMerchant(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodRespuesta As String) As System.Data.DataSet
            ' A Date carries its time of day. A value set to midnight and one taken from Now on
            ' the same day therefore send different boundaries.
            Dim results() As Object = Me.Invoke("GetReporteRespuestasMerchant", New Object() {FechaDesde, FechaHasta, CodRespuesta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetReporteRespuestasMerchantAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodRespuesta As String)
            ' The three request values are forwarded, with Nothing as the user state.
            Me.GetReporteRespuestasMerchantAsync(FechaDesde, FechaHasta, CodRespuesta, Nothing)
        End Sub
        
        Public Overloads Sub GetReporteRespuestasMerchantAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodRespuesta As String, ByVal userState As Object)
            If (Me.GetReporteRespuestasMerchantOperationCompleted Is Nothing) Then
                Me.GetReporteRespuestasMerchantOperationCompleted = AddressOf Me.OnGetReporteRespuestasMerchantOperationCompleted
            End If
            ' FechaDesde is at index 0, FechaHasta at 1 and CodRespuesta at 2.
            Me.InvokeAsync("GetReporteRespuestasMerchant", New Object() {FechaDesde, FechaHasta, CodRespuesta}, Me.GetReporteRespuestasMerchantOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReporteRespuestasMerchantOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReporteRespuestasMerchantCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The data set reaches the handler only inside the event arguments. This class
                ' keeps no copy of the last result.
                RaiseEvent GetReporteRespuestasMerchantCompleted(Me, New GetReporteRespuestasMerchantCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation sends six values, more than any other here: two dates followed by four
        ''' strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ConsultarPagosOtrasMonedas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarPagosOtrasMonedas(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal Fpago As String, ByVal Moneda As String, ByVal FpagoIGTF As String) As System.Data.DataSet
            ' Fpago, Moneda and FpagoIGTF are all strings, so exchanging any two of them still
            ' compiles and sends, but it asks the server for a different combination. The six
            ' values must keep the order of the signature.
            Dim results() As Object = Me.Invoke("ConsultarPagosOtrasMonedas", New Object() {FechaInicio, FechaFin, CodCaja, Fpago, Moneda, FpagoIGTF})
            ' The caller receives only the data set. None of the six filter values are returned
            ' alongside it.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The six-argument overload forwards to the seven-argument one, where only the seventh
        ''' argument, userState, is kept out of the request.
        ''' </summary>
        Public Overloads Sub ConsultarPagosOtrasMonedasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal Fpago As String, ByVal Moneda As String, ByVal FpagoIGTF As String)
            Me.ConsultarPagosOtrasMonedasAsync(FechaInicio, FechaFin, CodCaja, Fpago, Moneda, FpagoIGTF, Nothing)
        End Sub
        
        ''' <summary>
        ''' This overload takes seven arguments; six are sent and the seventh is kept for the
        ''' completed event and CancelAsync.
        ''' </summary>
        Public Overloads Sub ConsultarPagosOtrasMonedasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal Fpago As String, ByVal Moneda As String, ByVal FpagoIGTF As String, ByVal userState As Object)
            If (Me.ConsultarPagosOtrasMonedasOperationCompleted Is Nothing) Then
                Me.ConsultarPagosOtrasMonedasOperationCompleted = AddressOf Me.OnConsultarPagosOtrasMonedasOperationCompleted
            End If
            ' Indexes 0 to 5 hold FechaInicio, FechaFin, CodCaja, Fpago, Moneda and FpagoIGTF.
            ' This is the same order as the synchronous method, while userState goes to
            ' InvokeAsync separately.
            Me.InvokeAsync("ConsultarPagosOtrasMonedas", New Object() {FechaInicio, FechaFin, CodCaja, Fpago, Moneda, FpagoIGTF}, Me.ConsultarPagosOtrasMonedasOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
