' Acts as a SOAP client for a remote service. Each public method packs its arguments into an
' object array and hands it to the base SoapHttpClientProtocol, which sends it as a wrapped,
' literal document request under the method's SOAP action. Synchronous methods block on Invoke and
' cast the first element of the returned array to a DataSet or a String. Async overloads pass a
' lazily created callback field to InvokeAsync; that callback wraps the framework's
' InvokeCompletedEventArgs in an operation-specific args object and raises the matching event. The
' event-args classes below keep the raw result array and expose element 0 through Result, after
' first rethrowing any stored error or cancellation.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K8
    
    Partial Public Class P2K8WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Convenience overload that forwards Nothing as userState, so a Completed handler sees
        ''' Nothing in UserState and cannot tell this call apart from others started the same way.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarClientesTransaccional2K8Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarClientesTransaccional2K8Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking; completion is reported only through the
        ''' ProfitSincronizarClientesTransaccional2K8Completed event, never through a return value.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarClientesTransaccional2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' The callback delegate is built on the first async call and kept in a field, so later
            ' calls reuse the same delegate instead of allocating a new one each time.
            If (Me.ProfitSincronizarClientesTransaccional2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarClientesTransaccional2K8OperationCompleted = AddressOf Me.OnProfitSincronizarClientesTransaccional2K8OperationCompleted
            End If
            ' InvokeAsync captures an AsyncOperation for the caller's synchronization context, so
            ' the callback below runs on that context (for example a UI thread) rather than on the
            ' I/O thread.
            Me.InvokeAsync("ProfitSincronizarClientesTransaccional2K8", New Object() {Datos}, Me.ProfitSincronizarClientesTransaccional2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the framework's completion object and turns it into the operation-specific
        ''' event; the argument arrives typed as Object because the callback is a
        ''' SendOrPostCallback.
        ''' </summary>
        Private Sub OnProfitSincronizarClientesTransaccional2K8OperationCompleted(ByVal arg As Object)
            ' Reading the event's backing field checks for subscribers; with none, the result,
            ' including any error, is dropped without being reported anywhere.
            If (Not (Me.ProfitSincronizarClientesTransaccional2K8CompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync always hands its callback an
                ' InvokeCompletedEventArgs; Option Strict Off does not matter here since CType is
                ' explicit.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on unchanged, and the args class decides which
                ' element to expose; Error, Cancelled and UserState are copied so the handler can
                ' check them before reading Result.
                RaiseEvent ProfitSincronizarClientesTransaccional2K8Completed(Me, New ProfitSincronizarClientesTransaccional2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI and the request and response namespaces qualify the XML on the wire, so
        ''' they must match what the service declares or the server cannot route the call; Wrapped
        ''' puts the parameters inside an element named after the method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-sync.example/ProfitGetPedidosOrCotizaciones", RequestNamespace:="http://www.erp-sync.example/", ResponseNamespace:="http://www.erp-sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetPedidosOrCotizaciones(ByVal FechaMinima As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String) As System.Data.DataSet
            ' Invoke maps array elements to parameters by position, so the order FechaMinima,
            ' IdSucursal, Caso, SubCaso must follow the signature above; a SOAP fault surfaces
            ' here as a SoapException.
            Dim results() As Object = Me.Invoke("ProfitGetPedidosOrCotizaciones", New Object() {FechaMinima, IdSucursal, Caso, SubCaso})
            ' Element 0 of the result array holds the service's return value; any out parameters
            ' would follow it.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState, leaving the caller no token of its own for CancelAsync or
        ''' for matching the completion.
        ''' </summary>
        Public Overloads Sub ProfitGetPedidosOrCotizacionesAsync(ByVal FechaMinima As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String)
            Me.ProfitGetPedidosOrCotizacionesAsync(FechaMinima, IdSucursal, Caso, SubCaso, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each distinct userState identifies one outstanding call; the same object is handed back
        ''' in the completed event's UserState.
        ''' </summary>
        Public Overloads Sub ProfitGetPedidosOrCotizacionesAsync(ByVal FechaMinima As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal userState As Object)
            ' Lazy creation of the shared callback, done the same way for every operation in this
            ' class.
            If (Me.ProfitGetPedidosOrCotizacionesOperationCompleted Is Nothing) Then
                Me.ProfitGetPedidosOrCotizacionesOperationCompleted = AddressOf Me.OnProfitGetPedidosOrCotizacionesOperationCompleted
            End If
            ' The argument array mirrors the synchronous ProfitGetPedidosOrCotizaciones exactly,
            ' so both paths send the same request body.
            Me.InvokeAsync("ProfitGetPedidosOrCotizaciones", New Object() {FechaMinima, IdSucursal, Caso, SubCaso}, Me.ProfitGetPedidosOrCotizacionesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished async ProfitGetPedidosOrCotizaciones call, whether it succeeded,
        ''' failed or was cancelled.
        ''' </summary>
        Private Sub OnProfitGetPedidosOrCotizacionesOperationCompleted(ByVal arg As Object)
            ' Only builds the args object when at least one handler is attached to
            ' ProfitGetPedidosOrCotizacionesCompleted.
            If (Not (Me.ProfitGetPedidosOrCotizacionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed or cancelled call still raises the event; the handler learns of the
                ' failure through Error or Cancelled, or by reading Result, which then throws.
                RaiseEvent ProfitGetPedidosOrCotizacionesCompleted(Me, New ProfitGetPedidosOrCotizacionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped, literal binding as the other operations, under a different action; the
        ''' request element is named ProfitGetPedidosOrCotizacionDsALL in the listed namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-sync.example/ProfitGetPedidosOrCotizacionDsALL", RequestNamespace:="http://www.erp-sync.example/", ResponseNamespace:="http://www.erp-sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetPedidosOrCotizacionDsALL(ByVal NumFactura As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal Moneda As String) As System.Data.DataSet
            ' Five arguments in signature order, with Moneda last; swapping two String arguments
            ' would still compile but would send each value under the wrong element name.
            Dim results() As Object = Me.Invoke("ProfitGetPedidosOrCotizacionDsALL", New Object() {NumFactura, IdSucursal, Caso, SubCaso, Moneda})
            ' Casts the first returned element to DataSet; if the reply carried a different type,
            ' the CType cast throws InvalidCastException here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState to the full overload below.
        ''' </summary>
        Public Overloads Sub ProfitGetPedidosOrCotizacionDsALLAsync(ByVal NumFactura As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal Moneda As String)
            Me.ProfitGetPedidosOrCotizacionDsALLAsync(NumFactura, IdSucursal, Caso, SubCaso, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of ProfitGetPedidosOrCotizacionDsALL, with its outcome delivered
        ''' through ProfitGetPedidosOrCotizacionDsALLCompleted.
        ''' </summary>
        Public Overloads Sub ProfitGetPedidosOrCotizacionDsALLAsync(ByVal NumFactura As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal Moneda As String, ByVal userState As Object)
            ' Lazily initializes the per-operation callback field, which is shared by every later
            ' async call of this operation on the same instance.
            If (Me.ProfitGetPedidosOrCotizacionDsALLOperationCompleted Is Nothing) Then
                Me.ProfitGetPedidosOrCotizacionDsALLOperationCompleted = AddressOf Me.OnProfitGetPedidosOrCotizacionDsALLOperationCompleted
            End If
            ' Posts the request with the same five arguments as the synchronous call, together
            ' with the caller's userState.
            Me.InvokeAsync("ProfitGetPedidosOrCotizacionDsALL", New Object() {NumFactura, IdSucursal, Caso, SubCaso, Moneda}, Me.ProfitGetPedidosOrCotizacionDsALLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for ProfitGetPedidosOrCotizacionDsALL; it does nothing unless a
        ''' handler is attached.
        ''' </summary>
        Private Sub OnProfitGetPedidosOrCotizacionDsALLOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetPedidosOrCotizacionDsALLCompletedEvent) Is Nothing) Then
                ' The incoming object is always the framework's InvokeCompletedEventArgs for this
                ' pending call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the raw Results array to
                ' ProfitGetPedidosOrCotizacionDsALLCompletedEventArgs, which is responsible for
                ' unpacking it.
                RaiseEvent ProfitGetPedidosOrCotizacionDsALLCompleted(Me, New ProfitGetPedidosOrCotizacionDsALLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the query operations above, this one returns a String rather than a DataSet; the
        ''' binding attributes are otherwise the same.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-sync.example/UpdatePedidosOrCotizacionEnviadoAKLKProfit", RequestNamespace:="http://www.erp-sync.example/", ResponseNamespace:="http://www.erp-sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePedidosOrCotizacionEnviadoAKLKProfit(ByVal NumFactura As Integer, ByVal CodCliente As String, ByVal Caso As String, ByVal SubCaso As String) As String
            ' Sends NumFactura, CodCliente, Caso and SubCaso in that order; this order must stay
            ' in step with the parameter list.
            Dim results() As Object = Me.Invoke("UpdatePedidosOrCotizacionEnviadoAKLKProfit", New Object() {NumFactura, CodCliente, Caso, SubCaso})
            ' The String reply is returned as it arrives; the client gives it no further meaning
            ' or checks.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload with userState fixed to Nothing.
        ''' </summary>
        Public Overloads Sub UpdatePedidosOrCotizacionEnviadoAKLKProfitAsync(ByVal NumFactura As Integer, ByVal CodCliente As String, ByVal Caso As String, ByVal SubCaso As String)
            Me.UpdatePedidosOrCotizacionEnviadoAKLKProfitAsync(NumFactura, CodCliente, Caso, SubCaso, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of UpdatePedidosOrCotizacionEnviadoAKLKProfit; its String result is read
        ''' later from the completed event's args.
        ''' </summary>
        Public Overloads Sub UpdatePedidosOrCotizacionEnviadoAKLKProfitAsync(ByVal NumFactura As Integer, ByVal CodCliente As String, ByVal Caso As String, ByVal SubCaso As String, ByVal userState As Object)
            ' Sets up the reused callback delegate on first use only.
            If (Me.UpdatePedidosOrCotizacionEnviadoAKLKProfitOperationCompleted Is Nothing) Then
                Me.UpdatePedidosOrCotizacionEnviadoAKLKProfitOperationCompleted = AddressOf Me.OnUpdatePedidosOrCotizacionEnviadoAKLKProfitOperationCompleted
            End If
            ' Returns as soon as the request is queued; the String reply arrives later through the
            ' callback below.
            Me.InvokeAsync("UpdatePedidosOrCotizacionEnviadoAKLKProfit", New Object() {NumFactura, CodCliente, Caso, SubCaso}, Me.UpdatePedidosOrCotizacionEnviadoAKLKProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Translates the generic completion into
        ''' UpdatePedidosOrCotizacionEnviadoAKLKProfitCompleted when someone is subscribed.
        ''' </summary>
        Private Sub OnUpdatePedidosOrCotizacionEnviadoAKLKProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePedidosOrCotizacionEnviadoAKLKProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged, so the handler sees
                ' exactly what the framework reported.
                RaiseEvent UpdatePedidosOrCotizacionEnviadoAKLKProfitCompleted(Me, New UpdatePedidosOrCotizacionEnviadoAKLKProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a whole DataSet as its single parameter; the serializer writes the DataSet,
        ''' including its schema, into the request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-sync.example/InsertFacturaEnEsperaPedidoCotizacionProfit", RequestNamespace:="http://www.erp-sync.example/", ResponseNamespace:="http://www.erp-sync.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertFacturaEnEsperaPedidoCotizacionProfit(ByVal DsALL As System.Data.DataSet) As String
            ' The DataSet is wrapped in a one-element array because Invoke always expects an array
            ' of parameters, even for a single argument.
            Dim results() As Object = Me.Invoke("InsertFacturaEnEsperaPedidoCotizacionProfit", New Object() {DsALL})
            ' Returns the first reply element cast to String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub InsertFacturaEnEsperaPedidoCotizacionProfitAsync(ByVal DsALL As System.Data.DataSet)
            Me.InsertFacturaEnEsperaPedidoCotizacionProfitAsync(DsALL, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataSet is held in the argument array until the request is serialized, so changing
        ''' it before that happens may change what gets sent.
        ''' </summary>
        Public Overloads Sub InsertFacturaEnEsperaPedidoCotizacionProfitAsync(ByVal DsALL As System.Data.DataSet, ByVal userState As Object)
            ' First async call of this operation creates the callback delegate; later calls reuse
            ' it.
            If (Me.InsertFacturaEnEsperaPedidoCotizacionProfitOperationCompleted Is Nothing) Then
                Me.InsertFacturaEnEsperaPedidoCotizacionProfitOperationCompleted = AddressOf Me.OnInsertFacturaEnEsperaPedidoCotizacionProfitOperationCompleted
            End If
            ' Queues the request carrying the single DataSet argument.
            Me.InvokeAsync("InsertFacturaEnEsperaPedidoCotizacionProfit", New Object() {DsALL}, Me.InsertFacturaEnEsperaPedidoCotizacionProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises InsertFacturaEnEsperaPedidoCotizacionProfitCompleted only when it has at least
        ''' one subscriber.
        ''' </summary>
        Private Sub OnInsertFacturaEnEsperaPedidoCotizacionProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertFacturaEnEsperaPedidoCotizacionProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in
                ' InsertFacturaEnEsperaPedidoCotizacionProfitCompletedEventArgs before raising the
                ' event.
                RaiseEvent InsertFacturaEnEsperaPedidoCotizacionProfitCompleted(Me, New InsertFacturaEnEsperaPedidoCotizacionProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base method with the same behavior: it forwards to MyBase.CancelAsync, which
        ''' cancels the pending async call registered under this userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for an absolute URL whose host is localhost (any letter case) on a
        ''' port of 1024 or above; Nothing or String.Empty returns False before any parsing is done.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' The empty check uses Is, which compares references, so it matches the String.Empty
            ' instance itself rather than every zero-length string.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Constructing a Uri from a relative or malformed string throws UriFormatException, so
            ' only absolute URLs get past this line.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Example: for a localhost URL on port 8080 the port is at least 1024 and the host
            ' matches, giving True; on port 80, or any URL without a port (default 80 for http),
            ' the result is False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Completion data for the ProfitGetFacturasSincronizar operation; its Result exposes the reply
    ''' as a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProfitGetFacturasSincronizarCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply array from the framework; only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create one; the base constructor stores the
        ''' exception, the cancellation flag and userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed, or
                ' InvalidOperationException when it was cancelled, so a bad result is never
                ' returned silently.
                Me.RaiseExceptionIfNecessary
                ' Reached only on success; it reads element 0, the service's return value.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern as the class above, applied to the ProfitGetFacturasProfitDsALL reply, which is
    ''' exposed as a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProfitGetFacturasProfitDsALLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read of Result repeats the error and cancellation check before the DataSet is cast.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data whose Result is a String, for the InsertFacturaRealizadaProfit operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertFacturaRealizadaProfitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Casting with CType turns a Nothing element into a Nothing String instead of throwing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Holds the reply of UpdateFacturaEnviadoAKLKProfit; its Result is a String and is guarded the
    ''' same way as the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateFacturaEnviadoAKLKProfitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Must run before the cast, because after a failure or cancellation the results
                ' array cannot be relied on.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetGrupoArticuloPorIntegrarProfit, with a DataSet Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetGrupoArticuloPorIntegrarProfitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Kept private so callers reach the value only through the guarded Result property.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for ProfitIntegrarGrupoArticulo; its Result is the service's String reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProfitIntegrarGrupoArticuloCompletedEventArgs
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
    ''' Completion data for UpdateGrupoArticuloIntegrado, exposing a String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateGrupoArticuloIntegradoCompletedEventArgs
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
    ''' DataSet-returning completion data for GetSubGrupoArticuloPorIntegrarProfit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSubGrupoArticuloPorIntegrarProfitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Reading Result on a failed call throws instead of returning Nothing, so handlers
                ' should check Error or Cancelled first if they want to avoid the exception.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String completion data for ProfitIntegrarSubGrupoArticulo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProfitIntegrarSubGrupoArticuloCompletedEventArgs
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
    ''' String completion data for UpdateSubGrupoArticuloIntegrado.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateSubGrupoArticuloIntegradoCompletedEventArgs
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
    ''' DataSet completion data for GetMarcaArticuloPorIntegrarProfit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMarcaArticuloPorIntegrarProfitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String completion data for ProfitIntegrarMarcaArticulo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProfitIntegrarMarcaArticuloCompletedEventArgs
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
    ''' String completion data for UpdateMarcaArticuloIntegrado.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateMarcaArticuloIntegradoCompletedEventArgs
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
    ''' DataSet completion data for GetDepartamentoArticuloPorIntegrarProfit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDepartamentoArticuloPorIntegrarProfitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String completion data for ProfitIntegrarDepartamentoArticulo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProfitIntegrarDepartamentoArticuloCompletedEventArgs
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
    ''' String completion data for UpdateDepartamentoArticuloIntegrado.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateDepartamentoArticuloIntegradoCompletedEventArgs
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
    ''' DataSet completion data for GetArticuloPorIntegrarProfit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetArticuloPorIntegrarProfitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is stored by reference, not copied, and it is never checked for length; an
        ''' empty array would make Result throw IndexOutOfRangeException.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String completion data for ProfitIntegrarArticulo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProfitIntegrarArticuloCompletedEventArgs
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
    ''' String completion data for UpdateArticuloIntegrado.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateArticuloIntegradoCompletedEventArgs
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
    ''' DataSet completion data for GetFacturasProveedorHDRConsolidadoIntegrar.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFacturasProveedorHDRConsolidadoIntegrarCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' DataSet completion data for GetTablasFacturasProveedorByCodigoConsolidadoIntegrar.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTablasFacturasProveedorByCodigoConsolidadoIntegrarCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String completion data for ProfitIntegrarFacturaProveedor2K8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProfitIntegrarFacturaProveedor2K8CompletedEventArgs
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
    ''' String completion data for UpdateFacturaProveedorIntegradoProfit, the last of these args
    ''' classes; like the others, it raises any stored error before returning element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateFacturaProveedorIntegradoProfitCompletedEventArgs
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
    
End Namespace
