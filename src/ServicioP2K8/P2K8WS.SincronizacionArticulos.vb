' Calls a set of remote SOAP operations that read reference tables as DataSets, or send DataSets
' and get back a String reply. Each operation has the same parts: a synchronous function that
' passes its arguments, in order, to Invoke and casts the first result; an Async overload without
' userState that forwards Nothing; a full Async overload that caches a per-instance completion
' delegate and calls InvokeAsync; and a private handler that wraps the InvokeCompletedEventArgs
' and raises the matching Completed event. The only state shared across calls is those cached
' delegates and the event backing fields. Attach a handler to the Completed event before the reply
' arrives, because a reply that arrives with no handler is dropped.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K8

    Partial Public Class P2K8WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        '''<remarks/>
        Public Overloads Sub ProfitGetAlmacenes2K8Async(ByVal CodigoSucursal As String, ByVal userState As Object)
            ' The delegate field starts as Nothing and is set on the first async call, so this
            ' instance reuses one SendOrPostCallback for every later ProfitGetAlmacenes2K8 call
            ' instead of making a new one each time.
            If (Me.ProfitGetAlmacenes2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetAlmacenes2K8OperationCompleted = AddressOf Me.OnProfitGetAlmacenes2K8OperationCompleted
            End If
            ' CodigoSucursal is the only element of the argument array. InvokeAsync returns at
            ' once, and the reply later reaches the callback together with userState, which lets a
            ' handler tell overlapping calls apart.
            Me.InvokeAsync("ProfitGetAlmacenes2K8", New Object() {CodigoSucursal}, Me.ProfitGetAlmacenes2K8OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs once for each async call, whether it succeeded, failed or was cancelled; arg is the
        ''' InvokeCompletedEventArgs that InvokeAsync builds for the callback.
        ''' </summary>
        Private Sub OnProfitGetAlmacenes2K8OperationCompleted(ByVal arg As Object)
            ' VB creates ProfitGetAlmacenes2K8CompletedEvent as the hidden backing field of the
            ' ProfitGetAlmacenes2K8Completed event. It is Nothing when no handler is attached, and
            ' then the reply, including any error it carries, is discarded without notice.
            If (Not (Me.ProfitGetAlmacenes2K8CompletedEvent) Is Nothing) Then
                ' The cast cannot fail for callbacks that come from InvokeAsync. Calling this
                ' handler directly with any other object would throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed to the typed args in that
                ' order, so handlers receive the caller's userState unchanged.
                RaiseEvent ProfitGetAlmacenes2K8Completed(Me, New ProfitGetAlmacenes2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarAlmacen2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitSincronizarAlmacen2K8(ByVal Datos As System.Data.DataSet) As String
            ' Invoke blocks until the server answers. It sends Datos as the single child of the
            ' wrapper element in the request namespace given by the attribute above, and throws if
            ' the transport fails or the server returns a SOAP fault.
            Dim results() As Object = Me.Invoke("ProfitSincronizarAlmacen2K8", New Object() {Datos})
            ' The return value is element 0 of the results array. A null reply becomes Nothing,
            ' and a reply of any other type makes CType throw InvalidCastException.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarAlmacen2K8Async(ByVal Datos As System.Data.DataSet)
            ' With Nothing as userState, a handler cannot tell this call apart from other pending
            ' ProfitSincronizarAlmacen2K8 calls on the same instance.
            Me.ProfitSincronizarAlmacen2K8Async(Datos, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarAlmacen2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Only the first async call on this instance assigns the handler here. If the field is
            ' reassigned later, later completions go to the new delegate.
            If (Me.ProfitSincronizarAlmacen2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarAlmacen2K8OperationCompleted = AddressOf Me.OnProfitSincronizarAlmacen2K8OperationCompleted
            End If
            ' The string must match the name of the synchronous method, because InvokeAsync uses
            ' it to find the SOAP action and the parameter layout from that method's attribute.
            Me.InvokeAsync("ProfitSincronizarAlmacen2K8", New Object() {Datos}, Me.ProfitSincronizarAlmacen2K8OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs on the synchronization context that was current when InvokeAsync was called, so in
        ''' a UI application the Completed handler runs on the UI thread.
        ''' </summary>
        Private Sub OnProfitSincronizarAlmacen2K8OperationCompleted(ByVal arg As Object)
            ' Testing for subscribers first means no event args are allocated when nobody is
            ' listening.
            If (Not (Me.ProfitSincronizarAlmacen2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args object exposes the reply to the handler. Error is set when the
                ' call failed, and Cancelled when it was cancelled.
                RaiseEvent ProfitSincronizarAlmacen2K8Completed(Me, New ProfitSincronizarAlmacen2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetImpuestos2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitGetImpuestos2K8() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, because -1 is the upper bound and so gives
            ' 0 elements; this matches an operation with no parameters. New Object(0) {} would
            ' instead hold one Nothing element, which the operation does not declare.
            Dim results() As Object = Me.Invoke("ProfitGetImpuestos2K8", New Object(-1) {})
            ' The DataSet is deserialised from the response body. A reply without a value gives
            ' Nothing, so check for Nothing before reading tables.
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitGetImpuestos2K8Async()
            ' Forwards Nothing as userState to the overload below.
            Me.ProfitGetImpuestos2K8Async(Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitGetImpuestos2K8Async(ByVal userState As Object)
            ' The delegate is created lazily, and each instance gets its own copy.
            If (Me.ProfitGetImpuestos2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetImpuestos2K8OperationCompleted = AddressOf Me.OnProfitGetImpuestos2K8OperationCompleted
            End If
            ' The empty argument array here must stay in step with the empty array used by the
            ' synchronous ProfitGetImpuestos2K8.
            Me.InvokeAsync("ProfitGetImpuestos2K8", New Object(-1) {}, Me.ProfitGetImpuestos2K8OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Turns the generic completion data into ProfitGetImpuestos2K8CompletedEventArgs for
        ''' subscribers.
        ''' </summary>
        Private Sub OnProfitGetImpuestos2K8OperationCompleted(ByVal arg As Object)
            ' When no handler is attached, a failed call leaves no trace, because the Error value
            ' is never surfaced.
            If (Not (Me.ProfitGetImpuestos2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetImpuestos2K8Completed(Me, New ProfitGetImpuestos2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarImpuestos2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitSincronizarImpuestos2K8(ByVal Datos As System.Data.DataSet) As String
            ' Invoke serialises the whole of Datos in one request message. A DataSet with many
            ' rows becomes one large request, and the call blocks until the reply arrives.
            Dim results() As Object = Me.Invoke("ProfitSincronizarImpuestos2K8", New Object() {Datos})
            ' Element 0 carries the String returned by the operation, or Nothing if the server
            ' sent no value.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarImpuestos2K8Async(ByVal Datos As System.Data.DataSet)
            ' Delegates to the two-argument overload with no caller state.
            Me.ProfitSincronizarImpuestos2K8Async(Datos, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarImpuestos2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Cached delegate check: the first call on this instance creates the callback, and
            ' later calls reuse it.
            If (Me.ProfitSincronizarImpuestos2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarImpuestos2K8OperationCompleted = AddressOf Me.OnProfitSincronizarImpuestos2K8OperationCompleted
            End If
            ' Datos goes in as the single argument, in the same position the synchronous
            ' ProfitSincronizarImpuestos2K8 uses.
            Me.InvokeAsync("ProfitSincronizarImpuestos2K8", New Object() {Datos}, Me.ProfitSincronizarImpuestos2K8OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for ProfitSincronizarImpuestos2K8; it is reached only through the
        ''' delegate assigned above.
        ''' </summary>
        Private Sub OnProfitSincronizarImpuestos2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarImpuestos2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is the object the caller passed to the Async overload, or Nothing when
                ' the one-argument overload was used.
                RaiseEvent ProfitSincronizarImpuestos2K8Completed(Me, New ProfitSincronizarImpuestos2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetMonedas2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitGetMonedas2K8() As System.Data.DataSet
            ' Sends no parameters, so the request body holds only the empty wrapper element for
            ' ProfitGetMonedas2K8.
            Dim results() As Object = Me.Invoke("ProfitGetMonedas2K8", New Object(-1) {})
            ' A reply whose element 0 is not a DataSet makes this CType throw
            ' InvalidCastException, not return Nothing.
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitGetMonedas2K8Async()
            ' Forwards to the userState overload with Nothing.
            Me.ProfitGetMonedas2K8Async(Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitGetMonedas2K8Async(ByVal userState As Object)
            ' The lazy assignment keeps one delegate per instance for ProfitGetMonedas2K8
            ' completions.
            If (Me.ProfitGetMonedas2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetMonedas2K8OperationCompleted = AddressOf Me.OnProfitGetMonedas2K8OperationCompleted
            End If
            ' The operation name passed here is looked up against the method of the same name, so
            ' renaming either one alone breaks the call at run time.
            Me.InvokeAsync("ProfitGetMonedas2K8", New Object(-1) {}, Me.ProfitGetMonedas2K8OperationCompleted, userState)
        End Sub

        Private Sub OnProfitGetMonedas2K8OperationCompleted(ByVal arg As Object)
            ' Skips building event args when ProfitGetMonedas2K8Completed has no handlers.
            If (Not (Me.ProfitGetMonedas2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Completed event is raised with Me as sender, so one handler shared by
                ' several instances can tell which instance finished.
                RaiseEvent ProfitGetMonedas2K8Completed(Me, New ProfitGetMonedas2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarMonedas2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitSincronizarMonedas2K8(ByVal Datos As System.Data.DataSet) As String
            ' Synchronous upload of Datos. SOAP faults surface here as exceptions rather than as a
            ' returned String.
            Dim results() As Object = Me.Invoke("ProfitSincronizarMonedas2K8", New Object() {Datos})
            ' The reply String is returned unchanged, without checking its contents.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarMonedas2K8Async(ByVal Datos As System.Data.DataSet)
            ' Nothing as userState; see the two-argument overload.
            Me.ProfitSincronizarMonedas2K8Async(Datos, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarMonedas2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is created once per instance on the first async call.
            If (Me.ProfitSincronizarMonedas2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarMonedas2K8OperationCompleted = AddressOf Me.OnProfitSincronizarMonedas2K8OperationCompleted
            End If
            ' InvokeAsync starts the request and returns at once; the result arrives only through
            ' ProfitSincronizarMonedas2K8Completed.
            Me.InvokeAsync("ProfitSincronizarMonedas2K8", New Object() {Datos}, Me.ProfitSincronizarMonedas2K8OperationCompleted, userState)
        End Sub

        Private Sub OnProfitSincronizarMonedas2K8OperationCompleted(ByVal arg As Object)
            ' With no subscriber, the reply from ProfitSincronizarMonedas2K8 is dropped here.
            If (Not (Me.ProfitSincronizarMonedas2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged from the
                ' InvokeCompletedEventArgs.
                RaiseEvent ProfitSincronizarMonedas2K8Completed(Me, New ProfitSincronizarMonedas2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetVendedores2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitGetVendedores2K8() As System.Data.DataSet
            ' Parameterless call: the zero-length array sends no child elements inside the request
            ' wrapper.
            Dim results() As Object = Me.Invoke("ProfitGetVendedores2K8", New Object(-1) {})
            ' Callers receive Nothing if the server sends no DataSet.
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitGetVendedores2K8Async()
            ' Supplies Nothing as userState.
            Me.ProfitGetVendedores2K8Async(Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitGetVendedores2K8Async(ByVal userState As Object)
            ' Same lazy delegate pattern as the other operations; the field is specific to
            ' ProfitGetVendedores2K8.
            If (Me.ProfitGetVendedores2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetVendedores2K8OperationCompleted = AddressOf Me.OnProfitGetVendedores2K8OperationCompleted
            End If
            ' The empty array matches the synchronous ProfitGetVendedores2K8, which also sends no
            ' parameters.
            Me.InvokeAsync("ProfitGetVendedores2K8", New Object(-1) {}, Me.ProfitGetVendedores2K8OperationCompleted, userState)
        End Sub

        Private Sub OnProfitGetVendedores2K8OperationCompleted(ByVal arg As Object)
            ' Handlers attached after the reply has already been dispatched do not receive it.
            If (Not (Me.ProfitGetVendedores2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds ProfitGetVendedores2K8CompletedEventArgs from the four
                ' InvokeCompletedEventArgs values and raises the event.
                RaiseEvent ProfitGetVendedores2K8Completed(Me, New ProfitGetVendedores2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarVendedor2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitSincronizarVendedor2K8(ByVal Datos As System.Data.DataSet) As String
            ' Datos is the only argument, sent in position 0 of the parameter array.
            Dim results() As Object = Me.Invoke("ProfitSincronizarVendedor2K8", New Object() {Datos})
            ' The String reply is returned as is; a null reply becomes Nothing.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarVendedor2K8Async(ByVal Datos As System.Data.DataSet)
            ' Forwards to the overload that takes userState.
            Me.ProfitSincronizarVendedor2K8Async(Datos, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarVendedor2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' The first async call on this instance wires
            ' OnProfitSincronizarVendedor2K8OperationCompleted as the callback.
            If (Me.ProfitSincronizarVendedor2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarVendedor2K8OperationCompleted = AddressOf Me.OnProfitSincronizarVendedor2K8OperationCompleted
            End If
            ' Passing a distinct userState per call lets a handler match each completion to the
            ' DataSet it sent.
            Me.InvokeAsync("ProfitSincronizarVendedor2K8", New Object() {Datos}, Me.ProfitSincronizarVendedor2K8OperationCompleted, userState)
        End Sub

        Private Sub OnProfitSincronizarVendedor2K8OperationCompleted(ByVal arg As Object)
            ' No handlers means the completion, including any exception in Error, is ignored.
            If (Not (Me.ProfitSincronizarVendedor2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ProfitSincronizarVendedor2K8Completed with this instance as sender.
                RaiseEvent ProfitSincronizarVendedor2K8Completed(Me, New ProfitSincronizarVendedor2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetArticulosAll2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitGetArticulosAll2K8() As System.Data.DataSet
            ' Requests the full set returned by ProfitGetArticulosAll2K8, with no parameters, in
            ' one blocking call.
            Dim results() As Object = Me.Invoke("ProfitGetArticulosAll2K8", New Object(-1) {})
            ' A large reply is fully deserialised into the DataSet before this line returns.
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitGetArticulosAll2K8Async()
            ' Nothing is used as userState.
            Me.ProfitGetArticulosAll2K8Async(Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitGetArticulosAll2K8Async(ByVal userState As Object)
            ' The cached delegate avoids allocating a new callback on every async call for this
            ' operation.
            If (Me.ProfitGetArticulosAll2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetArticulosAll2K8OperationCompleted = AddressOf Me.OnProfitGetArticulosAll2K8OperationCompleted
            End If
            ' Returns at once; subscribe to ProfitGetArticulosAll2K8Completed before calling if
            ' the reply matters.
            Me.InvokeAsync("ProfitGetArticulosAll2K8", New Object(-1) {}, Me.ProfitGetArticulosAll2K8OperationCompleted, userState)
        End Sub

        Private Sub OnProfitGetArticulosAll2K8OperationCompleted(ByVal arg As Object)
            ' Only subscribed handlers see the result; otherwise it is discarded.
            If (Not (Me.ProfitGetArticulosAll2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the original userState back to the caller's handler.
                RaiseEvent ProfitGetArticulosAll2K8Completed(Me, New ProfitGetArticulosAll2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetArticulosAll2K8Transaccional", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitGetArticulosAll2K8Transaccional(ByVal DiasAnteriores As Integer) As System.Data.DataSet
            ' DiasAnteriores is boxed as an Integer and sent as the only parameter; for example, 7
            ' is sent as the value 7. No range check is made here, so 0 or negative values reach
            ' the server unchanged.
            Dim results() As Object = Me.Invoke("ProfitGetArticulosAll2K8Transaccional", New Object() {DiasAnteriores})
            ' Element 0 of the reply is cast to DataSet; a reply of any other type throws
            ' InvalidCastException here.
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitGetArticulosAll2K8TransaccionalAsync(ByVal DiasAnteriores As Integer)
            ' Forwards DiasAnteriores together with Nothing as userState.
            Me.ProfitGetArticulosAll2K8TransaccionalAsync(DiasAnteriores, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitGetArticulosAll2K8TransaccionalAsync(ByVal DiasAnteriores As Integer, ByVal userState As Object)
            ' The completion delegate for the Transaccional operation is cached separately from
            ' the one for ProfitGetArticulosAll2K8.
            If (Me.ProfitGetArticulosAll2K8TransaccionalOperationCompleted Is Nothing) Then
                Me.ProfitGetArticulosAll2K8TransaccionalOperationCompleted = AddressOf Me.OnProfitGetArticulosAll2K8TransaccionalOperationCompleted
            End If
            ' The operation name must be the full Transaccional name; using
            ' "ProfitGetArticulosAll2K8" here would call the parameterless operation with an extra
            ' argument.
            Me.InvokeAsync("ProfitGetArticulosAll2K8Transaccional", New Object() {DiasAnteriores}, Me.ProfitGetArticulosAll2K8TransaccionalOperationCompleted, userState)
        End Sub

        Private Sub OnProfitGetArticulosAll2K8TransaccionalOperationCompleted(ByVal arg As Object)
            ' Skips work when no handler is attached to
            ' ProfitGetArticulosAll2K8TransaccionalCompleted.
            If (Not (Me.ProfitGetArticulosAll2K8TransaccionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the Transaccional Completed event with the four fields of the
                ' InvokeCompletedEventArgs.
                RaiseEvent ProfitGetArticulosAll2K8TransaccionalCompleted(Me, New ProfitGetArticulosAll2K8TransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarArticulos2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitSincronizarArticulos2K8(ByVal Datos As System.Data.DataSet, ByVal CodigoAlmacen As String, ByVal CodListaPrecio As String) As String
            ' The argument order Datos, CodigoAlmacen, CodListaPrecio must match the parameter
            ' order of this method. Swapping the two strings still compiles, but each value is
            ' then sent under the other parameter's element name.
            Dim results() As Object = Me.Invoke("ProfitSincronizarArticulos2K8", New Object() {Datos, CodigoAlmacen, CodListaPrecio})
            ' Returns the server's String reply without interpreting it.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarArticulos2K8Async(ByVal Datos As System.Data.DataSet, ByVal CodigoAlmacen As String, ByVal CodListaPrecio As String)
            ' Passes the three arguments through in the same order and adds Nothing as userState.
            Me.ProfitSincronizarArticulos2K8Async(Datos, CodigoAlmacen, CodListaPrecio, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarArticulos2K8Async(ByVal Datos As System.Data.DataSet, ByVal CodigoAlmacen As String, ByVal CodListaPrecio As String, ByVal userState As Object)
            ' The first async upload on this instance creates the callback, and later uploads
            ' reuse it.
            If (Me.ProfitSincronizarArticulos2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarArticulos2K8OperationCompleted = AddressOf Me.OnProfitSincronizarArticulos2K8OperationCompleted
            End If
            ' The argument array mirrors the synchronous call's order exactly; any change to one
            ' must be made in both.
            Me.InvokeAsync("ProfitSincronizarArticulos2K8", New Object() {Datos, CodigoAlmacen, CodListaPrecio}, Me.ProfitSincronizarArticulos2K8OperationCompleted, userState)
        End Sub

        Private Sub OnProfitSincronizarArticulos2K8OperationCompleted(ByVal arg As Object)
            ' Without subscribers the reply to the article upload is lost, and so is any Error.
            If (Not (Me.ProfitSincronizarArticulos2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender is this instance and UserState is whatever the caller passed, or
                ' Nothing.
                RaiseEvent ProfitSincronizarArticulos2K8Completed(Me, New ProfitSincronizarArticulos2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarUnidadesConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitSincronizarUnidadesConsolidado(ByVal Datos As System.Data.DataSet) As String
            ' Sends Datos as the single parameter and waits for the server's String reply.
            Dim results() As Object = Me.Invoke("ProfitSincronizarUnidadesConsolidado", New Object() {Datos})
            ' A null reply becomes Nothing; a reply of any other type fails the cast.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarUnidadesConsolidadoAsync(ByVal Datos As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.ProfitSincronizarUnidadesConsolidadoAsync(Datos, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarUnidadesConsolidadoAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Lazy creation of the ProfitSincronizarUnidadesConsolidado completion delegate, done
            ' once per instance.
            If (Me.ProfitSincronizarUnidadesConsolidadoOperationCompleted Is Nothing) Then
                Me.ProfitSincronizarUnidadesConsolidadoOperationCompleted = AddressOf Me.OnProfitSincronizarUnidadesConsolidadoOperationCompleted
            End If
            ' The reply is delivered only through ProfitSincronizarUnidadesConsolidadoCompleted.
            Me.InvokeAsync("ProfitSincronizarUnidadesConsolidado", New Object() {Datos}, Me.ProfitSincronizarUnidadesConsolidadoOperationCompleted, userState)
        End Sub

        Private Sub OnProfitSincronizarUnidadesConsolidadoOperationCompleted(ByVal arg As Object)
            ' When nobody is subscribed, the completion is dropped here.
            If (Not (Me.ProfitSincronizarUnidadesConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in
                ' ProfitSincronizarUnidadesConsolidadoCompletedEventArgs and raises the event.
                RaiseEvent ProfitSincronizarUnidadesConsolidadoCompleted(Me, New ProfitSincronizarUnidadesConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCategoriasCostoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function GetCategoriasCostoProfit() As System.Data.DataSet
            ' No parameters are sent; the name must match this method for Invoke to find its SOAP
            ' metadata.
            Dim results() As Object = Me.Invoke("GetCategoriasCostoProfit", New Object(-1) {})
            ' The reply becomes a DataSet, or Nothing when the server sends none.
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub GetCategoriasCostoProfitAsync()
            ' Forwards Nothing as userState.
            Me.GetCategoriasCostoProfitAsync(Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetCategoriasCostoProfitAsync(ByVal userState As Object)
            ' Caches the GetCategoriasCostoProfit completion delegate on first use.
            If (Me.GetCategoriasCostoProfitOperationCompleted Is Nothing) Then
                Me.GetCategoriasCostoProfitOperationCompleted = AddressOf Me.OnGetCategoriasCostoProfitOperationCompleted
            End If
            ' The empty argument array matches the synchronous GetCategoriasCostoProfit call.
            Me.InvokeAsync("GetCategoriasCostoProfit", New Object(-1) {}, Me.GetCategoriasCostoProfitOperationCompleted, userState)
        End Sub

        Private Sub OnGetCategoriasCostoProfitOperationCompleted(ByVal arg As Object)
            ' Event args are built only when GetCategoriasCostoProfitCompleted has a handler.
            If (Not (Me.GetCategoriasCostoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive Error, Cancelled and UserState exactly as reported by
                ' InvokeAsync.
                RaiseEvent GetCategoriasCostoProfitCompleted(Me, New GetCategoriasCostoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetExistenciaByAlmacen2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitGetExistenciaByAlmacen2K8(ByVal CodigoAlmacen As String) As System.Data.DataSet
            ' CodigoAlmacen is sent as the only parameter; nothing here checks it for Nothing or
            ' empty before sending.
            Dim results() As Object = Me.Invoke("ProfitGetExistenciaByAlmacen2K8", New Object() {CodigoAlmacen})
            ' Element 0 of the reply is returned as a DataSet.
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitGetExistenciaByAlmacen2K8Async(ByVal CodigoAlmacen As String)
            ' Forwards CodigoAlmacen with Nothing as userState.
            Me.ProfitGetExistenciaByAlmacen2K8Async(CodigoAlmacen, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitGetExistenciaByAlmacen2K8Async(ByVal CodigoAlmacen As String, ByVal userState As Object)
            ' The delegate is assigned once, on the first async stock query from this instance.
            If (Me.ProfitGetExistenciaByAlmacen2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetExistenciaByAlmacen2K8OperationCompleted = AddressOf Me.OnProfitGetExistenciaByAlmacen2K8OperationCompleted
            End If
            ' CodigoAlmacen is placed in the array in the same position the synchronous call uses.
            Me.InvokeAsync("ProfitGetExistenciaByAlmacen2K8", New Object() {CodigoAlmacen}, Me.ProfitGetExistenciaByAlmacen2K8OperationCompleted, userState)
        End Sub

        Private Sub OnProfitGetExistenciaByAlmacen2K8OperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the stock query result is discarded.
            If (Not (Me.ProfitGetExistenciaByAlmacen2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ProfitGetExistenciaByAlmacen2K8Completed with the typed args built from
                ' invokeArgs.
                RaiseEvent ProfitGetExistenciaByAlmacen2K8Completed(Me, New ProfitGetExistenciaByAlmacen2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarExistencias2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitSincronizarExistencias2K8(ByVal Datos As System.Data.DataSet) As String
            ' Blocking upload of Datos; failures throw instead of returning a String.
            Dim results() As Object = Me.Invoke("ProfitSincronizarExistencias2K8", New Object() {Datos})
            ' The String reply is passed back unchanged.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarExistencias2K8Async(ByVal Datos As System.Data.DataSet)
            ' Supplies Nothing as userState.
            Me.ProfitSincronizarExistencias2K8Async(Datos, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ProfitSincronizarExistencias2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' One cached callback per instance for ProfitSincronizarExistencias2K8.
            If (Me.ProfitSincronizarExistencias2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarExistencias2K8OperationCompleted = AddressOf Me.OnProfitSincronizarExistencias2K8OperationCompleted
            End If
            ' Starts the upload and returns at once; completion is reported through the event
            ' below.
            Me.InvokeAsync("ProfitSincronizarExistencias2K8", New Object() {Datos}, Me.ProfitSincronizarExistencias2K8OperationCompleted, userState)
        End Sub

        Private Sub OnProfitSincronizarExistencias2K8OperationCompleted(ByVal arg As Object)
            ' Skips raising the event when no handler is attached, so the result is lost.
            If (Not (Me.ProfitSincronizarExistencias2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ProfitSincronizarExistencias2K8Completed with this instance as sender.
                RaiseEvent ProfitSincronizarExistencias2K8Completed(Me, New ProfitSincronizarExistencias2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetPrecios2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ProfitGetPrecios2K8() As System.Data.DataSet
            ' Parameterless request for the price data, sent with a zero-length argument array.
            Dim results() As Object = Me.Invoke("ProfitGetPrecios2K8", New Object(-1) {})
            ' Returns the deserialised DataSet, or Nothing if the reply carries none.
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub ProfitGetPrecios2K8Async()
            ' Forwards Nothing as userState to the one-argument overload of
            ' ProfitGetPrecios2K8Async.
            Me.ProfitGetPrecios2K8Async(Nothing)
        End Sub

    End Class

End Namespace
