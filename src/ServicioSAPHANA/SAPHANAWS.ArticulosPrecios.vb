' Client calls to a SOAP web service with paired operations: reads that take no argument or one or
' two keys and return a String (one returns a DataSet), and writes that send a whole DataSet and
' get a String back. Every operation has the same three parts built on SoapHttpClientProtocol. A
' blocking method calls Invoke and casts the first result. An Async method creates a per-operation
' completion delegate on first use and calls InvokeAsync. A private handler wraps the outcome in
' typed event args and raises that operation's own Completed event, so callers must attach the
' handler before starting the call.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPHANA
    
    Partial Public Class SAPHANAWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts GetSeriesSAPHANA without blocking and returns at once. userState is handed back
        ''' in the completion args so a caller can tell overlapping calls apart, and it is also the
        ''' value CancelAsync takes to cancel one call.
        ''' </summary>
        Public Overloads Sub GetSeriesSAPHANAAsync(ByVal userState As Object)
            ' The completion delegate is created only on the first async call of this operation,
            ' and every later call reuses it, so all completions route through the same handler.
            If (Me.GetSeriesSAPHANAOperationCompleted Is Nothing) Then
                Me.GetSeriesSAPHANAOperationCompleted = AddressOf Me.OnGetSeriesSAPHANAOperationCompleted
            End If
            ' New Object(-1) {} is an array whose upper bound is -1, which means zero elements, so
            ' the request carries no parameters. When the reply arrives or the call fails,
            ' InvokeAsync calls the cached delegate with an InvokeCompletedEventArgs.
            Me.InvokeAsync("GetSeriesSAPHANA", New Object(-1) {}, Me.GetSeriesSAPHANAOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the untyped InvokeAsync callback into the typed GetSeriesSAPHANACompleted event.
        ''' </summary>
        Private Sub OnGetSeriesSAPHANAOperationCompleted(ByVal arg As Object)
            ' GetSeriesSAPHANACompletedEvent is the hidden delegate field Visual Basic keeps for
            ' the event. It is Nothing while no handler is attached, and then the outcome,
            ' including any error, is dropped without notice.
            If (Not (Me.GetSeriesSAPHANACompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync handing its callback an InvokeCompletedEventArgs.
                ' Any other object would throw an InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed or cancelled call still raises the event, with Error or Cancelled set,
                ' so handlers need to check those before using the result.
                RaiseEvent GetSeriesSAPHANACompleted(Me, New GetSeriesSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking write that sends Datos as the single wrapped, literal-encoded parameter and
        ''' waits for the String reply. The action URI and the request and response namespaces in
        ''' the attribute must agree with what the service expects for this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/SincronizarSeriesSAPB1All", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarSeriesSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' Invoke serializes the argument array against the method's parameters by position and
            ' returns the reply values with the return value at index 0. A SOAP fault or a
            ' transport failure is thrown from here as an exception instead of being returned.
            Dim results() As Object = Me.Invoke("SincronizarSeriesSAPB1All", New Object() {Datos})
            ' Under Option Strict Off this cast is checked at run time. A nil reply value gives
            ' Nothing, not an empty String, so callers should test for Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the completion event reports UserState as Nothing.
        ''' </summary>
        Public Overloads Sub SincronizarSeriesSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarSeriesSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-delegate and InvokeAsync pattern as GetSeriesSAPHANAAsync, except that a
        ''' DataSet travels as the one argument.
        ''' </summary>
        Public Overloads Sub SincronizarSeriesSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarSeriesSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarSeriesSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarSeriesSAPB1AllOperationCompleted
            End If
            ' Datos goes into a one-element array matching the operation's single parameter. The
            ' completion reaches OnSincronizarSeriesSAPB1AllOperationCompleted through the
            ' delegate cached just above.
            Me.InvokeAsync("SincronizarSeriesSAPB1All", New Object() {Datos}, Me.SincronizarSeriesSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SincronizarSeriesSAPB1AllCompleted only when a handler is attached. The String
        ''' reply or the error is delivered solely through that event's args.
        ''' </summary>
        Private Sub OnSincronizarSeriesSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarSeriesSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarSeriesSAPB1AllCompleted(Me, New SincronizarSeriesSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking parameterless read. With the wrapped style, the request body holds just the
        ''' operation element with no children, and the first reply value is returned as a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetRetencionesSAPHANA", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRetencionesSAPHANA() As String
            ' An exception from Invoke reaches the caller unchanged, because nothing here catches
            ' or retries it.
            Dim results() As Object = Me.Invoke("GetRetencionesSAPHANA", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState. The result arrives only through
        ''' GetRetencionesSAPHANACompleted.
        ''' </summary>
        Public Overloads Sub GetRetencionesSAPHANAAsync()
            Me.GetRetencionesSAPHANAAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetRetencionesSAPHANAAsync(ByVal userState As Object)
            ' This check runs before every call, but after the first call the field is already
            ' set, so the assignment runs once per instance.
            If (Me.GetRetencionesSAPHANAOperationCompleted Is Nothing) Then
                Me.GetRetencionesSAPHANAOperationCompleted = AddressOf Me.OnGetRetencionesSAPHANAOperationCompleted
            End If
            Me.InvokeAsync("GetRetencionesSAPHANA", New Object(-1) {}, Me.GetRetencionesSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRetencionesSAPHANAOperationCompleted(ByVal arg As Object)
            ' Without an attached handler the finished call leaves no trace, because no other path
            ' reports its result.
            If (Not (Me.GetRetencionesSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRetencionesSAPHANACompleted(Me, New GetRetencionesSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking write of a DataSet. DataSet serializes itself to XML, schema included, inside
        ''' the literal body, and the reply is a single String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/SincronizarRetencionesSAPB1All", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarRetencionesSAPB1All(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SincronizarRetencionesSAPB1All", New Object() {Datos})
            ' If the reply value is not a String, the run-time cast throws. A nil value gives
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' One-argument convenience overload. For example, SincronizarRetencionesSAPB1AllAsync(ds)
        ''' becomes SincronizarRetencionesSAPB1AllAsync(ds, Nothing).
        ''' </summary>
        Public Overloads Sub SincronizarRetencionesSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarRetencionesSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        Public Overloads Sub SincronizarRetencionesSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarRetencionesSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarRetencionesSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarRetencionesSAPB1AllOperationCompleted
            End If
            ' The name string, the argument array and the cached delegate must all belong to the
            ' same operation. Mixing them up would send one request and report it through another
            ' operation's event.
            Me.InvokeAsync("SincronizarRetencionesSAPB1All", New Object() {Datos}, Me.SincronizarRetencionesSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarRetencionesSAPB1AllOperationCompleted(ByVal arg As Object)
            ' Fires SincronizarRetencionesSAPB1AllCompleted only when someone subscribed, and
            ' otherwise ignores the outcome.
            If (Not (Me.SincronizarRetencionesSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarRetencionesSAPB1AllCompleted(Me, New SincronizarRetencionesSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking read with two parameters. IntervaloFecha is an Integer, so any value from
        ''' -2147483648 to 2147483647 passes on the client side, and no range check happens here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetArticulosSAPAllHANA", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosSAPAllHANA(ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer) As String
            ' The array order, CodListaPrecio then IntervaloFecha, must follow the declared
            ' parameter order, since Invoke pairs values with parameters by position. A mismatch
            ' makes serialization of the request fail.
            Dim results() As Object = Me.Invoke("GetArticulosSAPAllHANA", New Object() {CodListaPrecio, IntervaloFecha})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' For example, GetArticulosSAPAllHANAAsync("X", 7) becomes
        ''' GetArticulosSAPAllHANAAsync("X", 7, Nothing), so its completion args report UserState as
        ''' Nothing.
        ''' </summary>
        Public Overloads Sub GetArticulosSAPAllHANAAsync(ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer)
            Me.GetArticulosSAPAllHANAAsync(CodListaPrecio, IntervaloFecha, Nothing)
        End Sub
        
        Public Overloads Sub GetArticulosSAPAllHANAAsync(ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer, ByVal userState As Object)
            If (Me.GetArticulosSAPAllHANAOperationCompleted Is Nothing) Then
                Me.GetArticulosSAPAllHANAOperationCompleted = AddressOf Me.OnGetArticulosSAPAllHANAOperationCompleted
            End If
            ' Both values go into the array in the same order the blocking overload uses. Keep the
            ' two in step whenever the parameters change.
            Me.InvokeAsync("GetArticulosSAPAllHANA", New Object() {CodListaPrecio, IntervaloFecha}, Me.GetArticulosSAPAllHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosSAPAllHANAOperationCompleted(ByVal arg As Object)
            ' Same guard as the other handlers: with no subscriber, the reply for this price-list
            ' read is dropped.
            If (Not (Me.GetArticulosSAPAllHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticulosSAPAllHANACompleted(Me, New GetArticulosSAPAllHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DataSet write with the same shape as the other Sincronizar methods. Only the operation
        ''' name and SOAPAction differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/SincronizarArticulosSAPB1All", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarArticulosSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' The string passed to Invoke must equal this method's own name, because the base
            ' class finds the SOAP metadata from the attribute on the method with that name.
            Dim results() As Object = Me.Invoke("SincronizarArticulosSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarArticulosSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarArticulosSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate, then queues the call. The DataSet is serialized when the request is
        ''' written, not at this point.
        ''' </summary>
        Public Overloads Sub SincronizarArticulosSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarArticulosSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarArticulosSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarArticulosSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("SincronizarArticulosSAPB1All", New Object() {Datos}, Me.SincronizarArticulosSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarArticulosSAPB1AllOperationCompleted(ByVal arg As Object)
            ' Delivers the String reply or the error to SincronizarArticulosSAPB1AllCompleted
            ' subscribers.
            If (Not (Me.SincronizarArticulosSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarArticulosSAPB1AllCompleted(Me, New SincronizarArticulosSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Read keyed by CodAlmacen. No check on CodAlmacen happens in this method, so empty or
        ''' Nothing values reach the service request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetExistenciaSAPHANA", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExistenciaSAPHANA(ByVal CodAlmacen As String) As String
            ' A one-element argument array matches the single CodAlmacen parameter.
            Dim results() As Object = Me.Invoke("GetExistenciaSAPHANA", New Object() {CodAlmacen})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPHANAAsync(ByVal CodAlmacen As String)
            Me.GetExistenciaSAPHANAAsync(CodAlmacen, Nothing)
        End Sub
        
        Public Overloads Sub GetExistenciaSAPHANAAsync(ByVal CodAlmacen As String, ByVal userState As Object)
            ' First async call of this operation creates and stores the delegate. Later calls skip
            ' this branch.
            If (Me.GetExistenciaSAPHANAOperationCompleted Is Nothing) Then
                Me.GetExistenciaSAPHANAOperationCompleted = AddressOf Me.OnGetExistenciaSAPHANAOperationCompleted
            End If
            Me.InvokeAsync("GetExistenciaSAPHANA", New Object() {CodAlmacen}, Me.GetExistenciaSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExistenciaSAPHANAOperationCompleted(ByVal arg As Object)
            ' Reports the warehouse read only when GetExistenciaSAPHANACompleted has a handler.
            If (Not (Me.GetExistenciaSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetExistenciaSAPHANACompleted(Me, New GetExistenciaSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking write of a DataSet for SincronizarExistenciaSAPB1All, returning the service's
        ''' String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/SincronizarExistenciaSAPB1All", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarExistenciaSAPB1All(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SincronizarExistenciaSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarExistenciaSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarExistenciaSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the write and returns at once. Completion comes back through
        ''' OnSincronizarExistenciaSAPB1AllOperationCompleted.
        ''' </summary>
        Public Overloads Sub SincronizarExistenciaSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarExistenciaSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarExistenciaSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarExistenciaSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("SincronizarExistenciaSAPB1All", New Object() {Datos}, Me.SincronizarExistenciaSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarExistenciaSAPB1AllOperationCompleted(ByVal arg As Object)
            ' No subscriber means the outcome of the write, including a failure, is never
            ' surfaced.
            If (Not (Me.SincronizarExistenciaSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarExistenciaSAPB1AllCompleted(Me, New SincronizarExistenciaSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same two parameters, in the same order, as GetArticulosSAPAllHANA but targets
        ''' a different operation. The two calls are not interchangeable even though their
        ''' signatures match.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetPreciosArticulosSAPAllNewHANA", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPreciosArticulosSAPAllNewHANA(ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer) As String
            ' Same positional rule as the other two-parameter read: CodListaPrecio first,
            ' IntervaloFecha second.
            Dim results() As Object = Me.Invoke("GetPreciosArticulosSAPAllNewHANA", New Object() {CodListaPrecio, IntervaloFecha})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetPreciosArticulosSAPAllNewHANAAsync(ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer)
            ' Forwards with Nothing as userState, leaving the three-argument overload to do the
            ' work.
            Me.GetPreciosArticulosSAPAllNewHANAAsync(CodListaPrecio, IntervaloFecha, Nothing)
        End Sub
        
        Public Overloads Sub GetPreciosArticulosSAPAllNewHANAAsync(ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer, ByVal userState As Object)
            If (Me.GetPreciosArticulosSAPAllNewHANAOperationCompleted Is Nothing) Then
                Me.GetPreciosArticulosSAPAllNewHANAOperationCompleted = AddressOf Me.OnGetPreciosArticulosSAPAllNewHANAOperationCompleted
            End If
            Me.InvokeAsync("GetPreciosArticulosSAPAllNewHANA", New Object() {CodListaPrecio, IntervaloFecha}, Me.GetPreciosArticulosSAPAllNewHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPreciosArticulosSAPAllNewHANAOperationCompleted(ByVal arg As Object)
            ' Raises GetPreciosArticulosSAPAllNewHANACompleted only when a handler is attached.
            If (Not (Me.GetPreciosArticulosSAPAllNewHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPreciosArticulosSAPAllNewHANACompleted(Me, New GetPreciosArticulosSAPAllNewHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This price write and SincronizarPreciosArticulosSAPB1AllNew below differ only in
        ''' operation name and SOAPAction, so each one must keep its own attribute and Invoke name
        ''' in step.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/SincronizarArticulosSAPB1AllPrecios", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarArticulosSAPB1AllPrecios(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SincronizarArticulosSAPB1AllPrecios", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarArticulosSAPB1AllPreciosAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarArticulosSAPB1AllPreciosAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate for this operation is created once, then reused for every queued call.
        ''' </summary>
        Public Overloads Sub SincronizarArticulosSAPB1AllPreciosAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarArticulosSAPB1AllPreciosOperationCompleted Is Nothing) Then
                Me.SincronizarArticulosSAPB1AllPreciosOperationCompleted = AddressOf Me.OnSincronizarArticulosSAPB1AllPreciosOperationCompleted
            End If
            Me.InvokeAsync("SincronizarArticulosSAPB1AllPrecios", New Object() {Datos}, Me.SincronizarArticulosSAPB1AllPreciosOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarArticulosSAPB1AllPreciosOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarArticulosSAPB1AllPreciosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarArticulosSAPB1AllPreciosCompleted(Me, New SincronizarArticulosSAPB1AllPreciosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking write whose action URI, Invoke name and method name must stay identical for the
        ''' base class to find the metadata.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/SincronizarPreciosArticulosSAPB1AllNew", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarPreciosArticulosSAPB1AllNew(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SincronizarPreciosArticulosSAPB1AllNew", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarPreciosArticulosSAPB1AllNewAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarPreciosArticulosSAPB1AllNewAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the write with the given userState, which is returned unchanged in the completion
        ''' args.
        ''' </summary>
        Public Overloads Sub SincronizarPreciosArticulosSAPB1AllNewAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarPreciosArticulosSAPB1AllNewOperationCompleted Is Nothing) Then
                Me.SincronizarPreciosArticulosSAPB1AllNewOperationCompleted = AddressOf Me.OnSincronizarPreciosArticulosSAPB1AllNewOperationCompleted
            End If
            Me.InvokeAsync("SincronizarPreciosArticulosSAPB1AllNew", New Object() {Datos}, Me.SincronizarPreciosArticulosSAPB1AllNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarPreciosArticulosSAPB1AllNewOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when SincronizarPreciosArticulosSAPB1AllNewCompleted has no
            ' handler.
            If (Not (Me.SincronizarPreciosArticulosSAPB1AllNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarPreciosArticulosSAPB1AllNewCompleted(Me, New SincronizarPreciosArticulosSAPB1AllNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless read of GetCodBarrasSAPHANA. GetCodBarrasSAPHANAArticulo below is the
        ''' variant that sends a CodArticulo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetCodBarrasSAPHANA", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCodBarrasSAPHANA() As String
            ' The zero-element array again means no request parameters. The String result is taken
            ' from index 0.
            Dim results() As Object = Me.Invoke("GetCodBarrasSAPHANA", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetCodBarrasSAPHANAAsync()
            Me.GetCodBarrasSAPHANAAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetCodBarrasSAPHANAAsync(ByVal userState As Object)
            ' The delegate is shared by every call of this operation on this instance, created on
            ' first use.
            If (Me.GetCodBarrasSAPHANAOperationCompleted Is Nothing) Then
                Me.GetCodBarrasSAPHANAOperationCompleted = AddressOf Me.OnGetCodBarrasSAPHANAOperationCompleted
            End If
            Me.InvokeAsync("GetCodBarrasSAPHANA", New Object(-1) {}, Me.GetCodBarrasSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCodBarrasSAPHANAOperationCompleted(ByVal arg As Object)
            ' Reports completion only to subscribers of GetCodBarrasSAPHANACompleted.
            If (Not (Me.GetCodBarrasSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCodBarrasSAPHANACompleted(Me, New GetCodBarrasSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same operation family as GetCodBarrasSAPHANA but with one argument, sent as a distinct
        ''' SOAP operation with its own SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetCodBarrasSAPHANAArticulo", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCodBarrasSAPHANAArticulo(ByVal CodArticulo As String) As String
            Dim results() As Object = Me.Invoke("GetCodBarrasSAPHANAArticulo", New Object() {CodArticulo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetCodBarrasSAPHANAArticuloAsync(ByVal CodArticulo As String)
            Me.GetCodBarrasSAPHANAArticuloAsync(CodArticulo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the keyed request. The reply arrives through
        ''' OnGetCodBarrasSAPHANAArticuloOperationCompleted.
        ''' </summary>
        Public Overloads Sub GetCodBarrasSAPHANAArticuloAsync(ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.GetCodBarrasSAPHANAArticuloOperationCompleted Is Nothing) Then
                Me.GetCodBarrasSAPHANAArticuloOperationCompleted = AddressOf Me.OnGetCodBarrasSAPHANAArticuloOperationCompleted
            End If
            Me.InvokeAsync("GetCodBarrasSAPHANAArticulo", New Object() {CodArticulo}, Me.GetCodBarrasSAPHANAArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCodBarrasSAPHANAArticuloOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the reply for this article is dropped.
            If (Not (Me.GetCodBarrasSAPHANAArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCodBarrasSAPHANAArticuloCompleted(Me, New GetCodBarrasSAPHANAArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking DataSet write for SincronizarBarrasSAPB1All, with a String reply from index 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/SincronizarBarrasSAPB1All", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarBarrasSAPB1All(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SincronizarBarrasSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarBarrasSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarBarrasSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same lazy-delegate and InvokeAsync steps as the other writes.
        ''' </summary>
        Public Overloads Sub SincronizarBarrasSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarBarrasSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarBarrasSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarBarrasSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("SincronizarBarrasSAPB1All", New Object() {Datos}, Me.SincronizarBarrasSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarBarrasSAPB1AllOperationCompleted(ByVal arg As Object)
            ' Raises SincronizarBarrasSAPB1AllCompleted only when subscribed.
            If (Not (Me.SincronizarBarrasSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarBarrasSAPB1AllCompleted(Me, New SincronizarBarrasSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here whose reply is a DataSet rather than a String. Its body is read
        ''' back as XML into a DataSet on the client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetItemCodeByCodeBarHANA", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemCodeByCodeBarHANA(ByVal BarCode As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetItemCodeByCodeBarHANA", New Object() {BarCode})
            ' The cast throws if results(0) is anything other than a DataSet, and a nil reply
            ' gives Nothing, so callers should check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetItemCodeByCodeBarHANAAsync(ByVal BarCode As String)
            Me.GetItemCodeByCodeBarHANAAsync(BarCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the lookup by BarCode, with userState returned in the completion args.
        ''' </summary>
        Public Overloads Sub GetItemCodeByCodeBarHANAAsync(ByVal BarCode As String, ByVal userState As Object)
            If (Me.GetItemCodeByCodeBarHANAOperationCompleted Is Nothing) Then
                Me.GetItemCodeByCodeBarHANAOperationCompleted = AddressOf Me.OnGetItemCodeByCodeBarHANAOperationCompleted
            End If
            Me.InvokeAsync("GetItemCodeByCodeBarHANA", New Object() {BarCode}, Me.GetItemCodeByCodeBarHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetItemCodeByCodeBarHANAOperationCompleted(ByVal arg As Object)
            ' The reply carried in invokeArgs.Results here is the DataSet, not a String as in the
            ' other events. Nothing is reported when no handler is attached.
            If (Not (Me.GetItemCodeByCodeBarHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemCodeByCodeBarHANACompleted(Me, New GetItemCodeByCodeBarHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
