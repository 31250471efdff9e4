' Client-side operations that call a remote SOAP web service about supplier debit and credit
' notes, accounting postings and inventory exits, each offered as a blocking call and as an
' asynchronous one. The blocking function passes its own name and an argument array to the base
' class Invoke. Invoke sends a wrapped document-literal request and returns the reply values as an
' object array, and the function casts the first element to a DataSet or String. The Async
' overloads queue the same operation through InvokeAsync. They create one completion delegate per
' operation on first use and keep it in a field for later calls. When a queued call ends, the
' matching completion handler copies the base class's completion data into an operation-specific
' argument object and raises the operation's Completed event, so a caller who wants the result
' must subscribe to that event.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPB1
    
    Partial Public Class SAPWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub BorrarNDPIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String, ByVal userState As Object)
            ' The completion delegate is built only while its field is Nothing. The first async
            ' call for this operation creates it, and every later call on the same proxy instance
            ' reuses that delegate.
            If (Me.BorrarNDPIntegradorOperationCompleted Is Nothing) Then
                Me.BorrarNDPIntegradorOperationCompleted = AddressOf Me.OnBorrarNDPIntegradorOperationCompleted
            End If
            ' The string must match the name of a method in this class that carries the SOAP
            ' attribute, because the base class reads the action and namespaces from it. The array
            ' order DocEntry, then BplID, must follow that method's parameter order. A failure is
            ' not thrown here; it arrives later in the event's Error.
            Me.InvokeAsync("BorrarNDPIntegrador", New Object() {DocEntry, BplID}, Me.BorrarNDPIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync posts this callback through the synchronization context captured when the
        ''' call was queued. In a forms application that is the calling UI thread, so handlers can
        ''' touch controls directly.
        ''' </summary>
        Private Sub OnBorrarNDPIntegradorOperationCompleted(ByVal arg As Object)
            ' The event's compiler-generated backing field is Nothing when no handler is attached.
            ' In that case the reply, any exception and the user state are dropped without notice.
            If (Not (Me.BorrarNDPIntegradorCompletedEvent) Is Nothing) Then
                ' The base class hands the callback an Object. For InvokeAsync it is an
                ' InvokeCompletedEventArgs carrying the reply array, the exception, the cancel
                ' flag and the caller's user state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Me is the sender, so one handler shared by several proxy instances can tell
                ' which proxy finished. The four values are passed in the order Results, Error,
                ' Cancelled, UserState.
                RaiseEvent BorrarNDPIntegradorCompleted(Me, New BorrarNDPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaDebitoProveedorSapSucursal1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaDebitoProveedorSapSucursal1(ByVal DocEntry As String) As System.Data.DataSet
            ' Invoke blocks the calling thread until the reply arrives or the base class Timeout
            ' elapses (100 seconds unless changed). A SOAP fault returned by the server is thrown
            ' to the caller as a SoapException.
            Dim results() As Object = Me.Invoke("GetNotaDebitoProveedorSapSucursal1", New Object() {DocEntry})
            ' With the wrapped style, the single return value is element zero of the array. CType
            ' leaves a Nothing reply as Nothing and throws InvalidCastException if the
            ' deserialized value is not a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNotaDebitoProveedorSapSucursal1Async(ByVal DocEntry As String)
            ' With a Nothing user state, a handler cannot use UserState to tell this call apart
            ' from other pending calls of the same operation, and CancelAsync cannot target it
            ' individually.
            Me.GetNotaDebitoProveedorSapSucursal1Async(DocEntry, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNotaDebitoProveedorSapSucursal1Async(ByVal DocEntry As String, ByVal userState As Object)
            If (Me.GetNotaDebitoProveedorSapSucursal1OperationCompleted Is Nothing) Then
                Me.GetNotaDebitoProveedorSapSucursal1OperationCompleted = AddressOf Me.OnGetNotaDebitoProveedorSapSucursal1OperationCompleted
            End If
            ' This returns as soon as the request is queued. The DataSet reaches callers only
            ' through GetNotaDebitoProveedorSapSucursal1Completed, and the handler must read it
            ' from the event argument, not from a return value.
            Me.InvokeAsync("GetNotaDebitoProveedorSapSucursal1", New Object() {DocEntry}, Me.GetNotaDebitoProveedorSapSucursal1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNotaDebitoProveedorSapSucursal1OperationCompleted(ByVal arg As Object)
            ' Handlers attached after the reply has arrived never see this call's result, so
            ' subscribe before calling the Async overload.
            If (Not (Me.GetNotaDebitoProveedorSapSucursal1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaDebitoProveedorSapSucursal1Completed(Me, New GetNotaDebitoProveedorSapSucursal1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaDebitoProveedorPorCompraGenerico", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaDebitoProveedorPorCompraGenerico(ByVal CodAlm As String, ByVal DocEntry As String) As String
            ' Both parameters are strings, so swapping CodAlm and DocEntry at a call site still
            ' compiles. The array must keep CodAlm first and DocEntry second, matching the
            ' parameter order of this method's signature.
            Dim results() As Object = Me.Invoke("GetNotaDebitoProveedorPorCompraGenerico", New Object() {CodAlm, DocEntry})
            ' The reply text is returned as received; the proxy does not inspect it. A reply
            ' without a return element leaves element zero as Nothing, and CType passes that
            ' Nothing through.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNotaDebitoProveedorPorCompraGenericoAsync(ByVal CodAlm As String, ByVal DocEntry As String)
            ' This shorter overload only forwards with a Nothing user state. Any change to how the
            ' call is queued belongs in the three-argument overload.
            Me.GetNotaDebitoProveedorPorCompraGenericoAsync(CodAlm, DocEntry, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNotaDebitoProveedorPorCompraGenericoAsync(ByVal CodAlm As String, ByVal DocEntry As String, ByVal userState As Object)
            If (Me.GetNotaDebitoProveedorPorCompraGenericoOperationCompleted Is Nothing) Then
                Me.GetNotaDebitoProveedorPorCompraGenericoOperationCompleted = AddressOf Me.OnGetNotaDebitoProveedorPorCompraGenericoOperationCompleted
            End If
            ' Requests are queued independently, so two async calls for different DocEntry values
            ' may finish in either order. Pass distinct user state objects to match each reply to
            ' its request.
            Me.InvokeAsync("GetNotaDebitoProveedorPorCompraGenerico", New Object() {CodAlm, DocEntry}, Me.GetNotaDebitoProveedorPorCompraGenericoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNotaDebitoProveedorPorCompraGenericoOperationCompleted(ByVal arg As Object)
            ' The same discard rule applies here: with no subscriber, a failed call's exception is
            ' never observed.
            If (Not (Me.GetNotaDebitoProveedorPorCompraGenericoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaDebitoProveedorPorCompraGenericoCompleted(Me, New GetNotaDebitoProveedorPorCompraGenericoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaDebitoProveedorPorCompraIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaDebitoProveedorPorCompraIntegrador(ByVal CodAlm As String) As String
            ' Only CodAlm is sent. The request element holds one child, and the operation name
            ' given to Invoke selects the SOAP action from this method's attribute.
            Dim results() As Object = Me.Invoke("GetNotaDebitoProveedorPorCompraIntegrador", New Object() {CodAlm})
            ' The cast fails with InvalidCastException only if the service's declared return type
            ' changes to something other than text.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNotaDebitoProveedorPorCompraIntegradorAsync(ByVal CodAlm As String)
            Me.GetNotaDebitoProveedorPorCompraIntegradorAsync(CodAlm, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNotaDebitoProveedorPorCompraIntegradorAsync(ByVal CodAlm As String, ByVal userState As Object)
            ' The stored delegate targets this instance's private handler, so events for this
            ' operation are raised on the same proxy that queued the call.
            If (Me.GetNotaDebitoProveedorPorCompraIntegradorOperationCompleted Is Nothing) Then
                Me.GetNotaDebitoProveedorPorCompraIntegradorOperationCompleted = AddressOf Me.OnGetNotaDebitoProveedorPorCompraIntegradorOperationCompleted
            End If
            ' An exception raised while sending or receiving is captured by the base class and
            ' reported as Error in the completion data instead of being thrown to this caller.
            Me.InvokeAsync("GetNotaDebitoProveedorPorCompraIntegrador", New Object() {CodAlm}, Me.GetNotaDebitoProveedorPorCompraIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNotaDebitoProveedorPorCompraIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaDebitoProveedorPorCompraIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event argument object is built afresh for each completed call, so handlers
                ' may keep it without it being overwritten by a later call.
                RaiseEvent GetNotaDebitoProveedorPorCompraIntegradorCompleted(Me, New GetNotaDebitoProveedorPorCompraIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNCPIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNCPIntegrador(ByVal BplID As String) As System.Data.DataSet
            ' A DataSet reply is deserialized from its XML schema and rows, so the whole result
            ' set is held in memory before this function returns.
            Dim results() As Object = Me.Invoke("GetNCPIntegrador", New Object() {BplID})
            ' A caller must check for Nothing before reading Tables, since a reply without a value
            ' yields Nothing rather than an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNCPIntegradorAsync(ByVal BplID As String)
            ' Calling this twice in a row queues two separate requests; neither overload merges or
            ' deduplicates calls with the same BplID.
            Me.GetNCPIntegradorAsync(BplID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNCPIntegradorAsync(ByVal BplID As String, ByVal userState As Object)
            If (Me.GetNCPIntegradorOperationCompleted Is Nothing) Then
                Me.GetNCPIntegradorOperationCompleted = AddressOf Me.OnGetNCPIntegradorOperationCompleted
            End If
            ' The same BplID argument is sent as in the blocking version, so both forms return the
            ' same data and differ only in how the caller receives it.
            Me.InvokeAsync("GetNCPIntegrador", New Object() {BplID}, Me.GetNCPIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNCPIntegradorOperationCompleted(ByVal arg As Object)
            ' When a call is cancelled through CancelAsync, this handler still runs and the event
            ' reports Cancelled as True.
            If (Not (Me.GetNCPIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNCPIntegradorCompleted(Me, New GetNCPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/BorrarNCPIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorrarNCPIntegrador(ByVal DocEntry As String, ByVal BplID As String) As String
            ' The reply is returned as a String, not a status code, so any success or failure
            ' signal from the service must be parsed by the caller. The proxy treats every
            ' non-fault reply as success.
            Dim results() As Object = Me.Invoke("BorrarNCPIntegrador", New Object() {DocEntry, BplID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BorrarNCPIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String)
            ' Forwards to the full overload with no user state, which keeps a single code path for
            ' queuing this operation.
            Me.BorrarNCPIntegradorAsync(DocEntry, BplID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BorrarNCPIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String, ByVal userState As Object)
            If (Me.BorrarNCPIntegradorOperationCompleted Is Nothing) Then
                Me.BorrarNCPIntegradorOperationCompleted = AddressOf Me.OnBorrarNCPIntegradorOperationCompleted
            End If
            ' DocEntry comes before BplID, the same order as the blocking method. If the two are
            ' reversed, the service receives the values under the wrong element names.
            Me.InvokeAsync("BorrarNCPIntegrador", New Object() {DocEntry, BplID}, Me.BorrarNCPIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnBorrarNCPIntegradorOperationCompleted(ByVal arg As Object)
            ' A VB event with no handlers cannot be raised meaningfully, so the backing field test
            ' skips the work of building an argument object nobody would read.
            If (Not (Me.BorrarNCPIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BorrarNCPIntegradorCompleted(Me, New BorrarNCPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetExistenciaSAPDevolucionNCPSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExistenciaSAPDevolucionNCPSucursal(ByVal DocEntry As String) As System.Data.DataSet
            ' DocEntry is sent as text even when it holds a number. Formatting it, for example
            ' stripping leading zeros, is left to the caller, because the proxy sends the string
            ' unchanged.
            Dim results() As Object = Me.Invoke("GetExistenciaSAPDevolucionNCPSucursal", New Object() {DocEntry})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetExistenciaSAPDevolucionNCPSucursalAsync(ByVal DocEntry As String)
            ' Use the two-argument overload instead when more than one request for this operation
            ' may be pending, so the replies can be told apart.
            Me.GetExistenciaSAPDevolucionNCPSucursalAsync(DocEntry, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetExistenciaSAPDevolucionNCPSucursalAsync(ByVal DocEntry As String, ByVal userState As Object)
            If (Me.GetExistenciaSAPDevolucionNCPSucursalOperationCompleted Is Nothing) Then
                Me.GetExistenciaSAPDevolucionNCPSucursalOperationCompleted = AddressOf Me.OnGetExistenciaSAPDevolucionNCPSucursalOperationCompleted
            End If
            ' The request goes to the address held in the base class Url property when the call is
            ' queued. Changing Url afterwards does not redirect requests already pending.
            Me.InvokeAsync("GetExistenciaSAPDevolucionNCPSucursal", New Object() {DocEntry}, Me.GetExistenciaSAPDevolucionNCPSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExistenciaSAPDevolucionNCPSucursalOperationCompleted(ByVal arg As Object)
            ' All completion handlers in this class follow the same check, cast and raise steps. A
            ' change to one operation's event shape needs the matching change in its argument
            ' type.
            If (Not (Me.GetExistenciaSAPDevolucionNCPSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetExistenciaSAPDevolucionNCPSucursalCompleted(Me, New GetExistenciaSAPDevolucionNCPSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaCreditoProveedorAuditoriaIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaCreditoProveedorAuditoriaIntegrador(ByVal CodAlm As String, ByVal DocEntry As String) As String
            ' Two string parameters in the order CodAlm, DocEntry. A call with values "A" and "7"
            ' sends two child elements holding that text, in that order, inside the request
            ' element.
            Dim results() As Object = Me.Invoke("GetNotaCreditoProveedorAuditoriaIntegrador", New Object() {CodAlm, DocEntry})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNotaCreditoProveedorAuditoriaIntegradorAsync(ByVal CodAlm As String, ByVal DocEntry As String)
            ' The three-argument overload does the real work; this one exists so callers without
            ' state need not pass Nothing themselves.
            Me.GetNotaCreditoProveedorAuditoriaIntegradorAsync(CodAlm, DocEntry, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNotaCreditoProveedorAuditoriaIntegradorAsync(ByVal CodAlm As String, ByVal DocEntry As String, ByVal userState As Object)
            If (Me.GetNotaCreditoProveedorAuditoriaIntegradorOperationCompleted Is Nothing) Then
                Me.GetNotaCreditoProveedorAuditoriaIntegradorOperationCompleted = AddressOf Me.OnGetNotaCreditoProveedorAuditoriaIntegradorOperationCompleted
            End If
            ' The operation name here must stay identical to the one in the blocking function, or
            ' the base class cannot find the SOAP attribute for this operation.
            Me.InvokeAsync("GetNotaCreditoProveedorAuditoriaIntegrador", New Object() {CodAlm, DocEntry}, Me.GetNotaCreditoProveedorAuditoriaIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNotaCreditoProveedorAuditoriaIntegradorOperationCompleted(ByVal arg As Object)
            ' As elsewhere, an unhandled completion leaves any server fault unobserved, so attach
            ' a handler even if the caller only cares about errors.
            If (Not (Me.GetNotaCreditoProveedorAuditoriaIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaCreditoProveedorAuditoriaIntegradorCompleted(Me, New GetNotaCreditoProveedorAuditoriaIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaCreditoProveedorSAPB1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaCreditoProveedorSAPB1(ByVal CodAlm As String) As String
            ' A single CodAlm argument makes the request element hold one child. The reply is text
            ' that the caller must interpret.
            Dim results() As Object = Me.Invoke("GetNotaCreditoProveedorSAPB1", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNotaCreditoProveedorSAPB1Async(ByVal CodAlm As String)
            Me.GetNotaCreditoProveedorSAPB1Async(CodAlm, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNotaCreditoProveedorSAPB1Async(ByVal CodAlm As String, ByVal userState As Object)
            ' The stored delegate stays set for the proxy's lifetime. Once created, the If test is
            ' False on every later call.
            If (Me.GetNotaCreditoProveedorSAPB1OperationCompleted Is Nothing) Then
                Me.GetNotaCreditoProveedorSAPB1OperationCompleted = AddressOf Me.OnGetNotaCreditoProveedorSAPB1OperationCompleted
            End If
            ' Pending calls keep the proxy instance alive until they finish, because the stored
            ' delegate points back to this object.
            Me.InvokeAsync("GetNotaCreditoProveedorSAPB1", New Object() {CodAlm}, Me.GetNotaCreditoProveedorSAPB1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNotaCreditoProveedorSAPB1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaCreditoProveedorSAPB1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaCreditoProveedorSAPB1Completed(Me, New GetNotaCreditoProveedorSAPB1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEntradaContIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntradaContIntegrador(ByVal BplID As String) As System.Data.DataSet
            ' Takes BplID like the other DataSet operations that accept it, and returns the
            ' service's tables for that value.
            Dim results() As Object = Me.Invoke("GetEntradaContIntegrador", New Object() {BplID})
            ' CType converts the object reference without copying; the returned DataSet is the
            ' instance built during deserialization of this reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEntradaContIntegradorAsync(ByVal BplID As String)
            Me.GetEntradaContIntegradorAsync(BplID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEntradaContIntegradorAsync(ByVal BplID As String, ByVal userState As Object)
            ' This follows the same lazy setup as the other operations. Each operation keeps its
            ' own delegate field, so their completion handlers stay separate.
            If (Me.GetEntradaContIntegradorOperationCompleted Is Nothing) Then
                Me.GetEntradaContIntegradorOperationCompleted = AddressOf Me.OnGetEntradaContIntegradorOperationCompleted
            End If
            ' The user state travels unchanged to the event argument. Any object works, but a
            ' unique object per pending call lets CancelAsync cancel exactly that call.
            Me.InvokeAsync("GetEntradaContIntegrador", New Object() {BplID}, Me.GetEntradaContIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntradaContIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEntradaContIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEntradaContIntegradorCompleted(Me, New GetEntradaContIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/BorrarContabilizacionIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorrarContabilizacionIntegrador(ByVal DocEntry As String, ByVal BplID As String) As String
            ' The same DocEntry-then-BplID order as the other removal operations. The reply string
            ' is returned for the caller to examine, and the proxy raises no error unless the
            ' server sends a SOAP fault.
            Dim results() As Object = Me.Invoke("BorrarContabilizacionIntegrador", New Object() {DocEntry, BplID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub BorrarContabilizacionIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String)
            ' Forwards with Nothing as user state; see the three-argument overload for how
            ' completion is reported.
            Me.BorrarContabilizacionIntegradorAsync(DocEntry, BplID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub BorrarContabilizacionIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String, ByVal userState As Object)
            If (Me.BorrarContabilizacionIntegradorOperationCompleted Is Nothing) Then
                Me.BorrarContabilizacionIntegradorOperationCompleted = AddressOf Me.OnBorrarContabilizacionIntegradorOperationCompleted
            End If
            ' Queuing does not wait for the removal to finish on the server. Code that must act
            ' after the removal should run in the Completed handler.
            Me.InvokeAsync("BorrarContabilizacionIntegrador", New Object() {DocEntry, BplID}, Me.BorrarContabilizacionIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnBorrarContabilizacionIntegradorOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the caller never learns whether the queued removal failed,
            ' since the exception is held only in the discarded completion data.
            If (Not (Me.BorrarContabilizacionIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BorrarContabilizacionIntegradorCompleted(Me, New BorrarContabilizacionIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetContabilizacionSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContabilizacionSAP(ByVal DocEntry As String) As System.Data.DataSet
            ' Sends only DocEntry and blocks until the DataSet reply arrives or the timeout
            ' expires, when the base class throws a WebException.
            Dim results() As Object = Me.Invoke("GetContabilizacionSAP", New Object() {DocEntry})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetContabilizacionSAPAsync(ByVal DocEntry As String)
            ' The one-argument overload is meant for callers that will have at most one call of
            ' this operation pending.
            Me.GetContabilizacionSAPAsync(DocEntry, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetContabilizacionSAPAsync(ByVal DocEntry As String, ByVal userState As Object)
            If (Me.GetContabilizacionSAPOperationCompleted Is Nothing) Then
                Me.GetContabilizacionSAPOperationCompleted = AddressOf Me.OnGetContabilizacionSAPOperationCompleted
            End If
            ' Results reach subscribers of GetContabilizacionSAPCompleted. Subscribers attached to
            ' other operations' events are not notified.
            Me.InvokeAsync("GetContabilizacionSAP", New Object() {DocEntry}, Me.GetContabilizacionSAPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetContabilizacionSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetContabilizacionSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetContabilizacionSAPCompleted(Me, New GetContabilizacionSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetContabilizacionIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContabilizacionIntegrador(ByVal CodAlm As String, ByVal DocNum As String) As String
            ' This operation takes DocNum rather than DocEntry, and the array order CodAlm, DocNum
            ' must match this method's parameter order.
            Dim results() As Object = Me.Invoke("GetContabilizacionIntegrador", New Object() {CodAlm, DocNum})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetContabilizacionIntegradorAsync(ByVal CodAlm As String, ByVal DocNum As String)
            ' Same forwarding pattern as the other short overloads, passing Nothing as the user
            ' state.
            Me.GetContabilizacionIntegradorAsync(CodAlm, DocNum, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetContabilizacionIntegradorAsync(ByVal CodAlm As String, ByVal DocNum As String, ByVal userState As Object)
            If (Me.GetContabilizacionIntegradorOperationCompleted Is Nothing) Then
                Me.GetContabilizacionIntegradorOperationCompleted = AddressOf Me.OnGetContabilizacionIntegradorOperationCompleted
            End If
            ' CodAlm and DocNum are placed in a new array on each call, so changing the caller's
            ' variables afterwards does not affect the queued request.
            Me.InvokeAsync("GetContabilizacionIntegrador", New Object() {CodAlm, DocNum}, Me.GetContabilizacionIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetContabilizacionIntegradorOperationCompleted(ByVal arg As Object)
            ' Only this operation's backing field is tested, so a handler on another operation's
            ' event does not cause this event to be raised.
            If (Not (Me.GetContabilizacionIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetContabilizacionIntegradorCompleted(Me, New GetContabilizacionIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetContabilizacionIntegradorTodos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContabilizacionIntegradorTodos(ByVal CodAlm As String) As String
            ' Unlike GetContabilizacionIntegrador, only CodAlm is sent with no DocNum, and one
            ' string comes back for the caller to parse.
            Dim results() As Object = Me.Invoke("GetContabilizacionIntegradorTodos", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetContabilizacionIntegradorTodosAsync(ByVal CodAlm As String)
            ' Forwards with a Nothing user state, like the other short async overloads.
            Me.GetContabilizacionIntegradorTodosAsync(CodAlm, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetContabilizacionIntegradorTodosAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetContabilizacionIntegradorTodosOperationCompleted Is Nothing) Then
                Me.GetContabilizacionIntegradorTodosOperationCompleted = AddressOf Me.OnGetContabilizacionIntegradorTodosOperationCompleted
            End If
            ' The request is queued under its own delegate, so its completion cannot be confused
            ' with GetContabilizacionIntegrador's even when both are pending.
            Me.InvokeAsync("GetContabilizacionIntegradorTodos", New Object() {CodAlm}, Me.GetContabilizacionIntegradorTodosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetContabilizacionIntegradorTodosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetContabilizacionIntegradorTodosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetContabilizacionIntegradorTodosCompleted(Me, New GetContabilizacionIntegradorTodosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSalidaInventarioIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSalidaInventarioIntegrador(ByVal BplID As String) As System.Data.DataSet
            ' Takes BplID and returns the tables the service builds for it. The DataSet must be
            ' checked for Nothing and for the expected tables before use.
            Dim results() As Object = Me.Invoke("GetSalidaInventarioIntegrador", New Object() {BplID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSalidaInventarioIntegradorAsync(ByVal BplID As String)
            ' With this overload, a handler matches replies to requests only by call order, which
            ' the service does not guarantee.
            Me.GetSalidaInventarioIntegradorAsync(BplID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSalidaInventarioIntegradorAsync(ByVal BplID As String, ByVal userState As Object)
            If (Me.GetSalidaInventarioIntegradorOperationCompleted Is Nothing) Then
                Me.GetSalidaInventarioIntegradorOperationCompleted = AddressOf Me.OnGetSalidaInventarioIntegradorOperationCompleted
            End If
            ' The last operation in this class follows the same rule: the name string must equal
            ' the blocking function's name exactly.
            Me.InvokeAsync("GetSalidaInventarioIntegrador", New Object() {BplID}, Me.GetSalidaInventarioIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSalidaInventarioIntegradorOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the DataSet reply is dropped here and is never
            ' delivered anywhere else.
            If (Not (Me.GetSalidaInventarioIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSalidaInventarioIntegradorCompleted(Me, New GetSalidaInventarioIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
