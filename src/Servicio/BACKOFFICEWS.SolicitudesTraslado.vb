' Client-side SOAP proxy calls for a remote service, added to a partial class that derives from
' SoapHttpClientProtocol; the calls cover transfer requests, stock lookups and replenishment
' records. Most operations come as three parts: a blocking function that passes the operation name
' and an argument array to Invoke and casts the first result, a short Async overload that forwards
' Nothing as userState, and a full Async overload that lazily stores a callback delegate and calls
' InvokeAsync. When an asynchronous call ends, the base class hands an InvokeCompletedEventArgs to
' the private handler for that operation. The handler wraps it in an operation-specific EventArgs
' and raises the matching Completed event. Each operation's delegate field and event are shared by
' all calls made on one proxy instance.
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
        ''' Starts the request for the next correlative number of a branch and returns at once. The
        ''' answer arrives only through the GetNextSolicitudTrasladoCorrelativoCompleted event, so
        ''' handlers must be attached before calling. userState is handed back in the event
        ''' arguments, which lets a caller tell overlapping calls apart; it is also the key that the
        ''' base class's CancelAsync uses.
        ''' </summary>
        Public Overloads Sub GetNextSolicitudTrasladoCorrelativoAsync(ByVal Codsucursal As String, ByVal userState As Object)
            ' The callback delegate is built on first use and then kept, so every later call on
            ' this instance passes the same delegate object instead of allocating a new one.
            If (Me.GetNextSolicitudTrasladoCorrelativoOperationCompleted Is Nothing) Then
                ' The field must be set before InvokeAsync runs, because InvokeAsync receives the
                ' delegate as the routine to call when the operation ends.
                Me.GetNextSolicitudTrasladoCorrelativoOperationCompleted = AddressOf Me.OnGetNextSolicitudTrasladoCorrelativoOperationCompleted
            End If
            ' The name string must match the name of the proxy method that carries the
            ' SoapDocumentMethod attribute, because the base class looks up the serialization
            ' metadata by that name. The array must follow that method's parameter order, since
            ' arguments are mapped by position.
            Me.InvokeAsync("GetNextSolicitudTrasladoCorrelativo", New Object() {Codsucursal}, Me.GetNextSolicitudTrasladoCorrelativoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback given to InvokeAsync. The base class posts it through the
        ''' SynchronizationContext captured when the call started, so in a UI application it runs on
        ''' the thread that began the request.
        ''' </summary>
        Private Sub OnGetNextSolicitudTrasladoCorrelativoOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field that VB generates for the event. When nobody is
            ' subscribed, the event arguments are never built and the result is dropped.
            If (Not (Me.GetNextSolicitudTrasladoCorrelativoCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs to this callback, so the cast
                ' from Object matches what InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the raw object array from the response. Error is set when the call
                ' failed, whether from transport or from a SOAP fault, and Cancelled is set after
                ' CancelAsync; subscribers should check both before reading the result.
                RaiseEvent GetNextSolicitudTrasladoCorrelativoCompleted(Me, New GetNextSolicitudTrasladoCorrelativoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first argument is the SOAPAction value sent with the request. The namespaces qualify
        ''' the request and response elements, and Literal with Wrapped puts the parameters as child
        ''' elements of one wrapper element named after the operation. All of these must agree with
        ''' what the service expects, or the call will not bind to the server-side operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSolicitudTrasladoMercanciaById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSolicitudTrasladoMercanciaById(ByVal NDocumento As String) As System.Data.DataSet
            ' Invoke serializes the document number, sends the request and blocks the calling
            ' thread until the response is read. A SOAP fault is raised as a SoapException, and a
            ' network failure as a WebException.
            Dim results() As Object = Me.Invoke("GetSolicitudTrasladoMercanciaById", New Object() {NDocumento})
            ' Element 0 of the results array holds the return value, already deserialized to the
            ' declared DataSet type, so the cast only restores the static type.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no state. With Nothing as userState, a Completed handler
        ''' cannot tell two concurrent calls of this operation apart.
        ''' </summary>
        Public Overloads Sub GetSolicitudTrasladoMercanciaByIdAsync(ByVal NDocumento As String)
            Me.GetSolicitudTrasladoMercanciaByIdAsync(NDocumento, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the lookup by document number. The DataSet arrives in the event
        ''' arguments of GetSolicitudTrasladoMercanciaByIdCompleted, not as a return value.
        ''' </summary>
        Public Overloads Sub GetSolicitudTrasladoMercanciaByIdAsync(ByVal NDocumento As String, ByVal userState As Object)
            ' Same lazy one-time setup of the callback delegate as the other operations; it is
            ' reused for every later call of this operation on the instance.
            If (Me.GetSolicitudTrasladoMercanciaByIdOperationCompleted Is Nothing) Then
                Me.GetSolicitudTrasladoMercanciaByIdOperationCompleted = AddressOf Me.OnGetSolicitudTrasladoMercanciaByIdOperationCompleted
            End If
            ' The operation name is shared with the blocking function above, so renaming that
            ' function without changing this string would break both the blocking call and the
            ' asynchronous call.
            Me.InvokeAsync("GetSolicitudTrasladoMercanciaById", New Object() {NDocumento}, Me.GetSolicitudTrasladoMercanciaByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished GetSolicitudTrasladoMercanciaById call, whether it succeeded,
        ''' failed or was cancelled; the outcome is carried in the arguments rather than thrown.
        ''' </summary>
        Private Sub OnGetSolicitudTrasladoMercanciaByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSolicitudTrasladoMercanciaByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSolicitudTrasladoMercanciaByIdCompleted(Me, New GetSolicitudTrasladoMercanciaByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wire contract for the branch-wide listing. Like the other operations, it is bound to the
        ''' service by the action and the namespaces, not by this method's name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSolicitudTrasladoMercanciaSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSolicitudTrasladoMercanciaSelectAll(ByVal CodSucursal As String) As System.Data.DataSet
            ' The branch code is the only argument. Any filtering is done by the service, and the
            ' whole result comes back as one DataSet in a single response.
            Dim results() As Object = Me.Invoke("GetSolicitudTrasladoMercanciaSelectAll", New Object() {CodSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Shorthand that forwards Nothing as userState to the full overload below.
        ''' </summary>
        Public Overloads Sub GetSolicitudTrasladoMercanciaSelectAllAsync(ByVal CodSucursal As String)
            Me.GetSolicitudTrasladoMercanciaSelectAllAsync(CodSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the branch listing without blocking. The DataSet is delivered through
        ''' GetSolicitudTrasladoMercanciaSelectAllCompleted.
        ''' </summary>
        Public Overloads Sub GetSolicitudTrasladoMercanciaSelectAllAsync(ByVal CodSucursal As String, ByVal userState As Object)
            If (Me.GetSolicitudTrasladoMercanciaSelectAllOperationCompleted Is Nothing) Then
                Me.GetSolicitudTrasladoMercanciaSelectAllOperationCompleted = AddressOf Me.OnGetSolicitudTrasladoMercanciaSelectAllOperationCompleted
            End If
            ' Passes the stored delegate, so the handler below receives the outcome of this
            ' request.
            Me.InvokeAsync("GetSolicitudTrasladoMercanciaSelectAll", New Object() {CodSucursal}, Me.GetSolicitudTrasladoMercanciaSelectAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached to GetSolicitudTrasladoMercanciaSelectAllCompleted, the
        ''' finished result is dropped silently.
        ''' </summary>
        Private Sub OnGetSolicitudTrasladoMercanciaSelectAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSolicitudTrasladoMercanciaSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSolicitudTrasladoMercanciaSelectAllCompleted(Me, New GetSolicitudTrasladoMercanciaSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole DataSet plus a preliminary document number, and receives a string array
        ''' back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateSolicitudTrasladoMercancia", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateSolicitudTrasladoMercancia(ByVal DatosSolicitudTraslado As System.Data.DataSet, ByVal NumDocPreliminar As String) As String()
            ' The DataSet goes as a parameter, and the XmlSerializer writes its schema together
            ' with its data. Very large DataSets therefore make large request bodies and block
            ' this thread for longer.
            Dim results() As Object = Me.Invoke("CreateUpdateSolicitudTrasladoMercancia", New Object() {DatosSolicitudTraslado, NumDocPreliminar})
            ' The response holds a sequence of strings, which is deserialized into the String()
            ' given as element 0.
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateUpdateSolicitudTrasladoMercanciaAsync(ByVal DatosSolicitudTraslado As System.Data.DataSet, ByVal NumDocPreliminar As String)
            Me.CreateUpdateSolicitudTrasladoMercanciaAsync(DatosSolicitudTraslado, NumDocPreliminar, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous create-or-update. The object array holds a reference to the caller's
        ''' DataSet until the request is written.
        ''' </summary>
        Public Overloads Sub CreateUpdateSolicitudTrasladoMercanciaAsync(ByVal DatosSolicitudTraslado As System.Data.DataSet, ByVal NumDocPreliminar As String, ByVal userState As Object)
            If (Me.CreateUpdateSolicitudTrasladoMercanciaOperationCompleted Is Nothing) Then
                Me.CreateUpdateSolicitudTrasladoMercanciaOperationCompleted = AddressOf Me.OnCreateUpdateSolicitudTrasladoMercanciaOperationCompleted
            End If
            ' Both arguments go in the order DatosSolicitudTraslado, NumDocPreliminar, which must
            ' match the parameter order of the blocking function above.
            Me.InvokeAsync("CreateUpdateSolicitudTrasladoMercancia", New Object() {DatosSolicitudTraslado, NumDocPreliminar}, Me.CreateUpdateSolicitudTrasladoMercanciaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CreateUpdateSolicitudTrasladoMercanciaCompleted carrying the string array result,
        ''' or the error when the call failed.
        ''' </summary>
        Private Sub OnCreateUpdateSolicitudTrasladoMercanciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateSolicitudTrasladoMercanciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateSolicitudTrasladoMercanciaCompleted(Me, New CreateUpdateSolicitudTrasladoMercanciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Contract for deleting a preliminary request by document number. The result is a single
        ''' string produced by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteSolicitudTrasladoPreliminarById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSolicitudTrasladoPreliminarById(ByVal NumDoc As String) As String
            ' Blocking call with the document number as its only parameter.
            Dim results() As Object = Me.Invoke("DeleteSolicitudTrasladoPreliminarById", New Object() {NumDoc})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub DeleteSolicitudTrasladoPreliminarByIdAsync(ByVal NumDoc As String)
            Me.DeleteSolicitudTrasladoPreliminarByIdAsync(NumDoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous delete. The outcome string arrives in
        ''' DeleteSolicitudTrasladoPreliminarByIdCompleted.
        ''' </summary>
        Public Overloads Sub DeleteSolicitudTrasladoPreliminarByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            If (Me.DeleteSolicitudTrasladoPreliminarByIdOperationCompleted Is Nothing) Then
                Me.DeleteSolicitudTrasladoPreliminarByIdOperationCompleted = AddressOf Me.OnDeleteSolicitudTrasladoPreliminarByIdOperationCompleted
            End If
            ' Uses the lazily stored callback, so the completion handler below runs when the
            ' request ends.
            Me.InvokeAsync("DeleteSolicitudTrasladoPreliminarById", New Object() {NumDoc}, Me.DeleteSolicitudTrasladoPreliminarByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the InvokeCompletedEventArgs for subscribers of
        ''' DeleteSolicitudTrasladoPreliminarByIdCompleted.
        ''' </summary>
        Private Sub OnDeleteSolicitudTrasladoPreliminarByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteSolicitudTrasladoPreliminarByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteSolicitudTrasladoPreliminarByIdCompleted(Me, New DeleteSolicitudTrasladoPreliminarByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Contract for marking a request header with the comment and the user data given. The four
        ''' string parameters travel as four wrapped child elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNORVALOR_SolicitudTrasladoHDRAnuladoById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNORVALOR_SolicitudTrasladoHDRAnuladoById(ByVal NumDoc As String, ByVal Comentario As String, ByVal Usuario As String, ByVal NomUsuario As String) As String
            ' The four strings are positional. For example, swapping Usuario and NomUsuario in
            ' this array would still compile, but it would send each value under the other's
            ' element.
            Dim results() As Object = Me.Invoke("UpdateNORVALOR_SolicitudTrasladoHDRAnuladoById", New Object() {NumDoc, Comentario, Usuario, NomUsuario})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without state; forwards Nothing.
        ''' </summary>
        Public Overloads Sub UpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdAsync(ByVal NumDoc As String, ByVal Comentario As String, ByVal Usuario As String, ByVal NomUsuario As String)
            Me.UpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdAsync(NumDoc, Comentario, Usuario, NomUsuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form with the same four positional strings plus userState.
        ''' </summary>
        Public Overloads Sub UpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdAsync(ByVal NumDoc As String, ByVal Comentario As String, ByVal Usuario As String, ByVal NomUsuario As String, ByVal userState As Object)
            If (Me.UpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdOperationCompleted Is Nothing) Then
                Me.UpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdOperationCompleted = AddressOf Me.OnUpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdOperationCompleted
            End If
            ' The array order here must stay identical to the blocking call's order.
            Me.InvokeAsync("UpdateNORVALOR_SolicitudTrasladoHDRAnuladoById", New Object() {NumDoc, Comentario, Usuario, NomUsuario}, Me.UpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routing for the header update; the string result reaches subscribers inside
        ''' the event arguments.
        ''' </summary>
        Private Sub OnUpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdCompleted(Me, New UpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Contract for listing pending requests addressed to a destination branch.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSolicitudesTrasladosMercanciaPorProcesarAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSolicitudesTrasladosMercanciaPorProcesarAll(ByVal CodSucursalDestino As String) As System.Data.DataSet
            ' The destination branch code is the only argument, and a DataSet is returned.
            Dim results() As Object = Me.Invoke("GetSolicitudesTrasladosMercanciaPorProcesarAll", New Object() {CodSucursalDestino})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetSolicitudesTrasladosMercanciaPorProcesarAllAsync(ByVal CodSucursalDestino As String)
            Me.GetSolicitudesTrasladosMercanciaPorProcesarAllAsync(CodSucursalDestino, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous listing of pending requests for the destination branch.
        ''' </summary>
        Public Overloads Sub GetSolicitudesTrasladosMercanciaPorProcesarAllAsync(ByVal CodSucursalDestino As String, ByVal userState As Object)
            If (Me.GetSolicitudesTrasladosMercanciaPorProcesarAllOperationCompleted Is Nothing) Then
                Me.GetSolicitudesTrasladosMercanciaPorProcesarAllOperationCompleted = AddressOf Me.OnGetSolicitudesTrasladosMercanciaPorProcesarAllOperationCompleted
            End If
            ' Starts the call; the method returns before any network traffic has finished.
            Me.InvokeAsync("GetSolicitudesTrasladosMercanciaPorProcesarAll", New Object() {CodSucursalDestino}, Me.GetSolicitudesTrasladosMercanciaPorProcesarAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetSolicitudesTrasladosMercanciaPorProcesarAllCompleted only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnGetSolicitudesTrasladosMercanciaPorProcesarAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSolicitudesTrasladosMercanciaPorProcesarAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSolicitudesTrasladosMercanciaPorProcesarAllCompleted(Me, New GetSolicitudesTrasladosMercanciaPorProcesarAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Contract for fetching one pending request by document number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSolicitudTrasladoMercanciaPorProcesarById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSolicitudTrasladoMercanciaPorProcesarById(ByVal NumDoc As String) As System.Data.DataSet
            ' A blocking single-document lookup that returns a DataSet.
            Dim results() As Object = Me.Invoke("GetSolicitudTrasladoMercanciaPorProcesarById", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub GetSolicitudTrasladoMercanciaPorProcesarByIdAsync(ByVal NumDoc As String)
            Me.GetSolicitudTrasladoMercanciaPorProcesarByIdAsync(NumDoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form; the DataSet arrives via
        ''' GetSolicitudTrasladoMercanciaPorProcesarByIdCompleted.
        ''' </summary>
        Public Overloads Sub GetSolicitudTrasladoMercanciaPorProcesarByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            If (Me.GetSolicitudTrasladoMercanciaPorProcesarByIdOperationCompleted Is Nothing) Then
                Me.GetSolicitudTrasladoMercanciaPorProcesarByIdOperationCompleted = AddressOf Me.OnGetSolicitudTrasladoMercanciaPorProcesarByIdOperationCompleted
            End If
            Me.InvokeAsync("GetSolicitudTrasladoMercanciaPorProcesarById", New Object() {NumDoc}, Me.GetSolicitudTrasladoMercanciaPorProcesarByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other completion handlers: it casts the base-class arguments and
        ''' raises the typed event.
        ''' </summary>
        Private Sub OnGetSolicitudTrasladoMercanciaPorProcesarByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSolicitudTrasladoMercanciaPorProcesarByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSolicitudTrasladoMercanciaPorProcesarByIdCompleted(Me, New GetSolicitudTrasladoMercanciaPorProcesarByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Contract for searching requests by destination branch code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBuscarSolicitudesSelectAll_To_TrasladoMercancia", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBuscarSolicitudesSelectAll_To_TrasladoMercancia(ByVal CodSucursalDestino As String) As System.Data.DataSet
            ' One argument, with the DataSet returned in element 0.
            Dim results() As Object = Me.Invoke("GetBuscarSolicitudesSelectAll_To_TrasladoMercancia", New Object() {CodSucursalDestino})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaAsync(ByVal CodSucursalDestino As String)
            Me.GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaAsync(CodSucursalDestino, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous search; the result comes through
        ''' GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaCompleted.
        ''' </summary>
        Public Overloads Sub GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaAsync(ByVal CodSucursalDestino As String, ByVal userState As Object)
            If (Me.GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaOperationCompleted Is Nothing) Then
                Me.GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaOperationCompleted = AddressOf Me.OnGetBuscarSolicitudesSelectAll_To_TrasladoMercanciaOperationCompleted
            End If
            Me.InvokeAsync("GetBuscarSolicitudesSelectAll_To_TrasladoMercancia", New Object() {CodSucursalDestino}, Me.GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the search operation.
        ''' </summary>
        Private Sub OnGetBuscarSolicitudesSelectAll_To_TrasladoMercanciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaCompleted(Me, New GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Contract for reading transfer data derived from a request by its document number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTrasladoMercanciaFromSolicitudById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTrasladoMercanciaFromSolicitudById(ByVal NumDoc As String) As System.Data.DataSet
            ' A blocking call that returns a DataSet.
            Dim results() As Object = Me.Invoke("GetTrasladoMercanciaFromSolicitudById", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTrasladoMercanciaFromSolicitudByIdAsync(ByVal NumDoc As String)
            Me.GetTrasladoMercanciaFromSolicitudByIdAsync(NumDoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the same lookup.
        ''' </summary>
        Public Overloads Sub GetTrasladoMercanciaFromSolicitudByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            If (Me.GetTrasladoMercanciaFromSolicitudByIdOperationCompleted Is Nothing) Then
                Me.GetTrasladoMercanciaFromSolicitudByIdOperationCompleted = AddressOf Me.OnGetTrasladoMercanciaFromSolicitudByIdOperationCompleted
            End If
            Me.InvokeAsync("GetTrasladoMercanciaFromSolicitudById", New Object() {NumDoc}, Me.GetTrasladoMercanciaFromSolicitudByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetTrasladoMercanciaFromSolicitudByIdCompleted with the wrapped outcome.
        ''' </summary>
        Private Sub OnGetTrasladoMercanciaFromSolicitudByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTrasladoMercanciaFromSolicitudByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTrasladoMercanciaFromSolicitudByIdCompleted(Me, New GetTrasladoMercanciaFromSolicitudByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Contract for setting a request's document status. Both values travel as strings, so the
        ''' service decides which status values are valid.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateDocStatusSolicitudTraslado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDocStatusSolicitudTraslado(ByVal NumDoc As String, ByVal DocStatus As String) As String
            ' The argument order is NumDoc, then DocStatus.
            Dim results() As Object = Me.Invoke("UpdateDocStatusSolicitudTraslado", New Object() {NumDoc, DocStatus})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateDocStatusSolicitudTrasladoAsync(ByVal NumDoc As String, ByVal DocStatus As String)
            Me.UpdateDocStatusSolicitudTrasladoAsync(NumDoc, DocStatus, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous status update; the string result arrives in
        ''' UpdateDocStatusSolicitudTrasladoCompleted.
        ''' </summary>
        Public Overloads Sub UpdateDocStatusSolicitudTrasladoAsync(ByVal NumDoc As String, ByVal DocStatus As String, ByVal userState As Object)
            If (Me.UpdateDocStatusSolicitudTrasladoOperationCompleted Is Nothing) Then
                Me.UpdateDocStatusSolicitudTrasladoOperationCompleted = AddressOf Me.OnUpdateDocStatusSolicitudTrasladoOperationCompleted
            End If
            Me.InvokeAsync("UpdateDocStatusSolicitudTraslado", New Object() {NumDoc, DocStatus}, Me.UpdateDocStatusSolicitudTrasladoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the status update.
        ''' </summary>
        Private Sub OnUpdateDocStatusSolicitudTrasladoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDocStatusSolicitudTrasladoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDocStatusSolicitudTrasladoCompleted(Me, New UpdateDocStatusSolicitudTrasladoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Contract for querying available units of an article. The return value is a single
        ''' Decimal, not a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUnidadesDisponiblesGalpon", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUnidadesDisponiblesGalpon(ByVal Articulo As String) As Decimal
            ' Sends the article code and waits for the numeric answer.
            Dim results() As Object = Me.Invoke("GetUnidadesDisponiblesGalpon", New Object() {Articulo})
            ' Element 0 holds a boxed Decimal, and CType unboxes it. An xs:decimal value is
            ' carried as text, so no floating-point rounding is involved.
            Return CType(results(0),Decimal)
        End Function
        
        Public Overloads Sub GetUnidadesDisponiblesGalponAsync(ByVal Articulo As String)
            Me.GetUnidadesDisponiblesGalponAsync(Articulo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form; the Decimal reaches subscribers through
        ''' GetUnidadesDisponiblesGalponCompleted.
        ''' </summary>
        Public Overloads Sub GetUnidadesDisponiblesGalponAsync(ByVal Articulo As String, ByVal userState As Object)
            If (Me.GetUnidadesDisponiblesGalponOperationCompleted Is Nothing) Then
                Me.GetUnidadesDisponiblesGalponOperationCompleted = AddressOf Me.OnGetUnidadesDisponiblesGalponOperationCompleted
            End If
            Me.InvokeAsync("GetUnidadesDisponiblesGalpon", New Object() {Articulo}, Me.GetUnidadesDisponiblesGalponOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the units query.
        ''' </summary>
        Private Sub OnGetUnidadesDisponiblesGalponOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUnidadesDisponiblesGalponCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUnidadesDisponiblesGalponCompleted(Me, New GetUnidadesDisponiblesGalponCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Contract for updating a replenishment record's status with a date.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateEstatusReposicion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateEstatusReposicion(ByVal Codigo As String, ByVal FechaReposicion As Date) As String
            ' The Date is written as an xs:dateTime. Its Kind decides whether a time-zone offset
            ' is included, so the same wall-clock value can be read differently by the server
            ' depending on how the caller built it.
            Dim results() As Object = Me.Invoke("UpdateEstatusReposicion", New Object() {Codigo, FechaReposicion})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateEstatusReposicionAsync(ByVal Codigo As String, ByVal FechaReposicion As Date)
            Me.UpdateEstatusReposicionAsync(Codigo, FechaReposicion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form taking the same code and date.
        ''' </summary>
        Public Overloads Sub UpdateEstatusReposicionAsync(ByVal Codigo As String, ByVal FechaReposicion As Date, ByVal userState As Object)
            If (Me.UpdateEstatusReposicionOperationCompleted Is Nothing) Then
                Me.UpdateEstatusReposicionOperationCompleted = AddressOf Me.OnUpdateEstatusReposicionOperationCompleted
            End If
            Me.InvokeAsync("UpdateEstatusReposicion", New Object() {Codigo, FechaReposicion}, Me.UpdateEstatusReposicionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateEstatusReposicionCompleted with the string outcome.
        ''' </summary>
        Private Sub OnUpdateEstatusReposicionOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateEstatusReposicionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateEstatusReposicionCompleted(Me, New UpdateEstatusReposicionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Contract for deleting a replenishment record by its code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteReposicion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteReposicion(ByVal Codigo As String) As String
            ' A blocking delete with one argument.
            Dim results() As Object = Me.Invoke("DeleteReposicion", New Object() {Codigo})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub DeleteReposicionAsync(ByVal Codigo As String)
            Me.DeleteReposicionAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous delete of a replenishment record. Like the other async overloads, it
        ''' creates its callback delegate on first use.
        ''' </summary>
        Public Overloads Sub DeleteReposicionAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.DeleteReposicionOperationCompleted Is Nothing) Then
                Me.DeleteReposicionOperationCompleted = AddressOf Me.OnDeleteReposicionOperationCompleted
            End If
            ' Starts the delete. Its outcome is routed through
            ' OnDeleteReposicionOperationCompleted via the stored delegate.
            Me.InvokeAsync("DeleteReposicion", New Object() {Codigo}, Me.DeleteReposicionOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
