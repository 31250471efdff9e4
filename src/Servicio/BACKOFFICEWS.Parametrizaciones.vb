' Client-side SOAP proxy calls for parametrization, currency, series, scale, country and state
' operations, all sharing one web-service endpoint. Each operation follows the same three-part
' path. A blocking method packs its arguments into an object array, sends them through Invoke and
' casts the first returned value. An Async pair lazily stores a completion callback in a
' per-operation field and starts InvokeAsync. When the call finishes, a private
' On…OperationCompleted handler turns the framework's InvokeCompletedEventArgs into a typed event
' and raises it. Because Option Strict is off, implicit narrowing and late binding compile here,
' so the explicit CType casts are what enforce each declared return type.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the Subgrupo select-all call. InvokeAsync runs it once when that
        ''' request ends, whether it succeeded, failed or was cancelled. The arg it receives is the
        ''' InvokeCompletedEventArgs that the protocol base class built.
        ''' </summary>
        Private Sub OnGetSubgrupo_SelectAllOperationCompleted(ByVal arg As Object)
            ' The ...Event member is the hidden backing delegate of the VB event, and it is
            ' Nothing while no handler is attached. Testing it first skips building the typed args
            ' when nobody is listening. RaiseEvent alone would also do nothing in that case, but
            ' the args would already have been built.
            If (Not (Me.GetSubgrupo_SelectAllCompletedEvent) Is Nothing) Then
                ' The cast succeeds because the base class always passes an
                ' InvokeCompletedEventArgs to callbacks that were registered through InvokeAsync.
                ' If this handler were wired to some other source, the CType would throw
                ' InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged into the typed
                ' args. A failed call therefore still raises the event, and handlers must check
                ' Error and Cancelled before reading any result.
                RaiseEvent GetSubgrupo_SelectAllCompleted(Me, New GetSubgrupo_SelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal, wrapped style: the request body is one element named after the
        ''' operation, in the given request namespace, with one child per parameter. The first
        ''' string becomes the SOAPAction header, so it must match what the server expects or the
        ''' call fails with a SOAP fault.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionSelectAll() As System.Data.DataSet
            ' New Object(-1) {} declares an array whose upper bound is -1, which means zero
            ' elements, so the request carries no parameters. Invoke looks up the method's
            ' serialization metadata by the name string, so that string must match this method's
            ' name exactly.
            Dim results() As Object = Me.Invoke("GetParametrizacionSelectAll", New Object(-1) {})
            ' results(0) holds the return value. Any out or ByRef values would follow at higher
            ' indexes, and none exist here. A SOAP fault makes Invoke throw before this line runs.
            ' A null result element yields Nothing, and CType passes that through as a Nothing
            ' DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload that supplies Nothing as userState. Callers that start several
        ''' overlapping calls should use the other overload, so each completion can be told apart by
        ''' its UserState.
        ''' </summary>
        Public Overloads Sub GetParametrizacionSelectAllAsync()
            Me.GetParametrizacionSelectAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetParametrizacionSelectAllAsync(ByVal userState As Object)
            ' The callback delegate is created on first use only and kept in the field, so later
            ' calls reuse the same instance rather than allocating a new one each time.
            If (Me.GetParametrizacionSelectAllOperationCompleted Is Nothing) Then
                Me.GetParametrizacionSelectAllOperationCompleted = AddressOf Me.OnGetParametrizacionSelectAllOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback later runs on the synchronization context
            ' that was captured when the call started, for example the UI thread in a forms
            ' application. The same userState value can be passed to CancelAsync to abort this
            ' request.
            Me.InvokeAsync("GetParametrizacionSelectAll", New Object(-1) {}, Me.GetParametrizacionSelectAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for GetParametrizacionSelectAll completions. It mirrors the Subgrupo handler,
        ''' with the result slot expected to hold a DataSet.
        ''' </summary>
        Private Sub OnGetParametrizacionSelectAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetParametrizacionSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive the raw Results array. Indexing and casting results(0) is
                ' left to the typed args class, so a bad cast only surfaces when a handler reads
                ' the result.
                RaiseEvent GetParametrizacionSelectAllCompleted(Me, New GetParametrizacionSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save operation taking a user and a DataSet. The DataSet is serialized as XML inside the
        ''' wrapped request element, so its schema travels with the data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateParametrizaciones", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateParametrizaciones(ByVal Usuario As String, ByVal DatosParametrizacion As System.Data.DataSet) As String
            ' The array order must match the method signature. For this call, index 0 is Usuario
            ' and index 1 is DatosParametrizacion, because Invoke serializes the elements by
            ' position against the reflected parameters.
            Dim results() As Object = Me.Invoke("CreateUpdateParametrizaciones", New Object() {Usuario, DatosParametrizacion})
            ' The server's reply is read as a String. If the response element is empty or nil,
            ' this returns Nothing rather than an empty string, so callers should test for both.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the three-argument overload, with Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateUpdateParametrizacionesAsync(ByVal Usuario As String, ByVal DatosParametrizacion As System.Data.DataSet)
            Me.CreateUpdateParametrizacionesAsync(Usuario, DatosParametrizacion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Both data arguments are captured by reference in the array, so changing the DataSet
        ''' before the request is serialized could alter what is sent.
        ''' </summary>
        Public Overloads Sub CreateUpdateParametrizacionesAsync(ByVal Usuario As String, ByVal DatosParametrizacion As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateUpdateParametrizacionesOperationCompleted Is Nothing) Then
                Me.CreateUpdateParametrizacionesOperationCompleted = AddressOf Me.OnCreateUpdateParametrizacionesOperationCompleted
            End If
            ' Uses the same name string and argument order as the blocking version, so the same
            ' server operation is reached either way.
            Me.InvokeAsync("CreateUpdateParametrizaciones", New Object() {Usuario, DatosParametrizacion}, Me.CreateUpdateParametrizacionesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per CreateUpdateParametrizaciones request. When Error is set, handlers should
        ''' not read the result.
        ''' </summary>
        Private Sub OnCreateUpdateParametrizacionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateParametrizacionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateParametrizacionesCompleted(Me, New CreateUpdateParametrizacionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Currency list query with no inputs. It returns whatever DataSet the server builds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMonedasSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMonedasSAPB1All() As System.Data.DataSet
            ' Zero-length argument array, the same as the other parameterless queries.
            Dim results() As Object = Me.Invoke("GetMonedasSAPB1All", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The state-less overload, which forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetMonedasSAPB1AllAsync()
            Me.GetMonedasSAPB1AllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetMonedasSAPB1AllAsync(ByVal userState As Object)
            ' Lazy creation of the callback for this operation only. Each operation has its own
            ' field, so callbacks never cross between operations.
            If (Me.GetMonedasSAPB1AllOperationCompleted Is Nothing) Then
                Me.GetMonedasSAPB1AllOperationCompleted = AddressOf Me.OnGetMonedasSAPB1AllOperationCompleted
            End If
            ' Starts the request and returns without waiting. The result arrives through
            ' GetMonedasSAPB1AllCompleted.
            Me.InvokeAsync("GetMonedasSAPB1All", New Object(-1) {}, Me.GetMonedasSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMonedasSAPB1AllOperationCompleted(ByVal arg As Object)
            ' Skips all work when no handler is subscribed to this operation's event.
            If (Not (Me.GetMonedasSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMonedasSAPB1AllCompleted(Me, New GetMonedasSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The second currency query. Its contract is the same as the previous one, differing only
        ''' in the operation name sent to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMonedasTiendaAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMonedasTiendaAll() As System.Data.DataSet
            ' An empty parameter array, so the wrapped request element has no children.
            Dim results() As Object = Me.Invoke("GetMonedasTiendaAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetMonedasTiendaAllAsync()
            Me.GetMonedasTiendaAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' If this overload is called again before the first request completes, both requests share
        ''' the stored callback. Each completion still carries its own userState.
        ''' </summary>
        Public Overloads Sub GetMonedasTiendaAllAsync(ByVal userState As Object)
            If (Me.GetMonedasTiendaAllOperationCompleted Is Nothing) Then
                Me.GetMonedasTiendaAllOperationCompleted = AddressOf Me.OnGetMonedasTiendaAllOperationCompleted
            End If
            Me.InvokeAsync("GetMonedasTiendaAll", New Object(-1) {}, Me.GetMonedasTiendaAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMonedasTiendaAllOperationCompleted(ByVal arg As Object)
            ' Same null check on the event's backing delegate as in the other handlers.
            If (Not (Me.GetMonedasTiendaAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMonedasTiendaAllCompleted(Me, New GetMonedasTiendaAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A query with two string inputs. Both are sent as text and are interpreted only on the
        ''' server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetClienteContadoSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClienteContadoSAP(ByVal TipoConexion As String, ByVal UrlERP As String) As System.Data.DataSet
            ' Index 0 is TipoConexion and index 1 is UrlERP. Swapping them would still compile,
            ' since both are strings, but the server would receive the values under the wrong
            ' element names.
            Dim results() As Object = Me.Invoke("GetClienteContadoSAP", New Object() {TipoConexion, UrlERP})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards both strings and a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetClienteContadoSAPAsync(ByVal TipoConexion As String, ByVal UrlERP As String)
            Me.GetClienteContadoSAPAsync(TipoConexion, UrlERP, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-init and start sequence as the other operations, with the two strings passed
        ''' in the same order as the blocking call.
        ''' </summary>
        Public Overloads Sub GetClienteContadoSAPAsync(ByVal TipoConexion As String, ByVal UrlERP As String, ByVal userState As Object)
            If (Me.GetClienteContadoSAPOperationCompleted Is Nothing) Then
                Me.GetClienteContadoSAPOperationCompleted = AddressOf Me.OnGetClienteContadoSAPOperationCompleted
            End If
            Me.InvokeAsync("GetClienteContadoSAP", New Object() {TipoConexion, UrlERP}, Me.GetClienteContadoSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetClienteContadoSAP. The Error property carries any transport or
        ''' SOAP fault from the request.
        ''' </summary>
        Private Sub OnGetClienteContadoSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetClienteContadoSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetClienteContadoSAPCompleted(Me, New GetClienteContadoSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameterless query whose result is a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionesSucursalAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionesSucursalAll() As System.Data.DataSet
            ' Empty argument array, as for every parameterless operation in this class.
            Dim results() As Object = Me.Invoke("GetParametrizacionesSucursalAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetParametrizacionesSucursalAllAsync()
            Me.GetParametrizacionesSucursalAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState argument becomes InvokeCompletedEventArgs.UserState, which the handler
        ''' copies into the typed event args.
        ''' </summary>
        Public Overloads Sub GetParametrizacionesSucursalAllAsync(ByVal userState As Object)
            If (Me.GetParametrizacionesSucursalAllOperationCompleted Is Nothing) Then
                Me.GetParametrizacionesSucursalAllOperationCompleted = AddressOf Me.OnGetParametrizacionesSucursalAllOperationCompleted
            End If
            Me.InvokeAsync("GetParametrizacionesSucursalAll", New Object(-1) {}, Me.GetParametrizacionesSucursalAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetParametrizacionesSucursalAllOperationCompleted(ByVal arg As Object)
            ' Raises GetParametrizacionesSucursalAllCompleted only when a handler exists.
            If (Not (Me.GetParametrizacionesSucursalAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetParametrizacionesSucursalAllCompleted(Me, New GetParametrizacionesSucursalAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Operation name containing an underscore. The method name, the Invoke string and the
        ''' SOAPAction suffix all use this same spelling, and they must stay identical.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Get_ParametrizacionTickera", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get_ParametrizacionTickera() As System.Data.DataSet
            ' The name string passed here must equal the method name, underscore included, for
            ' Invoke to find its metadata.
            Dim results() As Object = Me.Invoke("Get_ParametrizacionTickera", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub Get_ParametrizacionTickeraAsync()
            Me.Get_ParametrizacionTickeraAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily wires OnGet_ParametrizacionTickeraOperationCompleted as this operation's
        ''' callback.
        ''' </summary>
        Public Overloads Sub Get_ParametrizacionTickeraAsync(ByVal userState As Object)
            If (Me.Get_ParametrizacionTickeraOperationCompleted Is Nothing) Then
                Me.Get_ParametrizacionTickeraOperationCompleted = AddressOf Me.OnGet_ParametrizacionTickeraOperationCompleted
            End If
            Me.InvokeAsync("Get_ParametrizacionTickera", New Object(-1) {}, Me.Get_ParametrizacionTickeraOperationCompleted, userState)
        End Sub
        
        Private Sub OnGet_ParametrizacionTickeraOperationCompleted(ByVal arg As Object)
            ' Same guard on the backing delegate as in the other handlers.
            If (Not (Me.Get_ParametrizacionTickeraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Get_ParametrizacionTickeraCompleted(Me, New Get_ParametrizacionTickeraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save operation that takes only a DataSet and no user argument, unlike the other save
        ''' calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateParametrizacionTickera", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateParametrizacionTickera(ByVal DatosConfiguracionTickera As System.Data.DataSet) As String
            ' A one-element array: index 0 is DatosConfiguracionTickera.
            Dim results() As Object = Me.Invoke("CreateUpdateParametrizacionTickera", New Object() {DatosConfiguracionTickera})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes the DataSet through with a Nothing userState.
        ''' </summary>
        Public Overloads Sub CreateUpdateParametrizacionTickeraAsync(ByVal DatosConfiguracionTickera As System.Data.DataSet)
            Me.CreateUpdateParametrizacionTickeraAsync(DatosConfiguracionTickera, Nothing)
        End Sub
        
        Public Overloads Sub CreateUpdateParametrizacionTickeraAsync(ByVal DatosConfiguracionTickera As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateUpdateParametrizacionTickeraOperationCompleted Is Nothing) Then
                Me.CreateUpdateParametrizacionTickeraOperationCompleted = AddressOf Me.OnCreateUpdateParametrizacionTickeraOperationCompleted
            End If
            ' Same single-element array as the blocking call, sent asynchronously.
            Me.InvokeAsync("CreateUpdateParametrizacionTickera", New Object() {DatosConfiguracionTickera}, Me.CreateUpdateParametrizacionTickeraOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateParametrizacionTickeraOperationCompleted(ByVal arg As Object)
            ' The handler for the save call above. Its String result, if any, sits in the Results
            ' slot copied here.
            If (Not (Me.CreateUpdateParametrizacionTickeraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateParametrizacionTickeraCompleted(Me, New CreateUpdateParametrizacionTickeraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameterless query returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionSerialOMSolicitado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionSerialOMSolicitado() As System.Data.DataSet
            ' No arguments, so Invoke receives an empty array.
            Dim results() As Object = Me.Invoke("GetParametrizacionSerialOMSolicitado", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetParametrizacionSerialOMSolicitadoAsync()
            Me.GetParametrizacionSerialOMSolicitadoAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Same callback pattern, bound to
        ''' OnGetParametrizacionSerialOMSolicitadoOperationCompleted.
        ''' </summary>
        Public Overloads Sub GetParametrizacionSerialOMSolicitadoAsync(ByVal userState As Object)
            If (Me.GetParametrizacionSerialOMSolicitadoOperationCompleted Is Nothing) Then
                Me.GetParametrizacionSerialOMSolicitadoOperationCompleted = AddressOf Me.OnGetParametrizacionSerialOMSolicitadoOperationCompleted
            End If
            Me.InvokeAsync("GetParametrizacionSerialOMSolicitado", New Object(-1) {}, Me.GetParametrizacionSerialOMSolicitadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetParametrizacionSerialOMSolicitadoOperationCompleted(ByVal arg As Object)
            ' Skips building the args when no handler is subscribed.
            If (Not (Me.GetParametrizacionSerialOMSolicitadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetParametrizacionSerialOMSolicitadoCompleted(Me, New GetParametrizacionSerialOMSolicitadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save operation that takes the DataSet first and the user id second. This is the reverse
        ''' of CreateUpdateParametrizaciones, so callers adapting code between the two must reorder
        ''' their arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateParametrizacionSerialesOM", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateParametrizacionSerialesOM(ByVal DatosSeriales As System.Data.DataSet, ByVal IdUsuario As String) As String
            ' Index 0 is DatosSeriales and index 1 is IdUsuario. The types differ, so swapping
            ' them would fail to serialize rather than silently misroute.
            Dim results() As Object = Me.Invoke("CreateUpdateParametrizacionSerialesOM", New Object() {DatosSeriales, IdUsuario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateUpdateParametrizacionSerialesOMAsync(ByVal DatosSeriales As System.Data.DataSet, ByVal IdUsuario As String)
            Me.CreateUpdateParametrizacionSerialesOMAsync(DatosSeriales, IdUsuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps the same argument order as the blocking call, DataSet first and then the user id.
        ''' </summary>
        Public Overloads Sub CreateUpdateParametrizacionSerialesOMAsync(ByVal DatosSeriales As System.Data.DataSet, ByVal IdUsuario As String, ByVal userState As Object)
            If (Me.CreateUpdateParametrizacionSerialesOMOperationCompleted Is Nothing) Then
                Me.CreateUpdateParametrizacionSerialesOMOperationCompleted = AddressOf Me.OnCreateUpdateParametrizacionSerialesOMOperationCompleted
            End If
            Me.InvokeAsync("CreateUpdateParametrizacionSerialesOM", New Object() {DatosSeriales, IdUsuario}, Me.CreateUpdateParametrizacionSerialesOMOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateParametrizacionSerialesOMOperationCompleted(ByVal arg As Object)
            ' Completion handler for the serials save. Error and Cancelled must be checked before
            ' using the result.
            If (Not (Me.CreateUpdateParametrizacionSerialesOMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateParametrizacionSerialesOMCompleted(Me, New CreateUpdateParametrizacionSerialesOMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Scale configuration list query with no inputs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionBalanzasSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionBalanzasSelectAll() As System.Data.DataSet
            ' Empty parameter array.
            Dim results() As Object = Me.Invoke("GetParametrizacionBalanzasSelectAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetParametrizacionBalanzasSelectAllAsync()
            Me.GetParametrizacionBalanzasSelectAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy-init and start sequence, identical in shape to the other parameterless Async calls.
        ''' </summary>
        Public Overloads Sub GetParametrizacionBalanzasSelectAllAsync(ByVal userState As Object)
            If (Me.GetParametrizacionBalanzasSelectAllOperationCompleted Is Nothing) Then
                Me.GetParametrizacionBalanzasSelectAllOperationCompleted = AddressOf Me.OnGetParametrizacionBalanzasSelectAllOperationCompleted
            End If
            Me.InvokeAsync("GetParametrizacionBalanzasSelectAll", New Object(-1) {}, Me.GetParametrizacionBalanzasSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetParametrizacionBalanzasSelectAllOperationCompleted(ByVal arg As Object)
            ' Raises GetParametrizacionBalanzasSelectAllCompleted only when a handler is attached.
            If (Not (Me.GetParametrizacionBalanzasSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetParametrizacionBalanzasSelectAllCompleted(Me, New GetParametrizacionBalanzasSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameterless scale model list query.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionBalanzasModelosAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionBalanzasModelosAll() As System.Data.DataSet
            ' Zero-length argument array.
            Dim results() As Object = Me.Invoke("GetParametrizacionBalanzasModelosAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetParametrizacionBalanzasModelosAllAsync()
            Me.GetParametrizacionBalanzasModelosAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is filled once and then reused by later calls.
        ''' </summary>
        Public Overloads Sub GetParametrizacionBalanzasModelosAllAsync(ByVal userState As Object)
            If (Me.GetParametrizacionBalanzasModelosAllOperationCompleted Is Nothing) Then
                Me.GetParametrizacionBalanzasModelosAllOperationCompleted = AddressOf Me.OnGetParametrizacionBalanzasModelosAllOperationCompleted
            End If
            Me.InvokeAsync("GetParametrizacionBalanzasModelosAll", New Object(-1) {}, Me.GetParametrizacionBalanzasModelosAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetParametrizacionBalanzasModelosAllOperationCompleted(ByVal arg As Object)
            ' Same guard on the backing delegate and the same argument wrapping as in the other
            ' handlers.
            If (Not (Me.GetParametrizacionBalanzasModelosAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetParametrizacionBalanzasModelosAllCompleted(Me, New GetParametrizacionBalanzasModelosAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lookup filtered by one string code, where the server decides how to match CodModelo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionBalanzasSelectByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionBalanzasSelectByCodigo(ByVal CodModelo As String) As System.Data.DataSet
            ' A single-element array holding CodModelo. A Nothing code is still sent, as a nil or
            ' omitted element.
            Dim results() As Object = Me.Invoke("GetParametrizacionBalanzasSelectByCodigo", New Object() {CodModelo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetParametrizacionBalanzasSelectByCodigoAsync(ByVal CodModelo As String)
            Me.GetParametrizacionBalanzasSelectByCodigoAsync(CodModelo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passes CodModelo through in the same position as in the blocking call.
        ''' </summary>
        Public Overloads Sub GetParametrizacionBalanzasSelectByCodigoAsync(ByVal CodModelo As String, ByVal userState As Object)
            If (Me.GetParametrizacionBalanzasSelectByCodigoOperationCompleted Is Nothing) Then
                Me.GetParametrizacionBalanzasSelectByCodigoOperationCompleted = AddressOf Me.OnGetParametrizacionBalanzasSelectByCodigoOperationCompleted
            End If
            Me.InvokeAsync("GetParametrizacionBalanzasSelectByCodigo", New Object() {CodModelo}, Me.GetParametrizacionBalanzasSelectByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetParametrizacionBalanzasSelectByCodigoOperationCompleted(ByVal arg As Object)
            ' Handler for the by-code scale lookup.
            If (Not (Me.GetParametrizacionBalanzasSelectByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetParametrizacionBalanzasSelectByCodigoCompleted(Me, New GetParametrizacionBalanzasSelectByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameterless series list query returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSerieSapAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSerieSapAll() As System.Data.DataSet
            ' Empty argument array.
            Dim results() As Object = Me.Invoke("GetSerieSapAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSerieSapAllAsync()
            Me.GetSerieSapAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback setup as the other operations.
        ''' </summary>
        Public Overloads Sub GetSerieSapAllAsync(ByVal userState As Object)
            If (Me.GetSerieSapAllOperationCompleted Is Nothing) Then
                Me.GetSerieSapAllOperationCompleted = AddressOf Me.OnGetSerieSapAllOperationCompleted
            End If
            Me.InvokeAsync("GetSerieSapAll", New Object(-1) {}, Me.GetSerieSapAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSerieSapAllOperationCompleted(ByVal arg As Object)
            ' Same guard on the backing delegate.
            If (Not (Me.GetSerieSapAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSerieSapAllCompleted(Me, New GetSerieSapAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameterless country list query.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPaises", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPaises() As System.Data.DataSet
            ' No arguments are sent.
            Dim results() As Object = Me.Invoke("GetPaises", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetPaisesAsync()
            Me.GetPaisesAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses OnGetPaisesOperationCompleted as the completion callback.
        ''' </summary>
        Public Overloads Sub GetPaisesAsync(ByVal userState As Object)
            If (Me.GetPaisesOperationCompleted Is Nothing) Then
                Me.GetPaisesOperationCompleted = AddressOf Me.OnGetPaisesOperationCompleted
            End If
            Me.InvokeAsync("GetPaises", New Object(-1) {}, Me.GetPaisesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPaisesOperationCompleted(ByVal arg As Object)
            ' Raises GetPaisesCompleted only for subscribed handlers.
            If (Not (Me.GetPaisesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPaisesCompleted(Me, New GetPaisesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lookup of states by country code. The operation name keeps its spelling,
        ''' GetEstadosByCodPias, because it must match the server's operation name exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEstadosByCodPias", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEstadosByCodPias(ByVal CodPais As String) As System.Data.DataSet
            ' A single-element array with CodPais at index 0.
            Dim results() As Object = Me.Invoke("GetEstadosByCodPias", New Object() {CodPais})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards CodPais with a Nothing userState to the two-argument overload, which follows
        ''' the same lazy-callback and InvokeAsync pattern.
        ''' </summary>
        Public Overloads Sub GetEstadosByCodPiasAsync(ByVal CodPais As String)
            Me.GetEstadosByCodPiasAsync(CodPais, Nothing)
        End Sub
        
    End Class
    
End Namespace
