' Wraps a SOAP web service as a client proxy, giving each remote operation on supplier, supplier
' type, credit condition, seller and delivery-person records a blocking call and an event-based
' asynchronous pair. Each blocking method hands its arguments to the inherited Invoke, which
' serializes them into a document/literal wrapped request, waits for the reply and returns the
' deserialized outputs; element 0 of those outputs is cast to the declared return type. Each
' asynchronous overload without a userState forwards Nothing to the overload that takes one, which
' creates its completion delegate on first use, keeps it in a field and passes it to InvokeAsync.
' When the call ends, the base class calls that delegate, and the matching On...OperationCompleted
' method repackages the outcome into a typed event argument and raises the Completed event only if
' a handler is attached, so asynchronous callers must subscribe before starting a call.
Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits Global.System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback that InvokeAsync runs when a GetProveedorByCodigo request finishes; it turns
        ''' the untyped base-class completion data into the public GetProveedorByCodigoCompleted
        ''' event.
        ''' </summary>
        Private Sub OnGetProveedorByCodigoOperationCompleted(ByVal arg As Object)
            ' GetProveedorByCodigoCompletedEvent is the hidden field Visual Basic creates behind
            ' the event; it stays Nothing while no handler is subscribed, and in that case the
            ' reply, and any error it carries, is dropped without notice.
            If (Not (Me.GetProveedorByCodigoCompletedEvent) Is Nothing) Then
                ' The cast exposes Results, Error, Cancelled and UserState; any other object here
                ' would throw InvalidCastException, so this method only suits use as the
                ' InvokeAsync callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results keeps the deserialized outputs in service order, and UserState is handed
                ' back so a handler can match this completion to the token given when the call
                ' started.
                RaiseEvent GetProveedorByCodigoCompleted(Me, New GetProveedorByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateOrUpdate_Proveedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateOrUpdate_Proveedor(ByVal DatosProveedor As System.Data.DataSet) As String
            ' Blocks the calling thread until the service replies or fails; transport errors and
            ' SOAP faults surface as exceptions from Invoke instead of a return value. The string
            ' must name this proxy method, because Invoke reads the SoapDocumentMethod attribute
            ' of the method with that name.
            Dim results() As Object = Me.Invoke("CreateOrUpdate_Proveedor", New Object() {DatosProveedor})
            ' Element 0 is the service's return value; a null reply becomes Nothing after the
            ' cast, while a value of another type would throw InvalidCastException.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateOrUpdate_ProveedorAsync(ByVal DatosProveedor As System.Data.DataSet)
            ' Convenience overload: with userState Nothing, the completion event carries no token
            ' that tells this call apart from others started the same way.
            Me.CreateOrUpdate_ProveedorAsync(DatosProveedor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateOrUpdate_ProveedorAsync(ByVal DatosProveedor As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is created only once per proxy instance and then reused by
            ' every later CreateOrUpdate_Proveedor asynchronous call.
            If (Me.CreateOrUpdate_ProveedorOperationCompleted Is Nothing) Then
                Me.CreateOrUpdate_ProveedorOperationCompleted = AddressOf Me.OnCreateOrUpdate_ProveedorOperationCompleted
            End If
            ' Returns at once; the DataSet is serialized and sent in the background, and the
            ' outcome reaches OnCreateOrUpdate_ProveedorOperationCompleted, normally on the
            ' synchronization context of the thread that started the call.
            Me.InvokeAsync("CreateOrUpdate_Proveedor", New Object() {DatosProveedor}, Me.CreateOrUpdate_ProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateOrUpdate_ProveedorOperationCompleted(ByVal arg As Object)
            ' With no subscriber to CreateOrUpdate_ProveedorCompleted, the string the service
            ' returned is discarded.
            If (Not (Me.CreateOrUpdate_ProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string returned by the service sits at index 0 of invokeArgs.Results; Error
                ' is set instead when the request failed.
                RaiseEvent CreateOrUpdate_ProveedorCompleted(Me, New CreateOrUpdate_ProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteProveedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteProveedor(ByVal Rif As String) As String
            ' The Rif string is sent unchanged as the only request parameter; nothing is checked
            ' locally before the request goes out.
            Dim results() As Object = Me.Invoke("DeleteProveedor", New Object() {Rif})
            ' Same string cast as the other string-returning operations: a missing value yields
            ' Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteProveedorAsync(ByVal Rif As String)
            ' Forwards to the two-argument overload with no user state.
            Me.DeleteProveedorAsync(Rif, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteProveedorAsync(ByVal Rif As String, ByVal userState As Object)
            ' First asynchronous DeleteProveedor call on this instance builds the callback; later
            ' calls reuse the stored delegate.
            If (Me.DeleteProveedorOperationCompleted Is Nothing) Then
                Me.DeleteProveedorOperationCompleted = AddressOf Me.OnDeleteProveedorOperationCompleted
            End If
            ' Rif is wrapped in a one-element parameter array, in the same order the blocking
            ' DeleteProveedor uses.
            Me.InvokeAsync("DeleteProveedor", New Object() {Rif}, Me.DeleteProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteProveedorOperationCompleted(ByVal arg As Object)
            ' The completion is raised only when someone listens to DeleteProveedorCompleted;
            ' otherwise the reply is ignored.
            If (Not (Me.DeleteProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled reports whether the call was stopped through CancelAsync with the same
                ' userState before it finished.
                RaiseEvent DeleteProveedorCompleted(Me, New DeleteProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/VerificaProveedorAEliminar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificaProveedorAEliminar(ByVal Id_Proveedor As String) As Boolean
            ' Id_Proveedor is the single parameter of the VerificaProveedorAEliminar request and
            ' is sent as given.
            Dim results() As Object = Me.Invoke("VerificaProveedorAEliminar", New Object() {Id_Proveedor})
            ' Converting with CType to Boolean turns a Nothing in element 0 into False, so a
            ' missing value reads the same as an explicit False reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub VerificaProveedorAEliminarAsync(ByVal Id_Proveedor As String)
            ' Starts the check with no user state; the result arrives only through
            ' VerificaProveedorAEliminarCompleted.
            Me.VerificaProveedorAEliminarAsync(Id_Proveedor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub VerificaProveedorAEliminarAsync(ByVal Id_Proveedor As String, ByVal userState As Object)
            ' Lazily binds OnVerificaProveedorAEliminarOperationCompleted as the callback and
            ' keeps it for reuse on later calls.
            If (Me.VerificaProveedorAEliminarOperationCompleted Is Nothing) Then
                Me.VerificaProveedorAEliminarOperationCompleted = AddressOf Me.OnVerificaProveedorAEliminarOperationCompleted
            End If
            ' Passes userState through so it returns unchanged in the completion event's
            ' arguments.
            Me.InvokeAsync("VerificaProveedorAEliminar", New Object() {Id_Proveedor}, Me.VerificaProveedorAEliminarOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerificaProveedorAEliminarOperationCompleted(ByVal arg As Object)
            ' Without handlers the Boolean answer is never seen by any caller.
            If (Not (Me.VerificaProveedorAEliminarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean answer is at index 0 of Results; when Error is set it does not hold
                ' a usable value.
                RaiseEvent VerificaProveedorAEliminarCompleted(Me, New VerificaProveedorAEliminarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetProveedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProveedor() As System.Data.DataSet
            ' New Object(-1) {} is an empty array (upper bound -1, so zero elements); the request
            ' carries the wrapper element with no parameters.
            Dim results() As Object = Me.Invoke("GetProveedor", New Object(-1) {})
            ' The DataSet is rebuilt from the XML in the reply; a null result comes back as
            ' Nothing, so callers should check it before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetProveedorAsync()
            ' Parameterless operation: only the user state differs between the two asynchronous
            ' overloads.
            Me.GetProveedorAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetProveedorAsync(ByVal userState As Object)
            ' Delegate creation happens on the first asynchronous GetProveedor call and is skipped
            ' afterwards.
            If (Me.GetProveedorOperationCompleted Is Nothing) Then
                Me.GetProveedorOperationCompleted = AddressOf Me.OnGetProveedorOperationCompleted
            End If
            ' Sends the same empty parameter array as the blocking GetProveedor call.
            Me.InvokeAsync("GetProveedor", New Object(-1) {}, Me.GetProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProveedorOperationCompleted(ByVal arg As Object)
            ' A call finished with nobody subscribed to GetProveedorCompleted leaves no trace.
            If (Not (Me.GetProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet from the reply is at index 0 of Results when the call succeeded.
                RaiseEvent GetProveedorCompleted(Me, New GetProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetProveedoresAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProveedoresAll() As System.Data.DataSet
            ' No arguments are sent; the server alone decides which rows make up the returned
            ' data.
            Dim results() As Object = Me.Invoke("GetProveedoresAll", New Object(-1) {})
            ' Cast from the deserialized object; Nothing passes through, any non-DataSet value
            ' throws InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetProveedoresAllAsync()
            ' Starts GetProveedoresAll without a user state.
            Me.GetProveedoresAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetProveedoresAllAsync(ByVal userState As Object)
            ' The stored delegate keeps pointing at this instance's
            ' OnGetProveedoresAllOperationCompleted for the proxy's lifetime.
            If (Me.GetProveedoresAllOperationCompleted Is Nothing) Then
                Me.GetProveedoresAllOperationCompleted = AddressOf Me.OnGetProveedoresAllOperationCompleted
            End If
            ' Returns immediately; the DataSet result is available only in
            ' GetProveedoresAllCompleted.
            Me.InvokeAsync("GetProveedoresAll", New Object(-1) {}, Me.GetProveedoresAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProveedoresAllOperationCompleted(ByVal arg As Object)
            ' Skips event creation entirely when no handler is subscribed.
            If (Not (Me.GetProveedoresAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps Results, Error, Cancelled and UserState in the operation-specific argument
                ' type for subscribers.
                RaiseEvent GetProveedoresAllCompleted(Me, New GetProveedoresAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTipoProveedorAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTipoProveedorAll() As System.Data.DataSet
            ' Requests the full set of supplier types with an empty parameter array.
            Dim results() As Object = Me.Invoke("GetTipoProveedorAll", New Object(-1) {})
            ' Nothing in element 0 yields Nothing here rather than an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTipoProveedorAllAsync()
            ' Forwards with a null user state.
            Me.GetTipoProveedorAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTipoProveedorAllAsync(ByVal userState As Object)
            ' The callback field is filled once; assigning it again would only replace an
            ' equivalent delegate.
            If (Me.GetTipoProveedorAllOperationCompleted Is Nothing) Then
                Me.GetTipoProveedorAllOperationCompleted = AddressOf Me.OnGetTipoProveedorAllOperationCompleted
            End If
            ' Completion is routed to OnGetTipoProveedorAllOperationCompleted.
            Me.InvokeAsync("GetTipoProveedorAll", New Object(-1) {}, Me.GetTipoProveedorAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTipoProveedorAllOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to GetTipoProveedorAllCompleted the reply is dropped.
            If (Not (Me.GetTipoProveedorAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the supplier-type DataSet through the typed argument created
                ' from Results.
                RaiseEvent GetTipoProveedorAllCompleted(Me, New GetTipoProveedorAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCondicionesDeCredito", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCondicionesDeCredito() As System.Data.DataSet
            ' GetCondicionesDeCredito takes no input and returns the credit conditions as a
            ' DataSet.
            Dim results() As Object = Me.Invoke("GetCondicionesDeCredito", New Object(-1) {})
            ' A null reply yields Nothing, and any non-DataSet value throws InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCondicionesDeCreditoAsync()
            ' Starts the credit-conditions request without a user state.
            Me.GetCondicionesDeCreditoAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCondicionesDeCreditoAsync(ByVal userState As Object)
            ' First use creates the completion delegate; every later call shares it.
            If (Me.GetCondicionesDeCreditoOperationCompleted Is Nothing) Then
                Me.GetCondicionesDeCreditoOperationCompleted = AddressOf Me.OnGetCondicionesDeCreditoOperationCompleted
            End If
            ' The same empty argument array as the blocking version keeps both request shapes
            ' identical.
            Me.InvokeAsync("GetCondicionesDeCredito", New Object(-1) {}, Me.GetCondicionesDeCreditoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCondicionesDeCreditoOperationCompleted(ByVal arg As Object)
            ' The hidden event field is Nothing until a handler is added to
            ' GetCondicionesDeCreditoCompleted.
            If (Not (Me.GetCondicionesDeCreditoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through untouched so handlers can tell success
                ' from failure.
                RaiseEvent GetCondicionesDeCreditoCompleted(Me, New GetCondicionesDeCreditoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVendedorSapB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVendedorSapB1All() As System.Data.DataSet
            ' Fetches the GetVendedorSapB1All seller list; the request has no parameters.
            Dim results() As Object = Me.Invoke("GetVendedorSapB1All", New Object(-1) {})
            ' The DataSet comes from element 0 of the deserialized reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVendedorSapB1AllAsync()
            ' Forwards to the overload with userState Nothing.
            Me.GetVendedorSapB1AllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVendedorSapB1AllAsync(ByVal userState As Object)
            ' Caches the callback for GetVendedorSapB1All on first use.
            If (Me.GetVendedorSapB1AllOperationCompleted Is Nothing) Then
                Me.GetVendedorSapB1AllOperationCompleted = AddressOf Me.OnGetVendedorSapB1AllOperationCompleted
            End If
            ' Completion goes through OnGetVendedorSapB1AllOperationCompleted, which raises the
            ' typed event.
            Me.InvokeAsync("GetVendedorSapB1All", New Object(-1) {}, Me.GetVendedorSapB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVendedorSapB1AllOperationCompleted(ByVal arg As Object)
            ' No subscriber means the seller DataSet from this call is discarded.
            If (Not (Me.GetVendedorSapB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState lets a handler match this completion to the call that began it.
                RaiseEvent GetVendedorSapB1AllCompleted(Me, New GetVendedorSapB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSapVendedoresAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSapVendedoresAll() As System.Data.DataSet
            ' GetSapVendedoresAll is a separate remote operation from GetVendedorSapB1All, though
            ' both send no arguments.
            Dim results() As Object = Me.Invoke("GetSapVendedoresAll", New Object(-1) {})
            ' Returns Nothing when the reply holds no value in element 0.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSapVendedoresAllAsync()
            ' Starts GetSapVendedoresAll with no user state.
            Me.GetSapVendedoresAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSapVendedoresAllAsync(ByVal userState As Object)
            ' The completion delegate for this operation is built once per proxy.
            If (Me.GetSapVendedoresAllOperationCompleted Is Nothing) Then
                Me.GetSapVendedoresAllOperationCompleted = AddressOf Me.OnGetSapVendedoresAllOperationCompleted
            End If
            ' InvokeAsync sends the empty parameter array and returns at once.
            Me.InvokeAsync("GetSapVendedoresAll", New Object(-1) {}, Me.GetSapVendedoresAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSapVendedoresAllOperationCompleted(ByVal arg As Object)
            ' Raises nothing when GetSapVendedoresAllCompleted has no handlers.
            If (Not (Me.GetSapVendedoresAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the DataSet through the typed event argument created here.
                RaiseEvent GetSapVendedoresAllCompleted(Me, New GetSapVendedoresAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVendedorActivosAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVendedorActivosAll() As System.Data.DataSet
            ' Asks the server for the GetVendedorActivosAll list; the request has no parameters.
            Dim results() As Object = Me.Invoke("GetVendedorActivosAll", New Object(-1) {})
            ' The result passes through the same DataSet cast as the other list operations.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVendedorActivosAllAsync()
            ' User state defaults to Nothing.
            Me.GetVendedorActivosAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVendedorActivosAllAsync(ByVal userState As Object)
            ' Stored delegate avoids building a new callback on every asynchronous call.
            If (Me.GetVendedorActivosAllOperationCompleted Is Nothing) Then
                Me.GetVendedorActivosAllOperationCompleted = AddressOf Me.OnGetVendedorActivosAllOperationCompleted
            End If
            ' The reply reaches callers only via GetVendedorActivosAllCompleted.
            Me.InvokeAsync("GetVendedorActivosAll", New Object(-1) {}, Me.GetVendedorActivosAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVendedorActivosAllOperationCompleted(ByVal arg As Object)
            ' If nobody listens, the returned DataSet and any error are lost.
            If (Not (Me.GetVendedorActivosAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState go to the typed argument in the same
                ' order as in every other handler here.
                RaiseEvent GetVendedorActivosAllCompleted(Me, New GetVendedorActivosAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSapVendedoresById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSapVendedoresById(ByVal CodigoVendedor As String) As System.Data.DataSet
            ' CodigoVendedor is the only request parameter and is sent without local validation.
            Dim results() As Object = Me.Invoke("GetSapVendedoresById", New Object() {CodigoVendedor})
            ' An unknown code is handled only by what the server returns; Nothing or a DataSet
            ' arrives here unchanged after the cast.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSapVendedoresByIdAsync(ByVal CodigoVendedor As String)
            ' Forwards the seller code with a null user state.
            Me.GetSapVendedoresByIdAsync(CodigoVendedor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSapVendedoresByIdAsync(ByVal CodigoVendedor As String, ByVal userState As Object)
            ' Binds OnGetSapVendedoresByIdOperationCompleted on first use only.
            If (Me.GetSapVendedoresByIdOperationCompleted Is Nothing) Then
                Me.GetSapVendedoresByIdOperationCompleted = AddressOf Me.OnGetSapVendedoresByIdOperationCompleted
            End If
            ' The seller code travels as a one-element array in the same order as the blocking
            ' call.
            Me.InvokeAsync("GetSapVendedoresById", New Object() {CodigoVendedor}, Me.GetSapVendedoresByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSapVendedoresByIdOperationCompleted(ByVal arg As Object)
            ' Silence when GetSapVendedoresByIdCompleted has no handler.
            If (Not (Me.GetSapVendedoresByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The looked-up DataSet sits at index 0 of Results when Error is Nothing.
                RaiseEvent GetSapVendedoresByIdCompleted(Me, New GetSapVendedoresByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextIdVendedores", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextIdVendedores() As String
            ' Asks the server for the next seller id; nothing is computed on the client.
            Dim results() As Object = Me.Invoke("GetNextIdVendedores", New Object(-1) {})
            ' The id comes back as a string; a missing value becomes Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextIdVendedoresAsync()
            ' Starts the next-id request without a user state.
            Me.GetNextIdVendedoresAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNextIdVendedoresAsync(ByVal userState As Object)
            ' First asynchronous GetNextIdVendedores call stores the callback for reuse.
            If (Me.GetNextIdVendedoresOperationCompleted Is Nothing) Then
                Me.GetNextIdVendedoresOperationCompleted = AddressOf Me.OnGetNextIdVendedoresOperationCompleted
            End If
            ' The returned id is delivered through GetNextIdVendedoresCompleted once the reply
            ' arrives.
            Me.InvokeAsync("GetNextIdVendedores", New Object(-1) {}, Me.GetNextIdVendedoresOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextIdVendedoresOperationCompleted(ByVal arg As Object)
            ' No handler means the fetched id is never seen.
            If (Not (Me.GetNextIdVendedoresCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The new id string is element 0 of Results for successful calls.
                RaiseEvent GetNextIdVendedoresCompleted(Me, New GetNextIdVendedoresCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertVendedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertVendedor(ByVal DatosVendedor As System.Data.DataSet) As String
            ' The whole DatosVendedor DataSet is serialized into the request; the service's string
            ' answer is returned.
            Dim results() As Object = Me.Invoke("InsertVendedor", New Object() {DatosVendedor})
            ' String cast: Nothing when the reply carries no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertVendedorAsync(ByVal DatosVendedor As System.Data.DataSet)
            ' Sends the seller DataSet with no user state.
            Me.InsertVendedorAsync(DatosVendedor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertVendedorAsync(ByVal DatosVendedor As System.Data.DataSet, ByVal userState As Object)
            ' Lazily creates the InsertVendedor completion delegate.
            If (Me.InsertVendedorOperationCompleted Is Nothing) Then
                Me.InsertVendedorOperationCompleted = AddressOf Me.OnInsertVendedorOperationCompleted
            End If
            ' DatosVendedor should not change until completion, since serialization happens after
            ' this method returns.
            Me.InvokeAsync("InsertVendedor", New Object() {DatosVendedor}, Me.InsertVendedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertVendedorOperationCompleted(ByVal arg As Object)
            ' The insert result string is dropped when InsertVendedorCompleted has no subscribers.
            If (Not (Me.InsertVendedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers see the server's string at index 0 of Results, or an Error when the
                ' insert call failed.
                RaiseEvent InsertVendedorCompleted(Me, New InsertVendedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetRepartidoresAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRepartidoresAll() As System.Data.DataSet
            ' Requests the GetRepartidoresAll list with an empty parameter array.
            Dim results() As Object = Me.Invoke("GetRepartidoresAll", New Object(-1) {})
            ' Nothing passes through; a non-DataSet value throws InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRepartidoresAllAsync()
            ' Starts the request with a null user state.
            Me.GetRepartidoresAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRepartidoresAllAsync(ByVal userState As Object)
            ' Creates the GetRepartidoresAll callback once and then reuses it.
            If (Me.GetRepartidoresAllOperationCompleted Is Nothing) Then
                Me.GetRepartidoresAllOperationCompleted = AddressOf Me.OnGetRepartidoresAllOperationCompleted
            End If
            ' The reply is routed to OnGetRepartidoresAllOperationCompleted.
            Me.InvokeAsync("GetRepartidoresAll", New Object(-1) {}, Me.GetRepartidoresAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRepartidoresAllOperationCompleted(ByVal arg As Object)
            ' No GetRepartidoresAllCompleted handler means no notification at all.
            If (Not (Me.GetRepartidoresAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the DataSet through the typed argument built from Results.
                RaiseEvent GetRepartidoresAllCompleted(Me, New GetRepartidoresAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetRepartidoresActivosAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRepartidoresActivosAll() As System.Data.DataSet
            ' GetRepartidoresActivosAll is its own remote operation, distinct from
            ' GetRepartidoresAll, and takes no arguments.
            Dim results() As Object = Me.Invoke("GetRepartidoresActivosAll", New Object(-1) {})
            ' Casts element 0 of the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRepartidoresActivosAllAsync()
            ' Forwards with userState Nothing.
            Me.GetRepartidoresActivosAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRepartidoresActivosAllAsync(ByVal userState As Object)
            ' The callback field is filled only on the first asynchronous call.
            If (Me.GetRepartidoresActivosAllOperationCompleted Is Nothing) Then
                Me.GetRepartidoresActivosAllOperationCompleted = AddressOf Me.OnGetRepartidoresActivosAllOperationCompleted
            End If
            ' Returns at once; the result comes through GetRepartidoresActivosAllCompleted.
            Me.InvokeAsync("GetRepartidoresActivosAll", New Object(-1) {}, Me.GetRepartidoresActivosAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRepartidoresActivosAllOperationCompleted(ByVal arg As Object)
            ' Without handlers the reply is discarded.
            If (Not (Me.GetRepartidoresActivosAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState flows back to handlers unchanged from the starting call.
                RaiseEvent GetRepartidoresActivosAllCompleted(Me, New GetRepartidoresActivosAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetRepartidorById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRepartidorById(ByVal Codigo As String) As System.Data.DataSet
            ' Codigo is the only request parameter, sent as given.
            Dim results() As Object = Me.Invoke("GetRepartidorById", New Object() {Codigo})
            ' The DataSet answer, or Nothing, comes from element 0.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRepartidorByIdAsync(ByVal Codigo As String)
            ' Forwards the code with no user state.
            Me.GetRepartidorByIdAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRepartidorByIdAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Builds the GetRepartidorById completion delegate once per proxy.
            If (Me.GetRepartidorByIdOperationCompleted Is Nothing) Then
                Me.GetRepartidorByIdOperationCompleted = AddressOf Me.OnGetRepartidorByIdOperationCompleted
            End If
            ' Sends Codigo in a one-element array, matching the blocking call's parameter order.
            Me.InvokeAsync("GetRepartidorById", New Object() {Codigo}, Me.GetRepartidorByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRepartidorByIdOperationCompleted(ByVal arg As Object)
            ' Raises the event only when GetRepartidorByIdCompleted has at least one handler.
            If (Not (Me.GetRepartidorByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The looked-up DataSet is at index 0 of Results when the call succeeded.
                RaiseEvent GetRepartidorByIdCompleted(Me, New GetRepartidorByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextIdRepartidor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=Global.System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=Global.System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextIdRepartidor() As String
            ' Asks the server for the next delivery-person id with no arguments.
            Dim results() As Object = Me.Invoke("GetNextIdRepartidor", New Object(-1) {})
            ' String result; a missing value yields Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextIdRepartidorAsync()
            ' Starts the next-id request without a user state.
            Me.GetNextIdRepartidorAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNextIdRepartidorAsync(ByVal userState As Object)
            ' Binds OnGetNextIdRepartidorOperationCompleted as the callback on first use.
            If (Me.GetNextIdRepartidorOperationCompleted Is Nothing) Then
                Me.GetNextIdRepartidorOperationCompleted = AddressOf Me.OnGetNextIdRepartidorOperationCompleted
            End If
            ' The id returned by the server is not returned here; it is passed to the stored
            ' callback once the call completes.
            Me.InvokeAsync("GetNextIdRepartidor", New Object(-1) {}, Me.GetNextIdRepartidorOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
