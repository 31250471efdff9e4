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
        ''' The action URI and the request and response namespaces must match the service contract
        ''' exactly. With Literal use and Wrapped style, each call goes out as one element named
        ''' after the operation, with one child per parameter. Renaming a parameter therefore
        ''' changes the XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarRetencionesSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarRetencionesSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' Invoke looks up this method's SOAP metadata by the name given, so the string must
            ' equal the method name. The response parts come back as an array, with the return
            ' value at index 0. On a SOAP fault or a transport failure it throws instead of
            ' returning, so the next line never runs.
            Dim results() As Object = Me.Invoke("SincronizarRetencionesSAPR3", New Object() {Datos})
            ' A CType from Object to String goes through the Visual Basic runtime conversion. A
            ' Nothing result stays Nothing, and a non-string value is converted rather than
            ' rejected.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as the state, so the completed event cannot tell this call
        ''' apart from any other started the same way. Pass a distinct state object to correlate
        ''' replies or to cancel one call.
        ''' </summary>
        Public Overloads Sub SincronizarRetencionesSAPR3Async(ByVal Datos As System.Data.DataTable)
            Me.SincronizarRetencionesSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request and returns at once; the reply arrives only through
        ''' SincronizarRetencionesSAPR3Completed, which is raised from
        ''' OnSincronizarRetencionesSAPR3OperationCompleted below.
        ''' </summary>
        Public Overloads Sub SincronizarRetencionesSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            ' The callback delegate is created once and cached in this field, and every later call
            ' for this operation reuses it. The field must keep pointing at the handler below, or
            ' completions will not raise the event.
            If (Me.SincronizarRetencionesSAPR3OperationCompleted Is Nothing) Then
                ' If two threads reach this check together, each stores a delegate to the same
                ' handler, so whichever write lands last still leaves the field correct.
                Me.SincronizarRetencionesSAPR3OperationCompleted = AddressOf Me.OnSincronizarRetencionesSAPR3OperationCompleted
            End If
            ' InvokeAsync returns at once. The callback runs on the synchronization context that
            ' was current at this point, so when the call starts on a UI thread the event is
            ' raised on that thread. Pending calls are tracked by userState, so two calls
            ' outstanding at the same time need different state objects.
            Me.InvokeAsync("SincronizarRetencionesSAPR3", New Object() {Datos}, Me.SincronizarRetencionesSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback receives the outcome of every SincronizarRetencionesSAPR3Async call on
        ''' this instance, whatever userState each one used. It turns the base-class arguments into
        ''' the operation's own event arguments.
        ''' </summary>
        Private Sub OnSincronizarRetencionesSAPR3OperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing when no handler is attached. In that case the
            ' reply, including any error, is dropped silently.
            If (Not (Me.SincronizarRetencionesSAPR3CompletedEvent) Is Nothing) Then
                ' The base class passes InvokeCompletedEventArgs to callbacks registered through
                ' InvokeAsync, which is what makes this cast hold.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation are not thrown here; they travel inside the event args.
                ' Handlers should check Error and Cancelled before using the result.
                RaiseEvent SincronizarRetencionesSAPR3Completed(Me, New SincronizarRetencionesSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetArticulosSAPR3 sends six parameters in one wrapper element. The element name and the
        ''' action header both come from this attribute, which Invoke finds through the method name
        ''' string it is given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosSAPR3(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal OrganizacionVentas As String, ByVal CanalDistribucion As String, ByVal Pais As String, ByVal IntervaloFecha As Integer) As String
            ' The six values are sent in declared order. IntervaloFecha goes as an integer and the
            ' rest as strings, so this array must change together with the signature and the
            ' asynchronous overload.
            Dim results() As Object = Me.Invoke("GetArticulosSAPR3", New Object() {Mandante, CentroDistribucion, OrganizacionVentas, CanalDistribucion, Pais, IntervaloFecha})
            ' If the return element is missing from the reply, results(0) stays Nothing and
            ' reaches the caller unchanged, not as an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This has the same effect as the seven-argument overload with userState set to Nothing,
        ''' so handlers of GetArticulosSAPR3Completed cannot tell which of these calls finished.
        ''' </summary>
        Public Overloads Sub GetArticulosSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal OrganizacionVentas As String, ByVal CanalDistribucion As String, ByVal Pais As String, ByVal IntervaloFecha As Integer)
            Me.GetArticulosSAPR3Async(Mandante, CentroDistribucion, OrganizacionVentas, CanalDistribucion, Pais, IntervaloFecha, Nothing)
        End Sub
        
        ''' <summary>
        ''' The seven-argument form is the only one that registers the callback and calls
        ''' InvokeAsync; the shorter overload forwards here.
        ''' </summary>
        Public Overloads Sub GetArticulosSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal OrganizacionVentas As String, ByVal CanalDistribucion As String, ByVal Pais As String, ByVal IntervaloFecha As Integer, ByVal userState As Object)
            ' The first asynchronous GetArticulosSAPR3 call on this instance builds the callback
            ' delegate. Every later call reuses it, including calls made while earlier ones are
            ' still pending.
            If (Me.GetArticulosSAPR3OperationCompleted Is Nothing) Then
                ' The delegate targets the private handler, so completions are routed back into
                ' this class before any public event is raised.
                Me.GetArticulosSAPR3OperationCompleted = AddressOf Me.OnGetArticulosSAPR3OperationCompleted
            End If
            ' This uses the same argument order as the synchronous call, and the two must be
            ' edited together.
            Me.InvokeAsync("GetArticulosSAPR3", New Object() {Mandante, CentroDistribucion, OrganizacionVentas, CanalDistribucion, Pais, IntervaloFecha}, Me.GetArticulosSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per finished GetArticulosSAPR3Async call, after success, failure or
        ''' cancellation alike.
        ''' </summary>
        Private Sub OnGetArticulosSAPR3OperationCompleted(ByVal arg As Object)
            ' As with the other operations, if nothing is subscribed the reply is discarded.
            If (Not (Me.GetArticulosSAPR3CompletedEvent) Is Nothing) Then
                ' The cast holds for callbacks started by InvokeAsync above. Any other argument
                ' type passed to this handler would throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results holds the deserialized return parts, with the string reply at
                ' index 0. UserState is the same object that was handed to GetArticulosSAPR3Async,
                ' so handlers can match replies to requests.
                RaiseEvent GetArticulosSAPR3Completed(Me, New GetArticulosSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Because the return type is declared as Object, the serializer has no fixed type for the
        ''' reply. It picks one from any xsi:type on the element, and without one the value comes
        ''' back as XML nodes rather than a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarArticulosSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarArticulosSAPR3(ByVal Datos As System.Data.DataTable) As Object
            ' The request has the same one-table shape as the other Sincronizar calls. Only the
            ' handling of the return value differs.
            Dim results() As Object = Me.Invoke("SincronizarArticulosSAPR3", New Object() {Datos})
            ' Unlike every other call here, this result is returned without a cast. The
            ' deserialized response element reaches the caller as a plain Object, so callers must
            ' test its type or cast it themselves.
            Return results(0)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so SincronizarArticulosSAPR3Completed handlers get no state
        ''' with which to tell calls apart.
        ''' </summary>
        Public Overloads Sub SincronizarArticulosSAPR3Async(ByVal Datos As System.Data.DataTable)
            ' Forwards to the two-argument overload, which does the actual registration and send.
            Me.SincronizarArticulosSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The request goes out on a background operation, and control returns before the table has
        ''' been sent or any reply has been read.
        ''' </summary>
        Public Overloads Sub SincronizarArticulosSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            ' The cached callback for this operation is kept apart from those of the other
            ' operations, so each Completed event only ever receives its own replies.
            If (Me.SincronizarArticulosSAPR3OperationCompleted Is Nothing) Then
                Me.SincronizarArticulosSAPR3OperationCompleted = AddressOf Me.OnSincronizarArticulosSAPR3OperationCompleted
            End If
            ' The DataTable is written through its own XML serialization, which needs a TableName.
            ' A table without a name fails to serialize, and that failure then reaches the handler
            ' through the event arguments.
            Me.InvokeAsync("SincronizarArticulosSAPR3", New Object() {Datos}, Me.SincronizarArticulosSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This completion handler follows the same shape as the others in this class; only the
        ''' event-args type and the event raised differ.
        ''' </summary>
        Private Sub OnSincronizarArticulosSAPR3OperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed to SincronizarArticulosSAPR3Completed, the reply is
            ' discarded along with any error.
            If (Not (Me.SincronizarArticulosSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As in the synchronous method, Results(0) here is untyped, so handlers must check
                ' its runtime type before using it.
                RaiseEvent SincronizarArticulosSAPR3Completed(Me, New SincronizarArticulosSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The String() return maps to a sequence of string elements inside the response wrapper.
        ''' The serializer sizes the array to however many elements arrive, which can be none.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetExistenciaSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExistenciaSAPR3(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal Almacenes As String, ByVal IntervaloFecha As Integer) As String()
            ' Four values are sent in the order Mandante, CentroDistribucion, Almacenes,
            ' IntervaloFecha. Almacenes is a single string rather than a list, whatever it holds.
            Dim results() As Object = Me.Invoke("GetExistenciaSAPR3", New Object() {Mandante, CentroDistribucion, Almacenes, IntervaloFecha})
            ' The reply is a string array, not a single string. CType passes Nothing through, so
            ' callers should check for Nothing as well as for an empty array before indexing.
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' This overload supplies no userState, so concurrent calls started this way cannot be
        ''' correlated in GetExistenciaSAPR3Completed.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal Almacenes As String, ByVal IntervaloFecha As Integer)
            ' It forwards the same four values in the same order to the overload below.
            Me.GetExistenciaSAPR3Async(Mandante, CentroDistribucion, Almacenes, IntervaloFecha, Nothing)
        End Sub
        
        ''' <summary>
        ''' This is the only asynchronous path for GetExistenciaSAPR3; it returns before the request
        ''' is sent.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal Almacenes As String, ByVal IntervaloFecha As Integer, ByVal userState As Object)
            ' The callback is created on first use and kept for the life of this instance.
            If (Me.GetExistenciaSAPR3OperationCompleted Is Nothing) Then
                ' The delegate points at OnGetExistenciaSAPR3OperationCompleted, which builds the
                ' typed event arguments.
                Me.GetExistenciaSAPR3OperationCompleted = AddressOf Me.OnGetExistenciaSAPR3OperationCompleted
            End If
            ' The argument order here must match GetExistenciaSAPR3 exactly.
            Me.InvokeAsync("GetExistenciaSAPR3", New Object() {Mandante, CentroDistribucion, Almacenes, IntervaloFecha}, Me.GetExistenciaSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler is invoked once per completed GetExistenciaSAPR3Async call.
        ''' </summary>
        Private Sub OnGetExistenciaSAPR3OperationCompleted(ByVal arg As Object)
            ' With no subscriber the array reply, or the error, is dropped.
            If (Not (Me.GetExistenciaSAPR3CompletedEvent) Is Nothing) Then
                ' This cast relies on the base class passing InvokeCompletedEventArgs, as it does
                ' for callbacks registered through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Here Results(0) is a String() array rather than a single string, unlike most
                ' operations in this class. Handlers should allow for Nothing as well as for an
                ' empty array.
                RaiseEvent GetExistenciaSAPR3Completed(Me, New GetExistenciaSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SincronizarExistenciaSAPR3 has the same single-DataTable signature as several other
        ''' Sincronizar calls. Only the action name and the wrapper element tell them apart on the
        ''' wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarExistenciaSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarExistenciaSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' The operation name string selects which attribute Invoke uses. Copying a line from a
            ' sibling method without editing the name would silently send this table to a
            ' different operation.
            Dim results() As Object = Me.Invoke("SincronizarExistenciaSAPR3", New Object() {Datos})
            ' Converts the reply through the Visual Basic runtime, so a numeric or boolean reply
            ' would still come back as its string form.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Uses Nothing as the state object, the same as the other single-argument Async overloads.
        ''' </summary>
        Public Overloads Sub SincronizarExistenciaSAPR3Async(ByVal Datos As System.Data.DataTable)
            ' Forwards to the overload that carries userState.
            Me.SincronizarExistenciaSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns immediately, and SincronizarExistenciaSAPR3Completed reports the outcome later.
        ''' </summary>
        Public Overloads Sub SincronizarExistenciaSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            ' The callback field is created lazily, once per instance, and then shared by every
            ' call to this operation.
            If (Me.SincronizarExistenciaSAPR3OperationCompleted Is Nothing) Then
                ' The handler it points at is private, so subscribers can only observe completions
                ' through the public event.
                Me.SincronizarExistenciaSAPR3OperationCompleted = AddressOf Me.OnSincronizarExistenciaSAPR3OperationCompleted
            End If
            ' The table is sent as the single wrapped parameter, in the same way as the
            ' synchronous call.
            Me.InvokeAsync("SincronizarExistenciaSAPR3", New Object() {Datos}, Me.SincronizarExistenciaSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion path for SincronizarExistenciaSAPR3Async, reached on the context
        ''' captured when the call started.
        ''' </summary>
        Private Sub OnSincronizarExistenciaSAPR3OperationCompleted(ByVal arg As Object)
            ' If no handler is attached, errors from this synchronization go unseen.
            If (Not (Me.SincronizarExistenciaSAPR3CompletedEvent) Is Nothing) Then
                ' The callback argument is cast back to InvokeCompletedEventArgs to reach Results,
                ' Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are passed through unchanged into the operation-specific
                ' arguments.
                RaiseEvent SincronizarExistenciaSAPR3Completed(Me, New SincronizarExistenciaSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SincronizarExistenciaUbicacionesSAPR3 is another one-table operation with a string
        ''' reply, and it differs from SincronizarExistenciaSAPR3 only in its action and element
        ''' names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarExistenciaUbicacionesSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarExistenciaUbicacionesSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' The method name string must match this method and its attribute, or Invoke cannot
            ' find the right metadata.
            Dim results() As Object = Me.Invoke("SincronizarExistenciaUbicacionesSAPR3", New Object() {Datos})
            ' A string reply is returned as is. A missing return element gives Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Calls the overload below with Nothing as the state.
        ''' </summary>
        Public Overloads Sub SincronizarExistenciaUbicacionesSAPR3Async(ByVal Datos As System.Data.DataTable)
            ' Passing the DataTable on unchanged means the same table instance is later serialized
            ' on the background operation.
            Me.SincronizarExistenciaUbicacionesSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the asynchronous send and returns before the reply comes back.
        ''' </summary>
        Public Overloads Sub SincronizarExistenciaUbicacionesSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            ' The cached delegate is built on the first asynchronous call for this operation only.
            If (Me.SincronizarExistenciaUbicacionesSAPR3OperationCompleted Is Nothing) Then
                ' It is tied to this instance's handler, so events are raised on the client object
                ' that started the call.
                Me.SincronizarExistenciaUbicacionesSAPR3OperationCompleted = AddressOf Me.OnSincronizarExistenciaUbicacionesSAPR3OperationCompleted
            End If
            ' userState travels with the pending call and comes back in the completion arguments.
            Me.InvokeAsync("SincronizarExistenciaUbicacionesSAPR3", New Object() {Datos}, Me.SincronizarExistenciaUbicacionesSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This routes the finished SincronizarExistenciaUbicacionesSAPR3Async result to
        ''' subscribers.
        ''' </summary>
        Private Sub OnSincronizarExistenciaUbicacionesSAPR3OperationCompleted(ByVal arg As Object)
            ' When there are no subscribers, the result is discarded.
            If (Not (Me.SincronizarExistenciaUbicacionesSAPR3CompletedEvent) Is Nothing) Then
                ' The cast matches the argument type that InvokeAsync hands to its callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set when the call failed, and the result should not be read in that
                ' case.
                RaiseEvent SincronizarExistenciaUbicacionesSAPR3Completed(Me, New SincronizarExistenciaUbicacionesSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SincronizarExistenciaLotesSAPR3 sends one DataTable and expects a string, like the other
        ''' Existencia synchronizations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarExistenciaLotesSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarExistenciaLotesSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' This call blocks the calling thread until the reply is read or an exception is
            ' thrown.
            Dim results() As Object = Me.Invoke("SincronizarExistenciaLotesSAPR3", New Object() {Datos})
            ' The Visual Basic runtime conversion applies here, as for the other string replies.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload gives no state object to tell pending calls apart.
        ''' </summary>
        Public Overloads Sub SincronizarExistenciaLotesSAPR3Async(ByVal Datos As System.Data.DataTable)
            ' Forwards with userState Nothing.
            Me.SincronizarExistenciaLotesSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The only overload that registers the callback and sends the asynchronous request for
        ''' this operation.
        ''' </summary>
        Public Overloads Sub SincronizarExistenciaLotesSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            ' The callback is created once per instance on first use.
            If (Me.SincronizarExistenciaLotesSAPR3OperationCompleted Is Nothing) Then
                ' It binds the private completion handler for lot synchronization.
                Me.SincronizarExistenciaLotesSAPR3OperationCompleted = AddressOf Me.OnSincronizarExistenciaLotesSAPR3OperationCompleted
            End If
            ' The table is sent as the single wrapped parameter; the reply comes back through the
            ' Completed event.
            Me.InvokeAsync("SincronizarExistenciaLotesSAPR3", New Object() {Datos}, Me.SincronizarExistenciaLotesSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs after each SincronizarExistenciaLotesSAPR3Async call completes, fails or is
        ''' cancelled.
        ''' </summary>
        Private Sub OnSincronizarExistenciaLotesSAPR3OperationCompleted(ByVal arg As Object)
            ' Without a subscriber, nothing reports the outcome.
            If (Not (Me.SincronizarExistenciaLotesSAPR3CompletedEvent) Is Nothing) Then
                ' Unwraps the base-class completion arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is true when the pending call was cancelled through its userState
                ' before it finished.
                RaiseEvent SincronizarExistenciaLotesSAPR3Completed(Me, New SincronizarExistenciaLotesSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetPrecioSAPR3 takes three strings and an integer and returns one string. Its attribute
        ''' fixes the action and the wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPrecioSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPrecioSAPR3(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer) As String
            ' The values go in the order Mandante, CentroDistribucion, CodListaPrecio,
            ' IntervaloFecha. Swapping two string arguments still compiles but sends them under
            ' the wrong element names.
            Dim results() As Object = Me.Invoke("GetPrecioSAPR3", New Object() {Mandante, CentroDistribucion, CodListaPrecio, IntervaloFecha})
            ' Returns the string reply, or Nothing when the return element is absent.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Calls the overload below with no userState.
        ''' </summary>
        Public Overloads Sub GetPrecioSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer)
            ' The argument order is kept unchanged when forwarding.
            Me.GetPrecioSAPR3Async(Mandante, CentroDistribucion, CodListaPrecio, IntervaloFecha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the request on a background operation and returns at once.
        ''' </summary>
        Public Overloads Sub GetPrecioSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer, ByVal userState As Object)
            ' The callback is created lazily and reused by every asynchronous price call on this
            ' instance.
            If (Me.GetPrecioSAPR3OperationCompleted Is Nothing) Then
                ' It binds OnGetPrecioSAPR3OperationCompleted as the single completion route for
                ' this operation.
                Me.GetPrecioSAPR3OperationCompleted = AddressOf Me.OnGetPrecioSAPR3OperationCompleted
            End If
            ' The argument order must match GetPrecioSAPR3.
            Me.InvokeAsync("GetPrecioSAPR3", New Object() {Mandante, CentroDistribucion, CodListaPrecio, IntervaloFecha}, Me.GetPrecioSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns a finished GetPrecioSAPR3Async call into the typed GetPrecioSAPR3Completed event.
        ''' </summary>
        Private Sub OnGetPrecioSAPR3OperationCompleted(ByVal arg As Object)
            ' A reply with no subscriber is dropped.
            If (Not (Me.GetPrecioSAPR3CompletedEvent) Is Nothing) Then
                ' The cast matches the arguments that InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState comes back as given, which lets handlers tie this reply to the request
                ' that asked for it.
                RaiseEvent GetPrecioSAPR3Completed(Me, New GetPrecioSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SincronizarPreciosSAPR3 sends one DataTable and returns a string. It pairs in shape with
        ''' GetPrecioSAPR3 as a send-data call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarPreciosSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarPreciosSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' Invoke blocks until the reply arrives and throws on a fault instead of returning.
            Dim results() As Object = Me.Invoke("SincronizarPreciosSAPR3", New Object() {Datos})
            ' Converts the reply to String through the runtime.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub SincronizarPreciosSAPR3Async(ByVal Datos As System.Data.DataTable)
            ' Delegates to the two-argument overload.
            Me.SincronizarPreciosSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns before the table is sent; the outcome arrives through
        ''' SincronizarPreciosSAPR3Completed.
        ''' </summary>
        Public Overloads Sub SincronizarPreciosSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            ' The delegate is built on first use and shared afterwards.
            If (Me.SincronizarPreciosSAPR3OperationCompleted Is Nothing) Then
                ' It points at the private handler below.
                Me.SincronizarPreciosSAPR3OperationCompleted = AddressOf Me.OnSincronizarPreciosSAPR3OperationCompleted
            End If
            ' The single table goes out as the wrapped parameter.
            Me.InvokeAsync("SincronizarPreciosSAPR3", New Object() {Datos}, Me.SincronizarPreciosSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion route for SincronizarPreciosSAPR3Async.
        ''' </summary>
        Private Sub OnSincronizarPreciosSAPR3OperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed, the reply is lost.
            If (Not (Me.SincronizarPreciosSAPR3CompletedEvent) Is Nothing) Then
                ' Unwraps the base-class completion arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results, Error, Cancelled and UserState through without inspecting them.
                RaiseEvent SincronizarPreciosSAPR3Completed(Me, New SincronizarPreciosSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetCodBarrasSAPR3 sends Mandante, CentroDistribucion and IntervaloFecha and returns one
        ''' string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCodBarrasSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCodBarrasSAPR3(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal IntervaloFecha As Integer) As String
            ' This call takes only three values, with no warehouse or list argument. The array
            ' must stay in the order Mandante, CentroDistribucion, IntervaloFecha.
            Dim results() As Object = Me.Invoke("GetCodBarrasSAPR3", New Object() {Mandante, CentroDistribucion, IntervaloFecha})
            ' Returns the converted string reply.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub GetCodBarrasSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal IntervaloFecha As Integer)
            ' Keeps the three-value order when forwarding.
            Me.GetCodBarrasSAPR3Async(Mandante, CentroDistribucion, IntervaloFecha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; GetCodBarrasSAPR3Completed reports the result.
        ''' </summary>
        Public Overloads Sub GetCodBarrasSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal IntervaloFecha As Integer, ByVal userState As Object)
            ' The callback is created once per instance.
            If (Me.GetCodBarrasSAPR3OperationCompleted Is Nothing) Then
                ' It binds the handler that raises GetCodBarrasSAPR3Completed.
                Me.GetCodBarrasSAPR3OperationCompleted = AddressOf Me.OnGetCodBarrasSAPR3OperationCompleted
            End If
            ' The argument order must match GetCodBarrasSAPR3.
            Me.InvokeAsync("GetCodBarrasSAPR3", New Object() {Mandante, CentroDistribucion, IntervaloFecha}, Me.GetCodBarrasSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished GetCodBarrasSAPR3Async call.
        ''' </summary>
        Private Sub OnGetCodBarrasSAPR3OperationCompleted(ByVal arg As Object)
            ' With no handler attached, the reply is discarded.
            If (Not (Me.GetCodBarrasSAPR3CompletedEvent) Is Nothing) Then
                ' Casts the callback argument to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the outcome into the operation's own event arguments.
                RaiseEvent GetCodBarrasSAPR3Completed(Me, New GetCodBarrasSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SincronizarBarrasSAPR3 takes one DataTable and returns a string, matching the other
        ''' one-table operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarBarrasSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarBarrasSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' Blocks until the reply arrives, and throws on a fault or transport error.
            Dim results() As Object = Me.Invoke("SincronizarBarrasSAPR3", New Object() {Datos})
            ' Converts the reply to String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Uses Nothing as the state.
        ''' </summary>
        Public Overloads Sub SincronizarBarrasSAPR3Async(ByVal Datos As System.Data.DataTable)
            ' Forwards to the overload that takes userState.
            Me.SincronizarBarrasSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the request asynchronously and returns before the reply.
        ''' </summary>
        Public Overloads Sub SincronizarBarrasSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            ' The callback is built lazily and reused.
            If (Me.SincronizarBarrasSAPR3OperationCompleted Is Nothing) Then
                ' It binds the private barcode-synchronization handler.
                Me.SincronizarBarrasSAPR3OperationCompleted = AddressOf Me.OnSincronizarBarrasSAPR3OperationCompleted
            End If
            ' The table is the only wrapped parameter.
            Me.InvokeAsync("SincronizarBarrasSAPR3", New Object() {Datos}, Me.SincronizarBarrasSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion route for SincronizarBarrasSAPR3Async.
        ''' </summary>
        Private Sub OnSincronizarBarrasSAPR3OperationCompleted(ByVal arg As Object)
            ' Without subscribers, the reply is dropped.
            If (Not (Me.SincronizarBarrasSAPR3CompletedEvent) Is Nothing) Then
                ' Unwraps the base-class completion arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises SincronizarBarrasSAPR3Completed with values copied unchanged from the
                ' base-class arguments.
                RaiseEvent SincronizarBarrasSAPR3Completed(Me, New SincronizarBarrasSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetSerialesSAPR3 takes the same four values as GetExistenciaSAPR3, but it returns a
        ''' single string rather than an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSerialesSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSerialesSAPR3(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal Almacenes As String, ByVal IntervaloFecha As Integer) As String
            ' The values are sent in the order Mandante, CentroDistribucion, Almacenes,
            ' IntervaloFecha.
            Dim results() As Object = Me.Invoke("GetSerialesSAPR3", New Object() {Mandante, CentroDistribucion, Almacenes, IntervaloFecha})
            ' A single-string cast is used here, unlike the String() cast in GetExistenciaSAPR3.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetSerialesSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal Almacenes As String, ByVal IntervaloFecha As Integer)
            ' Keeps the four-value order when forwarding.
            Me.GetSerialesSAPR3Async(Mandante, CentroDistribucion, Almacenes, IntervaloFecha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; GetSerialesSAPR3Completed carries the outcome.
        ''' </summary>
        Public Overloads Sub GetSerialesSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal Almacenes As String, ByVal IntervaloFecha As Integer, ByVal userState As Object)
            ' The callback is created on first use and then shared.
            If (Me.GetSerialesSAPR3OperationCompleted Is Nothing) Then
                ' It binds the private handler for this operation.
                Me.GetSerialesSAPR3OperationCompleted = AddressOf Me.OnGetSerialesSAPR3OperationCompleted
            End If
            ' The argument order must match GetSerialesSAPR3.
            Me.InvokeAsync("GetSerialesSAPR3", New Object() {Mandante, CentroDistribucion, Almacenes, IntervaloFecha}, Me.GetSerialesSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs after each GetSerialesSAPR3Async call ends.
        ''' </summary>
        Private Sub OnGetSerialesSAPR3OperationCompleted(ByVal arg As Object)
            ' With no subscriber, the reply is discarded.
            If (Not (Me.GetSerialesSAPR3CompletedEvent) Is Nothing) Then
                ' Casts the callback argument to reach the completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) here is the single string reply.
                RaiseEvent GetSerialesSAPR3Completed(Me, New GetSerialesSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SincronizarSerialesSAPR3 sends one DataTable and returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarSerialesSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarSerialesSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' Blocks until the reply is read.
            Dim results() As Object = Me.Invoke("SincronizarSerialesSAPR3", New Object() {Datos})
            ' Converts the reply to String through the runtime.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Uses Nothing as the state object.
        ''' </summary>
        Public Overloads Sub SincronizarSerialesSAPR3Async(ByVal Datos As System.Data.DataTable)
            ' Forwards to the two-argument overload.
            Me.SincronizarSerialesSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends asynchronously and returns before the reply.
        ''' </summary>
        Public Overloads Sub SincronizarSerialesSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            ' The callback is created lazily, once per instance.
            If (Me.SincronizarSerialesSAPR3OperationCompleted Is Nothing) Then
                ' It binds the handler that raises SincronizarSerialesSAPR3Completed.
                Me.SincronizarSerialesSAPR3OperationCompleted = AddressOf Me.OnSincronizarSerialesSAPR3OperationCompleted
            End If
            ' The table is sent as the single wrapped parameter.
            Me.InvokeAsync("SincronizarSerialesSAPR3", New Object() {Datos}, Me.SincronizarSerialesSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion route for SincronizarSerialesSAPR3Async.
        ''' </summary>
        Private Sub OnSincronizarSerialesSAPR3OperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed, the result is lost.
            If (Not (Me.SincronizarSerialesSAPR3CompletedEvent) Is Nothing) Then
                ' Unwraps the base-class completion arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the outcome into the typed event arguments.
                RaiseEvent SincronizarSerialesSAPR3Completed(Me, New SincronizarSerialesSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SincronizarAuditoriaSerialesSAPR3ByDoc is the only operation here that sends a DataSet,
        ''' and the only one that sends key strings alongside the data. Each of the four parameters
        ''' becomes its own child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarAuditoriaSerialesSAPR3ByDoc", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarAuditoriaSerialesSAPR3ByDoc(ByVal NumDoc As String, ByVal ObjType As String, ByVal TipoDoc As String, ByVal Datos As System.Data.DataSet) As String
            ' The object array is matched to the parameters by position, so it must stay in the
            ' order NumDoc, ObjType, TipoDoc, Datos, as in the signature.
            Dim results() As Object = Me.Invoke("SincronizarAuditoriaSerialesSAPR3ByDoc", New Object() {NumDoc, ObjType, TipoDoc, Datos})
            ' Returns the string reply converted through the runtime.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so concurrent per-document calls cannot be told apart in
        ''' the Completed event.
        ''' </summary>
        Public Overloads Sub SincronizarAuditoriaSerialesSAPR3ByDocAsync(ByVal NumDoc As String, ByVal ObjType As String, ByVal TipoDoc As String, ByVal Datos As System.Data.DataSet)
            ' Forwards all four values in signature order.
            Me.SincronizarAuditoriaSerialesSAPR3ByDocAsync(NumDoc, ObjType, TipoDoc, Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns before the DataSet is sent; the outcome arrives through
        ''' SincronizarAuditoriaSerialesSAPR3ByDocCompleted.
        ''' </summary>
        Public Overloads Sub SincronizarAuditoriaSerialesSAPR3ByDocAsync(ByVal NumDoc As String, ByVal ObjType As String, ByVal TipoDoc As String, ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' The callback for this operation is built on first use and reused afterwards.
            If (Me.SincronizarAuditoriaSerialesSAPR3ByDocOperationCompleted Is Nothing) Then
                ' It binds the private handler for the per-document audit call.
                Me.SincronizarAuditoriaSerialesSAPR3ByDocOperationCompleted = AddressOf Me.OnSincronizarAuditoriaSerialesSAPR3ByDocOperationCompleted
            End If
            ' The document keys go ahead of the DataSet, in the same order as the synchronous
            ' call.
            Me.InvokeAsync("SincronizarAuditoriaSerialesSAPR3ByDoc", New Object() {NumDoc, ObjType, TipoDoc, Datos}, Me.SincronizarAuditoriaSerialesSAPR3ByDocOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarAuditoriaSerialesSAPR3ByDocOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the result of this per-document call is lost, including
            ' any error.
            If (Not (Me.SincronizarAuditoriaSerialesSAPR3ByDocCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync supplying InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState lets a handler tell which document's call has finished, but only when
                ' callers passed a distinct state object for each one.
                RaiseEvent SincronizarAuditoriaSerialesSAPR3ByDocCompleted(Me, New SincronizarAuditoriaSerialesSAPR3ByDocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
