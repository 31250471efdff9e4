' Exposes the operations of a remote SOAP web service as methods on a client proxy. Read
' operations send a ListaAlmacenes string or a GeneNum integer and get back a DataSet, while write
' operations send a DataSet or an integer and get back a string. Each operation has up to three
' paths: a blocking method that goes through Invoke, a pair of async overloads that start
' InvokeAsync, and a private handler that turns the framework's completion arguments into that
' operation's own Completed event. The only shared state is one cached callback delegate per
' operation and each event's subscriber list. Callers must subscribe to the event before the call
' finishes, or the result is dropped.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K8
    
    Partial Public Class P2K8WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when an asynchronous CreateFacturaCompraProfit2K8 call finishes. The framework
        ''' passes arg as Object because the callback delegate type is general, so it is cast back
        ''' to InvokeCompletedEventArgs before its parts are copied into the operation's typed event
        ''' arguments.
        ''' </summary>
        Private Sub OnCreateFacturaCompraProfit2K8OperationCompleted(ByVal arg As Object)
            ' VB keeps an event's subscribers in a hidden field named after the event with an
            ' Event suffix. When it is Nothing, nobody is listening, so the handler returns
            ' without allocating event arguments and the call's outcome is discarded.
            If (Not (Me.CreateFacturaCompraProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failure on the server or transport is not thrown on this path. It travels in
                ' invokeArgs.Error, and Cancelled and UserState let a subscriber tell which call
                ' ended and how.
                RaiseEvent CreateFacturaCompraProfit2K8Completed(Me, New CreateFacturaCompraProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute binds this method to a document/literal wrapped SOAP operation. The action
        ''' and the request and response namespaces must match the service contract exactly. No
        ''' element name is given, so the wrapper element takes the method's name and the child
        ''' element takes the parameter's name (Datos). Renaming either one changes the XML that is
        ''' sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateFacturaCompraProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaCompraProfit2K8(ByVal Datos As System.Data.DataSet) As String
            ' Invoke blocks the calling thread until the reply arrives. It finds the operation's
            ' metadata by the method name given as its first argument, so that string must equal
            ' this method's name. It raises SoapException for a server fault and WebException for
            ' a transport failure instead of returning.
            Dim results() As Object = Me.Invoke("UpdateFacturaCompraProfit2K8", New Object() {Datos})
            ' The returned array holds the return value at index 0, followed by any ByRef values.
            ' This operation has none. If the reply carries no value, results(0) is Nothing and
            ' the method returns a Nothing String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. The framework tracks pending async calls by their
        ''' userState, so two overlapping calls made through this overload collide. Concurrent
        ''' callers should use the two-argument form with distinct state objects.
        ''' </summary>
        Public Overloads Sub UpdateFacturaCompraProfit2K8Async(ByVal Datos As System.Data.DataSet)
            Me.UpdateFacturaCompraProfit2K8Async(Datos, Nothing)
        End Sub
        
        Public Overloads Sub UpdateFacturaCompraProfit2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' The callback delegate is created on the first async call and cached in a field, so
            ' later calls for this operation reuse the same instance.
            If (Me.UpdateFacturaCompraProfit2K8OperationCompleted Is Nothing) Then
                Me.UpdateFacturaCompraProfit2K8OperationCompleted = AddressOf Me.OnUpdateFacturaCompraProfit2K8OperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply arrives, the framework calls the cached
            ' delegate on the synchronization context captured at this point, which is the UI
            ' thread in a Windows Forms app. Handlers then run where they can touch controls
            ' directly.
            Me.InvokeAsync("UpdateFacturaCompraProfit2K8", New Object() {Datos}, Me.UpdateFacturaCompraProfit2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async UpdateFacturaCompraProfit2K8 call. It raises the typed
        ''' event only if a handler is attached.
        ''' </summary>
        Private Sub OnUpdateFacturaCompraProfit2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateFacturaCompraProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFacturaCompraProfit2K8Completed(Me, New UpdateFacturaCompraProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A read operation. Its single ListaAlmacenes string is sent unchanged as one element, so
        ''' any format inside the string is decided by the server, not here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetDevolucionesProveedor2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetDevolucionesProveedor2K8(ByVal ListaAlmacenes As String) As System.Data.DataSet
            ' The call is synchronous. An empty or Nothing string is still sent, and the server
            ' decides what it means.
            Dim results() As Object = Me.Invoke("ProfitGetDevolucionesProveedor2K8", New Object() {ListaAlmacenes})
            ' The DataSet is rebuilt from the reply's XML, including its schema, so table and
            ' column names come from the server. Callers that index columns by name depend on that
            ' schema staying the same.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetDevolucionesProveedor2K8Async(ByVal ListaAlmacenes As String)
            Me.ProfitGetDevolucionesProveedor2K8Async(ListaAlmacenes, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState given here comes back unchanged in the event arguments. This is the only
        ''' link between a particular call and its completion event when several calls overlap.
        ''' </summary>
        Public Overloads Sub ProfitGetDevolucionesProveedor2K8Async(ByVal ListaAlmacenes As String, ByVal userState As Object)
            If (Me.ProfitGetDevolucionesProveedor2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetDevolucionesProveedor2K8OperationCompleted = AddressOf Me.OnProfitGetDevolucionesProveedor2K8OperationCompleted
            End If
            ' The operation name passed to InvokeAsync must match this proxy method's name, just
            ' as with Invoke, because the framework uses it to find the method's SOAP metadata.
            Me.InvokeAsync("ProfitGetDevolucionesProveedor2K8", New Object() {ListaAlmacenes}, Me.ProfitGetDevolucionesProveedor2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the ProfitGetDevolucionesProveedor2K8 async call. The DataSet
        ''' result stays inside invokeArgs.Results until the typed event arguments expose it.
        ''' </summary>
        Private Sub OnProfitGetDevolucionesProveedor2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetDevolucionesProveedor2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On error or cancellation, Results may hold no usable DataSet. Subscribers should
                ' check Error and Cancelled before reading the result.
                RaiseEvent ProfitGetDevolucionesProveedor2K8Completed(Me, New ProfitGetDevolucionesProveedor2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A write operation. Its DataSet parameter is named DatosTraslado, and that name becomes
        ''' the child element in the SOAP request, so it must match what the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateDevolucionProveedor2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateDevolucionProveedor2K8(ByVal DatosTraslado As System.Data.DataSet) As String
            ' The whole DataSet, including its schema, is serialized into the request. Large
            ' DataSets can make the request body large.
            Dim results() As Object = Me.Invoke("CreateDevolucionProveedor2K8", New Object() {DatosTraslado})
            ' The string the server returns is passed back as is. This code does not interpret it
            ' as success or failure.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateDevolucionProveedor2K8Async(ByVal DatosTraslado As System.Data.DataSet)
            Me.CreateDevolucionProveedor2K8Async(DatosTraslado, Nothing)
        End Sub
        
        ''' <summary>
        ''' Only the first async call assigns the delegate field. Later calls skip the assignment
        ''' and reuse the cached instance.
        ''' </summary>
        Public Overloads Sub CreateDevolucionProveedor2K8Async(ByVal DatosTraslado As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateDevolucionProveedor2K8OperationCompleted Is Nothing) Then
                Me.CreateDevolucionProveedor2K8OperationCompleted = AddressOf Me.OnCreateDevolucionProveedor2K8OperationCompleted
            End If
            Me.InvokeAsync("CreateDevolucionProveedor2K8", New Object() {DatosTraslado}, Me.CreateDevolucionProveedor2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for CreateDevolucionProveedor2K8. It forwards the string result
        ''' through the typed event arguments.
        ''' </summary>
        Private Sub OnCreateDevolucionProveedor2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateDevolucionProveedor2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateDevolucionProveedor2K8Completed(Me, New CreateDevolucionProveedor2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other update methods: a DataSet named Datos goes out and a string
        ''' comes back. Only the action and the wrapper element name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateDevolucionProveedorProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDevolucionProveedorProfit2K8(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("UpdateDevolucionProveedorProfit2K8", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateDevolucionProveedorProfit2K8Async(ByVal Datos As System.Data.DataSet)
            Me.UpdateDevolucionProveedorProfit2K8Async(Datos, Nothing)
        End Sub
        
        Public Overloads Sub UpdateDevolucionProveedorProfit2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.UpdateDevolucionProveedorProfit2K8OperationCompleted Is Nothing) Then
                Me.UpdateDevolucionProveedorProfit2K8OperationCompleted = AddressOf Me.OnUpdateDevolucionProveedorProfit2K8OperationCompleted
            End If
            ' Each async call's outcome reaches callers only through the
            ' UpdateDevolucionProveedorProfit2K8Completed event. This overload itself returns
            ' nothing.
            Me.InvokeAsync("UpdateDevolucionProveedorProfit2K8", New Object() {Datos}, Me.UpdateDevolucionProveedorProfit2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDevolucionProveedorProfit2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDevolucionProveedorProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDevolucionProveedorProfit2K8Completed(Me, New UpdateDevolucionProveedorProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A read operation taking the same ListaAlmacenes string as the other reads here but bound
        ''' to its own SOAP action. The reply schema can differ from the other reads.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetGeneracionCompuestos2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetGeneracionCompuestos2K8(ByVal ListaAlmacenes As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ProfitGetGeneracionCompuestos2K8", New Object() {ListaAlmacenes})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetGeneracionCompuestos2K8Async(ByVal ListaAlmacenes As String)
            Me.ProfitGetGeneracionCompuestos2K8Async(ListaAlmacenes, Nothing)
        End Sub
        
        ''' <summary>
        ''' A caller can stop a pending call with the base class's CancelAsync, passing the same
        ''' userState. The completion event then fires with Cancelled set.
        ''' </summary>
        Public Overloads Sub ProfitGetGeneracionCompuestos2K8Async(ByVal ListaAlmacenes As String, ByVal userState As Object)
            If (Me.ProfitGetGeneracionCompuestos2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetGeneracionCompuestos2K8OperationCompleted = AddressOf Me.OnProfitGetGeneracionCompuestos2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetGeneracionCompuestos2K8", New Object() {ListaAlmacenes}, Me.ProfitGetGeneracionCompuestos2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetGeneracionCompuestos2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetGeneracionCompuestos2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetGeneracionCompuestos2K8Completed(Me, New ProfitGetGeneracionCompuestos2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This read takes an Integer instead of a string. GeneNum is written as an XML int
        ''' element, so the call sends a concrete value, 0 by default, and cannot send an absent
        ''' one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetGeneracionCompuestosRenglones2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetGeneracionCompuestosRenglones2K8(ByVal GeneNum As Integer) As System.Data.DataSet
            ' The Integer is boxed into the Object array. The serializer uses the parameter's
            ' declared type to write it, so changing the declared type changes what appears in the
            ' request.
            Dim results() As Object = Me.Invoke("ProfitGetGeneracionCompuestosRenglones2K8", New Object() {GeneNum})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetGeneracionCompuestosRenglones2K8Async(ByVal GeneNum As Integer)
            Me.ProfitGetGeneracionCompuestosRenglones2K8Async(GeneNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same GeneNum value can be requested twice at once only if each call has a different
        ''' userState.
        ''' </summary>
        Public Overloads Sub ProfitGetGeneracionCompuestosRenglones2K8Async(ByVal GeneNum As Integer, ByVal userState As Object)
            If (Me.ProfitGetGeneracionCompuestosRenglones2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetGeneracionCompuestosRenglones2K8OperationCompleted = AddressOf Me.OnProfitGetGeneracionCompuestosRenglones2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetGeneracionCompuestosRenglones2K8", New Object() {GeneNum}, Me.ProfitGetGeneracionCompuestosRenglones2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the ProfitGetGeneracionCompuestosRenglones2K8 async call.
        ''' </summary>
        Private Sub OnProfitGetGeneracionCompuestosRenglones2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetGeneracionCompuestosRenglones2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetGeneracionCompuestosRenglones2K8Completed(Me, New ProfitGetGeneracionCompuestosRenglones2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A write operation whose DataSet is sent under the element name DatosCompuestos.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateGeneracionCompuestosProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateGeneracionCompuestosProfit2K8(ByVal DatosCompuestos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("CreateGeneracionCompuestosProfit2K8", New Object() {DatosCompuestos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateGeneracionCompuestosProfit2K8Async(ByVal DatosCompuestos As System.Data.DataSet)
            Me.CreateGeneracionCompuestosProfit2K8Async(DatosCompuestos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like the other two-argument async overloads, it prepares the cached callback and then
        ''' hands the DataSet and userState to InvokeAsync.
        ''' </summary>
        Public Overloads Sub CreateGeneracionCompuestosProfit2K8Async(ByVal DatosCompuestos As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateGeneracionCompuestosProfit2K8OperationCompleted Is Nothing) Then
                Me.CreateGeneracionCompuestosProfit2K8OperationCompleted = AddressOf Me.OnCreateGeneracionCompuestosProfit2K8OperationCompleted
            End If
            Me.InvokeAsync("CreateGeneracionCompuestosProfit2K8", New Object() {DatosCompuestos}, Me.CreateGeneracionCompuestosProfit2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateGeneracionCompuestosProfit2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateGeneracionCompuestosProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments carry the string reply, or the error if the call failed.
                RaiseEvent CreateGeneracionCompuestosProfit2K8Completed(Me, New CreateGeneracionCompuestosProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the DataSet-based update methods, this one sends only a GeneNum integer and
        ''' returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateGeneracionCompuestosProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateGeneracionCompuestosProfit2K8(ByVal GeneNum As Integer) As String
            ' Invoke sends the integer inside the request wrapper and blocks until the server
            ' replies or the proxy's Timeout elapses. When the timeout elapses, a WebException is
            ' thrown.
            Dim results() As Object = Me.Invoke("UpdateGeneracionCompuestosProfit2K8", New Object() {GeneNum})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateGeneracionCompuestosProfit2K8Async(ByVal GeneNum As Integer)
            Me.UpdateGeneracionCompuestosProfit2K8Async(GeneNum, Nothing)
        End Sub
        
        Public Overloads Sub UpdateGeneracionCompuestosProfit2K8Async(ByVal GeneNum As Integer, ByVal userState As Object)
            If (Me.UpdateGeneracionCompuestosProfit2K8OperationCompleted Is Nothing) Then
                Me.UpdateGeneracionCompuestosProfit2K8OperationCompleted = AddressOf Me.OnUpdateGeneracionCompuestosProfit2K8OperationCompleted
            End If
            ' The async path uses the same integer argument as the synchronous path above. Only
            ' the way the string result is delivered differs.
            Me.InvokeAsync("UpdateGeneracionCompuestosProfit2K8", New Object() {GeneNum}, Me.UpdateGeneracionCompuestosProfit2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateGeneracionCompuestosProfit2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateGeneracionCompuestosProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateGeneracionCompuestosProfit2K8Completed(Me, New UpdateGeneracionCompuestosProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A read that takes a ListaAlmacenes string and returns a DataSet, like the other read
        ''' methods here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetNotaRecepcion2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetNotaRecepcion2K8(ByVal ListaAlmacenes As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ProfitGetNotaRecepcion2K8", New Object() {ListaAlmacenes})
            ' CType fails with InvalidCastException if the reply deserializes to something other
            ' than a DataSet. With the declared return type, that happens only if the contract
            ' changes.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetNotaRecepcion2K8Async(ByVal ListaAlmacenes As String)
            Me.ProfitGetNotaRecepcion2K8Async(ListaAlmacenes, Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetNotaRecepcion2K8Async(ByVal ListaAlmacenes As String, ByVal userState As Object)
            If (Me.ProfitGetNotaRecepcion2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetNotaRecepcion2K8OperationCompleted = AddressOf Me.OnProfitGetNotaRecepcion2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetNotaRecepcion2K8", New Object() {ListaAlmacenes}, Me.ProfitGetNotaRecepcion2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetNotaRecepcion2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetNotaRecepcion2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetNotaRecepcion2K8Completed(Me, New ProfitGetNotaRecepcion2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet parameter is named DatosFactCompra, and that name becomes the request's
        ''' child element. Renaming it here without changing the service breaks the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateNotaRecepcionProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateNotaRecepcionProfit2K8(ByVal DatosFactCompra As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("CreateNotaRecepcionProfit2K8", New Object() {DatosFactCompra})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateNotaRecepcionProfit2K8Async(ByVal DatosFactCompra As System.Data.DataSet)
            Me.CreateNotaRecepcionProfit2K8Async(DatosFactCompra, Nothing)
        End Sub
        
        ''' <summary>
        ''' The first call creates the cached delegate. The check protects against replacing it, not
        ''' against concurrent first calls, which would each assign an equivalent delegate.
        ''' </summary>
        Public Overloads Sub CreateNotaRecepcionProfit2K8Async(ByVal DatosFactCompra As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateNotaRecepcionProfit2K8OperationCompleted Is Nothing) Then
                Me.CreateNotaRecepcionProfit2K8OperationCompleted = AddressOf Me.OnCreateNotaRecepcionProfit2K8OperationCompleted
            End If
            Me.InvokeAsync("CreateNotaRecepcionProfit2K8", New Object() {DatosFactCompra}, Me.CreateNotaRecepcionProfit2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateNotaRecepcionProfit2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateNotaRecepcionProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateNotaRecepcionProfit2K8Completed(Me, New CreateNotaRecepcionProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' An update operation that sends a DataSet named Datos and returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNotaRecepcionProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNotaRecepcionProfit2K8(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("UpdateNotaRecepcionProfit2K8", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateNotaRecepcionProfit2K8Async(ByVal Datos As System.Data.DataSet)
            Me.UpdateNotaRecepcionProfit2K8Async(Datos, Nothing)
        End Sub
        
        Public Overloads Sub UpdateNotaRecepcionProfit2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.UpdateNotaRecepcionProfit2K8OperationCompleted Is Nothing) Then
                Me.UpdateNotaRecepcionProfit2K8OperationCompleted = AddressOf Me.OnUpdateNotaRecepcionProfit2K8OperationCompleted
            End If
            Me.InvokeAsync("UpdateNotaRecepcionProfit2K8", New Object() {Datos}, Me.UpdateNotaRecepcionProfit2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for UpdateNotaRecepcionProfit2K8. With no subscriber, the reply is
        ''' discarded.
        ''' </summary>
        Private Sub OnUpdateNotaRecepcionProfit2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateNotaRecepcionProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateNotaRecepcionProfit2K8Completed(Me, New UpdateNotaRecepcionProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A read that takes a ListaAlmacenes string and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetAjustes2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetAjustes2K8(ByVal ListaAlmacenes As String) As System.Data.DataSet
            ' Blocks the caller for the full round trip. On a UI thread, prefer the async
            ' overloads below.
            Dim results() As Object = Me.Invoke("ProfitGetAjustes2K8", New Object() {ListaAlmacenes})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetAjustes2K8Async(ByVal ListaAlmacenes As String)
            Me.ProfitGetAjustes2K8Async(ListaAlmacenes, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState given here is the key the framework uses to track this pending call, and
        ''' it is handed back in the event arguments.
        ''' </summary>
        Public Overloads Sub ProfitGetAjustes2K8Async(ByVal ListaAlmacenes As String, ByVal userState As Object)
            If (Me.ProfitGetAjustes2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetAjustes2K8OperationCompleted = AddressOf Me.OnProfitGetAjustes2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetAjustes2K8", New Object() {ListaAlmacenes}, Me.ProfitGetAjustes2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetAjustes2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetAjustes2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetAjustes2K8Completed(Me, New ProfitGetAjustes2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A write operation whose DataSet is sent under the element name DatosAjustes. It returns
        ''' the server's string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateAjusteProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateAjusteProfit2K8(ByVal DatosAjustes As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("CreateAjusteProfit2K8", New Object() {DatosAjustes})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateAjusteProfit2K8Async(ByVal DatosAjustes As System.Data.DataSet)
            Me.CreateAjusteProfit2K8Async(DatosAjustes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the cached callback on first use and then starts the call. The completion event
        ''' fires later on the captured context.
        ''' </summary>
        Public Overloads Sub CreateAjusteProfit2K8Async(ByVal DatosAjustes As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateAjusteProfit2K8OperationCompleted Is Nothing) Then
                Me.CreateAjusteProfit2K8OperationCompleted = AddressOf Me.OnCreateAjusteProfit2K8OperationCompleted
            End If
            Me.InvokeAsync("CreateAjusteProfit2K8", New Object() {DatosAjustes}, Me.CreateAjusteProfit2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateAjusteProfit2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateAjusteProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateAjusteProfit2K8Completed(Me, New CreateAjusteProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' An update operation for the adjustment data. It sends a DataSet named Datos.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateAjustesProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAjustesProfit2K8(ByVal Datos As System.Data.DataSet) As String
            ' Any server fault propagates to the caller as an exception from Invoke, so there is
            ' no error string to check on that path.
            Dim results() As Object = Me.Invoke("UpdateAjustesProfit2K8", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateAjustesProfit2K8Async(ByVal Datos As System.Data.DataSet)
            Me.UpdateAjustesProfit2K8Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Two-argument async form. Use a distinct userState for each call that overlaps another.
        ''' </summary>
        Public Overloads Sub UpdateAjustesProfit2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.UpdateAjustesProfit2K8OperationCompleted Is Nothing) Then
                Me.UpdateAjustesProfit2K8OperationCompleted = AddressOf Me.OnUpdateAjustesProfit2K8OperationCompleted
            End If
            Me.InvokeAsync("UpdateAjustesProfit2K8", New Object() {Datos}, Me.UpdateAjustesProfit2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async UpdateAjustesProfit2K8 call. It is reached only through
        ''' the delegate cached in the async overload.
        ''' </summary>
        Private Sub OnUpdateAjustesProfit2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateAjustesProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender passed is this proxy instance, so a subscriber shared by several
                ' proxies can tell them apart.
                RaiseEvent UpdateAjustesProfit2K8Completed(Me, New UpdateAjustesProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
