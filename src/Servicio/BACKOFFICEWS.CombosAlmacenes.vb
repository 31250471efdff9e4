' Exposes the remote SOAP operations of the web service as methods of the BACKOFFICEWS client
' class, which inherits its transport from SoapHttpClientProtocol. Each operation has a blocking
' method that sends its arguments through Invoke and casts the first result to a DataSet or
' String. Each also has two Async overloads that store a callback delegate in a per-operation
' field on first use and start the call with InvokeAsync. A private completion handler then
' converts the base class's InvokeCompletedEventArgs into the operation's own completed event.
' Option Strict Off lets narrowing conversions and late binding compile without explicit casts.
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
        ''' Literal, Wrapped document style means the request body is a single element named after
        ''' the operation in the given namespace, with one child element per parameter; the reply is
        ''' unwrapped the same way, so the action and namespaces here must match the service exactly
        ''' or the server will not recognize the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPlandeCuentaSapAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPlandeCuentaSapAll() As System.Data.DataSet
            ' Invoke finds this method's metadata by the name string, so the string must equal the
            ' .NET method name; New Object(-1) {} is a zero-length array because the operation
            ' takes no parameters, and a SOAP fault surfaces here as a thrown SoapException while
            ' the calling thread waits.
            Dim results() As Object = Me.Invoke("GetPlandeCuentaSapAll", New Object(-1) {})
            ' results(0) holds the deserialized return value; a Nothing reply passes through the
            ' cast as Nothing, so callers must check for it before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as the state lets several calls overlap, because the base class only
        ''' requires a non-Nothing userState to differ from every call still pending.
        ''' </summary>
        Public Overloads Sub GetPlandeCuentaSapAllAsync()
            Me.GetPlandeCuentaSapAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back unchanged in the completed event, so callers can tell apart
        ''' overlapping calls to the same operation.
        ''' </summary>
        Public Overloads Sub GetPlandeCuentaSapAllAsync(ByVal userState As Object)
            ' The delegate is created on the first Async call and then reused for every later call
            ' on this client instance.
            If (Me.GetPlandeCuentaSapAllOperationCompleted Is Nothing) Then
                Me.GetPlandeCuentaSapAllOperationCompleted = AddressOf Me.OnGetPlandeCuentaSapAllOperationCompleted
            End If
            ' InvokeAsync returns at once and reuses the metadata of the synchronous method above
            ' by name, so that method must stay even if only the Async path is used; failures
            ' arrive later in the event's Error instead of being thrown here.
            Me.InvokeAsync("GetPlandeCuentaSapAll", New Object(-1) {}, Me.GetPlandeCuentaSapAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the base class finishes the call, on the synchronization context captured when
        ''' InvokeAsync was called, which in a UI application is the thread that started it.
        ''' </summary>
        Private Sub OnGetPlandeCuentaSapAllOperationCompleted(ByVal arg As Object)
            ' GetPlandeCuentaSapAllCompletedEvent is the hidden backing field of the event; when
            ' no handler is attached at completion, both the result and any error are silently
            ' dropped.
            If (Not (Me.GetPlandeCuentaSapAllCompletedEvent) Is Nothing) Then
                ' The base class passes its callback argument as Object; this cast relies on it
                ' being InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded as they are, so the typed
                ' event args carry a failed or cancelled call just as they carry a successful one.
                RaiseEvent GetPlandeCuentaSapAllCompleted(Me, New GetPlandeCuentaSapAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares the same namespace and binding as every other operation in this class; only the
        ''' action URI and element name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetImpuestosSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetImpuestosSAPB1All() As System.Data.DataSet
            ' Like every zero-argument operation here, the empty array must stay empty: adding
            ' values without a matching parameter on the method would not match the metadata
            ' Invoke reads.
            Dim results() As Object = Me.Invoke("GetImpuestosSAPB1All", New Object(-1) {})
            ' A DataSet is deserialized from its XML schema and diffgram in the reply, so column
            ' types come from the schema the server sends, not from anything declared on the
            ' client.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Delegates to the state overload with Nothing, the only form that can be started
        ''' repeatedly without waiting for the previous call.
        ''' </summary>
        Public Overloads Sub GetImpuestosSAPB1AllAsync()
            Me.GetImpuestosSAPB1AllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Calling this with a userState already used by a pending call makes the base class throw
        ''' an ArgumentException before anything is sent.
        ''' </summary>
        Public Overloads Sub GetImpuestosSAPB1AllAsync(ByVal userState As Object)
            ' Assigning the field only once keeps a single delegate per operation on this
            ' instance.
            If (Me.GetImpuestosSAPB1AllOperationCompleted Is Nothing) Then
                Me.GetImpuestosSAPB1AllOperationCompleted = AddressOf Me.OnGetImpuestosSAPB1AllOperationCompleted
            End If
            ' The operation name string must match the synchronous method exactly; a typo would
            ' fail only when the call is made, not at compile time.
            Me.InvokeAsync("GetImpuestosSAPB1All", New Object(-1) {}, Me.GetImpuestosSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same completion pattern as the other handlers; the event args type is specific to this
        ''' operation.
        ''' </summary>
        Private Sub OnGetImpuestosSAPB1AllOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, errors from this operation never reach the caller.
            If (Not (Me.GetImpuestosSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The new args object wraps the raw Results array; reading the result from it is
                ' the caller's job in the event handler.
                RaiseEvent GetImpuestosSAPB1AllCompleted(Me, New GetImpuestosSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wire contract for ConsultarCombos; changing the action URI or namespaces breaks matching
        ''' with the service even though the code still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ConsultarCombos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarCombos() As System.Data.DataSet
            ' No arguments are sent, so the reply depends only on server-side state at the moment
            ' of the call.
            Dim results() As Object = Me.Invoke("ConsultarCombos", New Object(-1) {})
            ' The cast succeeds for a DataSet or Nothing; any other reply type throws
            ' InvalidCastException here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no correlation state.
        ''' </summary>
        Public Overloads Sub ConsultarCombosAsync()
            Me.ConsultarCombosAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Each client instance keeps one delegate per operation, so overlapping calls on the same
        ''' instance share the same completion handler.
        ''' </summary>
        Public Overloads Sub ConsultarCombosAsync(ByVal userState As Object)
            If (Me.ConsultarCombosOperationCompleted Is Nothing) Then
                Me.ConsultarCombosOperationCompleted = AddressOf Me.OnConsultarCombosOperationCompleted
            End If
            ' The completion delegate stored above is passed with the call, so the base class
            ' calls back into the handler below.
            Me.InvokeAsync("ConsultarCombos", New Object(-1) {}, Me.ConsultarCombosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Translates the base class callback into the ConsultarCombosCompleted event.
        ''' </summary>
        Private Sub OnConsultarCombosOperationCompleted(ByVal arg As Object)
            ' Checks the backing field so RaiseEvent is only reached when at least one handler is
            ' attached.
            If (Not (Me.ConsultarCombosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState keep their values from the base class, so
                ' handlers should inspect Error before reading results.
                RaiseEvent ConsultarCombosCompleted(Me, New ConsultarCombosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here that sends a DataSet; it travels as schema plus diffgram, so row
        ''' states and original values go to the server together with current values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CrearUpdateCombo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CrearUpdateCombo(ByVal Combos As System.Data.DataSet) As String
            ' The single DataSet is wrapped in a one-element array; position in this array maps to
            ' the method's only parameter, Combos.
            Dim results() As Object = Me.Invoke("CrearUpdateCombo", New Object() {Combos})
            ' The String returned is whatever the service writes as the result; a Nothing reply
            ' stays Nothing after the cast.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the DataSet with Nothing state; the DataSet is not serialized until the base
        ''' class sends the request, so changing it in the meantime can affect what is sent.
        ''' </summary>
        Public Overloads Sub CrearUpdateComboAsync(ByVal Combos As System.Data.DataSet)
            Me.CrearUpdateComboAsync(Combos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same DataSet parameter as the synchronous call, with an added correlation state for the
        ''' completed event.
        ''' </summary>
        Public Overloads Sub CrearUpdateComboAsync(ByVal Combos As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is created once per instance and reused for later calls.
            If (Me.CrearUpdateComboOperationCompleted Is Nothing) Then
                Me.CrearUpdateComboOperationCompleted = AddressOf Me.OnCrearUpdateComboOperationCompleted
            End If
            ' Arguments must be in the same order as the synchronous method's parameters, since
            ' serialization pairs them by position.
            Me.InvokeAsync("CrearUpdateCombo", New Object() {Combos}, Me.CrearUpdateComboOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CrearUpdateComboCompleted with the raw completion data.
        ''' </summary>
        Private Sub OnCrearUpdateComboOperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed, the String result and any fault are discarded.
            If (Not (Me.CrearUpdateComboCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String result stays inside the Results array of the new event args.
                RaiseEvent CrearUpdateComboCompleted(Me, New CrearUpdateComboCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Codigo becomes a child element named Codigo in the request; XML names are
        ''' case-sensitive, so renaming the parameter changes what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetComboSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComboSelectAll(ByVal Codigo As String) As System.Data.DataSet
            ' The one argument is placed at index 0 to match the single declared parameter.
            Dim results() As Object = Me.Invoke("GetComboSelectAll", New Object() {Codigo})
            ' The returned DataSet may contain no tables or no rows; the shape depends on the
            ' service.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Codigo with Nothing state.
        ''' </summary>
        Public Overloads Sub GetComboSelectAllAsync(ByVal Codigo As String)
            Me.GetComboSelectAllAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' A repeated non-Nothing userState while an earlier call is pending causes an
        ''' ArgumentException from the base class.
        ''' </summary>
        Public Overloads Sub GetComboSelectAllAsync(ByVal Codigo As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.GetComboSelectAllOperationCompleted Is Nothing) Then
                Me.GetComboSelectAllOperationCompleted = AddressOf Me.OnGetComboSelectAllOperationCompleted
            End If
            ' The argument array mirrors the synchronous call's parameters, in the same order.
            Me.InvokeAsync("GetComboSelectAll", New Object() {Codigo}, Me.GetComboSelectAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the completion into GetComboSelectAllCompleted.
        ''' </summary>
        Private Sub OnGetComboSelectAllOperationCompleted(ByVal arg As Object)
            ' Completion data is dropped when no handler is attached.
            If (Not (Me.GetComboSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the same four values the base class produced.
                RaiseEvent GetComboSelectAllCompleted(Me, New GetComboSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' TasaUSD is sent as an xsd:decimal, formatted culture-invariantly by the XML serializer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdatePreciosCombo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePreciosCombo(ByVal TasaUSD As Decimal) As String
            ' The Decimal is boxed into the argument array; a value of 1234.56 goes on the wire as
            ' 1234.56 even on a machine whose regional settings use a comma for decimals.
            Dim results() As Object = Me.Invoke("UpdatePreciosCombo", New Object() {TasaUSD})
            ' The String reply is cast directly, so a Nothing reply passes through as Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the rate with Nothing state so several updates can be started without unique
        ''' states.
        ''' </summary>
        Public Overloads Sub UpdatePreciosComboAsync(ByVal TasaUSD As Decimal)
            Me.UpdatePreciosComboAsync(TasaUSD, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is echoed back in the completed event to tie each reply to the rate that was
        ''' sent.
        ''' </summary>
        Public Overloads Sub UpdatePreciosComboAsync(ByVal TasaUSD As Decimal, ByVal userState As Object)
            ' Creates the completion delegate only on the first Async call.
            If (Me.UpdatePreciosComboOperationCompleted Is Nothing) Then
                Me.UpdatePreciosComboOperationCompleted = AddressOf Me.OnUpdatePreciosComboOperationCompleted
            End If
            ' The rate is boxed the same way as in the synchronous call, so both paths send an
            ' identical request.
            Me.InvokeAsync("UpdatePreciosCombo", New Object() {TasaUSD}, Me.UpdatePreciosComboOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdatePreciosComboCompleted for subscribers.
        ''' </summary>
        Private Sub OnUpdatePreciosComboOperationCompleted(ByVal arg As Object)
            ' An unobserved failure of this update is silently lost when no handler is subscribed.
            If (Not (Me.UpdatePreciosComboCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is set when the call was stopped through the base class rather than
                ' completed.
                RaiseEvent UpdatePreciosComboCompleted(Me, New UpdatePreciosComboCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Zero-argument query sharing the common namespace and binding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAlmacenesAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlmacenesAll() As System.Data.DataSet
            ' The empty array sends a wrapper element with no children.
            Dim results() As Object = Me.Invoke("GetAlmacenesAll", New Object(-1) {})
            ' Returns the deserialized DataSet or Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Overload without correlation state.
        ''' </summary>
        Public Overloads Sub GetAlmacenesAllAsync()
            Me.GetAlmacenesAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The state overload is the one that all Async paths for this operation end up in.
        ''' </summary>
        Public Overloads Sub GetAlmacenesAllAsync(ByVal userState As Object)
            ' The stored delegate is reused on every later call from this instance.
            If (Me.GetAlmacenesAllOperationCompleted Is Nothing) Then
                Me.GetAlmacenesAllOperationCompleted = AddressOf Me.OnGetAlmacenesAllOperationCompleted
            End If
            ' Starts the request and returns immediately; the result comes back through the
            ' handler below.
            Me.InvokeAsync("GetAlmacenesAll", New Object(-1) {}, Me.GetAlmacenesAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for GetAlmacenesAll completions.
        ''' </summary>
        Private Sub OnGetAlmacenesAllOperationCompleted(ByVal arg As Object)
            ' Tests the event backing field, which is Nothing until a handler is added.
            If (Not (Me.GetAlmacenesAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps Results, Error, Cancelled and UserState in the operation-specific args.
                RaiseEvent GetAlmacenesAllCompleted(Me, New GetAlmacenesAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CodSucursal is the only argument and is sent as a string element of the same name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAlmacenSapOrigenTraslado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlmacenSapOrigenTraslado(ByVal CodSucursal As String) As System.Data.DataSet
            ' Positional array with a single element matching CodSucursal.
            Dim results() As Object = Me.Invoke("GetAlmacenSapOrigenTraslado", New Object() {CodSucursal})
            ' The same cast rules apply: a DataSet or Nothing succeeds, any other type throws.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards CodSucursal with Nothing state.
        ''' </summary>
        Public Overloads Sub GetAlmacenSapOrigenTrasladoAsync(ByVal CodSucursal As String)
            Me.GetAlmacenSapOrigenTrasladoAsync(CodSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-Nothing states must be unique among pending calls.
        ''' </summary>
        Public Overloads Sub GetAlmacenSapOrigenTrasladoAsync(ByVal CodSucursal As String, ByVal userState As Object)
            ' Lazy, once-per-instance delegate creation.
            If (Me.GetAlmacenSapOrigenTrasladoOperationCompleted Is Nothing) Then
                Me.GetAlmacenSapOrigenTrasladoOperationCompleted = AddressOf Me.OnGetAlmacenSapOrigenTrasladoOperationCompleted
            End If
            ' Argument order matches the synchronous method's single parameter.
            Me.InvokeAsync("GetAlmacenSapOrigenTraslado", New Object() {CodSucursal}, Me.GetAlmacenSapOrigenTrasladoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetAlmacenSapOrigenTrasladoCompleted.
        ''' </summary>
        Private Sub OnGetAlmacenSapOrigenTrasladoOperationCompleted(ByVal arg As Object)
            ' Results are dropped without a subscriber.
            If (Not (Me.GetAlmacenSapOrigenTrasladoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set instead of a thrown exception when the call failed.
                RaiseEvent GetAlmacenSapOrigenTrasladoCompleted(Me, New GetAlmacenSapOrigenTrasladoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Zero-argument query; the request body is just the empty wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAlmacenesMaestro", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlmacenesMaestro() As System.Data.DataSet
            ' Same empty-array form as the other parameterless operations.
            Dim results() As Object = Me.Invoke("GetAlmacenesMaestro", New Object(-1) {})
            ' Casts the single result to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the state overload with Nothing.
        ''' </summary>
        Public Overloads Sub GetAlmacenesMaestroAsync()
            Me.GetAlmacenesMaestroAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starting point of the asynchronous path for this operation.
        ''' </summary>
        Public Overloads Sub GetAlmacenesMaestroAsync(ByVal userState As Object)
            ' The delegate is stored in a field and reused.
            If (Me.GetAlmacenesMaestroOperationCompleted Is Nothing) Then
                Me.GetAlmacenesMaestroOperationCompleted = AddressOf Me.OnGetAlmacenesMaestroOperationCompleted
            End If
            ' The name string ties this call to the synchronous method's metadata.
            Me.InvokeAsync("GetAlmacenesMaestro", New Object(-1) {}, Me.GetAlmacenesMaestroOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler converting completion data into GetAlmacenesMaestroCompleted.
        ''' </summary>
        Private Sub OnGetAlmacenesMaestroOperationCompleted(ByVal arg As Object)
            ' No handler means the completion is ignored.
            If (Not (Me.GetAlmacenesMaestroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four completion values through unchanged.
                RaiseEvent GetAlmacenesMaestroCompleted(Me, New GetAlmacenesMaestroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One of the operations returning String instead of DataSet; the blocking call waits for
        ''' the server to produce the value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextAlmacenNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextAlmacenNumber() As String
            ' No arguments are sent, so the result depends only on server state at call time.
            Dim results() As Object = Me.Invoke("GetNextAlmacenNumber", New Object(-1) {})
            ' The first result element is cast to String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload with Nothing state.
        ''' </summary>
        Public Overloads Sub GetNextAlmacenNumberAsync()
            Me.GetNextAlmacenNumberAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Supplies a correlation state returned in the completed event.
        ''' </summary>
        Public Overloads Sub GetNextAlmacenNumberAsync(ByVal userState As Object)
            ' Creates the delegate the first time only.
            If (Me.GetNextAlmacenNumberOperationCompleted Is Nothing) Then
                Me.GetNextAlmacenNumberOperationCompleted = AddressOf Me.OnGetNextAlmacenNumberOperationCompleted
            End If
            ' Returns before the value is known; it arrives in the completed event's results.
            Me.InvokeAsync("GetNextAlmacenNumber", New Object(-1) {}, Me.GetNextAlmacenNumberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetNextAlmacenNumberCompleted.
        ''' </summary>
        Private Sub OnGetNextAlmacenNumberOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.GetNextAlmacenNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String stays inside Results until a handler reads it.
                RaiseEvent GetNextAlmacenNumberCompleted(Me, New GetNextAlmacenNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is named codigo in lowercase, so the request element is codigo, unlike
        ''' Codigo in GetComboSelectAll; changing the case changes the element the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAlmacenByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlmacenByCodigo(ByVal codigo As String) As System.Data.DataSet
            ' The single argument goes at index 0.
            Dim results() As Object = Me.Invoke("GetAlmacenByCodigo", New Object() {codigo})
            ' Returns the DataSet or Nothing from the reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards codigo with Nothing state.
        ''' </summary>
        Public Overloads Sub GetAlmacenByCodigoAsync(ByVal codigo As String)
            Me.GetAlmacenByCodigoAsync(codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The state overload, which all Async calls for this operation reach.
        ''' </summary>
        Public Overloads Sub GetAlmacenByCodigoAsync(ByVal codigo As String, ByVal userState As Object)
            ' Delegate created lazily and reused.
            If (Me.GetAlmacenByCodigoOperationCompleted Is Nothing) Then
                Me.GetAlmacenByCodigoOperationCompleted = AddressOf Me.OnGetAlmacenByCodigoOperationCompleted
            End If
            ' Argument order mirrors the synchronous signature.
            Me.InvokeAsync("GetAlmacenByCodigo", New Object() {codigo}, Me.GetAlmacenByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for GetAlmacenByCodigo completions.
        ''' </summary>
        Private Sub OnGetAlmacenByCodigoOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers through the event's backing field.
            If (Not (Me.GetAlmacenByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in the typed args.
                RaiseEvent GetAlmacenByCodigoCompleted(Me, New GetAlmacenByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two string arguments, sent as CodigoAlmacen then Usuario.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateExistenciasAlmacen", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateExistenciasAlmacen(ByVal CodigoAlmacen As String, ByVal Usuario As String) As System.Data.DataSet
            ' Swapping the two values in this array would send each under the other's element name
            ' without any compile error.
            Dim results() As Object = Me.Invoke("CreateExistenciasAlmacen", New Object() {CodigoAlmacen, Usuario})
            ' Casts the first result to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards both strings with Nothing state.
        ''' </summary>
        Public Overloads Sub CreateExistenciasAlmacenAsync(ByVal CodigoAlmacen As String, ByVal Usuario As String)
            Me.CreateExistenciasAlmacenAsync(CodigoAlmacen, Usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' The two values and the state are all passed on in the same order.
        ''' </summary>
        Public Overloads Sub CreateExistenciasAlmacenAsync(ByVal CodigoAlmacen As String, ByVal Usuario As String, ByVal userState As Object)
            ' Creates the completion delegate once.
            If (Me.CreateExistenciasAlmacenOperationCompleted Is Nothing) Then
                Me.CreateExistenciasAlmacenOperationCompleted = AddressOf Me.OnCreateExistenciasAlmacenOperationCompleted
            End If
            ' Arguments must keep the same order as the synchronous method's parameters.
            Me.InvokeAsync("CreateExistenciasAlmacen", New Object() {CodigoAlmacen, Usuario}, Me.CreateExistenciasAlmacenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CreateExistenciasAlmacenCompleted.
        ''' </summary>
        Private Sub OnCreateExistenciasAlmacenOperationCompleted(ByVal arg As Object)
            ' Without a handler the reply and any error are discarded.
            If (Not (Me.CreateExistenciasAlmacenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Carries Results, Error, Cancelled and UserState into the typed args.
                RaiseEvent CreateExistenciasAlmacenCompleted(Me, New CreateExistenciasAlmacenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Ten parameters, each serialized as a child element under its own name; the two Boolean
        ''' values go out as true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateAlmacen", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateAlmacen(ByVal CodigoAlmacen As String, ByVal NombreAlmacen As String, ByVal CodSucursal As String, ByVal Usuario As String, ByVal Bloqueado As Boolean, ByVal UbicacionesActivas As Boolean, _
                    ByVal UbicacionDefault As String, ByVal MetodoAsigSalida As String, ByVal MetodoAsigDevolucion As String, ByVal MetodoAsigEntrada As String) As String
            ' Values must appear in exactly the declared order: Invoke pairs them with the ten
            ' parameters by position, so misplacing one sends it under the wrong element.
            Dim results() As Object = Me.Invoke("CreateUpdateAlmacen", New Object() {CodigoAlmacen, NombreAlmacen, CodSucursal, Usuario, Bloqueado, UbicacionesActivas, UbicacionDefault, MetodoAsigSalida, MetodoAsigDevolucion, MetodoAsigEntrada})
            ' Returns the service's String result, or Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes all ten values to the state overload with Nothing appended.
        ''' </summary>
        Public Overloads Sub CreateUpdateAlmacenAsync(ByVal CodigoAlmacen As String, ByVal NombreAlmacen As String, ByVal CodSucursal As String, ByVal Usuario As String, ByVal Bloqueado As Boolean, ByVal UbicacionesActivas As Boolean, _
                    ByVal UbicacionDefault As String, ByVal MetodoAsigSalida As String, ByVal MetodoAsigDevolucion As String, ByVal MetodoAsigEntrada As String)
            Me.CreateUpdateAlmacenAsync(CodigoAlmacen, NombreAlmacen, CodSucursal, Usuario, Bloqueado, UbicacionesActivas, UbicacionDefault, MetodoAsigSalida, MetodoAsigDevolucion, MetodoAsigEntrada, Nothing)
        End Sub
        
        ''' <summary>
        ''' The state overload takes the same ten values in the same order, plus userState.
        ''' </summary>
        Public Overloads Sub CreateUpdateAlmacenAsync(ByVal CodigoAlmacen As String, ByVal NombreAlmacen As String, ByVal CodSucursal As String, ByVal Usuario As String, ByVal Bloqueado As Boolean, ByVal UbicacionesActivas As Boolean, _
                    ByVal UbicacionDefault As String, ByVal MetodoAsigSalida As String, ByVal MetodoAsigDevolucion As String, ByVal MetodoAsigEntrada As String, ByVal userState As Object)
            ' Per-instance delegate, created on the first Async call.
            If (Me.CreateUpdateAlmacenOperationCompleted Is Nothing) Then
                Me.CreateUpdateAlmacenOperationCompleted = AddressOf Me.OnCreateUpdateAlmacenOperationCompleted
            End If
            ' The argument array repeats the synchronous call's order so both paths build
            ' identical requests.
            Me.InvokeAsync("CreateUpdateAlmacen", New Object() {CodigoAlmacen, NombreAlmacen, CodSucursal, Usuario, Bloqueado, UbicacionesActivas, UbicacionDefault, MetodoAsigSalida, MetodoAsigDevolucion, MetodoAsigEntrada}, Me.CreateUpdateAlmacenOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises CreateUpdateAlmacenCompleted.
        ''' </summary>
        Private Sub OnCreateUpdateAlmacenOperationCompleted(ByVal arg As Object)
            ' Silently ignores completion when nothing is subscribed.
            If (Not (Me.CreateUpdateAlmacenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards completion data unchanged.
                RaiseEvent CreateUpdateAlmacenCompleted(Me, New CreateUpdateAlmacenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Single CodigoAlmacen argument, sent under that element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacion_Almacenes_ById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacion_Almacenes_ById(ByVal CodigoAlmacen As String) As System.Data.DataSet
            ' One-element positional array.
            Dim results() As Object = Me.Invoke("GetParametrizacion_Almacenes_ById", New Object() {CodigoAlmacen})
            ' Casts the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Overload with Nothing state.
        ''' </summary>
        Public Overloads Sub GetParametrizacion_Almacenes_ByIdAsync(ByVal CodigoAlmacen As String)
            Me.GetParametrizacion_Almacenes_ByIdAsync(CodigoAlmacen, Nothing)
        End Sub
        
        ''' <summary>
        ''' State overload, which every Async call for this operation passes through.
        ''' </summary>
        Public Overloads Sub GetParametrizacion_Almacenes_ByIdAsync(ByVal CodigoAlmacen As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.GetParametrizacion_Almacenes_ByIdOperationCompleted Is Nothing) Then
                Me.GetParametrizacion_Almacenes_ByIdOperationCompleted = AddressOf Me.OnGetParametrizacion_Almacenes_ByIdOperationCompleted
            End If
            ' Name string and argument order match the synchronous method.
            Me.InvokeAsync("GetParametrizacion_Almacenes_ById", New Object() {CodigoAlmacen}, Me.GetParametrizacion_Almacenes_ByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetParametrizacion_Almacenes_ByIdCompleted.
        ''' </summary>
        Private Sub OnGetParametrizacion_Almacenes_ByIdOperationCompleted(ByVal arg As Object)
            ' Skipped when the backing field is Nothing.
            If (Not (Me.GetParametrizacion_Almacenes_ByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion values.
                RaiseEvent GetParametrizacion_Almacenes_ByIdCompleted(Me, New GetParametrizacion_Almacenes_ByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless query, with the same binding as the rest.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAlmacenParametrizacion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlmacenParametrizacion() As System.Data.DataSet
            ' Sends an empty wrapper element.
            Dim results() As Object = Me.Invoke("GetAlmacenParametrizacion", New Object(-1) {})
            ' Returns a DataSet or Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing state.
        ''' </summary>
        Public Overloads Sub GetAlmacenParametrizacionAsync()
            Me.GetAlmacenParametrizacionAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Accepts a correlation state for the completed event.
        ''' </summary>
        Public Overloads Sub GetAlmacenParametrizacionAsync(ByVal userState As Object)
            ' The delegate is created once and reused.
            If (Me.GetAlmacenParametrizacionOperationCompleted Is Nothing) Then
                Me.GetAlmacenParametrizacionOperationCompleted = AddressOf Me.OnGetAlmacenParametrizacionOperationCompleted
            End If
            ' Starts the call without blocking.
            Me.InvokeAsync("GetAlmacenParametrizacion", New Object(-1) {}, Me.GetAlmacenParametrizacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetAlmacenParametrizacionCompleted.
        ''' </summary>
        Private Sub OnGetAlmacenParametrizacionOperationCompleted(ByVal arg As Object)
            ' Drops completion data if no handler is attached.
            If (Not (Me.GetAlmacenParametrizacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four values into the typed args.
                RaiseEvent GetAlmacenParametrizacionCompleted(Me, New GetAlmacenParametrizacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CodUbicacion is sent as the only child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUbicacionByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUbicacionByCodigo(ByVal CodUbicacion As String) As System.Data.DataSet
            ' One-element array matching the single parameter.
            Dim results() As Object = Me.Invoke("GetUbicacionByCodigo", New Object() {CodUbicacion})
            ' Casts the first result to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards CodUbicacion with Nothing state.
        ''' </summary>
        Public Overloads Sub GetUbicacionByCodigoAsync(ByVal CodUbicacion As String)
            Me.GetUbicacionByCodigoAsync(CodUbicacion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like the other Async overloads, a reused non-Nothing state on a pending call makes the
        ''' base class throw.
        ''' </summary>
        Public Overloads Sub GetUbicacionByCodigoAsync(ByVal CodUbicacion As String, ByVal userState As Object)
            ' The completion delegate field is filled on first use and reused afterwards.
            If (Me.GetUbicacionByCodigoOperationCompleted Is Nothing) Then
                Me.GetUbicacionByCodigoOperationCompleted = AddressOf Me.OnGetUbicacionByCodigoOperationCompleted
            End If
            ' Starts the request and returns; the stored delegate receives the completion.
            Me.InvokeAsync("GetUbicacionByCodigo", New Object() {CodUbicacion}, Me.GetUbicacionByCodigoOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
