' Client-side SOAP access to a back-office web service that returns lookup lists and reads,
' creates, updates and deletes records keyed by CodFPago or CodSucursal. Each remote operation
' appears as a trio. A blocking function passes the operation name and an argument array to the
' inherited Invoke and casts the first returned value. Two Async overloads start the same call
' through InvokeAsync. A private callback turns the finished call into a public Completed event.
' Each operation keeps its callback delegate in a field that its Async overload fills on first use
' and reuses afterwards, and the callback raises nothing unless a handler is already attached.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Document/literal, wrapped binding: the first argument is sent as the SOAPAction header,
        ''' and the request and response bodies are single elements named after the operation in the
        ''' given namespace. If any of these strings stops matching the server's WSDL, the server
        ''' rejects the call or the reply cannot be deserialized.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetBancoIntAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBancoIntAll() As System.Data.DataSet
            ' Invoke finds the proxy method by this name string, serializes the argument array
            ' into the SOAP body, and blocks until the reply arrives or the inherited Timeout
            ' expires. New Object(-1) {} has upper bound -1, so it is a zero-length array,
            ' matching an operation with no parameters. A SOAP fault comes back as a thrown
            ' exception, not as a value.
            Dim results() As Object = Me.Invoke("GetBancoIntAll", New Object(-1) {})
            ' Element 0 of the returned array is the operation's return value; extra elements
            ' would only hold out or ByRef parameters, and there are none here. If the reply
            ' carries no value, the cast yields Nothing. A value of another type throws
            ' InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload: passing Nothing as userState means the caller cannot tell this
        ''' call apart from another pending one when the Completed event fires.
        ''' </summary>
        Public Overloads Sub GetBancoIntAllAsync()
            Me.GetBancoIntAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels unchanged to the Completed event and is also the key CancelAsync uses.
        ''' Two calls outstanding at the same time need distinct state objects, or the second
        ''' InvokeAsync is refused.
        ''' </summary>
        Public Overloads Sub GetBancoIntAllAsync(ByVal userState As Object)
            ' The delegate is built only once and kept in the field, so later asynchronous calls
            ' reuse the same SendOrPostCallback instead of allocating a new one each time.
            If (Me.GetBancoIntAllOperationCompleted Is Nothing) Then
                Me.GetBancoIntAllOperationCompleted = AddressOf Me.OnGetBancoIntAllOperationCompleted
            End If
            ' Returns immediately. When the reply arrives, the cached callback runs through the
            ' synchronization context that was current at this point, so in a UI application the
            ' Completed event is raised on the UI thread.
            Me.InvokeAsync("GetBancoIntAll", New Object(-1) {}, Me.GetBancoIntAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs that InvokeAsync produced. This method only
        ''' re-raises it as the typed event, adding no logic of its own.
        ''' </summary>
        Private Sub OnGetBancoIntAllOperationCompleted(ByVal arg As Object)
            ' GetBancoIntAllCompletedEvent is the hidden backing field VB creates for the event.
            ' It is Nothing when no handler is attached, and the result is then discarded.
            If (Not (Me.GetBancoIntAllCompletedEvent) Is Nothing) Then
                ' The cast cannot fail for calls started by GetBancoIntAllAsync, because
                ' InvokeAsync always hands its callback this type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed event
                ' arguments. A failed call still raises the event, with Error set, so handlers
                ' must check Error and Cancelled before reading the result.
                RaiseEvent GetBancoIntAllCompleted(Me, New GetBancoIntAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding shape as the other operations; only the operation name in the action and in
        ''' the Invoke string differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetCajasERP", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCajasERP() As System.Data.DataSet
            ' Parameterless call, like GetBancoIntAll: an empty argument array and a blocking wait
            ' for the DataSet reply.
            Dim results() As Object = Me.Invoke("GetCajasERP", New Object(-1) {})
            ' The DataSet arrives serialized as XML, schema included, and is rebuilt on this side,
            ' so the caller gets a local object with no live link to the server.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCajasERPAsync()
            Me.GetCajasERPAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily caches OnGetCajasERPOperationCompleted in its field on the first asynchronous
        ''' call; later calls skip the assignment.
        ''' </summary>
        Public Overloads Sub GetCajasERPAsync(ByVal userState As Object)
            If (Me.GetCajasERPOperationCompleted Is Nothing) Then
                Me.GetCajasERPOperationCompleted = AddressOf Me.OnGetCajasERPOperationCompleted
            End If
            ' The operation name here must match the one passed to Invoke in GetCajasERP and the
            ' method the attribute decorates, or the proxy cannot find the call's metadata.
            Me.InvokeAsync("GetCajasERP", New Object(-1) {}, Me.GetCajasERPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCajasERPOperationCompleted(ByVal arg As Object)
            ' Without subscribers to GetCajasERPCompleted, the finished call is dropped silently,
            ' including any error it carried.
            If (Not (Me.GetCajasERPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCajasERPCompleted(Me, New GetCajasERPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI and the Invoke name must stay identical to the server operation
        ''' GetCuentaBancoAll.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetCuentaBancoAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCuentaBancoAll() As System.Data.DataSet
            ' No parameters, so the SOAP body holds only the empty wrapper element for
            ' GetCuentaBancoAll.
            Dim results() As Object = Me.Invoke("GetCuentaBancoAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCuentaBancoAllAsync()
            Me.GetCuentaBancoAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The same caching rule as the other Async overloads: the field stays Nothing until the
        ''' first asynchronous call assigns the callback.
        ''' </summary>
        Public Overloads Sub GetCuentaBancoAllAsync(ByVal userState As Object)
            If (Me.GetCuentaBancoAllOperationCompleted Is Nothing) Then
                Me.GetCuentaBancoAllOperationCompleted = AddressOf Me.OnGetCuentaBancoAllOperationCompleted
            End If
            Me.InvokeAsync("GetCuentaBancoAll", New Object(-1) {}, Me.GetCuentaBancoAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCuentaBancoAllOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field so that a call nobody listens for does no work
            ' beyond completing.
            If (Not (Me.GetCuentaBancoAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed event arguments from the untyped InvokeCompletedEventArgs,
                ' preserving the caller's userState.
                RaiseEvent GetCuentaBancoAllCompleted(Me, New GetCuentaBancoAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped document/literal binding for GetTarjetaAll, in the same namespace as every other
        ''' operation here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetTarjetaAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTarjetaAll() As System.Data.DataSet
            ' Blocks the calling thread for the whole round trip, so callers on a UI thread should
            ' prefer GetTarjetaAllAsync.
            Dim results() As Object = Me.Invoke("GetTarjetaAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTarjetaAllAsync()
            Me.GetTarjetaAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState defaults to Nothing through the shorter overload; pass a distinct object to
        ''' run overlapping calls.
        ''' </summary>
        Public Overloads Sub GetTarjetaAllAsync(ByVal userState As Object)
            If (Me.GetTarjetaAllOperationCompleted Is Nothing) Then
                Me.GetTarjetaAllOperationCompleted = AddressOf Me.OnGetTarjetaAllOperationCompleted
            End If
            Me.InvokeAsync("GetTarjetaAll", New Object(-1) {}, Me.GetTarjetaAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTarjetaAllOperationCompleted(ByVal arg As Object)
            ' Nothing is raised unless GetTarjetaAllCompleted has at least one handler at the
            ' moment the reply is processed.
            If (Not (Me.GetTarjetaAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTarjetaAllCompleted(Me, New GetTarjetaAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Attribute for the GetTipoFormaReintegroAll operation; renaming the VB function without
        ''' updating the Invoke strings breaks the lookup.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetTipoFormaReintegroAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTipoFormaReintegroAll() As System.Data.DataSet
            ' Empty argument array again, since this operation takes nothing.
            Dim results() As Object = Me.Invoke("GetTipoFormaReintegroAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTipoFormaReintegroAllAsync()
            Me.GetTipoFormaReintegroAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetTipoFormaReintegroAllAsync(ByVal userState As Object)
            ' Caches the completion delegate for GetTipoFormaReintegroAll on first use.
            If (Me.GetTipoFormaReintegroAllOperationCompleted Is Nothing) Then
                Me.GetTipoFormaReintegroAllOperationCompleted = AddressOf Me.OnGetTipoFormaReintegroAllOperationCompleted
            End If
            Me.InvokeAsync("GetTipoFormaReintegroAll", New Object(-1) {}, Me.GetTipoFormaReintegroAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTipoFormaReintegroAllOperationCompleted(ByVal arg As Object)
            ' Handlers attached after the reply has arrived do not receive it, because this check
            ' happens only once per completed call.
            If (Not (Me.GetTipoFormaReintegroAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTipoFormaReintegroAllCompleted(Me, New GetTipoFormaReintegroAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With the wrapped parameter style, the parameter name TipoFormaReintegro becomes the
        ''' element name in the request. Renaming the parameter changes what is sent and can leave
        ''' the server reading a missing value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetFormasDeReintegroByTipoFormaReintegro", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFormasDeReintegroByTipoFormaReintegro(ByVal TipoFormaReintegro As String) As System.Data.DataSet
            ' One-element argument array, so index 0 carries TipoFormaReintegro. A Nothing string
            ' is still sent; how the server treats it depends on its side.
            Dim results() As Object = Me.Invoke("GetFormasDeReintegroByTipoFormaReintegro", New Object() {TipoFormaReintegro})
            ' The reply's first element is the DataSet filtered on the server by the string passed
            ' in.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFormasDeReintegroByTipoFormaReintegroAsync(ByVal TipoFormaReintegro As String)
            ' Forwards TipoFormaReintegro with a Nothing userState to the full overload.
            Me.GetFormasDeReintegroByTipoFormaReintegroAsync(TipoFormaReintegro, Nothing)
        End Sub
        
        ''' <summary>
        ''' Argument order matters: the parameter value goes first and userState last, matching the
        ''' InvokeAsync argument list below.
        ''' </summary>
        Public Overloads Sub GetFormasDeReintegroByTipoFormaReintegroAsync(ByVal TipoFormaReintegro As String, ByVal userState As Object)
            If (Me.GetFormasDeReintegroByTipoFormaReintegroOperationCompleted Is Nothing) Then
                Me.GetFormasDeReintegroByTipoFormaReintegroOperationCompleted = AddressOf Me.OnGetFormasDeReintegroByTipoFormaReintegroOperationCompleted
            End If
            ' Builds the same one-element argument array as the blocking version, so both paths
            ' send identical requests.
            Me.InvokeAsync("GetFormasDeReintegroByTipoFormaReintegro", New Object() {TipoFormaReintegro}, Me.GetFormasDeReintegroByTipoFormaReintegroOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormasDeReintegroByTipoFormaReintegroOperationCompleted(ByVal arg As Object)
            ' As in the other callbacks, the event fires only when a handler exists.
            If (Not (Me.GetFormasDeReintegroByTipoFormaReintegroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set instead of a result if the server faulted on the given
                ' TipoFormaReintegro.
                RaiseEvent GetFormasDeReintegroByTipoFormaReintegroCompleted(Me, New GetFormasDeReintegroByTipoFormaReintegroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation returns a string rather than a DataSet, so its result is cast differently
        ''' below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetNextFormasReintegroNumber", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextFormasReintegroNumber() As String
            ' No input; the server alone decides the value returned.
            Dim results() As Object = Me.Invoke("GetNextFormasReintegroNumber", New Object(-1) {})
            ' CType to String: a missing value returns Nothing, so callers should not assume a
            ' non-empty number.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNextFormasReintegroNumberAsync()
            Me.GetNextFormasReintegroNumberAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches OnGetNextFormasReintegroNumberOperationCompleted the first time an asynchronous
        ''' call is made.
        ''' </summary>
        Public Overloads Sub GetNextFormasReintegroNumberAsync(ByVal userState As Object)
            If (Me.GetNextFormasReintegroNumberOperationCompleted Is Nothing) Then
                Me.GetNextFormasReintegroNumberOperationCompleted = AddressOf Me.OnGetNextFormasReintegroNumberOperationCompleted
            End If
            ' Each asynchronous call asks the server afresh; no value is remembered on this side
            ' between calls.
            Me.InvokeAsync("GetNextFormasReintegroNumber", New Object(-1) {}, Me.GetNextFormasReintegroNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextFormasReintegroNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextFormasReintegroNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments carry the string result, or Error if the call failed.
                RaiseEvent GetNextFormasReintegroNumberCompleted(Me, New GetNextFormasReintegroNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a whole DataSet and returns a string; the same operation name covers both create
        ''' and update, so the server must tell them apart from the data sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/CreateUpdateFormaReintegro", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateFormaReintegro(ByVal DatosFormaReintegro As System.Data.DataSet) As String
            ' The DataSet is serialized into the request body under the element name
            ' DatosFormaReintegro. Changes the caller made to it after this line returns are not
            ' sent.
            Dim results() As Object = Me.Invoke("CreateUpdateFormaReintegro", New Object() {DatosFormaReintegro})
            ' The server's string reply is passed back unchanged; this method does not interpret
            ' it as success or failure.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes the DataSet through with a Nothing userState.
        ''' </summary>
        Public Overloads Sub CreateUpdateFormaReintegroAsync(ByVal DatosFormaReintegro As System.Data.DataSet)
            Me.CreateUpdateFormaReintegroAsync(DatosFormaReintegro, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataSet is captured in the argument array now, but it is serialized when the request
        ''' goes out, so the caller should not modify it while the call is pending.
        ''' </summary>
        Public Overloads Sub CreateUpdateFormaReintegroAsync(ByVal DatosFormaReintegro As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateUpdateFormaReintegroOperationCompleted Is Nothing) Then
                Me.CreateUpdateFormaReintegroOperationCompleted = AddressOf Me.OnCreateUpdateFormaReintegroOperationCompleted
            End If
            ' Sends the same argument shape as CreateUpdateFormaReintegro, one DataSet at index 0.
            Me.InvokeAsync("CreateUpdateFormaReintegro", New Object() {DatosFormaReintegro}, Me.CreateUpdateFormaReintegroOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateFormaReintegroOperationCompleted(ByVal arg As Object)
            ' Results are dropped if no handler is attached to
            ' CreateUpdateFormaReintegroCompleted.
            If (Not (Me.CreateUpdateFormaReintegroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateFormaReintegroCompleted(Me, New CreateUpdateFormaReintegroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Separate server operation from CreateUpdateFormaReintegro even though the parameter name
        ''' and type match; the action URI is the only part of the request that differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/CreateUpdateFormaReintegroSucursal", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateFormaReintegroSucursal(ByVal DatosFormaReintegro As System.Data.DataSet) As String
            ' One DataSet argument, serialized under the element name DatosFormaReintegro.
            Dim results() As Object = Me.Invoke("CreateUpdateFormaReintegroSucursal", New Object() {DatosFormaReintegro})
            ' Returns whatever string the server produced, or Nothing if it sent none.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateUpdateFormaReintegroSucursalAsync(ByVal DatosFormaReintegro As System.Data.DataSet)
            Me.CreateUpdateFormaReintegroSucursalAsync(DatosFormaReintegro, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches OnCreateUpdateFormaReintegroSucursalOperationCompleted before starting the call.
        ''' </summary>
        Public Overloads Sub CreateUpdateFormaReintegroSucursalAsync(ByVal DatosFormaReintegro As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateUpdateFormaReintegroSucursalOperationCompleted Is Nothing) Then
                Me.CreateUpdateFormaReintegroSucursalOperationCompleted = AddressOf Me.OnCreateUpdateFormaReintegroSucursalOperationCompleted
            End If
            ' Must use the operation name CreateUpdateFormaReintegroSucursal; using the
            ' non-Sucursal name here would call the other server operation with the same data.
            Me.InvokeAsync("CreateUpdateFormaReintegroSucursal", New Object() {DatosFormaReintegro}, Me.CreateUpdateFormaReintegroSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateFormaReintegroSucursalOperationCompleted(ByVal arg As Object)
            ' Same subscriber check as the other callbacks.
            If (Not (Me.CreateUpdateFormaReintegroSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateFormaReintegroSucursalCompleted(Me, New CreateUpdateFormaReintegroSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes by the key string CodFPago, which is also the element name in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/DeleteFormaReintegro", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteFormaReintegro(ByVal CodFPago As String) As String
            ' One-element argument array holding CodFPago.
            Dim results() As Object = Me.Invoke("DeleteFormaReintegro", New Object() {CodFPago})
            ' The server's string reply is returned as is; this method throws only when Invoke or
            ' the cast fails.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteFormaReintegroAsync(ByVal CodFPago As String)
            Me.DeleteFormaReintegroAsync(CodFPago, Nothing)
        End Sub
        
        ''' <summary>
        ''' A pending delete can be cancelled with CancelAsync only if a distinct userState was
        ''' supplied here.
        ''' </summary>
        Public Overloads Sub DeleteFormaReintegroAsync(ByVal CodFPago As String, ByVal userState As Object)
            If (Me.DeleteFormaReintegroOperationCompleted Is Nothing) Then
                Me.DeleteFormaReintegroOperationCompleted = AddressOf Me.OnDeleteFormaReintegroOperationCompleted
            End If
            ' Sends CodFPago as the only argument, matching the blocking DeleteFormaReintegro.
            Me.InvokeAsync("DeleteFormaReintegro", New Object() {CodFPago}, Me.DeleteFormaReintegroOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteFormaReintegroOperationCompleted(ByVal arg As Object)
            ' Delete completions go unreported when nothing listens to
            ' DeleteFormaReintegroCompleted.
            If (Not (Me.DeleteFormaReintegroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteFormaReintegroCompleted(Me, New DeleteFormaReintegroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless operation returning a DataSet, like the other *All calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetFormaReintegroAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFormaReintegroAll() As System.Data.DataSet
            ' Empty argument array, zero parameters.
            Dim results() As Object = Me.Invoke("GetFormaReintegroAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFormaReintegroAllAsync()
            Me.GetFormaReintegroAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Delegate caching for GetFormaReintegroAll follows the same lazy pattern as every other
        ''' Async overload.
        ''' </summary>
        Public Overloads Sub GetFormaReintegroAllAsync(ByVal userState As Object)
            If (Me.GetFormaReintegroAllOperationCompleted Is Nothing) Then
                Me.GetFormaReintegroAllOperationCompleted = AddressOf Me.OnGetFormaReintegroAllOperationCompleted
            End If
            Me.InvokeAsync("GetFormaReintegroAll", New Object(-1) {}, Me.GetFormaReintegroAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormaReintegroAllOperationCompleted(ByVal arg As Object)
            ' Event raised only when handled.
            If (Not (Me.GetFormaReintegroAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFormaReintegroAllCompleted(Me, New GetFormaReintegroAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads by the same key type DeleteFormaReintegro takes, CodFPago, sent as the single
        ''' wrapped parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetFormaReintegroSelect", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFormaReintegroSelect(ByVal CodFPago As String) As System.Data.DataSet
            ' CodFPago at index 0 of a one-element array.
            Dim results() As Object = Me.Invoke("GetFormaReintegroSelect", New Object() {CodFPago})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFormaReintegroSelectAsync(ByVal CodFPago As String)
            Me.GetFormaReintegroSelectAsync(CodFPago, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is passed back to GetFormaReintegroSelectCompleted handlers, letting them
        ''' match each reply to the CodFPago requested.
        ''' </summary>
        Public Overloads Sub GetFormaReintegroSelectAsync(ByVal CodFPago As String, ByVal userState As Object)
            If (Me.GetFormaReintegroSelectOperationCompleted Is Nothing) Then
                Me.GetFormaReintegroSelectOperationCompleted = AddressOf Me.OnGetFormaReintegroSelectOperationCompleted
            End If
            ' Argument array identical to the blocking call's.
            Me.InvokeAsync("GetFormaReintegroSelect", New Object() {CodFPago}, Me.GetFormaReintegroSelectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormaReintegroSelectOperationCompleted(ByVal arg As Object)
            ' No handler, no event.
            If (Not (Me.GetFormaReintegroSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFormaReintegroSelectCompleted(Me, New GetFormaReintegroSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless operation; the Sucursal variants read a different server operation from
        ''' GetFormaReintegroAll.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetFormaReintegroSucursalSelectAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFormaReintegroSucursalSelectAll() As System.Data.DataSet
            ' Empty argument array.
            Dim results() As Object = Me.Invoke("GetFormaReintegroSucursalSelectAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFormaReintegroSucursalSelectAllAsync()
            Me.GetFormaReintegroSucursalSelectAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches its own callback field; each operation has a separate field, so operations never
        ''' share a delegate.
        ''' </summary>
        Public Overloads Sub GetFormaReintegroSucursalSelectAllAsync(ByVal userState As Object)
            If (Me.GetFormaReintegroSucursalSelectAllOperationCompleted Is Nothing) Then
                Me.GetFormaReintegroSucursalSelectAllOperationCompleted = AddressOf Me.OnGetFormaReintegroSucursalSelectAllOperationCompleted
            End If
            Me.InvokeAsync("GetFormaReintegroSucursalSelectAll", New Object(-1) {}, Me.GetFormaReintegroSucursalSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormaReintegroSucursalSelectAllOperationCompleted(ByVal arg As Object)
            ' Same subscriber check as the other callbacks.
            If (Not (Me.GetFormaReintegroSucursalSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFormaReintegroSucursalSelectAllCompleted(Me, New GetFormaReintegroSucursalSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Filters on the server by CodSucursal, sent as the one wrapped parameter element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetFormaReintegroSucursalSelectByCodSucursal", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFormaReintegroSucursalSelectByCodSucursal(ByVal CodSucursal As String) As System.Data.DataSet
            ' One-element argument array holding CodSucursal.
            Dim results() As Object = Me.Invoke("GetFormaReintegroSucursalSelectByCodSucursal", New Object() {CodSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFormaReintegroSucursalSelectByCodSucursalAsync(ByVal CodSucursal As String)
            Me.GetFormaReintegroSucursalSelectByCodSucursalAsync(CodSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passes CodSucursal first and userState second, as the shorter overload does.
        ''' </summary>
        Public Overloads Sub GetFormaReintegroSucursalSelectByCodSucursalAsync(ByVal CodSucursal As String, ByVal userState As Object)
            If (Me.GetFormaReintegroSucursalSelectByCodSucursalOperationCompleted Is Nothing) Then
                Me.GetFormaReintegroSucursalSelectByCodSucursalOperationCompleted = AddressOf Me.OnGetFormaReintegroSucursalSelectByCodSucursalOperationCompleted
            End If
            ' Builds the same one-element array as the blocking call.
            Me.InvokeAsync("GetFormaReintegroSucursalSelectByCodSucursal", New Object() {CodSucursal}, Me.GetFormaReintegroSucursalSelectByCodSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormaReintegroSucursalSelectByCodSucursalOperationCompleted(ByVal arg As Object)
            ' The result is discarded when no handler is attached.
            If (Not (Me.GetFormaReintegroSucursalSelectByCodSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFormaReintegroSucursalSelectByCodSucursalCompleted(Me, New GetFormaReintegroSucursalSelectByCodSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The underscore in the operation name is part of the SOAP action and element name and
        ''' must be kept exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetFormaReintegroAll_MultiSelector", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFormaReintegroAll_MultiSelector() As System.Data.DataSet
            ' Parameterless call returning a DataSet.
            Dim results() As Object = Me.Invoke("GetFormaReintegroAll_MultiSelector", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFormaReintegroAll_MultiSelectorAsync()
            Me.GetFormaReintegroAll_MultiSelectorAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy callback caching for GetFormaReintegroAll_MultiSelector.
        ''' </summary>
        Public Overloads Sub GetFormaReintegroAll_MultiSelectorAsync(ByVal userState As Object)
            If (Me.GetFormaReintegroAll_MultiSelectorOperationCompleted Is Nothing) Then
                Me.GetFormaReintegroAll_MultiSelectorOperationCompleted = AddressOf Me.OnGetFormaReintegroAll_MultiSelectorOperationCompleted
            End If
            ' Operation name string must match the decorated function, underscore included.
            Me.InvokeAsync("GetFormaReintegroAll_MultiSelector", New Object(-1) {}, Me.GetFormaReintegroAll_MultiSelectorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormaReintegroAll_MultiSelectorOperationCompleted(ByVal arg As Object)
            ' Event fires only with subscribers.
            If (Not (Me.GetFormaReintegroAll_MultiSelectorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFormaReintegroAll_MultiSelectorCompleted(Me, New GetFormaReintegroAll_MultiSelectorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetBancoAll is a different server operation from GetBancoIntAll, despite the similar
        ''' names and identical empty signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetBancoAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBancoAll() As System.Data.DataSet
            ' Empty argument array, blocking until the DataSet arrives.
            Dim results() As Object = Me.Invoke("GetBancoAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetBancoAllAsync()
            Me.GetBancoAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Last of the Async overloads; same caching and userState rules as the rest.
        ''' </summary>
        Public Overloads Sub GetBancoAllAsync(ByVal userState As Object)
            If (Me.GetBancoAllOperationCompleted Is Nothing) Then
                Me.GetBancoAllOperationCompleted = AddressOf Me.OnGetBancoAllOperationCompleted
            End If
            ' Starts the call and returns at once; completion arrives through
            ' OnGetBancoAllOperationCompleted.
            Me.InvokeAsync("GetBancoAll", New Object(-1) {}, Me.GetBancoAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBancoAllOperationCompleted(ByVal arg As Object)
            ' Raises GetBancoAllCompleted only when a handler exists, after which the typed
            ' arguments are built from the untyped ones.
            If (Not (Me.GetBancoAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBancoAllCompleted(Me, New GetBancoAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
