' Exposes a set of remote SOAP operations as methods of a client class built on the framework's
' SOAP HTTP client. A synchronous method packs its arguments into an object array in declared
' order, calls Invoke with the operation name, and casts the first element of the reply to its
' return type. Every asynchronous overload funnels into InvokeAsync with a callback created on
' first use. That callback wraps the framework's completion arguments in an operation-specific
' event args object and raises the matching public event. The event args classes keep the raw
' result array and expose its first element through Result, which throws first if the call failed
' or was cancelled.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback handed to InvokeAsync for GetConfiguracionSucursalesIntegracion. It
        ''' stays Nothing until the first async call creates it, then the same delegate is reused
        ''' for every later call on this instance.
        ''' </summary>
        Private GetConfiguracionSucursalesIntegracionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily built completion callback used only by
        ''' UpdateConfiguracionSucursalesIntegracionAsync.
        ''' </summary>
        Private UpdateConfiguracionSucursalesIntegracionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily built completion callback used only by
        ''' CreateUpdateParametrizacionesTasaCambioAsync.
        ''' </summary>
        Private CreateUpdateParametrizacionesTasaCambioOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily built completion callback used only by CreateUpdate_Auditori_TasaCambioAsync.
        ''' </summary>
        Private CreateUpdate_Auditori_TasaCambioOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily built completion callback used only by Get_Auditoria_TasaCambioAsync.
        ''' </summary>
        Private Get_Auditoria_TasaCambioOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily built completion callback used only by UpdatePrecioUsdBackoficeAsync.
        ''' </summary>
        Private UpdatePrecioUsdBackoficeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily built completion callback used only by GetAlmacenSAPB1AllAsync.
        ''' </summary>
        Private GetAlmacenSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Raised once an async GetConfiguracionSucursalesIntegracion call ends, whether it
        ''' succeeded, failed or was cancelled. With no subscriber the outcome, including any error,
        ''' is silently dropped.
        ''' </summary>
        Public Event GetConfiguracionSucursalesIntegracionCompleted As GetConfiguracionSucursalesIntegracionCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an async UpdateConfiguracionSucursalesIntegracion call ends; subscribe
        ''' before starting the call or the result is lost.
        ''' </summary>
        Public Event UpdateConfiguracionSucursalesIntegracionCompleted As UpdateConfiguracionSucursalesIntegracionCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an async CreateUpdateParametrizacionesTasaCambio call ends; the String reply
        ''' is read through the event args' Result.
        ''' </summary>
        Public Event CreateUpdateParametrizacionesTasaCambioCompleted As CreateUpdateParametrizacionesTasaCambioCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an async CreateUpdate_Auditori_TasaCambio call ends.
        ''' </summary>
        Public Event CreateUpdate_Auditori_TasaCambioCompleted As CreateUpdate_Auditori_TasaCambioCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an async Get_Auditoria_TasaCambio call ends; its args carry the DataSet
        ''' reply.
        ''' </summary>
        Public Event Get_Auditoria_TasaCambioCompleted As Get_Auditoria_TasaCambioCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an async UpdatePrecioUsdBackofice call ends.
        ''' </summary>
        Public Event UpdatePrecioUsdBackoficeCompleted As UpdatePrecioUsdBackoficeCompletedEventHandler
        
        ''' <summary>
        ''' Raised when an async GetAlmacenSAPB1All call ends; its args carry the DataSet reply.
        ''' </summary>
        Public Event GetAlmacenSAPB1AllCompleted As GetAlmacenSAPB1AllCompletedEventHandler
        
        ''' <summary>
        ''' Starts the operation and returns at once. userState comes back unchanged in the event
        ''' args and is the key CancelAsync matches, so pass a distinct object per concurrent call
        ''' if calls must be told apart or cancelled individually.
        ''' </summary>
        Public Overloads Sub GetConfiguracionSucursalesIntegracionAsync(ByVal userState As Object)
            ' Binding the handler on first use keeps one delegate per operation rather than
            ' creating a new one per call.
            If (Me.GetConfiguracionSucursalesIntegracionOperationCompleted Is Nothing) Then
                Me.GetConfiguracionSucursalesIntegracionOperationCompleted = AddressOf Me.OnGetConfiguracionSucursalesIntegracionOperationCompleted
            End If
            ' New Object(-1) {} is a zero-length array, so the request carries no parameters. The
            ' name string must match a SOAP-attributed method on this class, because the framework
            ' takes the wire details from that method.
            Me.InvokeAsync("GetConfiguracionSucursalesIntegracion", New Object(-1) {}, Me.GetConfiguracionSucursalesIntegracionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the framework finishes the call. arg is the InvokeCompletedEventArgs built by
        ''' InvokeAsync and carries the result array, any exception, the cancel flag and the
        ''' caller's userState.
        ''' </summary>
        Private Sub OnGetConfiguracionSucursalesIntegracionOperationCompleted(ByVal arg As Object)
            ' GetConfiguracionSucursalesIntegracionCompletedEvent is the hidden delegate field VB
            ' creates for the event. Testing it skips building event args when nobody listens.
            If (Not (Me.GetConfiguracionSucursalesIntegracionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array passes through unconverted. The typed Result property reads
                ' element 0 later, so a failed call throws only when a handler reads Result.
                RaiseEvent GetConfiguracionSucursalesIntegracionCompleted(Me, New GetConfiguracionSucursalesIntegracionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal, wrapped style: the request body is one element named after the
        ''' operation in RequestNamespace, holding each parameter as a child element. The
        ''' attribute's first argument is sent as the SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/UpdateConfiguracionSucursalesIntegracion", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateConfiguracionSucursalesIntegracion(ByVal Datos As System.Data.DataSet) As String
            ' Invoke blocks until the reply arrives and throws SoapException on a SOAP fault. The
            ' array order must match the parameter order declared on this method, because
            ' parameters are serialized by position.
            Dim results() As Object = Me.Invoke("UpdateConfiguracionSucursalesIntegracion", New Object() {Datos})
            ' Element 0 is the operation's return value, converted with CType; Option Strict Off
            ' lets this conversion from Object compile.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without userState; it forwards Nothing, so completions of concurrent calls from
        ''' this overload cannot be told apart by state.
        ''' </summary>
        Public Overloads Sub UpdateConfiguracionSucursalesIntegracionAsync(ByVal Datos As System.Data.DataSet)
            Me.UpdateConfiguracionSucursalesIntegracionAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same flow as the other async starters: bind the callback once, then queue the call with
        ''' Datos and userState.
        ''' </summary>
        Public Overloads Sub UpdateConfiguracionSucursalesIntegracionAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.UpdateConfiguracionSucursalesIntegracionOperationCompleted Is Nothing) Then
                Me.UpdateConfiguracionSucursalesIntegracionOperationCompleted = AddressOf Me.OnUpdateConfiguracionSucursalesIntegracionOperationCompleted
            End If
            ' Datos goes out as a serialized DataSet. Changes made to it after this call returns
            ' may race with serialization on the framework's side.
            Me.InvokeAsync("UpdateConfiguracionSucursalesIntegracion", New Object() {Datos}, Me.UpdateConfiguracionSucursalesIntegracionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the framework's completion into the typed
        ''' UpdateConfiguracionSucursalesIntegracionCompleted event.
        ''' </summary>
        Private Sub OnUpdateConfiguracionSucursalesIntegracionOperationCompleted(ByVal arg As Object)
            ' Without a subscriber nothing is raised and any error from the call is discarded.
            If (Not (Me.UpdateConfiguracionSucursalesIntegracionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands over Results, Error, Cancelled and UserState as received; no conversion
                ' happens until Result is read.
                RaiseEvent UpdateConfiguracionSucursalesIntegracionCompleted(Me, New UpdateConfiguracionSucursalesIntegracionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five scalar parameters are sent as separate child elements of the wrapped request, named
        ''' as declared here. Renaming a parameter changes the element name on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/CreateUpdateParametrizacionesTasaCambio", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateParametrizacionesTasaCambio(ByVal Numero As String, ByVal TasaDolares As Decimal, ByVal TasaEuro As Decimal, ByVal TasaCOP As Decimal, ByVal TasaAlterna As Decimal) As String
            ' The array must list Numero then the four Decimal values in declared order. Decimal
            ' travels as xsd:decimal text, so a value like 36.5 reaches the service as written,
            ' with no binary rounding.
            Dim results() As Object = Me.Invoke("CreateUpdateParametrizacionesTasaCambio", New Object() {Numero, TasaDolares, TasaEuro, TasaCOP, TasaAlterna})
            ' The String reply is returned as received; CType of a Nothing element gives Nothing,
            ' not an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateUpdateParametrizacionesTasaCambioAsync(ByVal Numero As String, ByVal TasaDolares As Decimal, ByVal TasaEuro As Decimal, ByVal TasaCOP As Decimal, ByVal TasaAlterna As Decimal)
            ' Forwards with a Nothing userState to the full overload below.
            Me.CreateUpdateParametrizacionesTasaCambioAsync(Numero, TasaDolares, TasaEuro, TasaCOP, TasaAlterna, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async overload. The same five values are packed in the same order as the
        ''' synchronous call.
        ''' </summary>
        Public Overloads Sub CreateUpdateParametrizacionesTasaCambioAsync(ByVal Numero As String, ByVal TasaDolares As Decimal, ByVal TasaEuro As Decimal, ByVal TasaCOP As Decimal, ByVal TasaAlterna As Decimal, ByVal userState As Object)
            If (Me.CreateUpdateParametrizacionesTasaCambioOperationCompleted Is Nothing) Then
                Me.CreateUpdateParametrizacionesTasaCambioOperationCompleted = AddressOf Me.OnCreateUpdateParametrizacionesTasaCambioOperationCompleted
            End If
            ' InvokeAsync returns immediately; the result arrives only through
            ' CreateUpdateParametrizacionesTasaCambioCompleted.
            Me.InvokeAsync("CreateUpdateParametrizacionesTasaCambio", New Object() {Numero, TasaDolares, TasaEuro, TasaCOP, TasaAlterna}, Me.CreateUpdateParametrizacionesTasaCambioOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for CreateUpdateParametrizacionesTasaCambioAsync, guarded by the
        ''' subscriber check below.
        ''' </summary>
        Private Sub OnCreateUpdateParametrizacionesTasaCambioOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateParametrizacionesTasaCambioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the operation-specific args from the framework's generic ones and raises
                ' the event with this client as sender.
                RaiseEvent CreateUpdateParametrizacionesTasaCambioCompleted(Me, New CreateUpdateParametrizacionesTasaCambioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same document/literal wrapped binding as the other operations, with the action and
        ''' namespaces of CreateUpdate_Auditori_TasaCambio.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/CreateUpdate_Auditori_TasaCambio", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdate_Auditori_TasaCambio(ByVal datos As System.Data.DataSet) As String
            ' A single DataSet argument; the reply is a String at element 0.
            Dim results() As Object = Me.Invoke("CreateUpdate_Auditori_TasaCambio", New Object() {datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub CreateUpdate_Auditori_TasaCambioAsync(ByVal datos As System.Data.DataSet)
            Me.CreateUpdate_Auditori_TasaCambioAsync(datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the callback on first use, then queues the call with datos.
        ''' </summary>
        Public Overloads Sub CreateUpdate_Auditori_TasaCambioAsync(ByVal datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateUpdate_Auditori_TasaCambioOperationCompleted Is Nothing) Then
                Me.CreateUpdate_Auditori_TasaCambioOperationCompleted = AddressOf Me.OnCreateUpdate_Auditori_TasaCambioOperationCompleted
            End If
            Me.InvokeAsync("CreateUpdate_Auditori_TasaCambio", New Object() {datos}, Me.CreateUpdate_Auditori_TasaCambioOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for CreateUpdate_Auditori_TasaCambioAsync.
        ''' </summary>
        Private Sub OnCreateUpdate_Auditori_TasaCambioOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdate_Auditori_TasaCambioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with this client as sender; handlers should check Error and Cancelled
                ' before reading Result.
                RaiseEvent CreateUpdate_Auditori_TasaCambioCompleted(Me, New CreateUpdate_Auditori_TasaCambioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two Date bounds and a String filter and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/Get_Auditoria_TasaCambio", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get_Auditoria_TasaCambio(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal TipoTasa As String) As System.Data.DataSet
            ' FechaInicio, FechaFin and TipoTasa are sent in that order with no local check that
            ' the start precedes the end.
            Dim results() As Object = Me.Invoke("Get_Auditoria_TasaCambio", New Object() {FechaInicio, FechaFin, TipoTasa})
            ' CType of a Nothing element yields Nothing, so callers should handle a missing
            ' DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Get_Auditoria_TasaCambioAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal TipoTasa As String)
            Me.Get_Auditoria_TasaCambioAsync(FechaInicio, FechaFin, TipoTasa, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async overload for Get_Auditoria_TasaCambio.
        ''' </summary>
        Public Overloads Sub Get_Auditoria_TasaCambioAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal TipoTasa As String, ByVal userState As Object)
            If (Me.Get_Auditoria_TasaCambioOperationCompleted Is Nothing) Then
                Me.Get_Auditoria_TasaCambioOperationCompleted = AddressOf Me.OnGet_Auditoria_TasaCambioOperationCompleted
            End If
            ' The three arguments are packed in the same order as the synchronous Invoke.
            Me.InvokeAsync("Get_Auditoria_TasaCambio", New Object() {FechaInicio, FechaFin, TipoTasa}, Me.Get_Auditoria_TasaCambioOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for Get_Auditoria_TasaCambioAsync.
        ''' </summary>
        Private Sub OnGet_Auditoria_TasaCambioOperationCompleted(ByVal arg As Object)
            If (Not (Me.Get_Auditoria_TasaCambioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet stays inside the raw results array until the handler reads Result.
                RaiseEvent Get_Auditoria_TasaCambioCompleted(Me, New Get_Auditoria_TasaCambioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One Decimal in, String out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/UpdatePrecioUsdBackofice", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePrecioUsdBackofice(ByVal TasaCambio As Decimal) As String
            ' TasaCambio is the only element of the request array.
            Dim results() As Object = Me.Invoke("UpdatePrecioUsdBackofice", New Object() {TasaCambio})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdatePrecioUsdBackoficeAsync(ByVal TasaCambio As Decimal)
            Me.UpdatePrecioUsdBackoficeAsync(TasaCambio, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async overload for UpdatePrecioUsdBackofice.
        ''' </summary>
        Public Overloads Sub UpdatePrecioUsdBackoficeAsync(ByVal TasaCambio As Decimal, ByVal userState As Object)
            If (Me.UpdatePrecioUsdBackoficeOperationCompleted Is Nothing) Then
                Me.UpdatePrecioUsdBackoficeOperationCompleted = AddressOf Me.OnUpdatePrecioUsdBackoficeOperationCompleted
            End If
            Me.InvokeAsync("UpdatePrecioUsdBackofice", New Object() {TasaCambio}, Me.UpdatePrecioUsdBackoficeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for UpdatePrecioUsdBackoficeAsync.
        ''' </summary>
        Private Sub OnUpdatePrecioUsdBackoficeOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePrecioUsdBackoficeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when at least one handler is attached, per the check above.
                RaiseEvent UpdatePrecioUsdBackoficeCompleted(Me, New UpdatePrecioUsdBackoficeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Operation with no parameters that returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetAlmacenSAPB1All", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlmacenSAPB1All() As System.Data.DataSet
            ' An empty argument array yields a wrapper element with no children.
            Dim results() As Object = Me.Invoke("GetAlmacenSAPB1All", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAlmacenSAPB1AllAsync()
            ' Forwards with a Nothing userState.
            Me.GetAlmacenSAPB1AllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async overload. The parameter list is empty, so only userState distinguishes
        ''' concurrent calls.
        ''' </summary>
        Public Overloads Sub GetAlmacenSAPB1AllAsync(ByVal userState As Object)
            If (Me.GetAlmacenSAPB1AllOperationCompleted Is Nothing) Then
                Me.GetAlmacenSAPB1AllOperationCompleted = AddressOf Me.OnGetAlmacenSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("GetAlmacenSAPB1All", New Object(-1) {}, Me.GetAlmacenSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for GetAlmacenSAPB1AllAsync.
        ''' </summary>
        Private Sub OnGetAlmacenSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAlmacenSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Element 0 of Results is the DataSet, read later through Result.
                RaiseEvent GetAlmacenSAPB1AllCompleted(Me, New GetAlmacenSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base method only for callers holding a BACKOFFICEWS reference. It
        ''' forwards unchanged, cancelling the pending async call started with the same userState,
        ''' whose completion event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for a URL whose host is localhost, compared without case, and whose
        ''' port is 1024 or higher. For example, localhost on port 8080 gives True, while the same
        ''' host on default port 80 gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or an empty string returns False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw UriFormatException,
            ' which is not caught here.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port falls back to the scheme default when the URL names none, 80 for http and 443
            ' for https, so such URLs fail this test.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members; DesignerCategory "code"
    ''' keeps the designer from opening the class as a component.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListadoAnticiposPorClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result array from the framework's completion arguments; only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates these args. The base class stores the
        ''' exception, cancel flag and userState that RaiseExceptionIfNecessary checks.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result after a failure throws TargetInvocationException wrapping Error; after
        ''' cancellation it throws InvalidOperationException.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' The check runs before indexing, so a failed call surfaces its own error rather
                ' than an indexing or cast error.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to DataSet; a Nothing element gives Nothing.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the class above: stores the result array, and Result exposes element 0 as a
    ''' DataSet after the error and cancel check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSaldoAFavorCliente_EstadoCuenta_ListadoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Error, cancel flag and userState go to the base class; only the array is kept here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws instead of returning when the call failed or was cancelled.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args holding a DataSet result behind the standard error and cancel check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListadoCotizacionesReporteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The results reference is stored as given, without copying.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Error and cancel state are checked before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args whose Result is the DataSet at element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListadoCotizacionesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Handlers should test Error and Cancelled first, because reading Result rethrows the
        ''' failure.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args holding a DataSet reply behind the standard check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCotizacionLineSeleccionNewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' A cancelled call makes this throw InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args holding a DataSet reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListadoPromocionesActivasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result is the point where a deferred error surfaces.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args holding a DataSet reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListadoPromocionesActivasDetalleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Check first, then cast element 0.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args holding a DataSet reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListadoPromocionesActivasByArticuloCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws on error or cancellation before reading the array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args holding a DataSet reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetReporteGiftCarsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The cast fails only if element 0 holds some non-DataSet value.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args holding a DataSet reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetReporteWalletsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Same error and cancel guard as every Result property in this namespace.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args holding a DataSet reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetHistoricoTransaccionesWalletsCompletedEventArgs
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
    ''' Completion args holding a DataSet reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetHistoricoTransaccionesGrupoWalletsCompletedEventArgs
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
    ''' Completion args holding a DataSet reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListaTransaccionesWalletsCompletedEventArgs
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
    ''' Completion args holding a DataSet reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetListadoDocumentosPorIntegrarCompletedEventArgs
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
    ''' Completion args whose Result is a String rather than a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateAuditoriaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' CType of a Nothing element returns Nothing, not an empty string, so test for Nothing as
        ''' well as empty text.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args holding a DataSet reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAuditoriaSistemaCompletedEventArgs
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
    ''' Completion args holding a DataSet reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAuditoriaSistemaTipoAccionALLCompletedEventArgs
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
    ''' Completion args whose Result is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNextCuentaNumberCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled, so the String is read only from a
                ' completed call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args holding a DataSet reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBuscarCtaMerchantCompletedEventArgs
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
    ''' Completion args whose Result is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteCtaMerchantCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Error and cancel state are checked first, as in the other args classes.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a String; a Nothing element stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
