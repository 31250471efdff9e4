' Defines typed SOAP calls on the SAPWS client proxy for operations whose names cover Salidas,
' Transferencia, Devolucion and Almacen, each sent as a document/literal, wrapped message. Each
' operation has a blocking function that hands its arguments to Invoke and casts the first result.
' It also has a pair of Async overloads that start the same call through InvokeAsync. The short
' overload forwards to the long one with no user state. The long one stores a delegate to a
' private completion handler in a per-operation field the first time it runs, then reuses it. That
' handler turns the InvokeCompletedEventArgs into operation-specific event args and raises the
' matching Completed event, but only when someone has subscribed.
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
        ''' The SOAP action and both namespaces must match what the service publishes. With Wrapped
        ''' style, each argument travels as a child element named after its VB parameter (DocEntry,
        ''' BplID) inside an element named after the operation, so renaming a parameter changes the
        ''' message on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/BorrarSalidaInvIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorrarSalidaInvIntegrador(ByVal DocEntry As String, ByVal BplID As String) As String
            ' Invoke looks up this class's method by the name string to read its SOAP attribute
            ' and parameter list. The string must therefore equal the function's own name, and the
            ' array must list arguments in declaration order. The call blocks until the response
            ' arrives and throws on a SOAP fault or a transport error.
            Dim results() As Object = Me.Invoke("BorrarSalidaInvIntegrador", New Object() {DocEntry, BplID})
            ' results(0) holds the single return element. If it is Nothing, CType to String gives
            ' Nothing rather than throwing, so callers should expect a possible Nothing as well as
            ' text.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as user state. Calls started this way carry no
        ''' token for telling them apart in the Completed event or for cancelling one of them.
        ''' </summary>
        Public Overloads Sub BorrarSalidaInvIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String)
            Me.BorrarSalidaInvIntegradorAsync(DocEntry, BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once without waiting for the response. The outcome only arrives through
        ''' BorrarSalidaInvIntegradorCompleted, so subscribe before calling. userState comes back
        ''' unchanged in the event args and is the token CancelAsync takes to cancel this particular
        ''' call.
        ''' </summary>
        Public Overloads Sub BorrarSalidaInvIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String, ByVal userState As Object)
            ' The completion delegate is created once and kept in the field. Every later async
            ' call of this operation reuses the same instance instead of allocating a new one.
            If (Me.BorrarSalidaInvIntegradorOperationCompleted Is Nothing) Then
                Me.BorrarSalidaInvIntegradorOperationCompleted = AddressOf Me.OnBorrarSalidaInvIntegradorOperationCompleted
            End If
            ' InvokeAsync sends the request in the background. When the call ends with a result,
            ' an error or a cancellation, it invokes the stored delegate with an
            ' InvokeCompletedEventArgs. The delegate is posted through the synchronization context
            ' that was current when this line ran, so a UI caller gets it on its own thread.
            Me.InvokeAsync("BorrarSalidaInvIntegrador", New Object() {DocEntry, BplID}, Me.BorrarSalidaInvIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the untyped completion callback to the typed event. A value of arg that is not
        ''' an InvokeCompletedEventArgs would make the CType below throw.
        ''' </summary>
        Private Sub OnBorrarSalidaInvIntegradorOperationCompleted(ByVal arg As Object)
            ' BorrarSalidaInvIntegradorCompletedEvent is the hidden delegate field that VB creates
            ' behind the event, and it is Nothing while no handler is attached. In that case the
            ' result, including any error, is not reported anywhere.
            If (Not (Me.BorrarSalidaInvIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed in that order to the
                ' operation's own event-args type. The whole results array is handed over, not
                ' only its first element.
                RaiseEvent BorrarSalidaInvIntegradorCompleted(Me, New BorrarSalidaInvIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped document/literal binding as the other operations here. This one takes a
        ''' single DocEntry and returns a DataSet rebuilt from the schema and rows carried in the
        ''' response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetExistenciaSAPSalidasSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExistenciaSAPSalidasSucursal(ByVal DocEntry As String) As System.Data.DataSet
            ' A one-element argument array. Its only entry is sent as the DocEntry element,
            ' because Invoke pairs values with parameters by position.
            Dim results() As Object = Me.Invoke("GetExistenciaSAPSalidasSucursal", New Object() {DocEntry})
            ' A missing result yields Nothing rather than an empty DataSet, so check it before
            ' reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the call with no user state, so the completed event gets Nothing as UserState.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPSalidasSucursalAsync(ByVal DocEntry As String)
            Me.GetExistenciaSAPSalidasSucursalAsync(DocEntry, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns immediately. The DataSet reaches GetExistenciaSAPSalidasSucursalCompleted, and
        ''' userState comes back in the event args for matching or for CancelAsync.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPSalidasSucursalAsync(ByVal DocEntry As String, ByVal userState As Object)
            ' The handler delegate is cached on first use. Later calls pass the same instance to
            ' InvokeAsync.
            If (Me.GetExistenciaSAPSalidasSucursalOperationCompleted Is Nothing) Then
                Me.GetExistenciaSAPSalidasSucursalOperationCompleted = AddressOf Me.OnGetExistenciaSAPSalidasSucursalOperationCompleted
            End If
            ' Passes the cached delegate, so completion always routes through
            ' OnGetExistenciaSAPSalidasSucursalOperationCompleted.
            Me.InvokeAsync("GetExistenciaSAPSalidasSucursal", New Object() {DocEntry}, Me.GetExistenciaSAPSalidasSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExistenciaSAPSalidasSucursalOperationCompleted(ByVal arg As Object)
            ' No subscriber means nothing is raised and the DataSet or error is discarded.
            If (Not (Me.GetExistenciaSAPSalidasSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the full results array together with error, cancellation
                ' flag and user state from the untyped args.
                RaiseEvent GetExistenciaSAPSalidasSucursalCompleted(Me, New GetExistenciaSAPSalidasSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two string arguments and returns a String. With Wrapped style they become CodAlm
        ''' and DocNum child elements of the request wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSalidasInventarioIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSalidasInventarioIntegrador(ByVal CodAlm As String, ByVal DocNum As String) As String
            ' The order CodAlm, DocNum must match the parameter order. Swapping them in the array
            ' would send each value under the other's element name.
            Dim results() As Object = Me.Invoke("GetSalidasInventarioIntegrador", New Object() {CodAlm, DocNum})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetSalidasInventarioIntegradorAsync(ByVal CodAlm As String, ByVal DocNum As String)
            Me.GetSalidasInventarioIntegradorAsync(CodAlm, DocNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the String result arrives in GetSalidasInventarioIntegradorCompleted.
        ''' </summary>
        Public Overloads Sub GetSalidasInventarioIntegradorAsync(ByVal CodAlm As String, ByVal DocNum As String, ByVal userState As Object)
            ' The completion delegate is built once per proxy instance and then reused.
            If (Me.GetSalidasInventarioIntegradorOperationCompleted Is Nothing) Then
                Me.GetSalidasInventarioIntegradorOperationCompleted = AddressOf Me.OnGetSalidasInventarioIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetSalidasInventarioIntegrador", New Object() {CodAlm, DocNum}, Me.GetSalidasInventarioIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSalidasInventarioIntegradorOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached, so the result is lost unless someone
            ' subscribed first.
            If (Not (Me.GetSalidasInventarioIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSalidasInventarioIntegradorCompleted(Me, New GetSalidasInventarioIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only CodAlm. It is a different SOAP action from GetSalidasInventarioIntegrador,
        ''' which also sends DocNum.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSalidasInventarioSAPB1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSalidasInventarioSAPB1(ByVal CodAlm As String) As String
            ' A single-value array, matched by position to the CodAlm parameter.
            Dim results() As Object = Me.Invoke("GetSalidasInventarioSAPB1", New Object() {CodAlm})
            ' Returns Nothing when results(0) is Nothing, because CType passes Nothing through for
            ' String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetSalidasInventarioSAPB1Async(ByVal CodAlm As String)
            Me.GetSalidasInventarioSAPB1Async(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is returned in GetSalidasInventarioSAPB1Completed and serves as the
        ''' cancellation key.
        ''' </summary>
        Public Overloads Sub GetSalidasInventarioSAPB1Async(ByVal CodAlm As String, ByVal userState As Object)
            ' Lazily caches the handler delegate so repeated calls share it.
            If (Me.GetSalidasInventarioSAPB1OperationCompleted Is Nothing) Then
                Me.GetSalidasInventarioSAPB1OperationCompleted = AddressOf Me.OnGetSalidasInventarioSAPB1OperationCompleted
            End If
            Me.InvokeAsync("GetSalidasInventarioSAPB1", New Object() {CodAlm}, Me.GetSalidasInventarioSAPB1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSalidasInventarioSAPB1OperationCompleted(ByVal arg As Object)
            ' Checks the event's hidden delegate field so the args object is only built when a
            ' handler exists.
            If (Not (Me.GetSalidasInventarioSAPB1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSalidasInventarioSAPB1Completed(Me, New GetSalidasInventarioSAPB1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends BplID and returns a DataSet, unlike the Borrar operations, which return a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTransferenciaIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransferenciaIntegrador(ByVal BplID As String) As System.Data.DataSet
            ' Blocks until the response arrives. A fault or transport failure surfaces as an
            ' exception here rather than as a Nothing result.
            Dim results() As Object = Me.Invoke("GetTransferenciaIntegrador", New Object() {BplID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTransferenciaIntegradorAsync(ByVal BplID As String)
            Me.GetTransferenciaIntegradorAsync(BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Result delivery goes through GetTransferenciaIntegradorCompleted. Subscribe before
        ''' calling, because the handler checks for subscribers only when the call ends.
        ''' </summary>
        Public Overloads Sub GetTransferenciaIntegradorAsync(ByVal BplID As String, ByVal userState As Object)
            ' Stores the handler delegate on the first async call. Every later call reuses it.
            If (Me.GetTransferenciaIntegradorOperationCompleted Is Nothing) Then
                Me.GetTransferenciaIntegradorOperationCompleted = AddressOf Me.OnGetTransferenciaIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetTransferenciaIntegrador", New Object() {BplID}, Me.GetTransferenciaIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTransferenciaIntegradorOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the completed call is not reported.
            If (Not (Me.GetTransferenciaIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTransferenciaIntegradorCompleted(Me, New GetTransferenciaIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same parameters and return type as BorrarSalidaInvIntegrador but a different
        ''' SOAP action. Only the action and wrapper element name decide which operation the service
        ''' runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/BorrarTransferenciaIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorrarTransferenciaIntegrador(ByVal DocEntry As String, ByVal BplID As String) As String
            ' DocEntry comes first, then BplID, in line with the signature order that Invoke
            ' relies on.
            Dim results() As Object = Me.Invoke("BorrarTransferenciaIntegrador", New Object() {DocEntry, BplID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BorrarTransferenciaIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String)
            Me.BorrarTransferenciaIntegradorAsync(DocEntry, BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form; the String reply comes back in BorrarTransferenciaIntegradorCompleted
        ''' along with userState.
        ''' </summary>
        Public Overloads Sub BorrarTransferenciaIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String, ByVal userState As Object)
            ' Creates and keeps the completion delegate once per proxy instance.
            If (Me.BorrarTransferenciaIntegradorOperationCompleted Is Nothing) Then
                Me.BorrarTransferenciaIntegradorOperationCompleted = AddressOf Me.OnBorrarTransferenciaIntegradorOperationCompleted
            End If
            Me.InvokeAsync("BorrarTransferenciaIntegrador", New Object() {DocEntry, BplID}, Me.BorrarTransferenciaIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnBorrarTransferenciaIntegradorOperationCompleted(ByVal arg As Object)
            ' Raising is skipped when nothing subscribes, so the outcome of this call is then not
            ' observable.
            If (Not (Me.BorrarTransferenciaIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BorrarTransferenciaIntegradorCompleted(Me, New BorrarTransferenciaIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One DocEntry argument and a DataSet result, matching GetExistenciaSAPSalidasSucursal but
        ''' with its own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetExistenciaSAPTransferenciaSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExistenciaSAPTransferenciaSucursal(ByVal DocEntry As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetExistenciaSAPTransferenciaSucursal", New Object() {DocEntry})
            ' Returns Nothing when no DataSet came back, so callers should test before using
            ' Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetExistenciaSAPTransferenciaSucursalAsync(ByVal DocEntry As String)
            Me.GetExistenciaSAPTransferenciaSucursalAsync(DocEntry, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns immediately; the DataSet reaches GetExistenciaSAPTransferenciaSucursalCompleted.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPTransferenciaSucursalAsync(ByVal DocEntry As String, ByVal userState As Object)
            ' The handler delegate is cached on first use and shared by later calls.
            If (Me.GetExistenciaSAPTransferenciaSucursalOperationCompleted Is Nothing) Then
                Me.GetExistenciaSAPTransferenciaSucursalOperationCompleted = AddressOf Me.OnGetExistenciaSAPTransferenciaSucursalOperationCompleted
            End If
            Me.InvokeAsync("GetExistenciaSAPTransferenciaSucursal", New Object() {DocEntry}, Me.GetExistenciaSAPTransferenciaSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExistenciaSAPTransferenciaSucursalOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.GetExistenciaSAPTransferenciaSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetExistenciaSAPTransferenciaSucursalCompleted(Me, New GetExistenciaSAPTransferenciaSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two warehouse codes, AlmacenOrigen then AlmacenDestino, and returns a DataSet
        ''' built from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAlmacenIntegradorSelectRow", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlmacenIntegradorSelectRow(ByVal AlmacenOrigen As String, ByVal AlmacenDestino As String) As System.Data.DataSet
            ' The array order must follow the signature. Swapped values would go out under each
            ' other's element names, mixing up the origin and destination.
            Dim results() As Object = Me.Invoke("GetAlmacenIntegradorSelectRow", New Object() {AlmacenOrigen, AlmacenDestino})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAlmacenIntegradorSelectRowAsync(ByVal AlmacenOrigen As String, ByVal AlmacenDestino As String)
            Me.GetAlmacenIntegradorSelectRowAsync(AlmacenOrigen, AlmacenDestino, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels through to GetAlmacenIntegradorSelectRowCompleted and can be passed to
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub GetAlmacenIntegradorSelectRowAsync(ByVal AlmacenOrigen As String, ByVal AlmacenDestino As String, ByVal userState As Object)
            ' Builds the completion delegate once and keeps it in the field.
            If (Me.GetAlmacenIntegradorSelectRowOperationCompleted Is Nothing) Then
                Me.GetAlmacenIntegradorSelectRowOperationCompleted = AddressOf Me.OnGetAlmacenIntegradorSelectRowOperationCompleted
            End If
            Me.InvokeAsync("GetAlmacenIntegradorSelectRow", New Object() {AlmacenOrigen, AlmacenDestino}, Me.GetAlmacenIntegradorSelectRowOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAlmacenIntegradorSelectRowOperationCompleted(ByVal arg As Object)
            ' Creates and raises the typed args only when a subscriber exists.
            If (Not (Me.GetAlmacenIntegradorSelectRowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAlmacenIntegradorSelectRowCompleted(Me, New GetAlmacenIntegradorSelectRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes CodAlm and DocNum and returns a String. GetTransferenciaRestaOrigenTodos is the
        ''' same call without DocNum.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTransferenciaRestaOrigen", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransferenciaRestaOrigen(ByVal CodAlm As String, ByVal DocNum As String) As String
            ' Arguments go in signature order, CodAlm then DocNum.
            Dim results() As Object = Me.Invoke("GetTransferenciaRestaOrigen", New Object() {CodAlm, DocNum})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetTransferenciaRestaOrigenAsync(ByVal CodAlm As String, ByVal DocNum As String)
            Me.GetTransferenciaRestaOrigenAsync(CodAlm, DocNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking; the String result arrives in GetTransferenciaRestaOrigenCompleted.
        ''' </summary>
        Public Overloads Sub GetTransferenciaRestaOrigenAsync(ByVal CodAlm As String, ByVal DocNum As String, ByVal userState As Object)
            ' Caches the handler delegate on first use.
            If (Me.GetTransferenciaRestaOrigenOperationCompleted Is Nothing) Then
                Me.GetTransferenciaRestaOrigenOperationCompleted = AddressOf Me.OnGetTransferenciaRestaOrigenOperationCompleted
            End If
            Me.InvokeAsync("GetTransferenciaRestaOrigen", New Object() {CodAlm, DocNum}, Me.GetTransferenciaRestaOrigenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTransferenciaRestaOrigenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTransferenciaRestaOrigenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTransferenciaRestaOrigenCompleted(Me, New GetTransferenciaRestaOrigenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends CodAlm alone. It has no DocNum, unlike GetTransferenciaRestaOrigen, and is a
        ''' separate SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTransferenciaRestaOrigenTodos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransferenciaRestaOrigenTodos(ByVal CodAlm As String) As String
            Dim results() As Object = Me.Invoke("GetTransferenciaRestaOrigenTodos", New Object() {CodAlm})
            ' Returns Nothing when results(0) is Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetTransferenciaRestaOrigenTodosAsync(ByVal CodAlm As String)
            Me.GetTransferenciaRestaOrigenTodosAsync(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the reply reaches GetTransferenciaRestaOrigenTodosCompleted with the
        ''' given userState.
        ''' </summary>
        Public Overloads Sub GetTransferenciaRestaOrigenTodosAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetTransferenciaRestaOrigenTodosOperationCompleted Is Nothing) Then
                Me.GetTransferenciaRestaOrigenTodosOperationCompleted = AddressOf Me.OnGetTransferenciaRestaOrigenTodosOperationCompleted
            End If
            Me.InvokeAsync("GetTransferenciaRestaOrigenTodos", New Object() {CodAlm}, Me.GetTransferenciaRestaOrigenTodosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTransferenciaRestaOrigenTodosOperationCompleted(ByVal arg As Object)
            ' No event is raised when nothing subscribes.
            If (Not (Me.GetTransferenciaRestaOrigenTodosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTransferenciaRestaOrigenTodosCompleted(Me, New GetTransferenciaRestaOrigenTodosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The same CodAlm, DocNum to String shape as GetTransferenciaRestaOrigen, under its own
        ''' SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTransferenciaSumaOrigen", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransferenciaSumaOrigen(ByVal CodAlm As String, ByVal DocNum As String) As String
            ' CodAlm precedes DocNum to match the parameter list Invoke reads.
            Dim results() As Object = Me.Invoke("GetTransferenciaSumaOrigen", New Object() {CodAlm, DocNum})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetTransferenciaSumaOrigenAsync(ByVal CodAlm As String, ByVal DocNum As String)
            Me.GetTransferenciaSumaOrigenAsync(CodAlm, DocNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' The String reply arrives in GetTransferenciaSumaOrigenCompleted.
        ''' </summary>
        Public Overloads Sub GetTransferenciaSumaOrigenAsync(ByVal CodAlm As String, ByVal DocNum As String, ByVal userState As Object)
            ' The completion delegate is created once and reused.
            If (Me.GetTransferenciaSumaOrigenOperationCompleted Is Nothing) Then
                Me.GetTransferenciaSumaOrigenOperationCompleted = AddressOf Me.OnGetTransferenciaSumaOrigenOperationCompleted
            End If
            Me.InvokeAsync("GetTransferenciaSumaOrigen", New Object() {CodAlm, DocNum}, Me.GetTransferenciaSumaOrigenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTransferenciaSumaOrigenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTransferenciaSumaOrigenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTransferenciaSumaOrigenCompleted(Me, New GetTransferenciaSumaOrigenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes CodAlm only and leaves out DocNum, like GetTransferenciaRestaOrigenTodos.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTransferenciaSumaOrigenTodos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransferenciaSumaOrigenTodos(ByVal CodAlm As String) As String
            Dim results() As Object = Me.Invoke("GetTransferenciaSumaOrigenTodos", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetTransferenciaSumaOrigenTodosAsync(ByVal CodAlm As String)
            Me.GetTransferenciaSumaOrigenTodosAsync(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form; userState comes back in GetTransferenciaSumaOrigenTodosCompleted.
        ''' </summary>
        Public Overloads Sub GetTransferenciaSumaOrigenTodosAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetTransferenciaSumaOrigenTodosOperationCompleted Is Nothing) Then
                Me.GetTransferenciaSumaOrigenTodosOperationCompleted = AddressOf Me.OnGetTransferenciaSumaOrigenTodosOperationCompleted
            End If
            Me.InvokeAsync("GetTransferenciaSumaOrigenTodos", New Object() {CodAlm}, Me.GetTransferenciaSumaOrigenTodosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTransferenciaSumaOrigenTodosOperationCompleted(ByVal arg As Object)
            ' Raising is skipped without subscribers.
            If (Not (Me.GetTransferenciaSumaOrigenTodosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTransferenciaSumaOrigenTodosCompleted(Me, New GetTransferenciaSumaOrigenTodosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes BplID and returns a DataSet, like GetTransferenciaIntegrador but under its own
        ''' SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDevolucionIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDevolucionIntegrador(ByVal BplID As String) As System.Data.DataSet
            ' Blocks until the response arrives and throws on a fault instead of returning a
            ' value.
            Dim results() As Object = Me.Invoke("GetDevolucionIntegrador", New Object() {BplID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetDevolucionIntegradorAsync(ByVal BplID As String)
            Me.GetDevolucionIntegradorAsync(BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataSet is delivered in GetDevolucionIntegradorCompleted, together with userState.
        ''' </summary>
        Public Overloads Sub GetDevolucionIntegradorAsync(ByVal BplID As String, ByVal userState As Object)
            ' The handler delegate is cached on the first async call.
            If (Me.GetDevolucionIntegradorOperationCompleted Is Nothing) Then
                Me.GetDevolucionIntegradorOperationCompleted = AddressOf Me.OnGetDevolucionIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetDevolucionIntegrador", New Object() {BplID}, Me.GetDevolucionIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDevolucionIntegradorOperationCompleted(ByVal arg As Object)
            ' Builds the typed args only when a handler is attached.
            If (Not (Me.GetDevolucionIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDevolucionIntegradorCompleted(Me, New GetDevolucionIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the DocEntry, BplID to String shape shared with the other Borrar operations. Only
        ''' the SOAP action selects this one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/BorrarDevolucionIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorrarDevolucionIntegrador(ByVal DocEntry As String, ByVal BplID As String) As String
            ' DocEntry, then BplID, in declaration order.
            Dim results() As Object = Me.Invoke("BorrarDevolucionIntegrador", New Object() {DocEntry, BplID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BorrarDevolucionIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String)
            Me.BorrarDevolucionIntegradorAsync(DocEntry, BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns immediately; the String result reaches BorrarDevolucionIntegradorCompleted.
        ''' </summary>
        Public Overloads Sub BorrarDevolucionIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String, ByVal userState As Object)
            ' The completion delegate is created once per proxy instance.
            If (Me.BorrarDevolucionIntegradorOperationCompleted Is Nothing) Then
                Me.BorrarDevolucionIntegradorOperationCompleted = AddressOf Me.OnBorrarDevolucionIntegradorOperationCompleted
            End If
            Me.InvokeAsync("BorrarDevolucionIntegrador", New Object() {DocEntry, BplID}, Me.BorrarDevolucionIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnBorrarDevolucionIntegradorOperationCompleted(ByVal arg As Object)
            ' Without subscribers the outcome is not raised.
            If (Not (Me.BorrarDevolucionIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BorrarDevolucionIntegradorCompleted(Me, New BorrarDevolucionIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one DocEntry and returns a DataSet, matching the other GetExistenciaSAP operations
        ''' under its own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetExistenciaSAPDevolucionSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExistenciaSAPDevolucionSucursal(ByVal DocEntry As String) As System.Data.DataSet
            ' A single-value array paired by position with DocEntry.
            Dim results() As Object = Me.Invoke("GetExistenciaSAPDevolucionSucursal", New Object() {DocEntry})
            ' Gives Nothing when no DataSet came back.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state to the two-argument overload.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPDevolucionSucursalAsync(ByVal DocEntry As String)
            Me.GetExistenciaSAPDevolucionSucursalAsync(DocEntry, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking; userState serves as the key for matching or cancelling this call.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPDevolucionSucursalAsync(ByVal DocEntry As String, ByVal userState As Object)
            ' Stores the handler delegate in the field on first use, so later calls share one
            ' instance.
            If (Me.GetExistenciaSAPDevolucionSucursalOperationCompleted Is Nothing) Then
                Me.GetExistenciaSAPDevolucionSucursalOperationCompleted = AddressOf Me.OnGetExistenciaSAPDevolucionSucursalOperationCompleted
            End If
            ' The cached delegate is what InvokeAsync calls back once the request completes, fails
            ' or is cancelled.
            Me.InvokeAsync("GetExistenciaSAPDevolucionSucursal", New Object() {DocEntry}, Me.GetExistenciaSAPDevolucionSucursalOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
