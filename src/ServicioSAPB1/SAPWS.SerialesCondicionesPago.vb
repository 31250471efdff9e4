' Wraps remote SOAP operations that take strings, an Integer or DataSets and return a string, an
' Integer or a DataSet, in a repeating pattern. A synchronous function puts its arguments into an
' Object array, calls the base class Invoke with the operation name, and casts element 0 of the
' reply to its declared return type. An Async pair forwards to an overload taking userState, which
' lazily stores a callback delegate in a per-operation field and starts InvokeAsync with it. When
' the call ends, the private On…OperationCompleted handler rewraps the InvokeCompletedEventArgs
' and raises the matching Completed event if anyone has subscribed. The name string, the argument
' order and the method's parameter list must stay in step, because the base class reads the SOAP
' metadata of the method with that name.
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
        ''' Document/literal with wrapped parameters: the request body is one element named after
        ''' the operation in the given namespace, with one child element per parameter, and the
        ''' first attribute argument becomes the SOAP action header. Changing either namespace, the
        ''' action or the style changes the XML on the wire, so the server would stop recognising
        ''' the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/DeleteBarCodeSapArticuloIntegrador", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteBarCodeSapArticuloIntegrador(ByVal CodArticulo As String, ByVal CodBarra As String) As String
            ' Invoke finds the calling method by this exact name to read its attribute and
            ' parameter list, so the string must equal the method name. Arguments are matched to
            ' parameters by position, so {CodArticulo, CodBarra} must keep the declared order. The
            ' call blocks until the reply arrives and throws a SoapException if the server answers
            ' with a fault.
            Dim results() As Object = Me.Invoke("DeleteBarCodeSapArticuloIntegrador", New Object() {CodArticulo, CodBarra})
            ' Invoke returns the return value first, followed by any ByRef values; there are none
            ' here, so only element 0 is read. CType makes the conversion explicit, so Option
            ' Strict Off plays no part in this line.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call with no user state, so a Completed handler cannot tell several of these
        ''' calls apart by UserState.
        ''' </summary>
        Public Overloads Sub DeleteBarCodeSapArticuloIntegradorAsync(ByVal CodArticulo As String, ByVal CodBarra As String)
            Me.DeleteBarCodeSapArticuloIntegradorAsync(CodArticulo, CodBarra, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns immediately; the outcome arrives later through the
        ''' DeleteBarCodeSapArticuloIntegradorCompleted event. userState is passed through untouched
        ''' into the event args, so a caller running several calls at once can give each its own
        ''' object and match replies to requests.
        ''' </summary>
        Public Overloads Sub DeleteBarCodeSapArticuloIntegradorAsync(ByVal CodArticulo As String, ByVal CodBarra As String, ByVal userState As Object)
            ' The delegate is created on first use and kept in the field, so later calls reuse it
            ' instead of allocating a new one every time.
            If (Me.DeleteBarCodeSapArticuloIntegradorOperationCompleted Is Nothing) Then
                Me.DeleteBarCodeSapArticuloIntegradorOperationCompleted = AddressOf Me.OnDeleteBarCodeSapArticuloIntegradorOperationCompleted
            End If
            ' InvokeAsync sends the same request as the synchronous method without blocking, and
            ' when it finishes it calls the stored delegate with an InvokeCompletedEventArgs. The
            ' callback is posted through the SynchronizationContext captured when the call
            ' started, so a UI caller gets the event on its own thread.
            Me.InvokeAsync("DeleteBarCodeSapArticuloIntegrador", New Object() {CodArticulo, CodBarra}, Me.DeleteBarCodeSapArticuloIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the base-class callback to the public event, turning the general
        ''' InvokeCompletedEventArgs into the operation's own event args type built from the same
        ''' four values.
        ''' </summary>
        Private Sub OnDeleteBarCodeSapArticuloIntegradorOperationCompleted(ByVal arg As Object)
            ' DeleteBarCodeSapArticuloIntegradorCompletedEvent is the backing field VB creates for
            ' the event. Testing it first skips the cast and the new args object when there are no
            ' subscribers, since RaiseEvent would then do nothing anyway.
            If (Not (Me.DeleteBarCodeSapArticuloIntegradorCompletedEvent) Is Nothing) Then
                ' The cast holds for calls started by InvokeAsync above, because that is the type
                ' it hands to the callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the decoded return values, Error the exception if the call failed,
                ' and Cancelled whether CancelAsync stopped it. Subscribers have to check Error
                ' and Cancelled before using the result.
                RaiseEvent DeleteBarCodeSapArticuloIntegradorCompleted(Me, New DeleteBarCodeSapArticuloIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/GetSerialesSAPB1", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSerialesSAPB1(ByVal Sucursal As String, ByVal Almacenes As String) As String
            ' Values are written under parameter names by position. Swapping Sucursal and
            ' Almacenes in this array would still compile and send, but each value would travel
            ' under the other's element name.
            Dim results() As Object = Me.Invoke("GetSerialesSAPB1", New Object() {Sucursal, Almacenes})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same as the three-argument overload with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub GetSerialesSAPB1Async(ByVal Sucursal As String, ByVal Almacenes As String)
            Me.GetSerialesSAPB1Async(Sucursal, Almacenes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Example: GetSerialesSAPB1Async("01", "A1") arrives here with userState Nothing, stores
        ''' the callback if the field is empty, and InvokeAsync later calls
        ''' OnGetSerialesSAPB1OperationCompleted, which raises GetSerialesSAPB1Completed with
        ''' UserState Nothing.
        ''' </summary>
        Public Overloads Sub GetSerialesSAPB1Async(ByVal Sucursal As String, ByVal Almacenes As String, ByVal userState As Object)
            If (Me.GetSerialesSAPB1OperationCompleted Is Nothing) Then
                Me.GetSerialesSAPB1OperationCompleted = AddressOf Me.OnGetSerialesSAPB1OperationCompleted
            End If
            Me.InvokeAsync("GetSerialesSAPB1", New Object() {Sucursal, Almacenes}, Me.GetSerialesSAPB1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished call, whether it succeeded, failed or was cancelled. A failure is
        ''' not thrown here; it reaches subscribers only through invokeArgs.Error.
        ''' </summary>
        Private Sub OnGetSerialesSAPB1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSerialesSAPB1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSerialesSAPB1Completed(Me, New GetSerialesSAPB1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet parameter is serialized into the wrapped request element as XML carrying
        ''' both its schema and its rows, so a large DataSet makes a large request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/SincronizarSerialesSAPB1All", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarSerialesSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' The whole DataSet is a single parameter, hence a one-element array; Invoke has
            ' finished serializing it by the time this line returns.
            Dim results() As Object = Me.Invoke("SincronizarSerialesSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarSerialesSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarSerialesSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Only Datos and userState are passed on; the DataSet travels in the request exactly as in
        ''' the synchronous version.
        ''' </summary>
        Public Overloads Sub SincronizarSerialesSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarSerialesSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarSerialesSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarSerialesSAPB1AllOperationCompleted
            End If
            ' The array and the delegate field belong to this operation alone; pointing it at
            ' another operation's callback would raise the wrong Completed event.
            Me.InvokeAsync("SincronizarSerialesSAPB1All", New Object() {Datos}, Me.SincronizarSerialesSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SincronizarSerialesSAPB1AllCompleted with the string result inside the event
        ''' args, or with Error set if the request failed.
        ''' </summary>
        Private Sub OnSincronizarSerialesSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarSerialesSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarSerialesSAPB1AllCompleted(Me, New SincronizarSerialesSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mixes three string parameters with a DataSet; all four are sent as child elements in
        ''' declaration order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/SincronizarAuditoriaSerialesSAPB1ByDoc", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarAuditoriaSerialesSAPB1ByDoc(ByVal NumDoc As String, ByVal ObjType As String, ByVal TipoDoc As String, ByVal Datos As System.Data.DataSet) As String
            ' NumDoc, ObjType, TipoDoc and Datos must stay in this order to line up with the
            ' method's parameters, which decide the element names on the wire.
            Dim results() As Object = Me.Invoke("SincronizarAuditoriaSerialesSAPB1ByDoc", New Object() {NumDoc, ObjType, TipoDoc, Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarAuditoriaSerialesSAPB1ByDocAsync(ByVal NumDoc As String, ByVal ObjType As String, ByVal TipoDoc As String, ByVal Datos As System.Data.DataSet)
            Me.SincronizarAuditoriaSerialesSAPB1ByDocAsync(NumDoc, ObjType, TipoDoc, Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The five-argument overload used by the four-argument one above, which passes Nothing for
        ''' userState.
        ''' </summary>
        Public Overloads Sub SincronizarAuditoriaSerialesSAPB1ByDocAsync(ByVal NumDoc As String, ByVal ObjType As String, ByVal TipoDoc As String, ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarAuditoriaSerialesSAPB1ByDocOperationCompleted Is Nothing) Then
                Me.SincronizarAuditoriaSerialesSAPB1ByDocOperationCompleted = AddressOf Me.OnSincronizarAuditoriaSerialesSAPB1ByDocOperationCompleted
            End If
            ' The argument array here must match the one in the synchronous method so that both
            ' paths send the same request for the same inputs.
            Me.InvokeAsync("SincronizarAuditoriaSerialesSAPB1ByDoc", New Object() {NumDoc, ObjType, TipoDoc, Datos}, Me.SincronizarAuditoriaSerialesSAPB1ByDocOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same bridging step as the other handlers, for the audit-by-document operation.
        ''' </summary>
        Private Sub OnSincronizarAuditoriaSerialesSAPB1ByDocOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarAuditoriaSerialesSAPB1ByDocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarAuditoriaSerialesSAPB1ByDocCompleted(Me, New SincronizarAuditoriaSerialesSAPB1ByDocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments; the wrapped request is just an empty element named after the
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/GetCondicionesDePagoSAPB1", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCondicionesDePagoSAPB1() As String
            ' New Object(-1) {} is an array with upper bound -1, that is, length 0, telling Invoke
            ' there is nothing to serialize.
            Dim results() As Object = Me.Invoke("GetCondicionesDePagoSAPB1", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetCondicionesDePagoSAPB1Async()
            Me.GetCondicionesDePagoSAPB1Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' With no parameters, userState is the only input, so concurrent calls can be told apart
        ''' only by what is passed here.
        ''' </summary>
        Public Overloads Sub GetCondicionesDePagoSAPB1Async(ByVal userState As Object)
            If (Me.GetCondicionesDePagoSAPB1OperationCompleted Is Nothing) Then
                Me.GetCondicionesDePagoSAPB1OperationCompleted = AddressOf Me.OnGetCondicionesDePagoSAPB1OperationCompleted
            End If
            ' Sends the same empty argument array as the synchronous version.
            Me.InvokeAsync("GetCondicionesDePagoSAPB1", New Object(-1) {}, Me.GetCondicionesDePagoSAPB1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event args carry the string result, or Error if the call failed.
        ''' </summary>
        Private Sub OnGetCondicionesDePagoSAPB1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCondicionesDePagoSAPB1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCondicionesDePagoSAPB1Completed(Me, New GetCondicionesDePagoSAPB1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet in and reads a string back, like the other synchronisation operations in
        ''' this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/SincronizarCondicionesDePagoSAPB1All", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarCondicionesDePagoSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' One-element array holding the DataSet; Nothing here would be passed on as the
            ' parameter value.
            Dim results() As Object = Me.Invoke("SincronizarCondicionesDePagoSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarCondicionesDePagoSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarCondicionesDePagoSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the callback on first use, then starts the call with the caller's userState.
        ''' </summary>
        Public Overloads Sub SincronizarCondicionesDePagoSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarCondicionesDePagoSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarCondicionesDePagoSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarCondicionesDePagoSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("SincronizarCondicionesDePagoSAPB1All", New Object() {Datos}, Me.SincronizarCondicionesDePagoSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips building the event args when SincronizarCondicionesDePagoSAPB1AllCompleted has no
        ''' handlers.
        ''' </summary>
        Private Sub OnSincronizarCondicionesDePagoSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarCondicionesDePagoSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarCondicionesDePagoSAPB1AllCompleted(Me, New SincronizarCondicionesDePagoSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the string-returning operations, this one returns a DataSet rebuilt from the XML
        ''' in the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/GetSucursalesSAPAll", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSucursalesSAPAll() As System.Data.DataSet
            ' No parameters, so the empty array is passed, as in GetCondicionesDePagoSAPB1.
            Dim results() As Object = Me.Invoke("GetSucursalesSAPAll", New Object(-1) {})
            ' CType to DataSet is a reference cast: Nothing in element 0 comes back as Nothing,
            ' and an object of another type would raise InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSucursalesSAPAllAsync()
            Me.GetSucursalesSAPAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the parameterless DataSet call without blocking; the DataSet arrives through
        ''' GetSucursalesSAPAllCompleted.
        ''' </summary>
        Public Overloads Sub GetSucursalesSAPAllAsync(ByVal userState As Object)
            If (Me.GetSucursalesSAPAllOperationCompleted Is Nothing) Then
                Me.GetSucursalesSAPAllOperationCompleted = AddressOf Me.OnGetSucursalesSAPAllOperationCompleted
            End If
            Me.InvokeAsync("GetSucursalesSAPAll", New Object(-1) {}, Me.GetSucursalesSAPAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The result stays inside the event args until a subscriber reads it.
        ''' </summary>
        Private Sub OnGetSucursalesSAPAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSucursalesSAPAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSucursalesSAPAllCompleted(Me, New GetSucursalesSAPAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape and return type as GetSucursalesSAPAll but bound to a separate remote
        ''' operation; the trailing 1 is part of both the SOAP action and the Invoke name, so both
        ''' must change together.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/GetSucursalesSAPAll1", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSucursalesSAPAll1() As System.Data.DataSet
            ' The name passed here is GetSucursalesSAPAll1; using GetSucursalesSAPAll instead
            ' would read the other method's attribute and call the other operation.
            Dim results() As Object = Me.Invoke("GetSucursalesSAPAll1", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSucursalesSAPAll1Async()
            Me.GetSucursalesSAPAll1Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps its own delegate field, separate from GetSucursalesSAPAll's, so the two operations
        ''' raise their own events.
        ''' </summary>
        Public Overloads Sub GetSucursalesSAPAll1Async(ByVal userState As Object)
            If (Me.GetSucursalesSAPAll1OperationCompleted Is Nothing) Then
                Me.GetSucursalesSAPAll1OperationCompleted = AddressOf Me.OnGetSucursalesSAPAll1OperationCompleted
            End If
            Me.InvokeAsync("GetSucursalesSAPAll1", New Object(-1) {}, Me.GetSucursalesSAPAll1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetSucursalesSAPAll1Completed, not GetSucursalesSAPAllCompleted, even though both
        ''' carry a DataSet.
        ''' </summary>
        Private Sub OnGetSucursalesSAPAll1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSucursalesSAPAll1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSucursalesSAPAll1Completed(Me, New GetSucursalesSAPAll1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here with an Integer parameter and an Integer result; NumLinea is
        ''' written as an integer element rather than text supplied by the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/GetVerificaDocumento", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificaDocumento(ByVal DocNum As String, ByVal ItemCode As String, ByVal TipoDoc As String, ByVal TipoDoc2 As String, ByVal NumLinea As Integer) As Integer
            ' NumLinea is boxed into the Object array. For example, NumLinea 3 becomes an Integer
            ' at index 4 and is sent as the NumLinea element with value 3.
            Dim results() As Object = Me.Invoke("GetVerificaDocumento", New Object() {DocNum, ItemCode, TipoDoc, TipoDoc2, NumLinea})
            ' CType unboxes element 0 to Integer; if element 0 were Nothing, VB's conversion would
            ' yield 0.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState and keeps the five arguments in order.
        ''' </summary>
        Public Overloads Sub GetVerificaDocumentoAsync(ByVal DocNum As String, ByVal ItemCode As String, ByVal TipoDoc As String, ByVal TipoDoc2 As String, ByVal NumLinea As Integer)
            Me.GetVerificaDocumentoAsync(DocNum, ItemCode, TipoDoc, TipoDoc2, NumLinea, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Integer result reaches the caller through GetVerificaDocumentoCompleted, not as a
        ''' return value.
        ''' </summary>
        Public Overloads Sub GetVerificaDocumentoAsync(ByVal DocNum As String, ByVal ItemCode As String, ByVal TipoDoc As String, ByVal TipoDoc2 As String, ByVal NumLinea As Integer, ByVal userState As Object)
            If (Me.GetVerificaDocumentoOperationCompleted Is Nothing) Then
                Me.GetVerificaDocumentoOperationCompleted = AddressOf Me.OnGetVerificaDocumentoOperationCompleted
            End If
            ' The same five-element array as the synchronous call, including the boxed NumLinea.
            Me.InvokeAsync("GetVerificaDocumento", New Object() {DocNum, ItemCode, TipoDoc, TipoDoc2, NumLinea}, Me.GetVerificaDocumentoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If the request failed, Error is set and the Integer in Results should not be relied on.
        ''' </summary>
        Private Sub OnGetVerificaDocumentoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVerificaDocumentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVerificaDocumentoCompleted(Me, New GetVerificaDocumentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DataSet in, string out; the request carries the DataSet's schema and rows as XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/SincronizarEntradaMercanciaSAPB1All", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarEntradaMercanciaSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' Must name this method exactly, or Invoke would read the wrong SOAP metadata.
            Dim results() As Object = Me.Invoke("SincronizarEntradaMercanciaSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarEntradaMercanciaSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarEntradaMercanciaSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Stores the callback once, then starts the call with Datos and userState.
        ''' </summary>
        Public Overloads Sub SincronizarEntradaMercanciaSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarEntradaMercanciaSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarEntradaMercanciaSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarEntradaMercanciaSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("SincronizarEntradaMercanciaSAPB1All", New Object() {Datos}, Me.SincronizarEntradaMercanciaSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Rewraps the base-class completion arguments into this operation's event args.
        ''' </summary>
        Private Sub OnSincronizarEntradaMercanciaSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarEntradaMercanciaSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarEntradaMercanciaSAPB1AllCompleted(Me, New SincronizarEntradaMercanciaSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DataSet in, string out; this synchronous call blocks the calling thread for the full
        ''' round trip.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/SincronizarAuditoriaStockTransaccional", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarAuditoriaStockTransaccional(ByVal Datos As System.Data.DataSet) As String
            ' One-element array holding the DataSet, matched to the single Datos parameter.
            Dim results() As Object = Me.Invoke("SincronizarAuditoriaStockTransaccional", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarAuditoriaStockTransaccionalAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarAuditoriaStockTransaccionalAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns before the server replies; the string result comes back through
        ''' SincronizarAuditoriaStockTransaccionalCompleted.
        ''' </summary>
        Public Overloads Sub SincronizarAuditoriaStockTransaccionalAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarAuditoriaStockTransaccionalOperationCompleted Is Nothing) Then
                Me.SincronizarAuditoriaStockTransaccionalOperationCompleted = AddressOf Me.OnSincronizarAuditoriaStockTransaccionalOperationCompleted
            End If
            Me.InvokeAsync("SincronizarAuditoriaStockTransaccional", New Object() {Datos}, Me.SincronizarAuditoriaStockTransaccionalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the event only when it has subscribers; otherwise the finished call is dropped
        ''' silently.
        ''' </summary>
        Private Sub OnSincronizarAuditoriaStockTransaccionalOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarAuditoriaStockTransaccionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarAuditoriaStockTransaccionalCompleted(Me, New SincronizarAuditoriaStockTransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' All four keys are sent as strings, DocEntry included, so the caller formats any numeric
        ''' value before calling; the result is a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/GetSerialesSAPSucursalByDocumentoIntegrador", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSerialesSAPSucursalByDocumentoIntegrador(ByVal DocEntry As String, ByVal DocType As String, ByVal Almacen As String, ByVal CodArticulo As String) As System.Data.DataSet
            ' DocEntry, DocType, Almacen and CodArticulo must keep this order to match the
            ' parameter names used on the wire.
            Dim results() As Object = Me.Invoke("GetSerialesSAPSucursalByDocumentoIntegrador", New Object() {DocEntry, DocType, Almacen, CodArticulo})
            ' Returns Nothing if the reply has no DataSet value in element 0.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSerialesSAPSucursalByDocumentoIntegradorAsync(ByVal DocEntry As String, ByVal DocType As String, ByVal Almacen As String, ByVal CodArticulo As String)
            Me.GetSerialesSAPSucursalByDocumentoIntegradorAsync(DocEntry, DocType, Almacen, CodArticulo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Five-argument overload; the four-argument version above passes Nothing for userState.
        ''' </summary>
        Public Overloads Sub GetSerialesSAPSucursalByDocumentoIntegradorAsync(ByVal DocEntry As String, ByVal DocType As String, ByVal Almacen As String, ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.GetSerialesSAPSucursalByDocumentoIntegradorOperationCompleted Is Nothing) Then
                Me.GetSerialesSAPSucursalByDocumentoIntegradorOperationCompleted = AddressOf Me.OnGetSerialesSAPSucursalByDocumentoIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetSerialesSAPSucursalByDocumentoIntegrador", New Object() {DocEntry, DocType, Almacen, CodArticulo}, Me.GetSerialesSAPSucursalByDocumentoIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The DataSet result reaches subscribers through the event args along with Error,
        ''' Cancelled and UserState.
        ''' </summary>
        Private Sub OnGetSerialesSAPSucursalByDocumentoIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSerialesSAPSucursalByDocumentoIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSerialesSAPSucursalByDocumentoIntegradorCompleted(Me, New GetSerialesSAPSucursalByDocumentoIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DataSet in, string out, with the same wrapped literal binding as the other operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/SincronizarSerialesSAPB1Integrador", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarSerialesSAPB1Integrador(ByVal Datos As System.Data.DataSet) As String
            ' A one-element array, since Datos is the only parameter.
            Dim results() As Object = Me.Invoke("SincronizarSerialesSAPB1Integrador", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarSerialesSAPB1IntegradorAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarSerialesSAPB1IntegradorAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the callback delegate on first use and reuses it after that.
        ''' </summary>
        Public Overloads Sub SincronizarSerialesSAPB1IntegradorAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarSerialesSAPB1IntegradorOperationCompleted Is Nothing) Then
                Me.SincronizarSerialesSAPB1IntegradorOperationCompleted = AddressOf Me.OnSincronizarSerialesSAPB1IntegradorOperationCompleted
            End If
            Me.InvokeAsync("SincronizarSerialesSAPB1Integrador", New Object() {Datos}, Me.SincronizarSerialesSAPB1IntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SincronizarSerialesSAPB1IntegradorCompleted only if someone is listening.
        ''' </summary>
        Private Sub OnSincronizarSerialesSAPB1IntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarSerialesSAPB1IntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarSerialesSAPB1IntegradorCompleted(Me, New SincronizarSerialesSAPB1IntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single string BplID and returns a DataSet built from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/GetEntradaIntegrador", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntradaIntegrador(ByVal BplID As String) As System.Data.DataSet
            ' BplID is the only element of the argument array.
            Dim results() As Object = Me.Invoke("GetEntradaIntegrador", New Object() {BplID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetEntradaIntegradorAsync(ByVal BplID As String)
            Me.GetEntradaIntegradorAsync(BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the DataSet query without blocking; userState travels through to the Completed
        ''' event unchanged.
        ''' </summary>
        Public Overloads Sub GetEntradaIntegradorAsync(ByVal BplID As String, ByVal userState As Object)
            If (Me.GetEntradaIntegradorOperationCompleted Is Nothing) Then
                Me.GetEntradaIntegradorOperationCompleted = AddressOf Me.OnGetEntradaIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetEntradaIntegrador", New Object() {BplID}, Me.GetEntradaIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Checks for subscribers before casting and building the event args.
        ''' </summary>
        Private Sub OnGetEntradaIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEntradaIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEntradaIntegradorCompleted(Me, New GetEntradaIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two string arguments and a string result; the parameter order here fixes the element
        ''' names sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erpservice.example/BorrarEntradaIntegrador", RequestNamespace:="http://www.erpservice.example/", ResponseNamespace:="http://www.erpservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorrarEntradaIntegrador(ByVal DocEntry As String, ByVal BplID As String) As String
            ' {DocEntry, BplID} must follow the declared parameter order, since values are matched
            ' to names by position.
            Dim results() As Object = Me.Invoke("BorrarEntradaIntegrador", New Object() {DocEntry, BplID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload that also takes userState, passing Nothing, as the other
        ''' two-overload Async pairs here do.
        ''' </summary>
        Public Overloads Sub BorrarEntradaIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String)
            Me.BorrarEntradaIntegradorAsync(DocEntry, BplID, Nothing)
        End Sub
        
    End Class
    
End Namespace
