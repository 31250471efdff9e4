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
        ''' The SOAPAction and namespaces must equal the service's WSDL, or the server rejects the
        ''' request. With Wrapped style, each parameter name becomes an element name, so renaming a
        ''' parameter changes the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-services.example/ProfitGetFacturasSincronizar", RequestNamespace:="http://www.backoffice-services.example/", ResponseNamespace:="http://www.backoffice-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetFacturasSincronizar(ByVal FechaMinima As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String) As System.Data.DataSet
            ' Invoke finds the SOAP metadata by this method name on the class, so the string must
            ' match the method carrying the attribute. The array must list the arguments in
            ' parameter order.
            Dim results() As Object = Me.Invoke("ProfitGetFacturasSincronizar", New Object() {FechaMinima, IdSucursal, Caso, SubCaso})
            ' results(0) holds the return value. A missing or nil response casts to Nothing, so
            ' callers must handle a Nothing DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the call and returns at once, so the result reaches code only through the
        ''' ProfitGetFacturasSincronizarCompleted event. With userState left as Nothing, handlers
        ''' cannot tell apart two overlapping calls made this way.
        ''' </summary>
        Public Overloads Sub ProfitGetFacturasSincronizarAsync(ByVal FechaMinima As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String)
            ' This overload passes Nothing as userState.
            Me.ProfitGetFacturasSincronizarAsync(FechaMinima, IdSucursal, Caso, SubCaso, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged in the completion event arguments, so a distinct object
        ''' per call lets a handler match each result to the request that started it. The same
        ''' object can be given to CancelAsync to cancel that call.
        ''' </summary>
        Public Overloads Sub ProfitGetFacturasSincronizarAsync(ByVal FechaMinima As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal userState As Object)
            ' The delegate is created on first use and reused for every later asynchronous call of
            ' this operation.
            If (Me.ProfitGetFacturasSincronizarOperationCompleted Is Nothing) Then
                ' AddressOf binds this instance, so the cached delegate keeps the proxy as its
                ' target. Storing it in the field means one delegate serves all calls rather than
                ' one per call.
                Me.ProfitGetFacturasSincronizarOperationCompleted = AddressOf Me.OnProfitGetFacturasSincronizarOperationCompleted
            End If
            ' Completion is posted through the synchronization context captured when the call
            ' starts. Handlers therefore run on the caller's thread, such as a UI thread, and not
            ' on a worker thread.
            Me.InvokeAsync("ProfitGetFacturasSincronizar", New Object() {FechaMinima, IdSucursal, Caso, SubCaso}, Me.ProfitGetFacturasSincronizarOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class once per finished asynchronous call of this operation, whether
        ''' it succeeded, failed or was cancelled. arg carries that outcome.
        ''' </summary>
        Private Sub OnProfitGetFacturasSincronizarOperationCompleted(ByVal arg As Object)
            ' This reads the hidden field Visual Basic creates behind the completion event. It is
            ' Nothing while no handler is subscribed, so the result is dropped without building
            ' event arguments.
            If (Not (Me.ProfitGetFacturasSincronizarCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs for calls started through
                ' InvokeAsync, so this cast holds for every callback it posts.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures and cancellation arrive here in Error and Cancelled rather than as
                ' thrown exceptions. Handlers must check them before reading the result.
                RaiseEvent ProfitGetFacturasSincronizarCompleted(Me, New ProfitGetFacturasSincronizarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches invoice data keyed by five strings and returns it as a DataSet. No argument is
        ''' checked or converted on this side, so any format rules for these values are the
        ''' service's.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-services.example/ProfitGetFacturasProfitDsALL", RequestNamespace:="http://www.backoffice-services.example/", ResponseNamespace:="http://www.backoffice-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetFacturasProfitDsALL(ByVal NumFactura As String, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal Moneda As String) As System.Data.DataSet
            ' All five strings are sent as given. A Nothing argument is serialized as a missing or
            ' nil element, and the service decides how to treat it.
            Dim results() As Object = Me.Invoke("ProfitGetFacturasProfitDsALL", New Object() {NumFactura, IdSucursal, Caso, SubCaso, Moneda})
            ' The DataSet is rebuilt from the returned XML, so its tables and columns follow the
            ' schema the service sends rather than any type declared in this class.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetFacturasProfitDsALLAsync(ByVal NumFactura As String, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal Moneda As String)
            ' Forwards to the userState overload so both entry points share one path to
            ' InvokeAsync.
            Me.ProfitGetFacturasProfitDsALLAsync(NumFactura, IdSucursal, Caso, SubCaso, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' The five strings must keep this order, which is the order the blocking method uses,
        ''' because the same array position maps to the same element name in both.
        ''' </summary>
        Public Overloads Sub ProfitGetFacturasProfitDsALLAsync(ByVal NumFactura As String, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.ProfitGetFacturasProfitDsALLOperationCompleted Is Nothing) Then
                ' The delegate is created only the first time; later calls through either overload
                ' reuse this field.
                Me.ProfitGetFacturasProfitDsALLOperationCompleted = AddressOf Me.OnProfitGetFacturasProfitDsALLOperationCompleted
            End If
            ' The argument array is built at call time. The request goes out and the reply comes
            ' back without blocking the caller, and the result is delivered through
            ' OnProfitGetFacturasProfitDsALLOperationCompleted.
            Me.InvokeAsync("ProfitGetFacturasProfitDsALL", New Object() {NumFactura, IdSucursal, Caso, SubCaso, Moneda}, Me.ProfitGetFacturasProfitDsALLOperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetFacturasProfitDsALLOperationCompleted(ByVal arg As Object)
            ' Reads the hidden field behind ProfitGetFacturasProfitDsALLCompleted. With no
            ' subscriber the reply is discarded and no event arguments are allocated.
            If (Not (Me.ProfitGetFacturasProfitDsALLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments receive the whole Results array, in which index 0 holds the
                ' return value, as in the blocking call.
                RaiseEvent ProfitGetFacturasProfitDsALLCompleted(Me, New ProfitGetFacturasProfitDsALLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet the caller has built and returns the service's reply as a String. What
        ''' that text contains is decided by the service, not by this method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-services.example/InsertFacturaRealizadaProfit", RequestNamespace:="http://www.backoffice-services.example/", ResponseNamespace:="http://www.backoffice-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertFacturaRealizadaProfit(ByVal DsALL As System.Data.DataSet) As String
            ' A DataSet travels as XML with its schema, so the service receives the tables as
            ' defined on the client.
            Dim results() As Object = Me.Invoke("InsertFacturaRealizadaProfit", New Object() {DsALL})
            ' A nil reply casts to Nothing, so callers testing the returned String need to allow
            ' for Nothing as well as for text.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InsertFacturaRealizadaProfitAsync(ByVal DsALL As System.Data.DataSet)
            ' Forwards with Nothing as userState, giving the same single path into InvokeAsync as
            ' the other short overloads.
            Me.InsertFacturaRealizadaProfitAsync(DsALL, Nothing)
        End Sub
        
        Public Overloads Sub InsertFacturaRealizadaProfitAsync(ByVal DsALL As System.Data.DataSet, ByVal userState As Object)
            If (Me.InsertFacturaRealizadaProfitOperationCompleted Is Nothing) Then
                ' The delegate is cached here on first use, the same pattern as the other
                ' operations, each with its own field.
                Me.InsertFacturaRealizadaProfitOperationCompleted = AddressOf Me.OnInsertFacturaRealizadaProfitOperationCompleted
            End If
            ' DsALL is passed by reference in the array. The proxy holds no copy of its own, so
            ' the caller should treat the DataSet as in use until the completion event fires.
            Me.InvokeAsync("InsertFacturaRealizadaProfit", New Object() {DsALL}, Me.InsertFacturaRealizadaProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertFacturaRealizadaProfitOperationCompleted(ByVal arg As Object)
            ' Nothing is raised unless InsertFacturaRealizadaProfitCompleted has a subscriber.
            If (Not (Me.InsertFacturaRealizadaProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are copied into the event arguments unchanged, so a failed
                ' insert surfaces only there, not as an exception from the Async call.
                RaiseEvent InsertFacturaRealizadaProfitCompleted(Me, New InsertFacturaRealizadaProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' NumFactura is an Integer here but a String in ProfitGetFacturasProfitDsALL. Each type
        ''' must stay as this operation declares it, or the element type sent no longer matches.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-services.example/UpdateFacturaEnviadoAKLKProfit", RequestNamespace:="http://www.backoffice-services.example/", ResponseNamespace:="http://www.backoffice-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaEnviadoAKLKProfit(ByVal NumFactura As Integer, ByVal CodCliente As String, ByVal Caso As String, ByVal SubCaso As String) As String
            ' The Integer is boxed into the Object array, and the serializer writes it by its
            ' runtime type as an int element, while the three strings go out as given.
            Dim results() As Object = Me.Invoke("UpdateFacturaEnviadoAKLKProfit", New Object() {NumFactura, CodCliente, Caso, SubCaso})
            ' The reply is cast straight to String; a nil reply gives Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateFacturaEnviadoAKLKProfitAsync(ByVal NumFactura As Integer, ByVal CodCliente As String, ByVal Caso As String, ByVal SubCaso As String)
            ' Forwards with Nothing as userState.
            Me.UpdateFacturaEnviadoAKLKProfitAsync(NumFactura, CodCliente, Caso, SubCaso, Nothing)
        End Sub
        
        ''' <summary>
        ''' The parameter order here must match the blocking method, because both send the array
        ''' positions under the same element names.
        ''' </summary>
        Public Overloads Sub UpdateFacturaEnviadoAKLKProfitAsync(ByVal NumFactura As Integer, ByVal CodCliente As String, ByVal Caso As String, ByVal SubCaso As String, ByVal userState As Object)
            If (Me.UpdateFacturaEnviadoAKLKProfitOperationCompleted Is Nothing) Then
                Me.UpdateFacturaEnviadoAKLKProfitOperationCompleted = AddressOf Me.OnUpdateFacturaEnviadoAKLKProfitOperationCompleted
            End If
            ' Returns immediately; the completion handler below runs on the captured context once
            ' the reply or a failure arrives.
            Me.InvokeAsync("UpdateFacturaEnviadoAKLKProfit", New Object() {NumFactura, CodCliente, Caso, SubCaso}, Me.UpdateFacturaEnviadoAKLKProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFacturaEnviadoAKLKProfitOperationCompleted(ByVal arg As Object)
            ' The reply is dropped when no handler is attached to
            ' UpdateFacturaEnviadoAKLKProfitCompleted.
            If (Not (Me.UpdateFacturaEnviadoAKLKProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole InvokeCompletedEventArgs content is passed through without inspection,
                ' so checking Error and Cancelled is left to the subscriber.
                RaiseEvent UpdateFacturaEnviadoAKLKProfitCompleted(Me, New UpdateFacturaEnviadoAKLKProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no input; which rows come back in the DataSet is decided entirely by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-services.example/GetGrupoArticuloPorIntegrarProfit", RequestNamespace:="http://www.backoffice-services.example/", ResponseNamespace:="http://www.backoffice-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoArticuloPorIntegrarProfit() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, so the operation is invoked with no
            ' parameters.
            Dim results() As Object = Me.Invoke("GetGrupoArticuloPorIntegrarProfit", New Object(-1) {})
            ' As with the other DataSet operations, a nil reply casts to Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetGrupoArticuloPorIntegrarProfitAsync()
            ' Forwards with Nothing as userState.
            Me.GetGrupoArticuloPorIntegrarProfitAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetGrupoArticuloPorIntegrarProfitAsync(ByVal userState As Object)
            If (Me.GetGrupoArticuloPorIntegrarProfitOperationCompleted Is Nothing) Then
                Me.GetGrupoArticuloPorIntegrarProfitOperationCompleted = AddressOf Me.OnGetGrupoArticuloPorIntegrarProfitOperationCompleted
            End If
            ' The same zero-length array as in the blocking call is used, so the request element
            ' carries no child parameters.
            Me.InvokeAsync("GetGrupoArticuloPorIntegrarProfit", New Object(-1) {}, Me.GetGrupoArticuloPorIntegrarProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGrupoArticuloPorIntegrarProfitOperationCompleted(ByVal arg As Object)
            ' With no subscriber the result is discarded.
            If (Not (Me.GetGrupoArticuloPorIntegrarProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The arguments are built only when a handler exists, so no result object is made
                ' for an unobserved call.
                RaiseEvent GetGrupoArticuloPorIntegrarProfitCompleted(Me, New GetGrupoArticuloPorIntegrarProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two DataSets in one request and returns the service's text reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-services.example/ProfitIntegrarGrupoArticulo", RequestNamespace:="http://www.backoffice-services.example/", ResponseNamespace:="http://www.backoffice-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarGrupoArticulo(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' The two DataSets are sent in this order as separate elements. Swapping them would
            ' send data under the wrong parameter name.
            Dim results() As Object = Me.Invoke("ProfitIntegrarGrupoArticulo", New Object() {Datos, DatosConfiguracion})
            ' The reply is cast to String and can be Nothing if the response carries no value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitIntegrarGrupoArticuloAsync(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            ' Forwards both DataSets in the same order, with Nothing as userState.
            Me.ProfitIntegrarGrupoArticuloAsync(Datos, DatosConfiguracion, Nothing)
        End Sub
        
        Public Overloads Sub ProfitIntegrarGrupoArticuloAsync(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitIntegrarGrupoArticuloOperationCompleted Is Nothing) Then
                ' The delegate is cached in its own field, so this operation's callbacks never go
                ' to another operation's handler.
                Me.ProfitIntegrarGrupoArticuloOperationCompleted = AddressOf Me.OnProfitIntegrarGrupoArticuloOperationCompleted
            End If
            ' The argument order Datos then DatosConfiguration must match the blocking method,
            ' since the array positions decide which element name each DataSet is sent under.
            Me.InvokeAsync("ProfitIntegrarGrupoArticulo", New Object() {Datos, DatosConfiguracion}, Me.ProfitIntegrarGrupoArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitIntegrarGrupoArticuloOperationCompleted(ByVal arg As Object)
            ' With no subscriber to ProfitIntegrarGrupoArticuloCompleted, the outcome, including
            ' any error, is discarded without notice.
            If (Not (Me.ProfitIntegrarGrupoArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through as received from the
                ' base class.
                RaiseEvent ProfitIntegrarGrupoArticuloCompleted(Me, New ProfitIntegrarGrupoArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one DataSet and returns the service's reply as a String, whose meaning the service
        ''' defines.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-services.example/UpdateGrupoArticuloIntegrado", RequestNamespace:="http://www.backoffice-services.example/", ResponseNamespace:="http://www.backoffice-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateGrupoArticuloIntegrado(ByVal Datos As System.Data.DataSet) As String
            ' The single DataSet is wrapped in a one-element array.
            Dim results() As Object = Me.Invoke("UpdateGrupoArticuloIntegrado", New Object() {Datos})
            ' A nil reply casts to Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateGrupoArticuloIntegradoAsync(ByVal Datos As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.UpdateGrupoArticuloIntegradoAsync(Datos, Nothing)
        End Sub
        
        Public Overloads Sub UpdateGrupoArticuloIntegradoAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.UpdateGrupoArticuloIntegradoOperationCompleted Is Nothing) Then
                ' The delegate is created once and reused for later calls.
                Me.UpdateGrupoArticuloIntegradoOperationCompleted = AddressOf Me.OnUpdateGrupoArticuloIntegradoOperationCompleted
            End If
            ' The caller keeps ownership of Datos; it is referenced, not copied, by this call.
            Me.InvokeAsync("UpdateGrupoArticuloIntegrado", New Object() {Datos}, Me.UpdateGrupoArticuloIntegradoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateGrupoArticuloIntegradoOperationCompleted(ByVal arg As Object)
            ' The outcome is dropped when UpdateGrupoArticuloIntegradoCompleted has no handler.
            If (Not (Me.UpdateGrupoArticuloIntegradoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any failure reaches the subscriber only through the Error value in these
                ' arguments.
                RaiseEvent UpdateGrupoArticuloIntegradoCompleted(Me, New UpdateGrupoArticuloIntegradoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the group query, it sends no arguments and returns whatever DataSet the service
        ''' selects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-services.example/GetSubGrupoArticuloPorIntegrarProfit", RequestNamespace:="http://www.backoffice-services.example/", ResponseNamespace:="http://www.backoffice-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubGrupoArticuloPorIntegrarProfit() As System.Data.DataSet
            ' The zero-length array gives an empty request element.
            Dim results() As Object = Me.Invoke("GetSubGrupoArticuloPorIntegrarProfit", New Object(-1) {})
            ' A nil reply casts to Nothing, so callers must check the DataSet before reading its
            ' tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSubGrupoArticuloPorIntegrarProfitAsync()
            ' Forwards with Nothing as userState, so overlapping calls made through this overload
            ' cannot be told apart in their completion events.
            Me.GetSubGrupoArticuloPorIntegrarProfitAsync(Nothing)
        End Sub
        
    End Class
    
End Namespace
