' Client-side SOAP proxy methods that send requests to a remote web service and return its string
' replies. Each operation comes in a blocking form and an event-based asynchronous form. The
' blocking form passes its arguments, in declared order, to Invoke and casts the first result slot
' to String. The asynchronous form lazily stores one completion delegate per operation in an
' instance field and hands it to InvokeAsync with an optional caller token. The matching
' On...Completed handler later turns the library's generic completion arguments into a typed
' event. Get operations send plain string keys, while Sincronizar operations upload a whole
' DataTable.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPR3
    
    Partial Public Class SAPR3WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes a SincronizarAlmacenSAPR3 call, whether it succeeded,
        ''' failed or was cancelled. The library posts it through the context captured when the call
        ''' started, so a handler started from a UI thread runs back on that thread.
        ''' </summary>
        Private Sub OnSincronizarAlmacenSAPR3OperationCompleted(ByVal arg As Object)
            ' SincronizarAlmacenSAPR3CompletedEvent is the hidden field Visual Basic generates
            ' behind the SincronizarAlmacenSAPR3Completed event. It is Nothing while no handler is
            ' attached, and in that case the result is dropped without building an event-args
            ' object.
            If (Not (Me.SincronizarAlmacenSAPR3CompletedEvent) Is Nothing) Then
                ' The parameter is typed Object to fit the callback delegate signature, but
                ' InvokeAsync passes an InvokeCompletedEventArgs, so this cast holds for callbacks
                ' wired up by this class.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. When Error is
                ' set or Cancelled is True the Results array carries no usable reply, so
                ' subscribers must check those two first.
                RaiseEvent SincronizarAlmacenSAPR3Completed(Me, New SincronizarAlmacenSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SOAP binding for this operation. The first argument becomes the SOAPAction header, and
        ''' both namespaces qualify the request and response wrapper elements. Literal serializes
        ''' parameters as plain XML, and Wrapped nests Mandante and Pais inside one element named
        ''' after the operation. These values must match the service description, or the server
        ''' rejects or misreads the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBancosSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBancosSAPR3(ByVal Mandante As String, ByVal Pais As String) As String
            ' Blocks until the reply arrives. Invoke finds this class's method by the string name
            ' to read its SOAP attribute, so the string must equal the method name and the array
            ' order must match the parameter order. A SOAP fault surfaces as a SoapException and a
            ' transport failure as a WebException.
            Dim results() As Object = Me.Invoke("GetBancosSAPR3", New Object() {Mandante, Pais})
            ' With the wrapped style the return value sits in slot 0 of the results array. A nil
            ' reply element casts to Nothing, not to an empty string, so callers should test for
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call with no token, so the completion event's UserState is Nothing and
        ''' concurrent calls of this operation cannot be told apart by their token.
        ''' </summary>
        Public Overloads Sub GetBancosSAPR3Async(ByVal Mandante As String, ByVal Pais As String)
            Me.GetBancosSAPR3Async(Mandante, Pais, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged as the completion event's UserState and is the key
        ''' CancelAsync uses to abort this particular call.
        ''' </summary>
        Public Overloads Sub GetBancosSAPR3Async(ByVal Mandante As String, ByVal Pais As String, ByVal userState As Object)
            ' The delegate is created on first use and cached for the life of this proxy instance,
            ' so every later async call reuses one instance that routes completions to
            ' OnGetBancosSAPR3OperationCompleted.
            If (Me.GetBancosSAPR3OperationCompleted Is Nothing) Then
                Me.GetBancosSAPR3OperationCompleted = AddressOf Me.OnGetBancosSAPR3OperationCompleted
            End If
            ' Returns at once while the request runs in the background. Server faults arrive later
            ' through the Error property of the completion arguments instead of being thrown here.
            Me.InvokeAsync("GetBancosSAPR3", New Object() {Mandante, Pais}, Me.GetBancosSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion side of GetBancosSAPR3Async. It builds nothing and raises nothing unless
        ''' GetBancosSAPR3Completed has a subscriber.
        ''' </summary>
        Private Sub OnGetBancosSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBancosSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with Me as sender, so one handler attached to several proxy
                ' instances can tell which one finished.
                RaiseEvent GetBancosSAPR3Completed(Me, New GetBancosSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding settings as the Get operations, but the single Datos parameter is a
        ''' DataTable, which XmlSerializer writes as a schema followed by its rows.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarBancosSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarBancosSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' The DataTable must have a TableName, or serializing it throws before any request is
            ' sent. An empty table is still sent, as a schema with no rows.
            Dim results() As Object = Me.Invoke("SincronizarBancosSAPR3", New Object() {Datos})
            ' The service answers an upload with a single string, again found in slot 0.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the token overload with Nothing, so the upload cannot be targeted by
        ''' CancelAsync through a token.
        ''' </summary>
        Public Overloads Sub SincronizarBancosSAPR3Async(ByVal Datos As System.Data.DataTable)
            Me.SincronizarBancosSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync may write the request after returning, so Datos should stay unchanged until
        ''' SincronizarBancosSAPR3Completed fires.
        ''' </summary>
        Public Overloads Sub SincronizarBancosSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            ' This field is checked and filled lazily. Replacing it would redirect completions of
            ' every later SincronizarBancosSAPR3Async call on this instance.
            If (Me.SincronizarBancosSAPR3OperationCompleted Is Nothing) Then
                Me.SincronizarBancosSAPR3OperationCompleted = AddressOf Me.OnSincronizarBancosSAPR3OperationCompleted
            End If
            Me.InvokeAsync("SincronizarBancosSAPR3", New Object() {Datos}, Me.SincronizarBancosSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Translates the library callback into the typed SincronizarBancosSAPR3Completed event.
        ''' </summary>
        Private Sub OnSincronizarBancosSAPR3OperationCompleted(ByVal arg As Object)
            ' Skips the event when nobody subscribed, so an async upload with no handler attached
            ' finishes silently, including when it failed.
            If (Not (Me.SincronizarBancosSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarBancosSAPR3Completed(Me, New SincronizarBancosSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-key variant: only Mandante is sent, so the wrapped request element has exactly
        ''' one child.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTasaCambioSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTasaCambioSAPR3(ByVal Mandante As String) As String
            ' Same lookup rule as the other Invoke calls: renaming GetTasaCambioSAPR3 without
            ' changing this string breaks the call at run time, not at compile time.
            Dim results() As Object = Me.Invoke("GetTasaCambioSAPR3", New Object() {Mandante})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Token-less start. The result can only be read through GetTasaCambioSAPR3Completed.
        ''' </summary>
        Public Overloads Sub GetTasaCambioSAPR3Async(ByVal Mandante As String)
            Me.GetTasaCambioSAPR3Async(Mandante, Nothing)
        End Sub
        
        Public Overloads Sub GetTasaCambioSAPR3Async(ByVal Mandante As String, ByVal userState As Object)
            ' The first async call on this instance creates the delegate, and later calls find it
            ' already set.
            If (Me.GetTasaCambioSAPR3OperationCompleted Is Nothing) Then
                Me.GetTasaCambioSAPR3OperationCompleted = AddressOf Me.OnGetTasaCambioSAPR3OperationCompleted
            End If
            ' The one-element argument array must stay in step with the single Mandante parameter
            ' declared above.
            Me.InvokeAsync("GetTasaCambioSAPR3", New Object() {Mandante}, Me.GetTasaCambioSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTasaCambioSAPR3OperationCompleted(ByVal arg As Object)
            ' Same subscriber check as the other handlers, using the generated backing field of
            ' GetTasaCambioSAPR3Completed.
            If (Not (Me.GetTasaCambioSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The cast is safe because this handler is only wired in through
                ' GetTasaCambioSAPR3OperationCompleted, which InvokeAsync calls with
                ' InvokeCompletedEventArgs.
                RaiseEvent GetTasaCambioSAPR3Completed(Me, New GetTasaCambioSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Upload counterpart for GetTasaCambioSAPR3, sending one DataTable and reading back one
        ''' string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarTasaCambioSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarTasaCambioSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' As with the other uploads, a DataTable without TableName fails during serialization
            ' inside Invoke.
            Dim results() As Object = Me.Invoke("SincronizarTasaCambioSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarTasaCambioSAPR3Async(ByVal Datos As System.Data.DataTable)
            Me.SincronizarTasaCambioSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the upload without blocking. The outcome, including any SoapException turned into
        ''' Error, arrives in SincronizarTasaCambioSAPR3Completed.
        ''' </summary>
        Public Overloads Sub SincronizarTasaCambioSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            If (Me.SincronizarTasaCambioSAPR3OperationCompleted Is Nothing) Then
                Me.SincronizarTasaCambioSAPR3OperationCompleted = AddressOf Me.OnSincronizarTasaCambioSAPR3OperationCompleted
            End If
            ' The callback cached just above is passed in, so completion lands in
            ' OnSincronizarTasaCambioSAPR3OperationCompleted.
            Me.InvokeAsync("SincronizarTasaCambioSAPR3", New Object() {Datos}, Me.SincronizarTasaCambioSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarTasaCambioSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarTasaCambioSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Cancelled so a handler can tell an aborted upload from a failed one.
                RaiseEvent SincronizarTasaCambioSAPR3Completed(Me, New SincronizarTasaCambioSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation is spelled GetImmpuestosSAPR3, which differs from
        ''' SincronizarImpuestosSAPR3. The action, the Invoke string and the method name must keep
        ''' that exact spelling to match the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetImmpuestosSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetImmpuestosSAPR3(ByVal Mandante As String, ByVal Pais As String) As String
            ' Mandante and Pais are sent in this order, the same as in the other two-key Get
            ' operations.
            Dim results() As Object = Me.Invoke("GetImmpuestosSAPR3", New Object() {Mandante, Pais})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetImmpuestosSAPR3Async(ByVal Mandante As String, ByVal Pais As String)
            Me.GetImmpuestosSAPR3Async(Mandante, Pais, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is optional, and the two-argument overload supplies Nothing.
        ''' </summary>
        Public Overloads Sub GetImmpuestosSAPR3Async(ByVal Mandante As String, ByVal Pais As String, ByVal userState As Object)
            If (Me.GetImmpuestosSAPR3OperationCompleted Is Nothing) Then
                Me.GetImmpuestosSAPR3OperationCompleted = AddressOf Me.OnGetImmpuestosSAPR3OperationCompleted
            End If
            ' Runs in the background. Until the completion event arrives, nothing is known about
            ' the tax reply.
            Me.InvokeAsync("GetImmpuestosSAPR3", New Object() {Mandante, Pais}, Me.GetImmpuestosSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetImmpuestosSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetImmpuestosSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the reply through GetImmpuestosSAPR3CompletedEventArgs, built
                ' here from the raw results array.
                RaiseEvent GetImmpuestosSAPR3Completed(Me, New GetImmpuestosSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Upload operation whose name uses the single-m spelling, unlike its Get counterpart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarImpuestosSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarImpuestosSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' Blocks the calling thread for the whole round trip, including serializing the table.
            Dim results() As Object = Me.Invoke("SincronizarImpuestosSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarImpuestosSAPR3Async(ByVal Datos As System.Data.DataTable)
            Me.SincronizarImpuestosSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the upload. The table reference is held until the request has been
        ''' written.
        ''' </summary>
        Public Overloads Sub SincronizarImpuestosSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            If (Me.SincronizarImpuestosSAPR3OperationCompleted Is Nothing) Then
                Me.SincronizarImpuestosSAPR3OperationCompleted = AddressOf Me.OnSincronizarImpuestosSAPR3OperationCompleted
            End If
            ' InvokeAsync receives the operation name, the arguments, the cached callback and the
            ' token, in the order the library expects.
            Me.InvokeAsync("SincronizarImpuestosSAPR3", New Object() {Datos}, Me.SincronizarImpuestosSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarImpuestosSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarImpuestosSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the original token, so callers running several uploads can match
                ' each reply.
                RaiseEvent SincronizarImpuestosSAPR3Completed(Me, New SincronizarImpuestosSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another single-key Get operation. Its request wrapper carries only Mandante.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaPrecioSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaPrecioSAPR3(ByVal Mandante As String) As String
            ' The string reply is returned as received, and nothing here parses or checks it.
            Dim results() As Object = Me.Invoke("GetListaPrecioSAPR3", New Object() {Mandante})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetListaPrecioSAPR3Async(ByVal Mandante As String)
            Me.GetListaPrecioSAPR3Async(Mandante, Nothing)
        End Sub
        
        ''' <summary>
        ''' Supplying a distinct userState per call lets one GetListaPrecioSAPR3Completed handler
        ''' sort concurrent replies.
        ''' </summary>
        Public Overloads Sub GetListaPrecioSAPR3Async(ByVal Mandante As String, ByVal userState As Object)
            If (Me.GetListaPrecioSAPR3OperationCompleted Is Nothing) Then
                Me.GetListaPrecioSAPR3OperationCompleted = AddressOf Me.OnGetListaPrecioSAPR3OperationCompleted
            End If
            ' Completion is routed through the cached delegate to
            ' OnGetListaPrecioSAPR3OperationCompleted.
            Me.InvokeAsync("GetListaPrecioSAPR3", New Object() {Mandante}, Me.GetListaPrecioSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListaPrecioSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListaPrecioSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled pass through untouched, so failures are never swallowed once
                ' a handler is attached.
                RaiseEvent GetListaPrecioSAPR3Completed(Me, New GetListaPrecioSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Upload counterpart for the price list. The action string and method name must stay
        ''' identical to the Invoke string below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarListaPrecioSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarListaPrecioSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' Serializes Datos into the wrapped request and blocks until the service's string
            ' answer or a fault arrives.
            Dim results() As Object = Me.Invoke("SincronizarListaPrecioSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarListaPrecioSAPR3Async(ByVal Datos As System.Data.DataTable)
            Me.SincronizarListaPrecioSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking upload. Keep Datos unchanged until the completed event fires.
        ''' </summary>
        Public Overloads Sub SincronizarListaPrecioSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            If (Me.SincronizarListaPrecioSAPR3OperationCompleted Is Nothing) Then
                Me.SincronizarListaPrecioSAPR3OperationCompleted = AddressOf Me.OnSincronizarListaPrecioSAPR3OperationCompleted
            End If
            ' Passes the cached SincronizarListaPrecioSAPR3OperationCompleted callback, created on
            ' first use just above.
            Me.InvokeAsync("SincronizarListaPrecioSAPR3", New Object() {Datos}, Me.SincronizarListaPrecioSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarListaPrecioSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarListaPrecioSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises SincronizarListaPrecioSAPR3Completed only when it has subscribers, as
                ' checked just above.
                RaiseEvent SincronizarListaPrecioSAPR3Completed(Me, New SincronizarListaPrecioSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Mandante and Division as the two wrapped child elements, in this order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVendedoresSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVendedoresSAPR3(ByVal Mandante As String, ByVal Division As String) As String
            ' Argument order here must match the declared parameters, Mandante first and Division
            ' second.
            Dim results() As Object = Me.Invoke("GetVendedoresSAPR3", New Object() {Mandante, Division})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetVendedoresSAPR3Async(ByVal Mandante As String, ByVal Division As String)
            Me.GetVendedoresSAPR3Async(Mandante, Division, Nothing)
        End Sub
        
        ''' <summary>
        ''' The three-argument form is the one that actually starts the call. The two-argument
        ''' overload funnels into it.
        ''' </summary>
        Public Overloads Sub GetVendedoresSAPR3Async(ByVal Mandante As String, ByVal Division As String, ByVal userState As Object)
            If (Me.GetVendedoresSAPR3OperationCompleted Is Nothing) Then
                Me.GetVendedoresSAPR3OperationCompleted = AddressOf Me.OnGetVendedoresSAPR3OperationCompleted
            End If
            ' Faults during this background call are reported through Error on
            ' GetVendedoresSAPR3CompletedEventArgs, not thrown.
            Me.InvokeAsync("GetVendedoresSAPR3", New Object() {Mandante, Division}, Me.GetVendedoresSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVendedoresSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVendedoresSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Built only after the subscriber check, so an unobserved call allocates no event
                ' arguments.
                RaiseEvent GetVendedoresSAPR3Completed(Me, New GetVendedoresSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The upload name is singular, SincronizarVendedorSAPR3, while the Get name is plural.
        ''' Both must match the service exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarVendedorSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarVendedorSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' Same DataTable rules as the other uploads: TableName must be set, and the call
            ' blocks until the reply arrives.
            Dim results() As Object = Me.Invoke("SincronizarVendedorSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarVendedorSAPR3Async(ByVal Datos As System.Data.DataTable)
            Me.SincronizarVendedorSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async upload entry point that takes a caller token.
        ''' </summary>
        Public Overloads Sub SincronizarVendedorSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            If (Me.SincronizarVendedorSAPR3OperationCompleted Is Nothing) Then
                Me.SincronizarVendedorSAPR3OperationCompleted = AddressOf Me.OnSincronizarVendedorSAPR3OperationCompleted
            End If
            ' Completion goes to OnSincronizarVendedorSAPR3OperationCompleted through the lazily
            ' cached delegate.
            Me.InvokeAsync("SincronizarVendedorSAPR3", New Object() {Datos}, Me.SincronizarVendedorSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarVendedorSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarVendedorSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarVendedorSAPR3Completed(Me, New SincronizarVendedorSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Mandante and Sociedad inside one wrapper element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPlanCuentaSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPlanCuentaSAPR3(ByVal Mandante As String, ByVal Sociedad As String) As String
            ' Blocking call. A SOAP fault from the service surfaces here as an exception.
            Dim results() As Object = Me.Invoke("GetPlanCuentaSAPR3", New Object() {Mandante, Sociedad})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetPlanCuentaSAPR3Async(ByVal Mandante As String, ByVal Sociedad As String)
            Me.GetPlanCuentaSAPR3Async(Mandante, Sociedad, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the cached GetPlanCuentaSAPR3OperationCompleted delegate after the first call.
        ''' </summary>
        Public Overloads Sub GetPlanCuentaSAPR3Async(ByVal Mandante As String, ByVal Sociedad As String, ByVal userState As Object)
            If (Me.GetPlanCuentaSAPR3OperationCompleted Is Nothing) Then
                Me.GetPlanCuentaSAPR3OperationCompleted = AddressOf Me.OnGetPlanCuentaSAPR3OperationCompleted
            End If
            ' The array holds Mandante then Sociedad, matching the wrapped element order the
            ' service expects.
            Me.InvokeAsync("GetPlanCuentaSAPR3", New Object() {Mandante, Sociedad}, Me.GetPlanCuentaSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPlanCuentaSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPlanCuentaSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments carry the plan-of-accounts reply string, along with
                ' any error.
                RaiseEvent GetPlanCuentaSAPR3Completed(Me, New GetPlanCuentaSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The upload is named SincronizarPlandeCuentaSAPR3, not after GetPlanCuentaSAPR3, so the
        ''' two spellings must not be unified here alone.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarPlandeCuentaSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarPlandeCuentaSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' The Invoke string repeats that exact spelling, which the method lookup depends on.
            Dim results() As Object = Me.Invoke("SincronizarPlandeCuentaSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarPlandeCuentaSAPR3Async(ByVal Datos As System.Data.DataTable)
            Me.SincronizarPlandeCuentaSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking upload. The result is available only through the completed event.
        ''' </summary>
        Public Overloads Sub SincronizarPlandeCuentaSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            If (Me.SincronizarPlandeCuentaSAPR3OperationCompleted Is Nothing) Then
                Me.SincronizarPlandeCuentaSAPR3OperationCompleted = AddressOf Me.OnSincronizarPlandeCuentaSAPR3OperationCompleted
            End If
            ' The callback and token are handed to the library, which invokes the callback once
            ' when the call ends.
            Me.InvokeAsync("SincronizarPlandeCuentaSAPR3", New Object() {Datos}, Me.SincronizarPlandeCuentaSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarPlandeCuentaSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarPlandeCuentaSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards UserState so the caller's token reaches the handler.
                RaiseEvent SincronizarPlandeCuentaSAPR3Completed(Me, New SincronizarPlandeCuentaSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-key currency query that sends only Mandante.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMonedasSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMonedasSAPR3(ByVal Mandante As String) As String
            ' Returns the raw string reply, and any parsing is left to the caller.
            Dim results() As Object = Me.Invoke("GetMonedasSAPR3", New Object() {Mandante})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetMonedasSAPR3Async(ByVal Mandante As String)
            Me.GetMonedasSAPR3Async(Mandante, Nothing)
        End Sub
        
        ''' <summary>
        ''' A token supplied here is also what CancelAsync needs to abort this call.
        ''' </summary>
        Public Overloads Sub GetMonedasSAPR3Async(ByVal Mandante As String, ByVal userState As Object)
            If (Me.GetMonedasSAPR3OperationCompleted Is Nothing) Then
                Me.GetMonedasSAPR3OperationCompleted = AddressOf Me.OnGetMonedasSAPR3OperationCompleted
            End If
            ' The request proceeds in the background, and this method does not wait for it.
            Me.InvokeAsync("GetMonedasSAPR3", New Object() {Mandante}, Me.GetMonedasSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMonedasSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMonedasSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the context that started the call, through the library's posting
                ' mechanism.
                RaiseEvent GetMonedasSAPR3Completed(Me, New GetMonedasSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Upload counterpart for currencies, with one DataTable parameter and a string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarMonedasSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarMonedasSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' Throws on a fault or a transport error instead of returning a status string.
            Dim results() As Object = Me.Invoke("SincronizarMonedasSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarMonedasSAPR3Async(ByVal Datos As System.Data.DataTable)
            Me.SincronizarMonedasSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async upload. Completion is reported in SincronizarMonedasSAPR3Completed.
        ''' </summary>
        Public Overloads Sub SincronizarMonedasSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            If (Me.SincronizarMonedasSAPR3OperationCompleted Is Nothing) Then
                Me.SincronizarMonedasSAPR3OperationCompleted = AddressOf Me.OnSincronizarMonedasSAPR3OperationCompleted
            End If
            ' The cached delegate, the argument array and the token are passed in the order
            ' InvokeAsync requires.
            Me.InvokeAsync("SincronizarMonedasSAPR3", New Object() {Datos}, Me.SincronizarMonedasSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarMonedasSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarMonedasSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is forwarded so a handler can ignore a reply that was aborted through
                ' CancelAsync.
                RaiseEvent SincronizarMonedasSAPR3Completed(Me, New SincronizarMonedasSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two-key query on Mandante and Pais, sharing the binding settings of the other
        ''' operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetRetencionesSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRetencionesSAPR3(ByVal Mandante As String, ByVal Pais As String) As String
            ' The order Mandante then Pais must match both the declared parameters and the
            ' service's wrapped elements.
            Dim results() As Object = Me.Invoke("GetRetencionesSAPR3", New Object() {Mandante, Pais})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetRetencionesSAPR3Async(ByVal Mandante As String, ByVal Pais As String)
            Me.GetRetencionesSAPR3Async(Mandante, Pais, Nothing)
        End Sub
        
        ''' <summary>
        ''' Entry point for async calls with a token. The two-argument overload passes Nothing.
        ''' </summary>
        Public Overloads Sub GetRetencionesSAPR3Async(ByVal Mandante As String, ByVal Pais As String, ByVal userState As Object)
            If (Me.GetRetencionesSAPR3OperationCompleted Is Nothing) Then
                Me.GetRetencionesSAPR3OperationCompleted = AddressOf Me.OnGetRetencionesSAPR3OperationCompleted
            End If
            ' Returns immediately. The reply or error arrives later through
            ' GetRetencionesSAPR3Completed.
            Me.InvokeAsync("GetRetencionesSAPR3", New Object() {Mandante, Pais}, Me.GetRetencionesSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler bound once through GetRetencionesSAPR3OperationCompleted.
        ''' </summary>
        Private Sub OnGetRetencionesSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRetencionesSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the generic completion data into GetRetencionesSAPR3CompletedEventArgs for
                ' typed access by subscribers.
                RaiseEvent GetRetencionesSAPR3Completed(Me, New GetRetencionesSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
