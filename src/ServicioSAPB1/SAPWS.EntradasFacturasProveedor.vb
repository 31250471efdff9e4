' Calls operations of a remote SOAP web service over HTTP through the SoapHttpClientProtocol base
' class, each keyed by a document entry, warehouse code, document number or branch id and
' answering with a DataSet or a string. Every operation comes as a blocking function that passes
' its arguments to Invoke and casts the first element of the returned array, plus Async overloads
' that pass the same arguments to InvokeAsync. On the async path, each operation has its own
' callback delegate field, filled on first use, and a private handler that turns the base class's
' InvokeCompletedEventArgs into an operation-specific Completed event. The operation name string,
' the order of the argument array and the parameter names must all stay in step with the service
' contract, because the request body is built from them.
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
        
        ''' <summary>
        ''' Starts the call and returns at once; the outcome arrives only through the
        ''' BorrarEntradaIntegradorCompleted event, so a caller must attach a handler before calling
        ''' if it needs the result. Arguments go out as DocEntry then BplID.
        ''' </summary>
        Public Overloads Sub BorrarEntradaIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String, ByVal userState As Object)
            ' The delegate is built only on the first async call on this instance and reused after
            ' that, so repeated calls do not allocate a new delegate each time.
            If (Me.BorrarEntradaIntegradorOperationCompleted Is Nothing) Then
                Me.BorrarEntradaIntegradorOperationCompleted = AddressOf Me.OnBorrarEntradaIntegradorOperationCompleted
            End If
            ' InvokeAsync queues the request and later runs the callback through the
            ' synchronization context captured here, so on a UI thread the event fires back on
            ' that thread. userState is returned untouched in the event args and is the key
            ' CancelAsync uses to find this call.
            Me.InvokeAsync("BorrarEntradaIntegrador", New Object() {DocEntry, BplID}, Me.BorrarEntradaIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per async call after it ends, whether it succeeded, faulted or was cancelled;
        ''' arg is typed Object only because of the callback's delegate signature.
        ''' </summary>
        Private Sub OnBorrarEntradaIntegradorOperationCompleted(ByVal arg As Object)
            ' In Visual Basic the hidden field named after the event plus Event is Nothing while
            ' no handler is attached, so the event args are only built when someone is listening.
            If (Not (Me.BorrarEntradaIntegradorCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync always hands its callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged; Results is the raw
                ' response array, which is empty or unusable when Error is set, so a handler
                ' should check Error first.
                RaiseEvent BorrarEntradaIntegradorCompleted(Me, New BorrarEntradaIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first attribute argument is sent as the SOAPAction header and the two namespaces
        ''' qualify the request and response wrapper elements. With Literal and Wrapped, the body is
        ''' one element named after the operation holding one child per parameter, named exactly as
        ''' the parameter, so renaming DocEntry would change what the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetExistenciaSAPEntradaSucursal1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExistenciaSAPEntradaSucursal1(ByVal DocEntry As String) As System.Data.DataSet
            ' Invoke blocks until the response is read; a SOAP fault from the service comes back
            ' as a SoapException and a transport failure as a WebException, neither caught here.
            Dim results() As Object = Me.Invoke("GetExistenciaSAPEntradaSucursal1", New Object() {DocEntry})
            ' Index 0 is the operation's return value. The DataSet is rebuilt from the XML in the
            ' response, and a missing value gives Nothing rather than an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState, so the completed event cannot tell this call apart
        ''' from others started the same way.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPEntradaSucursal1Async(ByVal DocEntry As String)
            Me.GetExistenciaSAPEntradaSucursal1Async(DocEntry, Nothing)
        End Sub
        
        Public Overloads Sub GetExistenciaSAPEntradaSucursal1Async(ByVal DocEntry As String, ByVal userState As Object)
            ' Each operation has its own delegate field, so completions of different operations
            ' never reach each other's events.
            If (Me.GetExistenciaSAPEntradaSucursal1OperationCompleted Is Nothing) Then
                Me.GetExistenciaSAPEntradaSucursal1OperationCompleted = AddressOf Me.OnGetExistenciaSAPEntradaSucursal1OperationCompleted
            End If
            ' The single-element array must keep the same position as the DocEntry parameter of
            ' the blocking version.
            Me.InvokeAsync("GetExistenciaSAPEntradaSucursal1", New Object() {DocEntry}, Me.GetExistenciaSAPEntradaSucursal1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExistenciaSAPEntradaSucursal1OperationCompleted(ByVal arg As Object)
            ' Skipping the raise when nobody listens also means a fault on this call goes unseen.
            If (Not (Me.GetExistenciaSAPEntradaSucursal1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args wrap the whole results array; reading the DataSet out of it is
                ' left to the event args type.
                RaiseEvent GetExistenciaSAPEntradaSucursal1Completed(Me, New GetExistenciaSAPEntradaSucursal1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two parameters: warehouse code and document number, in that order in the wrapped body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEntradasPorCompraGenerico", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntradasPorCompraGenerico(ByVal CodAlm As String, ByVal DocNum As String) As String
            ' The array order must match the parameter order; for example CodAlm "01" and DocNum
            ' "500" become the first and second children of the request element, and swapping them
            ' would send the code as the number.
            Dim results() As Object = Me.Invoke("GetEntradasPorCompraGenerico", New Object() {CodAlm, DocNum})
            ' The result is a plain string from the response; Nothing comes back as Nothing, so
            ' callers that test it should allow for that.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState still starts the call; only the ability to single it out
        ''' later is lost.
        ''' </summary>
        Public Overloads Sub GetEntradasPorCompraGenericoAsync(ByVal CodAlm As String, ByVal DocNum As String)
            Me.GetEntradasPorCompraGenericoAsync(CodAlm, DocNum, Nothing)
        End Sub
        
        Public Overloads Sub GetEntradasPorCompraGenericoAsync(ByVal CodAlm As String, ByVal DocNum As String, ByVal userState As Object)
            ' Creating the delegate lazily here means instances that only use the blocking
            ' functions never create it.
            If (Me.GetEntradasPorCompraGenericoOperationCompleted Is Nothing) Then
                Me.GetEntradasPorCompraGenericoOperationCompleted = AddressOf Me.OnGetEntradasPorCompraGenericoOperationCompleted
            End If
            ' Same operation name and argument order as the blocking call, so both paths reach the
            ' same server operation.
            Me.InvokeAsync("GetEntradasPorCompraGenerico", New Object() {CodAlm, DocNum}, Me.GetEntradasPorCompraGenericoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntradasPorCompraGenericoOperationCompleted(ByVal arg As Object)
            ' This check and the raise are not locked together; the event handler list is read
            ' once more by RaiseEvent itself.
            If (Not (Me.GetEntradasPorCompraGenericoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEntradasPorCompraGenericoCompleted(Me, New GetEntradasPorCompraGenericoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the warehouse code, unlike the generic variant that also takes a document
        ''' number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEntradasPorCompraSAPB1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntradasPorCompraSAPB1(ByVal CodAlm As String) As String
            ' One-element array: the warehouse code becomes the single child element of the
            ' request.
            Dim results() As Object = Me.Invoke("GetEntradasPorCompraSAPB1", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetEntradasPorCompraSAPB1Async(ByVal CodAlm As String)
            Me.GetEntradasPorCompraSAPB1Async(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState overload is the one the shorter overload forwards to, so behaviour changes
        ''' belong here.
        ''' </summary>
        Public Overloads Sub GetEntradasPorCompraSAPB1Async(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetEntradasPorCompraSAPB1OperationCompleted Is Nothing) Then
                Me.GetEntradasPorCompraSAPB1OperationCompleted = AddressOf Me.OnGetEntradasPorCompraSAPB1OperationCompleted
            End If
            ' The call runs on a background worker of the base class; this method never waits for
            ' the response.
            Me.InvokeAsync("GetEntradasPorCompraSAPB1", New Object() {CodAlm}, Me.GetEntradasPorCompraSAPB1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntradasPorCompraSAPB1OperationCompleted(ByVal arg As Object)
            ' The same guard pattern as the other handlers: nothing is built unless a handler is
            ' attached.
            If (Not (Me.GetEntradasPorCompraSAPB1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEntradasPorCompraSAPB1Completed(Me, New GetEntradasPorCompraSAPB1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by branch id only and returns a DataSet rather than a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEntradaINVIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntradaINVIntegrador(ByVal BplID As String) As System.Data.DataSet
            ' The branch id is sent as text even where the service may treat it as a number,
            ' because the parameter is typed String.
            Dim results() As Object = Me.Invoke("GetEntradaINVIntegrador", New Object() {BplID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetEntradaINVIntegradorAsync(ByVal BplID As String)
            Me.GetEntradaINVIntegradorAsync(BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' A second call with the same non-Nothing userState while the first is still running
        ''' shares that key, which makes the two calls hard to tell apart in the event and in
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub GetEntradaINVIntegradorAsync(ByVal BplID As String, ByVal userState As Object)
            If (Me.GetEntradaINVIntegradorOperationCompleted Is Nothing) Then
                Me.GetEntradaINVIntegradorOperationCompleted = AddressOf Me.OnGetEntradaINVIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetEntradaINVIntegrador", New Object() {BplID}, Me.GetEntradaINVIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntradaINVIntegradorOperationCompleted(ByVal arg As Object)
            ' Runs on the context captured at call time, so handlers may touch UI objects when the
            ' call began on the UI thread.
            If (Not (Me.GetEntradaINVIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEntradaINVIntegradorCompleted(Me, New GetEntradaINVIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter here is spelled BplId, while the neighbouring operations use BplID; since
        ''' the wrapped body uses the parameter name as the element name and XML names are
        ''' case-sensitive, this spelling must match what this operation expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/BorrarEntradaInvIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorrarEntradaInvIntegrador(ByVal DocEntry As String, ByVal BplId As String) As String
            ' Document entry first, branch id second, matching the declared parameter order.
            Dim results() As Object = Me.Invoke("BorrarEntradaInvIntegrador", New Object() {DocEntry, BplId})
            ' The string reply is returned as is, with no parsing or status check in this method.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BorrarEntradaInvIntegradorAsync(ByVal DocEntry As String, ByVal BplId As String)
            ' Forwards with Nothing as userState.
            Me.BorrarEntradaInvIntegradorAsync(DocEntry, BplId, Nothing)
        End Sub
        
        Public Overloads Sub BorrarEntradaInvIntegradorAsync(ByVal DocEntry As String, ByVal BplId As String, ByVal userState As Object)
            ' The delegate field for this operation is distinct from the one for
            ' BorrarEntradaIntegrador, even though the two names differ only by Inv.
            If (Me.BorrarEntradaInvIntegradorOperationCompleted Is Nothing) Then
                Me.BorrarEntradaInvIntegradorOperationCompleted = AddressOf Me.OnBorrarEntradaInvIntegradorOperationCompleted
            End If
            Me.InvokeAsync("BorrarEntradaInvIntegrador", New Object() {DocEntry, BplId}, Me.BorrarEntradaInvIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnBorrarEntradaInvIntegradorOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the result of this call is discarded.
            If (Not (Me.BorrarEntradaInvIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BorrarEntradaInvIntegradorCompleted(Me, New BorrarEntradaInvIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a document entry and returns a DataSet, like GetExistenciaSAPEntradaSucursal1, but
        ''' calls a different server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetExistenciaSAPEntradaPorInventarioSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExistenciaSAPEntradaPorInventarioSucursal(ByVal DocEntry As String) As System.Data.DataSet
            ' The operation name string, not the method name, decides which server operation runs;
            ' the two must stay equal for the attribute's SOAPAction to agree with the body.
            Dim results() As Object = Me.Invoke("GetExistenciaSAPEntradaPorInventarioSucursal", New Object() {DocEntry})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetExistenciaSAPEntradaPorInventarioSucursalAsync(ByVal DocEntry As String)
            Me.GetExistenciaSAPEntradaPorInventarioSucursalAsync(DocEntry, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call; the DataSet reaches callers only through the completed event args.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPEntradaPorInventarioSucursalAsync(ByVal DocEntry As String, ByVal userState As Object)
            If (Me.GetExistenciaSAPEntradaPorInventarioSucursalOperationCompleted Is Nothing) Then
                Me.GetExistenciaSAPEntradaPorInventarioSucursalOperationCompleted = AddressOf Me.OnGetExistenciaSAPEntradaPorInventarioSucursalOperationCompleted
            End If
            Me.InvokeAsync("GetExistenciaSAPEntradaPorInventarioSucursal", New Object() {DocEntry}, Me.GetExistenciaSAPEntradaPorInventarioSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExistenciaSAPEntradaPorInventarioSucursalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetExistenciaSAPEntradaPorInventarioSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetExistenciaSAPEntradaPorInventarioSucursalCompleted(Me, New GetExistenciaSAPEntradaPorInventarioSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name is matched character by character against the service, so its
        ''' spelling, Inventraio, must stay as it is in the attribute, the Invoke string and the
        ''' method name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEntradasPorInventraioIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntradasPorInventraioIntegrador(ByVal CodAlm As String, ByVal DocNum As String) As String
            ' Warehouse code then document number, the same layout as
            ' GetEntradasPorCompraGenerico.
            Dim results() As Object = Me.Invoke("GetEntradasPorInventraioIntegrador", New Object() {CodAlm, DocNum})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetEntradasPorInventraioIntegradorAsync(ByVal CodAlm As String, ByVal DocNum As String)
            Me.GetEntradasPorInventraioIntegradorAsync(CodAlm, DocNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' The three occurrences of the operation name in this method and its handler must all
        ''' change together if the service's name changes.
        ''' </summary>
        Public Overloads Sub GetEntradasPorInventraioIntegradorAsync(ByVal CodAlm As String, ByVal DocNum As String, ByVal userState As Object)
            If (Me.GetEntradasPorInventraioIntegradorOperationCompleted Is Nothing) Then
                Me.GetEntradasPorInventraioIntegradorOperationCompleted = AddressOf Me.OnGetEntradasPorInventraioIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetEntradasPorInventraioIntegrador", New Object() {CodAlm, DocNum}, Me.GetEntradasPorInventraioIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntradasPorInventraioIntegradorOperationCompleted(ByVal arg As Object)
            ' Only attached handlers see the outcome; a fault here is not rethrown anywhere.
            If (Not (Me.GetEntradasPorInventraioIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEntradasPorInventraioIntegradorCompleted(Me, New GetEntradasPorInventraioIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Warehouse code alone, returning a string; the same spelling rule holds as for the
        ''' Integrador variant above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEntradasPorInventraioSAPB1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntradasPorInventraioSAPB1(ByVal CodAlm As String) As String
            ' A one-element array even for a single argument, because Invoke always takes an array
            ' of parameters.
            Dim results() As Object = Me.Invoke("GetEntradasPorInventraioSAPB1", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetEntradasPorInventraioSAPB1Async(ByVal CodAlm As String)
            Me.GetEntradasPorInventraioSAPB1Async(CodAlm, Nothing)
        End Sub
        
        Public Overloads Sub GetEntradasPorInventraioSAPB1Async(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetEntradasPorInventraioSAPB1OperationCompleted Is Nothing) Then
                Me.GetEntradasPorInventraioSAPB1OperationCompleted = AddressOf Me.OnGetEntradasPorInventraioSAPB1OperationCompleted
            End If
            ' The call is queued and the method returns immediately, before any network work is
            ' done.
            Me.InvokeAsync("GetEntradasPorInventraioSAPB1", New Object() {CodAlm}, Me.GetEntradasPorInventraioSAPB1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntradasPorInventraioSAPB1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEntradasPorInventraioSAPB1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEntradasPorInventraioSAPB1Completed(Me, New GetEntradasPorInventraioSAPB1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a branch id and returns a DataSet, the same shape as GetEntradaINVIntegrador.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFPIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFPIntegrador(ByVal BplID As String) As System.Data.DataSet
            ' A fault in the service is raised to the caller as an exception instead of returning
            ' Nothing.
            Dim results() As Object = Me.Invoke("GetFPIntegrador", New Object() {BplID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFPIntegradorAsync(ByVal BplID As String)
            Me.GetFPIntegradorAsync(BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is created on the first call only and kept for the life of the instance.
        ''' </summary>
        Public Overloads Sub GetFPIntegradorAsync(ByVal BplID As String, ByVal userState As Object)
            If (Me.GetFPIntegradorOperationCompleted Is Nothing) Then
                Me.GetFPIntegradorOperationCompleted = AddressOf Me.OnGetFPIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetFPIntegrador", New Object() {BplID}, Me.GetFPIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFPIntegradorOperationCompleted(ByVal arg As Object)
            ' Guard against building event args when nothing is attached to
            ' GetFPIntegradorCompleted.
            If (Not (Me.GetFPIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFPIntegradorCompleted(Me, New GetFPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document entry and branch id in that order, with the branch parameter spelled BplID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/BorrarFPIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorrarFPIntegrador(ByVal DocEntry As String, ByVal BplID As String) As String
            ' Invoke returns once the full response has been read; the thread waits for the whole
            ' round trip.
            Dim results() As Object = Me.Invoke("BorrarFPIntegrador", New Object() {DocEntry, BplID})
            ' The string reply is returned without interpretation; callers decide what it means.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BorrarFPIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String)
            Me.BorrarFPIntegradorAsync(DocEntry, BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same argument array as the blocking call, so both paths send the same request body.
        ''' </summary>
        Public Overloads Sub BorrarFPIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String, ByVal userState As Object)
            If (Me.BorrarFPIntegradorOperationCompleted Is Nothing) Then
                Me.BorrarFPIntegradorOperationCompleted = AddressOf Me.OnBorrarFPIntegradorOperationCompleted
            End If
            Me.InvokeAsync("BorrarFPIntegrador", New Object() {DocEntry, BplID}, Me.BorrarFPIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnBorrarFPIntegradorOperationCompleted(ByVal arg As Object)
            ' Fires BorrarFPIntegradorCompleted only when a handler is attached.
            If (Not (Me.BorrarFPIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BorrarFPIntegradorCompleted(Me, New BorrarFPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a document entry and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturaProveedorSapSucursal1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturaProveedorSapSucursal1(ByVal DocEntry As String) As System.Data.DataSet
            ' The request holds a single DocEntry element inside the wrapper named for the
            ' operation.
            Dim results() As Object = Me.Invoke("GetFacturaProveedorSapSucursal1", New Object() {DocEntry})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFacturaProveedorSapSucursal1Async(ByVal DocEntry As String)
            Me.GetFacturaProveedorSapSucursal1Async(DocEntry, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back in the event args and can carry whatever the caller needs to match
        ''' the reply.
        ''' </summary>
        Public Overloads Sub GetFacturaProveedorSapSucursal1Async(ByVal DocEntry As String, ByVal userState As Object)
            If (Me.GetFacturaProveedorSapSucursal1OperationCompleted Is Nothing) Then
                Me.GetFacturaProveedorSapSucursal1OperationCompleted = AddressOf Me.OnGetFacturaProveedorSapSucursal1OperationCompleted
            End If
            Me.InvokeAsync("GetFacturaProveedorSapSucursal1", New Object() {DocEntry}, Me.GetFacturaProveedorSapSucursal1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFacturaProveedorSapSucursal1OperationCompleted(ByVal arg As Object)
            ' Without this guard the handler would still work, but would build event args that
            ' nobody reads.
            If (Not (Me.GetFacturaProveedorSapSucursal1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturaProveedorSapSucursal1Completed(Me, New GetFacturaProveedorSapSucursal1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Warehouse code and document number, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturaProveedorPorCompraGenerico", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturaProveedorPorCompraGenerico(ByVal CodAlm As String, ByVal DocNum As String) As String
            ' The array order mirrors the parameter order; the names of the parameters become the
            ' element names.
            Dim results() As Object = Me.Invoke("GetFacturaProveedorPorCompraGenerico", New Object() {CodAlm, DocNum})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetFacturaProveedorPorCompraGenericoAsync(ByVal CodAlm As String, ByVal DocNum As String)
            Me.GetFacturaProveedorPorCompraGenericoAsync(CodAlm, DocNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking; the string result arrives in the event args.
        ''' </summary>
        Public Overloads Sub GetFacturaProveedorPorCompraGenericoAsync(ByVal CodAlm As String, ByVal DocNum As String, ByVal userState As Object)
            If (Me.GetFacturaProveedorPorCompraGenericoOperationCompleted Is Nothing) Then
                Me.GetFacturaProveedorPorCompraGenericoOperationCompleted = AddressOf Me.OnGetFacturaProveedorPorCompraGenericoOperationCompleted
            End If
            Me.InvokeAsync("GetFacturaProveedorPorCompraGenerico", New Object() {CodAlm, DocNum}, Me.GetFacturaProveedorPorCompraGenericoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFacturaProveedorPorCompraGenericoOperationCompleted(ByVal arg As Object)
            ' Only attached handlers are called.
            If (Not (Me.GetFacturaProveedorPorCompraGenericoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturaProveedorPorCompraGenericoCompleted(Me, New GetFacturaProveedorPorCompraGenericoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the warehouse code alone and returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturaProveedorPorCompraIntegradorAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturaProveedorPorCompraIntegradorAll(ByVal CodAlm As String) As String
            ' A single-element argument array.
            Dim results() As Object = Me.Invoke("GetFacturaProveedorPorCompraIntegradorAll", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetFacturaProveedorPorCompraIntegradorAllAsync(ByVal CodAlm As String)
            Me.GetFacturaProveedorPorCompraIntegradorAllAsync(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares no state with the blocking version except the web service settings of the base
        ''' class, such as Url and Timeout.
        ''' </summary>
        Public Overloads Sub GetFacturaProveedorPorCompraIntegradorAllAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetFacturaProveedorPorCompraIntegradorAllOperationCompleted Is Nothing) Then
                Me.GetFacturaProveedorPorCompraIntegradorAllOperationCompleted = AddressOf Me.OnGetFacturaProveedorPorCompraIntegradorAllOperationCompleted
            End If
            Me.InvokeAsync("GetFacturaProveedorPorCompraIntegradorAll", New Object() {CodAlm}, Me.GetFacturaProveedorPorCompraIntegradorAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFacturaProveedorPorCompraIntegradorAllOperationCompleted(ByVal arg As Object)
            ' The handler skips work when no listener is attached.
            If (Not (Me.GetFacturaProveedorPorCompraIntegradorAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturaProveedorPorCompraIntegradorAllCompleted(Me, New GetFacturaProveedorPorCompraIntegradorAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a branch id and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNDPIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNDPIntegrador(ByVal BplID As String) As System.Data.DataSet
            ' The DataSet is rebuilt from the response XML; it is not linked to any data source on
            ' the client.
            Dim results() As Object = Me.Invoke("GetNDPIntegrador", New Object() {BplID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetNDPIntegradorAsync(ByVal BplID As String)
            Me.GetNDPIntegradorAsync(BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate field is filled on first use and kept afterwards.
        ''' </summary>
        Public Overloads Sub GetNDPIntegradorAsync(ByVal BplID As String, ByVal userState As Object)
            If (Me.GetNDPIntegradorOperationCompleted Is Nothing) Then
                Me.GetNDPIntegradorOperationCompleted = AddressOf Me.OnGetNDPIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetNDPIntegrador", New Object() {BplID}, Me.GetNDPIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNDPIntegradorOperationCompleted(ByVal arg As Object)
            ' A fault or cancellation reaches the handler through Error and Cancelled rather than
            ' as an exception.
            If (Not (Me.GetNDPIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNDPIntegradorCompleted(Me, New GetNDPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document entry and branch id in that order, returning the service's string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/BorrarNDPIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorrarNDPIntegrador(ByVal DocEntry As String, ByVal BplID As String) As String
            ' A fault becomes an exception on the calling thread, as for the other blocking calls.
            Dim results() As Object = Me.Invoke("BorrarNDPIntegrador", New Object() {DocEntry, BplID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState, so this call cannot be told apart from others
        ''' started the same way.
        ''' </summary>
        Public Overloads Sub BorrarNDPIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String)
            Me.BorrarNDPIntegradorAsync(DocEntry, BplID, Nothing)
        End Sub
        
    End Class
    
End Namespace
