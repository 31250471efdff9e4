' Sends requests to a back-office SOAP web service and returns its replies, covering lookups,
' yes/no checks, create-or-update calls and deletes for article types, unit-of-measure groups and
' units of measure. Each remote operation follows one pattern: a blocking function passes its
' arguments as an ordered object array to Invoke and casts the first returned element to the
' declared type. A pair of Async overloads starts the same operation through InvokeAsync. A
' private completion handler then wraps the InvokeCompletedEventArgs in an operation-specific
' event-args object and raises the matching Completed event. The name string passed to Invoke and
' InvokeAsync must equal the attributed synchronous function's name, because the base protocol
' finds the serialization metadata by that name.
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
        
        '''<remarks/>
        Public Overloads Sub DeleteColoresAsync(ByVal Codigo As String, ByVal userState As Object)
            ' The completion delegate is built once and kept in this field, so every later
            ' DeleteColores async call hands InvokeAsync the same callback instead of creating a
            ' new one.
            If (Me.DeleteColoresOperationCompleted Is Nothing) Then
                Me.DeleteColoresOperationCompleted = AddressOf Me.OnDeleteColoresOperationCompleted
            End If
            ' InvokeAsync returns at once and later calls the cached handler, normally on the
            ' synchronization context captured when the call started. The userState value
            ' identifies this call, for example to CancelAsync. A non-Nothing userState that is
            ' still pending cannot be reused for another call.
            Me.InvokeAsync("DeleteColores", New Object() {Codigo}, Me.DeleteColoresOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The argument is typed Object because the callback signature requires it. The base
        ''' protocol passes an InvokeCompletedEventArgs here.
        ''' </summary>
        Private Sub OnDeleteColoresOperationCompleted(ByVal arg As Object)
            ' DeleteColoresCompletedEvent is the backing delegate that Visual Basic keeps for the
            ' DeleteColoresCompleted event. It is Nothing while no handler is attached, so in that
            ' case the reply is dropped without building any event-args object.
            If (Not (Me.DeleteColoresCompletedEvent) Is Nothing) Then
                ' The cast to InvokeCompletedEventArgs gives access to the results array and to
                ' the outcome flags of the finished call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. When the call
                ' failed, Error is set, so a subscriber has to check Error and Cancelled before it
                ' trusts the result.
                RaiseEvent DeleteColoresCompleted(Me, New DeleteColoresCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/GetTipoArticuloByCodigo", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTipoArticuloByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' Invoke blocks the calling thread until the response arrives or the call fails. A
            ' SOAP fault or a transport error surfaces as an exception here rather than as a
            ' return value. The single Codigo argument becomes the only child of the wrapped
            ' request element.
            Dim results() As Object = Me.Invoke("GetTipoArticuloByCodigo", New Object() {Codigo})
            ' Element 0 of the results array is the operation's return value. If the service
            ' returns no DataSet, this cast yields Nothing, so callers should test for it before
            ' reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTipoArticuloByCodigoAsync(ByVal Codigo As String)
            ' This overload forwards Nothing as userState. Calls started this way cannot be told
            ' apart in the completion handler or cancelled one by one.
            Me.GetTipoArticuloByCodigoAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTipoArticuloByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' The completion delegate is created lazily, the same way as in the other operations,
            ' so that it is allocated only when this operation is first run asynchronously.
            If (Me.GetTipoArticuloByCodigoOperationCompleted Is Nothing) Then
                Me.GetTipoArticuloByCodigoOperationCompleted = AddressOf Me.OnGetTipoArticuloByCodigoOperationCompleted
            End If
            ' "GetTipoArticuloByCodigo" rather than the Async method's own name is passed, so the
            ' request uses the SOAP action, namespaces and literal-wrapped encoding declared on
            ' the synchronous function. Renaming that function without changing this string breaks
            ' the call.
            Me.InvokeAsync("GetTipoArticuloByCodigo", New Object() {Codigo}, Me.GetTipoArticuloByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished GetTipoArticuloByCodigo async call, whether it succeeded, failed
        ''' or was cancelled.
        ''' </summary>
        Private Sub OnGetTipoArticuloByCodigoOperationCompleted(ByVal arg As Object)
            ' When no subscriber is attached, the completed call is ignored. A caller must attach
            ' to GetTipoArticuloByCodigoCompleted before starting the call, or it will not see the
            ' result.
            If (Not (Me.GetTipoArticuloByCodigoCompletedEvent) Is Nothing) Then
                ' The base protocol supplies the outcome of the finished call as
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is handed to the operation-specific event-args type, which
                ' presents the typed result to subscribers.
                RaiseEvent GetTipoArticuloByCodigoCompleted(Me, New GetTipoArticuloByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/GetTipoArticuloAsignado", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTipoArticuloAsignado(ByVal Codigo As String) As Boolean
            ' The request carries one Codigo value. The reply is a single yes/no element.
            Dim results() As Object = Me.Invoke("GetTipoArticuloAsignado", New Object() {Codigo})
            ' With Option Strict Off, this CType goes through Visual Basic's runtime conversion. A
            ' missing (Nothing) result therefore becomes False instead of raising an error.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTipoArticuloAsignadoAsync(ByVal Codigo As String)
            ' Forwards Nothing as userState, so several checks started through this overload
            ' cannot be cancelled individually.
            Me.GetTipoArticuloAsignadoAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTipoArticuloAsignadoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' The callback is cached per operation. Each operation has its own field, so handlers
            ' for different operations never mix.
            If (Me.GetTipoArticuloAsignadoOperationCompleted Is Nothing) Then
                Me.GetTipoArticuloAsignadoOperationCompleted = AddressOf Me.OnGetTipoArticuloAsignadoOperationCompleted
            End If
            ' The argument array order must match the declared parameters of
            ' GetTipoArticuloAsignado, because the values are serialized by position.
            Me.InvokeAsync("GetTipoArticuloAsignado", New Object() {Codigo}, Me.GetTipoArticuloAsignadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished GetTipoArticuloAsignado call. An error or a cancellation is
        ''' delivered through the event args instead of being thrown.
        ''' </summary>
        Private Sub OnGetTipoArticuloAsignadoOperationCompleted(ByVal arg As Object)
            ' The backing field of GetTipoArticuloAsignadoCompleted is read directly. This avoids
            ' building event args when no handler is listening.
            If (Not (Me.GetTipoArticuloAsignadoCompletedEvent) Is Nothing) Then
                ' The same cast is used by every completion handler in this class.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The boolean answer stays inside Results. The specific event-args class is
                ' responsible for exposing it to subscribers.
                RaiseEvent GetTipoArticuloAsignadoCompleted(Me, New GetTipoArticuloAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/GetTipoArticuloAll", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTipoArticuloAll() As System.Data.DataSet
            ' New Object(-1) {} creates a zero-length array, because the upper bound is -1. The
            ' operation takes no parameters, so the wrapped request element is sent empty.
            Dim results() As Object = Me.Invoke("GetTipoArticuloAll", New Object(-1) {})
            ' The whole reply is returned as one DataSet. Its table layout is decided by the
            ' service, not by this method.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTipoArticuloAllAsync()
            ' Forwards Nothing as userState. Concurrent list requests made this way share no
            ' distinguishing token.
            Me.GetTipoArticuloAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTipoArticuloAllAsync(ByVal userState As Object)
            ' Assigns the completion callback only on first use. Later GetTipoArticuloAll async
            ' calls reuse it.
            If (Me.GetTipoArticuloAllOperationCompleted Is Nothing) Then
                Me.GetTipoArticuloAllOperationCompleted = AddressOf Me.OnGetTipoArticuloAllOperationCompleted
            End If
            ' An empty argument array is passed here as well, matching the parameterless
            ' synchronous signature.
            Me.InvokeAsync("GetTipoArticuloAll", New Object(-1) {}, Me.GetTipoArticuloAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called when the parameterless list request completes, fails or is cancelled.
        ''' </summary>
        Private Sub OnGetTipoArticuloAllOperationCompleted(ByVal arg As Object)
            ' If nobody subscribed to GetTipoArticuloAllCompleted, the returned DataSet is
            ' discarded.
            If (Not (Me.GetTipoArticuloAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the DataSet result and its status in GetTipoArticuloAllCompletedEventArgs
                ' for subscribers.
                RaiseEvent GetTipoArticuloAllCompleted(Me, New GetTipoArticuloAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/CreateUpdateTipoArticulo", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateTipoArticulo(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String) As String
            ' Values go in the order Codigo, Descripcion, IDUsuario. This order is how they are
            ' written into the request, so swapping array positions sends each value under the
            ' wrong element.
            Dim results() As Object = Me.Invoke("CreateUpdateTipoArticulo", New Object() {Codigo, Descripcion, IDUsuario})
            ' The service's reply is returned as plain text. Whatever it means (a status or a
            ' message) must be interpreted by the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateTipoArticuloAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String)
            ' Forwards Nothing as the fourth argument so that this overload and the userState
            ' overload share one code path.
            Me.CreateUpdateTipoArticuloAsync(Codigo, Descripcion, IDUsuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateTipoArticuloAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String, ByVal userState As Object)
            ' The same callback instance serves every CreateUpdateTipoArticulo async call on this
            ' proxy.
            If (Me.CreateUpdateTipoArticuloOperationCompleted Is Nothing) Then
                Me.CreateUpdateTipoArticuloOperationCompleted = AddressOf Me.OnCreateUpdateTipoArticuloOperationCompleted
            End If
            ' Starts the same three-argument request as the synchronous function without blocking
            ' the caller.
            Me.InvokeAsync("CreateUpdateTipoArticulo", New Object() {Codigo, Descripcion, IDUsuario}, Me.CreateUpdateTipoArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the text reply of an asynchronous create-or-update call.
        ''' </summary>
        Private Sub OnCreateUpdateTipoArticuloOperationCompleted(ByVal arg As Object)
            ' Skipped when CreateUpdateTipoArticuloCompleted has no handlers.
            If (Not (Me.CreateUpdateTipoArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any fault raised by the service arrives in invokeArgs.Error rather than as an
                ' exception.
                RaiseEvent CreateUpdateTipoArticuloCompleted(Me, New CreateUpdateTipoArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/DeleteTipoArticulo", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteTipoArticulo(ByVal Codigo As String) As String
            ' Sends a single code. Whether an unknown code is an error or a no-op is decided by
            ' the service.
            Dim results() As Object = Me.Invoke("DeleteTipoArticulo", New Object() {Codigo})
            ' The text reply is handed back unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteTipoArticuloAsync(ByVal Codigo As String)
            ' Forwards Nothing as userState to the main overload.
            Me.DeleteTipoArticuloAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteTipoArticuloAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Lazy creation of the DeleteTipoArticulo completion callback.
            If (Me.DeleteTipoArticuloOperationCompleted Is Nothing) Then
                Me.DeleteTipoArticuloOperationCompleted = AddressOf Me.OnDeleteTipoArticuloOperationCompleted
            End If
            ' The operation name must stay in step with the attributed DeleteTipoArticulo
            ' function.
            Me.InvokeAsync("DeleteTipoArticulo", New Object() {Codigo}, Me.DeleteTipoArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of an asynchronous delete.
        ''' </summary>
        Private Sub OnDeleteTipoArticuloOperationCompleted(ByVal arg As Object)
            ' Nothing is raised unless a handler was attached to DeleteTipoArticuloCompleted.
            If (Not (Me.DeleteTipoArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes status and result through in DeleteTipoArticuloCompletedEventArgs.
                RaiseEvent DeleteTipoArticuloCompleted(Me, New DeleteTipoArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/GetGrupoUndMedidaMaestroByCodigo", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoUndMedidaMaestroByCodigo(ByVal CodGrpUM As String) As System.Data.DataSet
            ' The group code is sent as the request's only parameter. The reply is a DataSet.
            Dim results() As Object = Me.Invoke("GetGrupoUndMedidaMaestroByCodigo", New Object() {CodGrpUM})
            ' This can be Nothing if the service returns an empty result element.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetGrupoUndMedidaMaestroByCodigoAsync(ByVal CodGrpUM As String)
            ' Forwards Nothing as userState.
            Me.GetGrupoUndMedidaMaestroByCodigoAsync(CodGrpUM, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetGrupoUndMedidaMaestroByCodigoAsync(ByVal CodGrpUM As String, ByVal userState As Object)
            ' Caches the completion callback for GetGrupoUndMedidaMaestroByCodigo.
            If (Me.GetGrupoUndMedidaMaestroByCodigoOperationCompleted Is Nothing) Then
                Me.GetGrupoUndMedidaMaestroByCodigoOperationCompleted = AddressOf Me.OnGetGrupoUndMedidaMaestroByCodigoOperationCompleted
            End If
            ' Runs the group lookup in the background. The result comes back through
            ' GetGrupoUndMedidaMaestroByCodigoCompleted.
            Me.InvokeAsync("GetGrupoUndMedidaMaestroByCodigo", New Object() {CodGrpUM}, Me.GetGrupoUndMedidaMaestroByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base protocol when the group lookup ends.
        ''' </summary>
        Private Sub OnGetGrupoUndMedidaMaestroByCodigoOperationCompleted(ByVal arg As Object)
            ' This check keeps the handler inert when no subscriber exists.
            If (Not (Me.GetGrupoUndMedidaMaestroByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the lookup outcome to subscribers.
                RaiseEvent GetGrupoUndMedidaMaestroByCodigoCompleted(Me, New GetGrupoUndMedidaMaestroByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/GetUnidadesMedidaByGrupoUM", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUnidadesMedidaByGrupoUM(ByVal CodGrpUM As String) As System.Data.DataSet
            ' Takes the same group-code parameter as the group lookup, but names a different
            ' remote operation and returns its own DataSet.
            Dim results() As Object = Me.Invoke("GetUnidadesMedidaByGrupoUM", New Object() {CodGrpUM})
            ' Casts the first result to DataSet. A Nothing reply passes through as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUnidadesMedidaByGrupoUMAsync(ByVal CodGrpUM As String)
            ' Forwards Nothing as userState.
            Me.GetUnidadesMedidaByGrupoUMAsync(CodGrpUM, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUnidadesMedidaByGrupoUMAsync(ByVal CodGrpUM As String, ByVal userState As Object)
            ' One cached callback per operation. This one serves GetUnidadesMedidaByGrupoUM.
            If (Me.GetUnidadesMedidaByGrupoUMOperationCompleted Is Nothing) Then
                Me.GetUnidadesMedidaByGrupoUMOperationCompleted = AddressOf Me.OnGetUnidadesMedidaByGrupoUMOperationCompleted
            End If
            ' Starts the by-group request without waiting for the reply.
            Me.InvokeAsync("GetUnidadesMedidaByGrupoUM", New Object() {CodGrpUM}, Me.GetUnidadesMedidaByGrupoUMOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completed by-group request.
        ''' </summary>
        Private Sub OnGetUnidadesMedidaByGrupoUMOperationCompleted(ByVal arg As Object)
            ' Raises the event only when a handler is attached.
            If (Not (Me.GetUnidadesMedidaByGrupoUMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps Results together with the error, cancellation and userState details.
                RaiseEvent GetUnidadesMedidaByGrupoUMCompleted(Me, New GetUnidadesMedidaByGrupoUMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/GetUnidadesMedidaByCodArticulo", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUnidadesMedidaByCodArticulo(ByVal CodArticulo As String) As System.Data.DataSet
            ' Sends the article code as the only argument. The reply is a DataSet.
            Dim results() As Object = Me.Invoke("GetUnidadesMedidaByCodArticulo", New Object() {CodArticulo})
            ' A Nothing reply is returned as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUnidadesMedidaByCodArticuloAsync(ByVal CodArticulo As String)
            ' Forwards Nothing as userState.
            Me.GetUnidadesMedidaByCodArticuloAsync(CodArticulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUnidadesMedidaByCodArticuloAsync(ByVal CodArticulo As String, ByVal userState As Object)
            ' Lazy assignment of the GetUnidadesMedidaByCodArticulo callback.
            If (Me.GetUnidadesMedidaByCodArticuloOperationCompleted Is Nothing) Then
                Me.GetUnidadesMedidaByCodArticuloOperationCompleted = AddressOf Me.OnGetUnidadesMedidaByCodArticuloOperationCompleted
            End If
            ' Issues the by-article request asynchronously, using the metadata of the synchronous
            ' function.
            Me.InvokeAsync("GetUnidadesMedidaByCodArticulo", New Object() {CodArticulo}, Me.GetUnidadesMedidaByCodArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the by-article request.
        ''' </summary>
        Private Sub OnGetUnidadesMedidaByCodArticuloOperationCompleted(ByVal arg As Object)
            ' No subscribers means nothing is raised.
            If (Not (Me.GetUnidadesMedidaByCodArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome to subscribers.
                RaiseEvent GetUnidadesMedidaByCodArticuloCompleted(Me, New GetUnidadesMedidaByCodArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/GetUndMedidaByCodigo", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUndMedidaByCodigo(ByVal CodUndMed As String) As System.Data.DataSet
            ' Looks up by unit code with a single-argument request.
            Dim results() As Object = Me.Invoke("GetUndMedidaByCodigo", New Object() {CodUndMed})
            ' The first result element is cast to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUndMedidaByCodigoAsync(ByVal CodUndMed As String)
            ' Forwards Nothing as userState.
            Me.GetUndMedidaByCodigoAsync(CodUndMed, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUndMedidaByCodigoAsync(ByVal CodUndMed As String, ByVal userState As Object)
            ' Caches the GetUndMedidaByCodigo callback.
            If (Me.GetUndMedidaByCodigoOperationCompleted Is Nothing) Then
                Me.GetUndMedidaByCodigoOperationCompleted = AddressOf Me.OnGetUndMedidaByCodigoOperationCompleted
            End If
            ' Runs the unit-code lookup without blocking.
            Me.InvokeAsync("GetUndMedidaByCodigo", New Object() {CodUndMed}, Me.GetUndMedidaByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of the unit-code lookup.
        ''' </summary>
        Private Sub OnGetUndMedidaByCodigoOperationCompleted(ByVal arg As Object)
            ' Skipped when GetUndMedidaByCodigoCompleted has no handlers.
            If (Not (Me.GetUndMedidaByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the result and status to subscribers.
                RaiseEvent GetUndMedidaByCodigoCompleted(Me, New GetUndMedidaByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/GetUndMedidaByCodigoProfit", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUndMedidaByCodigoProfit(ByVal CodUndMed As String, ByVal CodArticulo As String) As System.Data.DataSet
            ' Unlike GetUndMedidaByCodigo, this sends two values, and they must stay in the order
            ' CodUndMed then CodArticulo. For example, calling with ("KG", "A1") sends "KG" as the
            ' unit and "A1" as the article.
            Dim results() As Object = Me.Invoke("GetUndMedidaByCodigoProfit", New Object() {CodUndMed, CodArticulo})
            ' The first result element is cast to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUndMedidaByCodigoProfitAsync(ByVal CodUndMed As String, ByVal CodArticulo As String)
            ' Forwards both codes in the same order, plus Nothing as userState.
            Me.GetUndMedidaByCodigoProfitAsync(CodUndMed, CodArticulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUndMedidaByCodigoProfitAsync(ByVal CodUndMed As String, ByVal CodArticulo As String, ByVal userState As Object)
            ' Caches the GetUndMedidaByCodigoProfit callback.
            If (Me.GetUndMedidaByCodigoProfitOperationCompleted Is Nothing) Then
                Me.GetUndMedidaByCodigoProfitOperationCompleted = AddressOf Me.OnGetUndMedidaByCodigoProfitOperationCompleted
            End If
            ' The two-element array mirrors the synchronous call's argument order exactly.
            Me.InvokeAsync("GetUndMedidaByCodigoProfit", New Object() {CodUndMed, CodArticulo}, Me.GetUndMedidaByCodigoProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the two-argument lookup.
        ''' </summary>
        Private Sub OnGetUndMedidaByCodigoProfitOperationCompleted(ByVal arg As Object)
            ' Builds no event args when nobody listens.
            If (Not (Me.GetUndMedidaByCodigoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the outcome on to subscribers.
                RaiseEvent GetUndMedidaByCodigoProfitCompleted(Me, New GetUndMedidaByCodigoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/GetUndMedGrpUMAsignadaArticulo", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUndMedGrpUMAsignadaArticulo(ByVal CodGrpUndMed As String, ByVal CodUndMed As String) As Boolean
            ' Sends the group code first and the unit code second. The reply is a single yes/no
            ' value.
            Dim results() As Object = Me.Invoke("GetUndMedGrpUMAsignadaArticulo", New Object() {CodGrpUndMed, CodUndMed})
            ' As in the other boolean operations, a Nothing result converts to False under Option
            ' Strict Off.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUndMedGrpUMAsignadaArticuloAsync(ByVal CodGrpUndMed As String, ByVal CodUndMed As String)
            ' Forwards both codes and Nothing as userState.
            Me.GetUndMedGrpUMAsignadaArticuloAsync(CodGrpUndMed, CodUndMed, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUndMedGrpUMAsignadaArticuloAsync(ByVal CodGrpUndMed As String, ByVal CodUndMed As String, ByVal userState As Object)
            ' Caches the GetUndMedGrpUMAsignadaArticulo callback.
            If (Me.GetUndMedGrpUMAsignadaArticuloOperationCompleted Is Nothing) Then
                Me.GetUndMedGrpUMAsignadaArticuloOperationCompleted = AddressOf Me.OnGetUndMedGrpUMAsignadaArticuloOperationCompleted
            End If
            ' Argument order here must match the synchronous GetUndMedGrpUMAsignadaArticulo
            ' signature.
            Me.InvokeAsync("GetUndMedGrpUMAsignadaArticulo", New Object() {CodGrpUndMed, CodUndMed}, Me.GetUndMedGrpUMAsignadaArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completed yes/no check.
        ''' </summary>
        Private Sub OnGetUndMedGrpUMAsignadaArticuloOperationCompleted(ByVal arg As Object)
            ' Skipped when no handler is attached.
            If (Not (Me.GetUndMedGrpUMAsignadaArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The boolean stays inside Results, wrapped in the operation-specific event args.
                RaiseEvent GetUndMedGrpUMAsignadaArticuloCompleted(Me, New GetUndMedGrpUMAsignadaArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/GetGrupoUndMedidaAsignado", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoUndMedidaAsignado(ByVal CodGrpUndMed As String) As Boolean
            ' Single-argument yes/no check keyed by the group code.
            Dim results() As Object = Me.Invoke("GetGrupoUndMedidaAsignado", New Object() {CodGrpUndMed})
            ' A missing result reads as False rather than throwing an error.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetGrupoUndMedidaAsignadoAsync(ByVal CodGrpUndMed As String)
            ' Forwards Nothing as userState.
            Me.GetGrupoUndMedidaAsignadoAsync(CodGrpUndMed, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetGrupoUndMedidaAsignadoAsync(ByVal CodGrpUndMed As String, ByVal userState As Object)
            ' Caches the GetGrupoUndMedidaAsignado callback.
            If (Me.GetGrupoUndMedidaAsignadoOperationCompleted Is Nothing) Then
                Me.GetGrupoUndMedidaAsignadoOperationCompleted = AddressOf Me.OnGetGrupoUndMedidaAsignadoOperationCompleted
            End If
            ' Runs the check asynchronously.
            Me.InvokeAsync("GetGrupoUndMedidaAsignado", New Object() {CodGrpUndMed}, Me.GetGrupoUndMedidaAsignadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the group check.
        ''' </summary>
        Private Sub OnGetGrupoUndMedidaAsignadoOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no subscriber exists.
            If (Not (Me.GetGrupoUndMedidaAsignadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome to subscribers.
                RaiseEvent GetGrupoUndMedidaAsignadoCompleted(Me, New GetGrupoUndMedidaAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/CreateUpdateGrupoUndMedida", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateGrupoUndMedida(ByVal DatosGrpUndMed As System.Data.DataSet) As String
            ' The whole DataSet, with its tables and rows, is serialized into the request body. In
            ' this blocking form that happens before Invoke returns, so the DataSet can be changed
            ' safely after the call without affecting what was sent.
            Dim results() As Object = Me.Invoke("CreateUpdateGrupoUndMedida", New Object() {DatosGrpUndMed})
            ' The service's text reply is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateGrupoUndMedidaAsync(ByVal DatosGrpUndMed As System.Data.DataSet)
            ' Forwards the DataSet and Nothing as userState.
            Me.CreateUpdateGrupoUndMedidaAsync(DatosGrpUndMed, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateGrupoUndMedidaAsync(ByVal DatosGrpUndMed As System.Data.DataSet, ByVal userState As Object)
            ' Caches the CreateUpdateGrupoUndMedida callback.
            If (Me.CreateUpdateGrupoUndMedidaOperationCompleted Is Nothing) Then
                Me.CreateUpdateGrupoUndMedidaOperationCompleted = AddressOf Me.OnCreateUpdateGrupoUndMedidaOperationCompleted
            End If
            ' The same DataSet reference is handed to InvokeAsync, so a caller that keeps changing
            ' it should wait for the Completed event first.
            Me.InvokeAsync("CreateUpdateGrupoUndMedida", New Object() {DatosGrpUndMed}, Me.CreateUpdateGrupoUndMedidaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of the DataSet upload.
        ''' </summary>
        Private Sub OnCreateUpdateGrupoUndMedidaOperationCompleted(ByVal arg As Object)
            ' Skipped when CreateUpdateGrupoUndMedidaCompleted has no handlers.
            If (Not (Me.CreateUpdateGrupoUndMedidaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any service fault arrives in Error together with the other status fields.
                RaiseEvent CreateUpdateGrupoUndMedidaCompleted(Me, New CreateUpdateGrupoUndMedidaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/DeleteGrupoUndMedida", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteGrupoUndMedida(ByVal CodGrpUndMed As String) As String
            ' Sends the group code for deletion. The reply is a single text value.
            Dim results() As Object = Me.Invoke("DeleteGrupoUndMedida", New Object() {CodGrpUndMed})
            ' The text reply is returned as is.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteGrupoUndMedidaAsync(ByVal CodGrpUndMed As String)
            ' Forwards Nothing as userState.
            Me.DeleteGrupoUndMedidaAsync(CodGrpUndMed, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteGrupoUndMedidaAsync(ByVal CodGrpUndMed As String, ByVal userState As Object)
            ' Caches the DeleteGrupoUndMedida callback.
            If (Me.DeleteGrupoUndMedidaOperationCompleted Is Nothing) Then
                Me.DeleteGrupoUndMedidaOperationCompleted = AddressOf Me.OnDeleteGrupoUndMedidaOperationCompleted
            End If
            ' Starts the delete without waiting for the reply.
            Me.InvokeAsync("DeleteGrupoUndMedida", New Object() {CodGrpUndMed}, Me.DeleteGrupoUndMedidaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the group delete.
        ''' </summary>
        Private Sub OnDeleteGrupoUndMedidaOperationCompleted(ByVal arg As Object)
            ' No event is raised when nobody is subscribed.
            If (Not (Me.DeleteGrupoUndMedidaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome to subscribers.
                RaiseEvent DeleteGrupoUndMedidaCompleted(Me, New DeleteGrupoUndMedidaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://backoffice.example/GetGruposUnidadesMedida", RequestNamespace:="http://backoffice.example/", ResponseNamespace:="http://backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGruposUnidadesMedida() As System.Data.DataSet
            ' The request carries no parameters, so the empty array yields an empty wrapped
            ' request element.
            Dim results() As Object = Me.Invoke("GetGruposUnidadesMedida", New Object(-1) {})
            ' The first result element is cast to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetGruposUnidadesMedidaAsync()
            ' Passes Nothing as userState to the overload that accepts one.
            Me.GetGruposUnidadesMedidaAsync(Nothing)
        End Sub
        
    End Class
    
End Namespace
