' Exposes remote SOAP operations of a web-service client proxy, one operation at a time and always
' through the same pattern. A blocking function passes the operation name and an argument array to
' Invoke and casts the first returned value to a String or a DataSet. A pair of Async overloads
' starts the same call through InvokeAsync; the shorter one only forwards a Nothing userState to
' the longer one. A private completion handler turns the base class's InvokeCompletedEventArgs
' into an operation-specific Completed event. The name string, the argument order and the
' SoapDocumentMethod attribute together decide the wrapped request and response elements, so they
' must stay in step with the service.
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
        ''' Completion callback for an asynchronous GetNextIdRepartidor call. The base class passes
        ''' it an InvokeCompletedEventArgs typed only as Object, which is why the handler casts
        ''' before reading anything.
        ''' </summary>
        Private Sub OnGetNextIdRepartidorOperationCompleted(ByVal arg As Object)
            ' GetNextIdRepartidorCompletedEvent is the backing delegate VB creates for the
            ' GetNextIdRepartidorCompleted event. When it is Nothing, no one has subscribed, and
            ' the results, any error and the user state are dropped without raising anything.
            If (Not (Me.GetNextIdRepartidorCompletedEvent) Is Nothing) Then
                ' The cast is required because Results, Error, Cancelled and UserState are only
                ' reachable on the typed arguments, not on the Object parameter.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded as data rather than thrown, so a failed remote
                ' call reaches subscribers inside the event arguments instead of as an exception
                ' on this callback.
                RaiseEvent GetNextIdRepartidorCompleted(Me, New GetNextIdRepartidorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertOrUpdateRepartidor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function InsertOrUpdateRepartidor(ByVal Codigo As String, ByVal Nombre As String, ByVal Bloqueado As Boolean, ByVal Usuario As String, ByVal PorcComision As Decimal, ByVal Telefono As String) As String
            ' Invoke finds the InvokeOrUpdateRepartidor metadata by this name string, so renaming
            ' the function without changing the string breaks the call. The six values are matched
            ' to the method's parameters by index, so they must stay in declared order. Bloqueado
            ' and PorcComision are boxed into the Object array. Invoke blocks until the reply
            ' arrives and throws on a SOAP fault or a transport failure.
            Dim results() As Object = Me.Invoke("InsertOrUpdateRepartidor", New Object() {Codigo, Nombre, Bloqueado, Usuario, PorcComision, Telefono})
            ' Element 0 of the results array holds the operation's return value. If the reply
            ' carries no value, the element is Nothing and the cast yields a Nothing string rather
            ' than an empty one.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertOrUpdateRepartidorAsync(ByVal Codigo As String, ByVal Nombre As String, ByVal Bloqueado As Boolean, ByVal Usuario As String, ByVal PorcComision As Decimal, ByVal Telefono As String)
            ' Passing Nothing as userState means completion events from overlapping calls made
            ' through this overload cannot be told apart by their UserState.
            Me.InsertOrUpdateRepartidorAsync(Codigo, Nombre, Bloqueado, Usuario, PorcComision, Telefono, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertOrUpdateRepartidorAsync(ByVal Codigo As String, ByVal Nombre As String, ByVal Bloqueado As Boolean, ByVal Usuario As String, ByVal PorcComision As Decimal, ByVal Telefono As String, ByVal userState As Object)
            ' The callback delegate is built only on the first asynchronous call and then kept in
            ' the field. Later calls reuse that one delegate instead of allocating a new one each
            ' time.
            If (Me.InsertOrUpdateRepartidorOperationCompleted Is Nothing) Then
                Me.InsertOrUpdateRepartidorOperationCompleted = AddressOf Me.OnInsertOrUpdateRepartidorOperationCompleted
            End If
            ' Returns as soon as the request is started. The outcome arrives later through
            ' OnInsertOrUpdateRepartidorOperationCompleted, and userState is carried back
            ' unchanged in the event arguments.
            Me.InvokeAsync("InsertOrUpdateRepartidor", New Object() {Codigo, Nombre, Bloqueado, Usuario, PorcComision, Telefono}, Me.InsertOrUpdateRepartidorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for InsertOrUpdateRepartidor. It follows the same guard, cast and
        ''' raise steps as the other handlers, with the raw results array as payload.
        ''' </summary>
        Private Sub OnInsertOrUpdateRepartidorOperationCompleted(ByVal arg As Object)
            ' Skipping the raise when the backing delegate is Nothing avoids building event
            ' arguments that no handler would read.
            If (Not (Me.InsertOrUpdateRepartidorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments receive the whole Results array uncast, unlike the blocking
                ' InsertOrUpdateRepartidor, which casts element 0 itself.
                RaiseEvent InsertOrUpdateRepartidorCompleted(Me, New InsertOrUpdateRepartidorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTipoFormaPagoAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetTipoFormaPagoAll() As System.Data.DataSet
            ' New Object(-1) {} creates an empty array: an upper bound of -1 gives zero elements,
            ' matching the empty parameter list of GetTipoFormaPagoAll.
            Dim results() As Object = Me.Invoke("GetTipoFormaPagoAll", New Object(-1) {})
            ' The DataSet is built from the response, so its tables and columns come from the
            ' service and nothing here fixes their shape.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTipoFormaPagoAllAsync()
            ' Forwards with a Nothing userState. Callers that need to match results to requests,
            ' or to pass a state to CancelAsync, should use the other overload.
            Me.GetTipoFormaPagoAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTipoFormaPagoAllAsync(ByVal userState As Object)
            ' Assigned lazily, so the delegate field stays Nothing until the first asynchronous
            ' GetTipoFormaPagoAll call.
            If (Me.GetTipoFormaPagoAllOperationCompleted Is Nothing) Then
                Me.GetTipoFormaPagoAllOperationCompleted = AddressOf Me.OnGetTipoFormaPagoAllOperationCompleted
            End If
            ' The empty argument array must match the empty parameter list that InvokeAsync finds
            ' under the same name string as the blocking function.
            Me.InvokeAsync("GetTipoFormaPagoAll", New Object(-1) {}, Me.GetTipoFormaPagoAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTipoFormaPagoAllOperationCompleted(ByVal arg As Object)
            ' No subscriber means the retrieved DataSet is discarded, since the handler is the
            ' only route by which an asynchronous result leaves this class.
            If (Not (Me.GetTipoFormaPagoAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is reported here when the call was stopped through CancelAsync with
                ' the matching userState.
                RaiseEvent GetTipoFormaPagoAllCompleted(Me, New GetTipoFormaPagoAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFormasDePagoByTipoFormaPago", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetFormasDePagoByTipoFormaPago(ByVal TipoFormaPago As String) As System.Data.DataSet
            ' One string argument is passed. GetFormaPagoByTipo below takes the same single
            ' TipoFormaPago string, so only the operation name decides which of the two remote
            ' operations runs.
            Dim results() As Object = Me.Invoke("GetFormasDePagoByTipoFormaPago", New Object() {TipoFormaPago})
            ' A reply with no DataSet casts to Nothing, so callers must check for Nothing before
            ' reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFormasDePagoByTipoFormaPagoAsync(ByVal TipoFormaPago As String)
            ' Forwards the filter value unchanged with a Nothing userState.
            Me.GetFormasDePagoByTipoFormaPagoAsync(TipoFormaPago, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFormasDePagoByTipoFormaPagoAsync(ByVal TipoFormaPago As String, ByVal userState As Object)
            ' Creates the GetFormasDePagoByTipoFormaPago callback delegate once and reuses it on
            ' later calls.
            If (Me.GetFormasDePagoByTipoFormaPagoOperationCompleted Is Nothing) Then
                Me.GetFormasDePagoByTipoFormaPagoOperationCompleted = AddressOf Me.OnGetFormasDePagoByTipoFormaPagoOperationCompleted
            End If
            ' TipoFormaPago is the only element of the argument array, in the same position as in
            ' the blocking function's parameter list.
            Me.InvokeAsync("GetFormasDePagoByTipoFormaPago", New Object() {TipoFormaPago}, Me.GetFormasDePagoByTipoFormaPagoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormasDePagoByTipoFormaPagoOperationCompleted(ByVal arg As Object)
            ' The check reads the event's backing field directly, which VB allows only inside the
            ' declaring class.
            If (Not (Me.GetFormasDePagoByTipoFormaPagoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The user state passed to the Async overload comes back here through
                ' invokeArgs.UserState, so a caller can tell which filter produced a given result.
                RaiseEvent GetFormasDePagoByTipoFormaPagoCompleted(Me, New GetFormasDePagoByTipoFormaPagoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextFormasPagoNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetNextFormasPagoNumber() As String
            ' The call takes no arguments and returns a string produced by the service. Two
            ' callers asking at nearly the same time each make their own round trip, and nothing
            ' here coordinates them.
            Dim results() As Object = Me.Invoke("GetNextFormasPagoNumber", New Object(-1) {})
            ' The value is passed through as the service's text. No parsing into a number happens
            ' here, so any numeric handling is up to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextFormasPagoNumberAsync()
            ' Forwards with a Nothing userState.
            Me.GetNextFormasPagoNumberAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNextFormasPagoNumberAsync(ByVal userState As Object)
            ' Lazy creation keeps one OnGetNextFormasPagoNumberOperationCompleted delegate per
            ' proxy instance.
            If (Me.GetNextFormasPagoNumberOperationCompleted Is Nothing) Then
                Me.GetNextFormasPagoNumberOperationCompleted = AddressOf Me.OnGetNextFormasPagoNumberOperationCompleted
            End If
            ' The empty argument array matches the parameterless operation.
            Me.InvokeAsync("GetNextFormasPagoNumber", New Object(-1) {}, Me.GetNextFormasPagoNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextFormasPagoNumberOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the number fetched asynchronously is lost, because the handler
            ' does not store it anywhere on the proxy.
            If (Not (Me.GetNextFormasPagoNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextFormasPagoNumberCompleted(Me, New GetNextFormasPagoNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateCondicionPago", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function CreateUpdateCondicionPago(ByVal DatosFormaPago As System.Data.DataSet) As String
            ' The DataSet is serialized into the request body with its schema and rows. Its
            ' contents therefore decide what the service receives, and changes made to it after
            ' this call returns have no effect on the request.
            Dim results() As Object = Me.Invoke("CreateUpdateCondicionPago", New Object() {DatosFormaPago})
            ' Element 0 is the service's string reply. The client does not interpret it; success
            ' or failure text, if any, is for the caller to read.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateCondicionPagoAsync(ByVal DatosFormaPago As System.Data.DataSet)
            ' Forwards the DataSet unchanged with a Nothing userState.
            Me.CreateUpdateCondicionPagoAsync(DatosFormaPago, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateCondicionPagoAsync(ByVal DatosFormaPago As System.Data.DataSet, ByVal userState As Object)
            ' Delegate created once for CreateUpdateCondicionPago and reused afterwards.
            If (Me.CreateUpdateCondicionPagoOperationCompleted Is Nothing) Then
                Me.CreateUpdateCondicionPagoOperationCompleted = AddressOf Me.OnCreateUpdateCondicionPagoOperationCompleted
            End If
            ' The DataSet is the single argument. CreateUpdateFormapagoPagoSucursal below takes
            ' the same DataSet shape, so a wrong name string here would silently send the data to
            ' the other operation.
            Me.InvokeAsync("CreateUpdateCondicionPago", New Object() {DatosFormaPago}, Me.CreateUpdateCondicionPagoOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateCondicionPagoOperationCompleted(ByVal arg As Object)
            ' Guard against raising to an empty invocation list.
            If (Not (Me.CreateUpdateCondicionPagoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failure while sending the DataSet surfaces as invokeArgs.Error on the event,
                ' not as an exception from CreateUpdateCondicionPagoAsync.
                RaiseEvent CreateUpdateCondicionPagoCompleted(Me, New CreateUpdateCondicionPagoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateFormapagoPagoSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function CreateUpdateFormapagoPagoSucursal(ByVal DatosFormaPago As System.Data.DataSet) As String
            ' Same request shape as CreateUpdateCondicionPago: one DataSet named DatosFormaPago.
            ' Only the SOAP action and operation name differ.
            Dim results() As Object = Me.Invoke("CreateUpdateFormapagoPagoSucursal", New Object() {DatosFormaPago})
            ' The string reply is returned as is. A nil reply becomes Nothing through the cast.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateFormapagoPagoSucursalAsync(ByVal DatosFormaPago As System.Data.DataSet)
            ' Forwards with a Nothing userState.
            Me.CreateUpdateFormapagoPagoSucursalAsync(DatosFormaPago, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateFormapagoPagoSucursalAsync(ByVal DatosFormaPago As System.Data.DataSet, ByVal userState As Object)
            ' Delegate created on the first asynchronous call and kept in the field for reuse.
            If (Me.CreateUpdateFormapagoPagoSucursalOperationCompleted Is Nothing) Then
                Me.CreateUpdateFormapagoPagoSucursalOperationCompleted = AddressOf Me.OnCreateUpdateFormapagoPagoSucursalOperationCompleted
            End If
            ' Starts the call and returns immediately. The DataSet object is handed to
            ' InvokeAsync, so it is best left unmodified until the Completed event fires.
            Me.InvokeAsync("CreateUpdateFormapagoPagoSucursal", New Object() {DatosFormaPago}, Me.CreateUpdateFormapagoPagoSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateFormapagoPagoSucursalOperationCompleted(ByVal arg As Object)
            ' The raise is skipped entirely when CreateUpdateFormapagoPagoSucursalCompleted has no
            ' handlers.
            If (Not (Me.CreateUpdateFormapagoPagoSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateFormapagoPagoSucursalCompleted(Me, New CreateUpdateFormapagoPagoSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteFormaPago", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function DeleteFormaPago(ByVal CodFPago As String) As String
            ' CodFPago is the only argument. DeleteFormaPago and GetFormaPagoSelect share this
            ' parameter shape and differ only in the operation name.
            Dim results() As Object = Me.Invoke("DeleteFormaPago", New Object() {CodFPago})
            ' The service's string reply is returned uncast beyond String, and no check is made
            ' here on whether the deletion happened.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteFormaPagoAsync(ByVal CodFPago As String)
            ' Forwards the code with a Nothing userState.
            Me.DeleteFormaPagoAsync(CodFPago, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteFormaPagoAsync(ByVal CodFPago As String, ByVal userState As Object)
            ' Delegate created once for DeleteFormaPago and reused afterwards.
            If (Me.DeleteFormaPagoOperationCompleted Is Nothing) Then
                Me.DeleteFormaPagoOperationCompleted = AddressOf Me.OnDeleteFormaPagoOperationCompleted
            End If
            ' Passing a distinct userState per call lets the Completed handler know which CodFPago
            ' a given result belongs to.
            Me.InvokeAsync("DeleteFormaPago", New Object() {CodFPago}, Me.DeleteFormaPagoOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteFormaPagoOperationCompleted(ByVal arg As Object)
            ' When there is no subscriber, the outcome of an asynchronous delete is not observable
            ' anywhere on the proxy.
            If (Not (Me.DeleteFormaPagoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteFormaPagoCompleted(Me, New DeleteFormaPagoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFormaPagoAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetFormaPagoAll() As System.Data.DataSet
            ' Parameterless operation, so the argument array is empty.
            Dim results() As Object = Me.Invoke("GetFormaPagoAll", New Object(-1) {})
            ' A reply without a DataSet casts to Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoAllAsync()
            ' Forwards with a Nothing userState.
            Me.GetFormaPagoAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoAllAsync(ByVal userState As Object)
            ' Delegate for GetFormaPagoAll built lazily on the first asynchronous call.
            If (Me.GetFormaPagoAllOperationCompleted Is Nothing) Then
                Me.GetFormaPagoAllOperationCompleted = AddressOf Me.OnGetFormaPagoAllOperationCompleted
            End If
            ' The empty argument array must stay in step with the empty parameter list of the
            ' blocking GetFormaPagoAll.
            Me.InvokeAsync("GetFormaPagoAll", New Object(-1) {}, Me.GetFormaPagoAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormaPagoAllOperationCompleted(ByVal arg As Object)
            ' Same guard-and-raise sequence as the other handlers.
            If (Not (Me.GetFormaPagoAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFormaPagoAllCompleted(Me, New GetFormaPagoAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFormaPagoSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetFormaPagoSelect(ByVal CodFPago As String) As System.Data.DataSet
            ' A single CodFPago string is sent and a DataSet comes back. If no matching record
            ' exists, the service decides whether that means an empty table or no DataSet.
            Dim results() As Object = Me.Invoke("GetFormaPagoSelect", New Object() {CodFPago})
            ' Callers should allow for both a Nothing result and a DataSet with no rows.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoSelectAsync(ByVal CodFPago As String)
            ' Forwards with a Nothing userState.
            Me.GetFormaPagoSelectAsync(CodFPago, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoSelectAsync(ByVal CodFPago As String, ByVal userState As Object)
            ' Delegate created once for GetFormaPagoSelect.
            If (Me.GetFormaPagoSelectOperationCompleted Is Nothing) Then
                Me.GetFormaPagoSelectOperationCompleted = AddressOf Me.OnGetFormaPagoSelectOperationCompleted
            End If
            ' CodFPago is the only element of the argument array, in the same order as the
            ' blocking function's parameter list.
            Me.InvokeAsync("GetFormaPagoSelect", New Object() {CodFPago}, Me.GetFormaPagoSelectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormaPagoSelectOperationCompleted(ByVal arg As Object)
            ' Raising is skipped when no handler is attached to GetFormaPagoSelectCompleted.
            If (Not (Me.GetFormaPagoSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFormaPagoSelectCompleted(Me, New GetFormaPagoSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFormaPagoByTipo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetFormaPagoByTipo(ByVal TipoFormaPago As String) As System.Data.DataSet
            ' Same argument shape as GetFormasDePagoByTipoFormaPago, but a separate remote
            ' operation chosen only by this name string.
            Dim results() As Object = Me.Invoke("GetFormaPagoByTipo", New Object() {TipoFormaPago})
            ' The DataSet reply is cast directly. An unexpected type in element 0 would throw
            ' InvalidCastException here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoByTipoAsync(ByVal TipoFormaPago As String)
            ' Forwards with a Nothing userState.
            Me.GetFormaPagoByTipoAsync(TipoFormaPago, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoByTipoAsync(ByVal TipoFormaPago As String, ByVal userState As Object)
            ' Delegate for GetFormaPagoByTipo created on first use.
            If (Me.GetFormaPagoByTipoOperationCompleted Is Nothing) Then
                Me.GetFormaPagoByTipoOperationCompleted = AddressOf Me.OnGetFormaPagoByTipoOperationCompleted
            End If
            ' Asynchronous counterpart of GetFormaPagoByTipo. The filter travels as the only array
            ' element.
            Me.InvokeAsync("GetFormaPagoByTipo", New Object() {TipoFormaPago}, Me.GetFormaPagoByTipoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormaPagoByTipoOperationCompleted(ByVal arg As Object)
            ' Handler guard shared with every other completion handler in the class.
            If (Not (Me.GetFormaPagoByTipoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFormaPagoByTipoCompleted(Me, New GetFormaPagoByTipoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFormaPagoSucursalSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetFormaPagoSucursalSelectAll() As System.Data.DataSet
            ' Parameterless operation returning a DataSet.
            Dim results() As Object = Me.Invoke("GetFormaPagoSucursalSelectAll", New Object(-1) {})
            ' The cast gives Nothing when the reply carries no DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoSucursalSelectAllAsync()
            ' Forwards with a Nothing userState.
            Me.GetFormaPagoSucursalSelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoSucursalSelectAllAsync(ByVal userState As Object)
            ' Delegate created lazily for GetFormaPagoSucursalSelectAll.
            If (Me.GetFormaPagoSucursalSelectAllOperationCompleted Is Nothing) Then
                Me.GetFormaPagoSucursalSelectAllOperationCompleted = AddressOf Me.OnGetFormaPagoSucursalSelectAllOperationCompleted
            End If
            ' The empty argument array matches the parameterless operation.
            Me.InvokeAsync("GetFormaPagoSucursalSelectAll", New Object(-1) {}, Me.GetFormaPagoSucursalSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormaPagoSucursalSelectAllOperationCompleted(ByVal arg As Object)
            ' Without subscribers the DataSet fetched asynchronously is dropped.
            If (Not (Me.GetFormaPagoSucursalSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFormaPagoSucursalSelectAllCompleted(Me, New GetFormaPagoSucursalSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFormaPagoSucursalSelectByCodSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetFormaPagoSucursalSelectByCodSucursal(ByVal CodSucursal As String) As System.Data.DataSet
            ' CodSucursal is the only argument and narrows the same kind of data that
            ' GetFormaPagoSucursalSelectAll returns unfiltered.
            Dim results() As Object = Me.Invoke("GetFormaPagoSucursalSelectByCodSucursal", New Object() {CodSucursal})
            ' The reply is cast directly to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoSucursalSelectByCodSucursalAsync(ByVal CodSucursal As String)
            ' Forwards with a Nothing userState.
            Me.GetFormaPagoSucursalSelectByCodSucursalAsync(CodSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoSucursalSelectByCodSucursalAsync(ByVal CodSucursal As String, ByVal userState As Object)
            ' Delegate created once for GetFormaPagoSucursalSelectByCodSucursal.
            If (Me.GetFormaPagoSucursalSelectByCodSucursalOperationCompleted Is Nothing) Then
                Me.GetFormaPagoSucursalSelectByCodSucursalOperationCompleted = AddressOf Me.OnGetFormaPagoSucursalSelectByCodSucursalOperationCompleted
            End If
            ' Passing a userState per CodSucursal lets a caller that queries several values match
            ' each Completed event to its request.
            Me.InvokeAsync("GetFormaPagoSucursalSelectByCodSucursal", New Object() {CodSucursal}, Me.GetFormaPagoSucursalSelectByCodSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormaPagoSucursalSelectByCodSucursalOperationCompleted(ByVal arg As Object)
            ' Raising is skipped when no handler is attached.
            If (Not (Me.GetFormaPagoSucursalSelectByCodSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFormaPagoSucursalSelectByCodSucursalCompleted(Me, New GetFormaPagoSucursalSelectByCodSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFormaPagoAll_MultiSelector", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetFormaPagoAll_MultiSelector() As System.Data.DataSet
            ' Parameterless operation. The underscore is part of both the name string and the
            ' function name, and the two must match exactly for Invoke to find the metadata.
            Dim results() As Object = Me.Invoke("GetFormaPagoAll_MultiSelector", New Object(-1) {})
            ' The reply is cast directly to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoAll_MultiSelectorAsync()
            ' Forwards with a Nothing userState.
            Me.GetFormaPagoAll_MultiSelectorAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoAll_MultiSelectorAsync(ByVal userState As Object)
            ' Delegate for GetFormaPagoAll_MultiSelector built on first use.
            If (Me.GetFormaPagoAll_MultiSelectorOperationCompleted Is Nothing) Then
                Me.GetFormaPagoAll_MultiSelectorOperationCompleted = AddressOf Me.OnGetFormaPagoAll_MultiSelectorOperationCompleted
            End If
            ' The name string carries the same underscore as the blocking function, which
            ' InvokeAsync relies on to find the SOAP metadata.
            Me.InvokeAsync("GetFormaPagoAll_MultiSelector", New Object(-1) {}, Me.GetFormaPagoAll_MultiSelectorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormaPagoAll_MultiSelectorOperationCompleted(ByVal arg As Object)
            ' Same guard as the other completion handlers.
            If (Not (Me.GetFormaPagoAll_MultiSelectorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFormaPagoAll_MultiSelectorCompleted(Me, New GetFormaPagoAll_MultiSelectorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTipoPagoSelector", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetTipoPagoSelector() As System.Data.DataSet
            ' Parameterless operation returning a DataSet.
            Dim results() As Object = Me.Invoke("GetTipoPagoSelector", New Object(-1) {})
            ' The cast yields Nothing when the reply is empty.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTipoPagoSelectorAsync()
            ' Forwards with a Nothing userState.
            Me.GetTipoPagoSelectorAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTipoPagoSelectorAsync(ByVal userState As Object)
            ' Delegate created lazily for GetTipoPagoSelector.
            If (Me.GetTipoPagoSelectorOperationCompleted Is Nothing) Then
                Me.GetTipoPagoSelectorOperationCompleted = AddressOf Me.OnGetTipoPagoSelectorOperationCompleted
            End If
            ' The empty argument array matches the empty parameter list.
            Me.InvokeAsync("GetTipoPagoSelector", New Object(-1) {}, Me.GetTipoPagoSelectorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTipoPagoSelectorOperationCompleted(ByVal arg As Object)
            ' Without subscribers the asynchronous result is discarded.
            If (Not (Me.GetTipoPagoSelectorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTipoPagoSelectorCompleted(Me, New GetTipoPagoSelectorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFormaPagoSelectorPromocion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetFormaPagoSelectorPromocion() As System.Data.DataSet
            ' Parameterless operation returning a DataSet, like the other selector operations.
            Dim results() As Object = Me.Invoke("GetFormaPagoSelectorPromocion", New Object(-1) {})
            ' The cast gives Nothing when the reply carries no DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoSelectorPromocionAsync()
            ' Forwards with a Nothing userState.
            Me.GetFormaPagoSelectorPromocionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFormaPagoSelectorPromocionAsync(ByVal userState As Object)
            ' Delegate created once for GetFormaPagoSelectorPromocion and reused afterwards.
            If (Me.GetFormaPagoSelectorPromocionOperationCompleted Is Nothing) Then
                Me.GetFormaPagoSelectorPromocionOperationCompleted = AddressOf Me.OnGetFormaPagoSelectorPromocionOperationCompleted
            End If
            ' Starts the call and returns at once. The DataSet reaches callers only through
            ' GetFormaPagoSelectorPromocionCompleted.
            Me.InvokeAsync("GetFormaPagoSelectorPromocion", New Object(-1) {}, Me.GetFormaPagoSelectorPromocionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFormaPagoSelectorPromocionOperationCompleted(ByVal arg As Object)
            ' Raising is skipped when no handler is attached.
            If (Not (Me.GetFormaPagoSelectorPromocionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded exactly as the base class reported
                ' them, as in every other handler.
                RaiseEvent GetFormaPagoSelectorPromocionCompleted(Me, New GetFormaPagoSelectorPromocionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
