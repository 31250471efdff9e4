' Calls a SOAP web service over HTTP for seven remote operations, and defines the argument types
' that carry the results of asynchronous calls. Four operations read pending records back as a
' DataSet; three mark records as sent and return a String reply. Each operation follows the same
' path: a blocking function passes its arguments, in declared order, to Invoke and casts element 0
' of the reply. An Async pair passes the same array to InvokeAsync with a callback stored on first
' use, and that callback wraps the reply and raises the matching public event. The argument
' classes hold back any failure or cancellation until Result is read.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPHANA
    
    Partial Public Class SAPHANAWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Raised by OnUpdateCobroEnviadoASAPOperationCompleted after an asynchronous
        ''' UpdateCobroEnviadoASAP call ends, whether it succeeded, failed or was cancelled. If no
        ''' handler is attached, nothing is raised and the reply is dropped.
        ''' </summary>
        Public Event UpdateCobroEnviadoASAPCompleted As UpdateCobroEnviadoASAPCompletedEventHandler
        
        ''' <summary>
        ''' Raised when GetListadoNotasCreditoPorEnviarSAPAsync completes. Handlers read the DataSet
        ''' from the event arguments, and failures surface only when that result is read.
        ''' </summary>
        Public Event GetListadoNotasCreditoPorEnviarSAPCompleted As GetListadoNotasCreditoPorEnviarSAPCompletedEventHandler
        
        ''' <summary>
        ''' Raised when GetListadoNotasPorEnviarSAPLineAsync completes. The userState passed to the
        ''' Async overload comes back in the arguments, so callers can match replies to requests.
        ''' </summary>
        Public Event GetListadoNotasPorEnviarSAPLineCompleted As GetListadoNotasPorEnviarSAPLineCompletedEventHandler
        
        ''' <summary>
        ''' Raised when UpdateNotasEnviadoASAPIntegradorAsync completes, carrying the service's
        ''' String reply or the error that stopped the call.
        ''' </summary>
        Public Event UpdateNotasEnviadoASAPIntegradorCompleted As UpdateNotasEnviadoASAPIntegradorCompletedEventHandler
        
        ''' <summary>
        ''' Raised when GetListadoVueltosPorEnviarSAPAsync completes. The call sends no parameters,
        ''' so every request of this kind is the same on the wire.
        ''' </summary>
        Public Event GetListadoVueltosPorEnviarSAPCompleted As GetListadoVueltosPorEnviarSAPCompletedEventHandler
        
        ''' <summary>
        ''' Raised when GetListadoVueltosByCodigoPorEnviarSAPAsync completes. The userState is the
        ''' only thing that tells apart replies to concurrent calls made with different codes.
        ''' </summary>
        Public Event GetListadoVueltosByCodigoPorEnviarSAPCompleted As GetListadoVueltosByCodigoPorEnviarSAPCompletedEventHandler
        
        ''' <summary>
        ''' Raised when UpdateVueltosEnviadoASAPIntegradorAsync completes, carrying the String reply
        ''' for the four codes that were sent.
        ''' </summary>
        Public Event UpdateVueltosEnviadoASAPIntegradorCompleted As UpdateVueltosEnviadoASAPIntegradorCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped style sends the parameters as child elements of a wrapper
        ''' element named after the operation, in the given namespace. The parameter names therefore
        ''' become element names, so renaming them changes the message the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.proveedor.example/UpdateCobroEnviadoASAP", RequestNamespace:="http://www.proveedor.example/", ResponseNamespace:="http://www.proveedor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCobroEnviadoASAP(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' Invoke blocks until the reply arrives, and a SOAP fault or transport error is thrown
            ' to the caller from here. The object array must list the values in the same order as
            ' the method's parameters.
            Dim results() As Object = Me.Invoke("UpdateCobroEnviadoASAP", New Object() {CodCaja, CodApertura, IdSucursal})
            ' Element 0 of the results holds the operation's return value. If the reply carries no
            ' value, CType of Nothing yields Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so this call cannot be told apart from other stateless
        ''' calls in the completion event.
        ''' </summary>
        Public Overloads Sub UpdateCobroEnviadoASAPAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.UpdateCobroEnviadoASAPAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        Public Overloads Sub UpdateCobroEnviadoASAPAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and reused afterwards, so
            ' repeated calls do not allocate a new callback each time.
            If (Me.UpdateCobroEnviadoASAPOperationCompleted Is Nothing) Then
                Me.UpdateCobroEnviadoASAPOperationCompleted = AddressOf Me.OnUpdateCobroEnviadoASAPOperationCompleted
            End If
            ' Returns at once. When the request finishes, the base class calls the stored delegate
            ' with an InvokeCompletedEventArgs that holds the results, the error, the cancellation
            ' flag and this userState.
            Me.InvokeAsync("UpdateCobroEnviadoASAP", New Object() {CodCaja, CodApertura, IdSucursal}, Me.UpdateCobroEnviadoASAPOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCobroEnviadoASAPOperationCompleted(ByVal arg As Object)
            ' UpdateCobroEnviadoASAPCompletedEvent is the hidden delegate field behind the event.
            ' Checking it skips building the arguments when nobody listens.
            If (Not (Me.UpdateCobroEnviadoASAPCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs as the callback argument,
                ' so this narrowing cast matches what InvokeAsync delivers.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array is handed over without being read. A failed call therefore
                ' does not throw here; it throws later, when a handler reads Result.
                RaiseEvent UpdateCobroEnviadoASAPCompleted(Me, New UpdateCobroEnviadoASAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal binding as the other operations, but the wrapper element has no
        ''' children because the operation takes no parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.proveedor.example/GetListadoNotasCreditoPorEnviarSAP", RequestNamespace:="http://www.proveedor.example/", ResponseNamespace:="http://www.proveedor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoNotasCreditoPorEnviarSAP() As System.Data.DataSet
            ' New Object(-1) {} is an array with upper bound -1, which means zero elements. This
            ' matches an operation that takes no arguments.
            Dim results() As Object = Me.Invoke("GetListadoNotasCreditoPorEnviarSAP", New Object(-1) {})
            ' The reply is deserialized into a DataSet. If the service returns an empty element,
            ' the cast yields Nothing rather than an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoNotasCreditoPorEnviarSAPAsync()
            ' Delegates to the userState overload with Nothing, so the stateless form shares one
            ' callback path with the stateful form.
            Me.GetListadoNotasCreditoPorEnviarSAPAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetListadoNotasCreditoPorEnviarSAPAsync(ByVal userState As Object)
            ' Uses the same lazy creation as the other operations. Each operation has its own
            ' stored delegate, so their completions never cross.
            If (Me.GetListadoNotasCreditoPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetListadoNotasCreditoPorEnviarSAPOperationCompleted = AddressOf Me.OnGetListadoNotasCreditoPorEnviarSAPOperationCompleted
            End If
            ' The empty argument array must match the blocking form exactly, or the request
            ' message would differ between the two paths.
            Me.InvokeAsync("GetListadoNotasCreditoPorEnviarSAP", New Object(-1) {}, Me.GetListadoNotasCreditoPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoNotasCreditoPorEnviarSAPOperationCompleted(ByVal arg As Object)
            ' Skips work when no handler is attached to
            ' GetListadoNotasCreditoPorEnviarSAPCompleted.
            If (Not (Me.GetListadoNotasCreditoPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the reply without touching it. Any DataSet cast error or service fault
                ' waits until a handler reads Result.
                RaiseEvent GetListadoNotasCreditoPorEnviarSAPCompleted(Me, New GetListadoNotasCreditoPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The three string parameters travel as elements named CodCaja, CodApertura and IdSucursal
        ''' under the GetListadoNotasPorEnviarSAPLine wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.proveedor.example/GetListadoNotasPorEnviarSAPLine", RequestNamespace:="http://www.proveedor.example/", ResponseNamespace:="http://www.proveedor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoNotasPorEnviarSAPLine(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' The argument order CodCaja, CodApertura, IdSucursal must match the parameter order.
            ' Swapping two of them would send each value under the wrong element.
            Dim results() As Object = Me.Invoke("GetListadoNotasPorEnviarSAPLine", New Object() {CodCaja, CodApertura, IdSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoNotasPorEnviarSAPLineAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            ' Forwards to the four-argument overload with no userState.
            Me.GetListadoNotasPorEnviarSAPLineAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoNotasPorEnviarSAPLineAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' Stores the completion delegate once per proxy instance and reuses it for later
            ' calls.
            If (Me.GetListadoNotasPorEnviarSAPLineOperationCompleted Is Nothing) Then
                Me.GetListadoNotasPorEnviarSAPLineOperationCompleted = AddressOf Me.OnGetListadoNotasPorEnviarSAPLineOperationCompleted
            End If
            ' Passes the same three values as the blocking form, and userState travels through
            ' untouched to the completion event.
            Me.InvokeAsync("GetListadoNotasPorEnviarSAPLine", New Object() {CodCaja, CodApertura, IdSucursal}, Me.GetListadoNotasPorEnviarSAPLineOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoNotasPorEnviarSAPLineOperationCompleted(ByVal arg As Object)
            ' Raises nothing if no handler is attached to
            ' GetListadoNotasPorEnviarSAPLineCompleted.
            If (Not (Me.GetListadoNotasPorEnviarSAPLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the results, error, cancellation flag and userState from the base class's
                ' arguments into the operation's own argument type.
                RaiseEvent GetListadoNotasPorEnviarSAPLineCompleted(Me, New GetListadoNotasPorEnviarSAPLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same three codes as GetListadoNotasPorEnviarSAPLine, but returns a String
        ''' reply instead of a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.proveedor.example/UpdateNotasEnviadoASAPIntegrador", RequestNamespace:="http://www.proveedor.example/", ResponseNamespace:="http://www.proveedor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNotasEnviadoASAPIntegrador(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' Blocks until the service replies. A fault is thrown here, so callers that need the
            ' reply must handle it around this call.
            Dim results() As Object = Me.Invoke("UpdateNotasEnviadoASAPIntegrador", New Object() {CodCaja, CodApertura, IdSucursal})
            ' The String reply is returned exactly as the service sent it, with no check on its
            ' contents.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateNotasEnviadoASAPIntegradorAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            ' Forwards with a Nothing userState.
            Me.UpdateNotasEnviadoASAPIntegradorAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        Public Overloads Sub UpdateNotasEnviadoASAPIntegradorAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' Creates the completion delegate on first use.
            If (Me.UpdateNotasEnviadoASAPIntegradorOperationCompleted Is Nothing) Then
                Me.UpdateNotasEnviadoASAPIntegradorOperationCompleted = AddressOf Me.OnUpdateNotasEnviadoASAPIntegradorOperationCompleted
            End If
            ' Starts the request without blocking, and its completion is reported only through
            ' UpdateNotasEnviadoASAPIntegradorCompleted.
            Me.InvokeAsync("UpdateNotasEnviadoASAPIntegrador", New Object() {CodCaja, CodApertura, IdSucursal}, Me.UpdateNotasEnviadoASAPIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateNotasEnviadoASAPIntegradorOperationCompleted(ByVal arg As Object)
            ' Skips building the arguments when no handler is attached.
            If (Not (Me.UpdateNotasEnviadoASAPIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply stays in Results until a handler reads it.
                RaiseEvent UpdateNotasEnviadoASAPIntegradorCompleted(Me, New UpdateNotasEnviadoASAPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless operation whose reply is a DataSet, like
        ''' GetListadoNotasCreditoPorEnviarSAP.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.proveedor.example/GetListadoVueltosPorEnviarSAP", RequestNamespace:="http://www.proveedor.example/", ResponseNamespace:="http://www.proveedor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoVueltosPorEnviarSAP() As System.Data.DataSet
            ' The empty array sends a wrapper element with no children.
            Dim results() As Object = Me.Invoke("GetListadoVueltosPorEnviarSAP", New Object(-1) {})
            ' Returns Nothing if the reply element is empty.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoVueltosPorEnviarSAPAsync()
            ' Forwards with a Nothing userState.
            Me.GetListadoVueltosPorEnviarSAPAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetListadoVueltosPorEnviarSAPAsync(ByVal userState As Object)
            ' Stores the completion delegate on the first asynchronous call.
            If (Me.GetListadoVueltosPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetListadoVueltosPorEnviarSAPOperationCompleted = AddressOf Me.OnGetListadoVueltosPorEnviarSAPOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking form.
            Me.InvokeAsync("GetListadoVueltosPorEnviarSAP", New Object(-1) {}, Me.GetListadoVueltosPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoVueltosPorEnviarSAPOperationCompleted(ByVal arg As Object)
            ' Raises nothing if no handler is attached to GetListadoVueltosPorEnviarSAPCompleted.
            If (Not (Me.GetListadoVueltosPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the reply through unread, so faults surface when Result is read.
                RaiseEvent GetListadoVueltosPorEnviarSAPCompleted(Me, New GetListadoVueltosPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds a fourth parameter, CodCuenta, after the three codes. It is sent as a fourth child
        ''' element of the wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.proveedor.example/GetListadoVueltosByCodigoPorEnviarSAP", RequestNamespace:="http://www.proveedor.example/", ResponseNamespace:="http://www.proveedor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoVueltosByCodigoPorEnviarSAP(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String) As System.Data.DataSet
            ' The four values must stay in this order, matching the parameter list, or values
            ' would be sent under the wrong element names.
            Dim results() As Object = Me.Invoke("GetListadoVueltosByCodigoPorEnviarSAP", New Object() {CodCaja, CodApertura, IdSucursal, CodCuenta})
            ' Element 0 holds the DataSet reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoVueltosByCodigoPorEnviarSAPAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String)
            ' Forwards with a Nothing userState.
            Me.GetListadoVueltosByCodigoPorEnviarSAPAsync(CodCaja, CodApertura, IdSucursal, CodCuenta, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoVueltosByCodigoPorEnviarSAPAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.GetListadoVueltosByCodigoPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetListadoVueltosByCodigoPorEnviarSAPOperationCompleted = AddressOf Me.OnGetListadoVueltosByCodigoPorEnviarSAPOperationCompleted
            End If
            ' Sends the same four values in the same order as the blocking form.
            Me.InvokeAsync("GetListadoVueltosByCodigoPorEnviarSAP", New Object() {CodCaja, CodApertura, IdSucursal, CodCuenta}, Me.GetListadoVueltosByCodigoPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoVueltosByCodigoPorEnviarSAPOperationCompleted(ByVal arg As Object)
            ' Skips work when no handler is attached to
            ' GetListadoVueltosByCodigoPorEnviarSAPCompleted.
            If (Not (Me.GetListadoVueltosByCodigoPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the operation's argument type from the base class's completion data.
                RaiseEvent GetListadoVueltosByCodigoPorEnviarSAPCompleted(Me, New GetListadoVueltosByCodigoPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four codes as GetListadoVueltosByCodigoPorEnviarSAP, but returns a String
        ''' reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.proveedor.example/UpdateVueltosEnviadoASAPIntegrador", RequestNamespace:="http://www.proveedor.example/", ResponseNamespace:="http://www.proveedor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateVueltosEnviadoASAPIntegrador(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String) As String
            ' Blocks until the reply arrives, and a fault is thrown to the caller.
            Dim results() As Object = Me.Invoke("UpdateVueltosEnviadoASAPIntegrador", New Object() {CodCaja, CodApertura, IdSucursal, CodCuenta})
            ' Returns the service's String reply unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateVueltosEnviadoASAPIntegradorAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String)
            ' Forwards with a Nothing userState.
            Me.UpdateVueltosEnviadoASAPIntegradorAsync(CodCaja, CodApertura, IdSucursal, CodCuenta, Nothing)
        End Sub
        
        Public Overloads Sub UpdateVueltosEnviadoASAPIntegradorAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String, ByVal userState As Object)
            ' Stores the completion delegate on first use.
            If (Me.UpdateVueltosEnviadoASAPIntegradorOperationCompleted Is Nothing) Then
                Me.UpdateVueltosEnviadoASAPIntegradorOperationCompleted = AddressOf Me.OnUpdateVueltosEnviadoASAPIntegradorOperationCompleted
            End If
            ' Starts the request and returns at once. The reply arrives through
            ' UpdateVueltosEnviadoASAPIntegradorCompleted.
            Me.InvokeAsync("UpdateVueltosEnviadoASAPIntegrador", New Object() {CodCaja, CodApertura, IdSucursal, CodCuenta}, Me.UpdateVueltosEnviadoASAPIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateVueltosEnviadoASAPIntegradorOperationCompleted(ByVal arg As Object)
            ' Raises nothing if no handler is attached.
            If (Not (Me.UpdateVueltosEnviadoASAPIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the reply for handlers, and any failure is held back until Result is read.
                RaiseEvent UpdateVueltosEnviadoASAPIntegradorCompleted(Me, New UpdateVueltosEnviadoASAPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels the pending asynchronous call started with
        ''' this userState. Its completion event then reports Cancelled, and reading Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for an http-style address whose host is literally localhost and whose
        ''' port is 1024 or above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing url returns False before the Uri constructor is reached, so no exception
            ' is raised for it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A url that is not a valid absolute URI makes this constructor throw
            ' UriFormatException instead of returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Completion arguments whose Result is a DataSet. DebuggerStepThrough makes the debugger step
    ''' over its members, and DesignerCategory code keeps the designer from opening the class as a
    ''' component.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetParametrizacionSelectAllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw reply array. Index 0 is the operation's return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to this assembly. The base class keeps the exception, the
        ''' cancellation flag and userState, which Result checks later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws InvalidOperationException if the call was cancelled, or
                ' TargetInvocationException wrapping Error if it failed. This check runs before
                ' results is touched, so a failed call never casts a missing value.
                Me.RaiseExceptionIfNecessary
                ' On success, element 0 is cast to DataSet. An empty reply yields Nothing.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the previous class. Result is a DataSet, read only after the failure and
    ''' cancellation check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCorreoNotificacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Guards the cast below, so a cancelled or failed call throws here instead of
                ' returning stale data.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments whose Result is a String taken from element 0 of the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetEntradasPorCompraSAPB1HANACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Cancellation or failure throws here, before the String is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments that follow the same check-then-cast pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetEntradasPorInventarioSAPFechaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing if the service sent no value.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments. Constructing them stores the reply array as given,
    ''' without copying it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CrearEntradaMercanciaPorInventarioPOSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result repeatedly runs the check each time, and it throws the same way
                ' on every read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments with the same deferred error reporting.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetEntradasPorInventraioSAPHANACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments. Only Result exposes the reply; the error, cancellation
    ''' flag and userState come from the base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarEntradaMercanciaSAPB1AllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments that follow the same pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarEntradaMercanciaINVSAPHANACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments. A failed call throws on Result rather than returning
    ''' Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SincronizarSalidaMercanciaHANACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments, where element 0 of the results holds the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDevolucionesCompraSAPHANACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments that follow the same check-then-cast pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSalidasInventarioSAPHANAFechaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments. Handlers should check Error or Cancelled before reading
    ''' Result to avoid the exception.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CrearSalidaDeInventarioSAPHANACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments that follow the same pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSalidasInventarioSAPHANACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments with deferred error reporting.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFacturaProveedorPorCompraIntegradorAllHANACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments, where element 0 of the results holds the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNotaCreditoProveedorSAPB1HANACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments that follow the same check-then-cast pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNotaDebitoProveedorPorCompraIntegradorHANACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String-result completion arguments. Like every argument class here, Result throws on a
    ''' cancelled or failed call and otherwise casts element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetContabilizacionIntegradorTodosHANACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Runs before the cast, so a cancelled call throws InvalidOperationException
                ' rather than reading the results array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
