' Gives callers typed access to a set of remote SOAP operations, each offered as a blocking method
' and as a pair of callback-style methods. A blocking method hands its arguments to the base class
' Invoke, which sends the request and returns the reply values in an Object array; the first
' element is then cast to the declared return type. A callback-style method stores a completion
' delegate in a field the first time it is needed and starts the call with InvokeAsync. When the
' reply arrives, the matching private handler wraps the base completion data in a typed argument
' object and raises the public Completed event. A handler must be attached to that event before
' the reply arrives, or the outcome is dropped.
Option Strict On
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminar(ByVal CodArticulo As String, ByVal IMEI As String) As System.Data.DataSet
            ' Invoke blocks until the reply arrives and finds the operation's settings by this
            ' name string, so the string must stay identical to the method's name. The array
            ' values must follow the declared parameter order. With the wrapped literal style,
            ' each parameter name also becomes an element name in the request, so renaming
            ' CodArticulo or IMEI changes the message the server receives.
            Dim results() As Object = Me.Invoke("GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminar", New Object() {CodArticulo, IMEI})
            ' The operation's single return value sits at index 0. Option Strict On demands this
            ' explicit cast, and a reply that carries no value yields Nothing rather than an empty
            ' DataSet, so callers should test it before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarAsync(ByVal CodArticulo As String, ByVal IMEI As String)
            ' Passes Nothing as the user state, so a handler cannot tell this call apart from
            ' other calls started through this overload.
            Me.GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarAsync(CodArticulo, IMEI, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarAsync(ByVal CodArticulo As String, ByVal IMEI As String, ByVal userState As Object)
            ' The delegate is built only on the first asynchronous call and kept in the field.
            ' Every later call reuses that same callback instance instead of creating a new one.
            If (Me.GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarOperationCompleted Is Nothing) Then
                Me.GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarOperationCompleted = AddressOf Me.OnGetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class later calls the stored delegate with an
            ' InvokeCompletedEventArgs, and userState travels with the request and comes back
            ' unchanged in that argument, so each outstanding call can be matched to its reply.
            Me.InvokeAsync("GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminar", New Object() {CodArticulo, IMEI}, Me.GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call for this operation finishes, whether it succeeded,
        ''' failed or was cancelled. The parameter is typed Object because the callback delegate's
        ''' signature is fixed, so it is cast back before use.
        ''' </summary>
        Private Sub OnGetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarOperationCompleted(ByVal arg As Object)
            ' The Completed event's backing field is Nothing while no handler is attached. Testing
            ' it avoids building the argument object, but in that case the reply, including any
            ' error, is discarded without notice.
            If (Not (Me.GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarCompletedEvent) Is Nothing) Then
                ' The base class supplies an InvokeCompletedEventArgs here, which holds the reply
                ' array, any exception, the cancel flag and the caller's state object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error and cancellation values are forwarded unchanged, so a handler should
                ' check them before reading the result from the typed arguments. The event is
                ' raised on the instance itself, which becomes the sender.
                RaiseEvent GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarCompleted(Me, New GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnular", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnular(ByVal NumDoc As String) As System.Data.DataSet
            ' The one-element array carries only the document number. The reply's first value is
            ' returned as a DataSet, in the same way as the other DataSet-returning operations
            ' here.
            Dim results() As Object = Me.Invoke("GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnular", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularAsync(ByVal NumDoc As String)
            ' Delegates to the two-argument overload with no user state, so concurrent calls made
            ' this way share the same Nothing state.
            Me.GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularAsync(NumDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' This operation has its own delegate field. That field is independent of the other
            ' operations' fields, so completing one operation never triggers another's handler.
            If (Me.GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularOperationCompleted Is Nothing) Then
                Me.GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularOperationCompleted = AddressOf Me.OnGetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularOperationCompleted
            End If
            ' The name passed here must match the one in the blocking method and in the SOAP
            ' attribute, or the base class cannot find the operation.
            Me.InvokeAsync("GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnular", New Object() {NumDoc}, Me.GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the untyped completion data for this operation into its own typed arguments before
        ''' raising its event.
        ''' </summary>
        Private Sub OnGetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed as the whole reply array, leaving the typed arguments to pick
                ' out the returned DataSet.
                RaiseEvent GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularCompleted(Me, New GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponibilidadLotesArticulosByTrasladoMercanciaAnular", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDisponibilidadLotesArticulosByTrasladoMercanciaAnular(ByVal NumDoc As String) As System.Data.DataSet
            ' Sends the document number as the only parameter and casts reply element 0 to a
            ' DataSet. Nothing comes back as Nothing.
            Dim results() As Object = Me.Invoke("GetDisponibilidadLotesArticulosByTrasladoMercanciaAnular", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadLotesArticulosByTrasladoMercanciaAnularAsync(ByVal NumDoc As String)
            ' Forwards with a Nothing user state to the overload that actually starts the call.
            Me.GetDisponibilidadLotesArticulosByTrasladoMercanciaAnularAsync(NumDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadLotesArticulosByTrasladoMercanciaAnularAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' The delegate is assigned lazily, on the first call through either asynchronous
            ' overload of this operation.
            If (Me.GetDisponibilidadLotesArticulosByTrasladoMercanciaAnularOperationCompleted Is Nothing) Then
                Me.GetDisponibilidadLotesArticulosByTrasladoMercanciaAnularOperationCompleted = AddressOf Me.OnGetDisponibilidadLotesArticulosByTrasladoMercanciaAnularOperationCompleted
            End If
            ' Arguments are packed in the same order as in the blocking call, so both paths send
            ' identical request bodies.
            Me.InvokeAsync("GetDisponibilidadLotesArticulosByTrasladoMercanciaAnular", New Object() {NumDoc}, Me.GetDisponibilidadLotesArticulosByTrasladoMercanciaAnularOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDisponibilidadLotesArticulosByTrasladoMercanciaAnularOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDisponibilidadLotesArticulosByTrasladoMercanciaAnularCompletedEvent) Is Nothing) Then
                ' The cast mirrors the other handlers, since every callback registered through
                ' InvokeAsync receives the same base argument type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raising the event runs every attached handler in turn, each receiving the same
                ' argument object.
                RaiseEvent GetDisponibilidadLotesArticulosByTrasladoMercanciaAnularCompleted(Me, New GetDisponibilidadLotesArticulosByTrasladoMercanciaAnularCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponibilidadExistenciaArticulosByTrasladoAnular", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDisponibilidadExistenciaArticulosByTrasladoAnular(ByVal NumDoc As String) As System.Data.DataSet
            ' Blocking request with a single document-number argument. The first reply value is
            ' cast to DataSet.
            Dim results() As Object = Me.Invoke("GetDisponibilidadExistenciaArticulosByTrasladoAnular", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadExistenciaArticulosByTrasladoAnularAsync(ByVal NumDoc As String)
            ' Convenience overload that leaves the user state empty.
            Me.GetDisponibilidadExistenciaArticulosByTrasladoAnularAsync(NumDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadExistenciaArticulosByTrasladoAnularAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' If the field already holds the delegate, this check skips reassignment and the
            ' existing callback is reused.
            If (Me.GetDisponibilidadExistenciaArticulosByTrasladoAnularOperationCompleted Is Nothing) Then
                Me.GetDisponibilidadExistenciaArticulosByTrasladoAnularOperationCompleted = AddressOf Me.OnGetDisponibilidadExistenciaArticulosByTrasladoAnularOperationCompleted
            End If
            ' The call is queued and this method returns before any reply exists. Results reach
            ' the caller only through the Completed event.
            Me.InvokeAsync("GetDisponibilidadExistenciaArticulosByTrasladoAnular", New Object() {NumDoc}, Me.GetDisponibilidadExistenciaArticulosByTrasladoAnularOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDisponibilidadExistenciaArticulosByTrasladoAnularOperationCompleted(ByVal arg As Object)
            ' Without an attached handler, the finished call for this operation leaves no trace.
            If (Not (Me.GetDisponibilidadExistenciaArticulosByTrasladoAnularCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDisponibilidadExistenciaArticulosByTrasladoAnularCompleted(Me, New GetDisponibilidadExistenciaArticulosByTrasladoAnularCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTrasladosMercanciaPorRecepcionarAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetTrasladosMercanciaPorRecepcionarAll(ByVal CodSucursalDestino As String) As System.Data.DataSet
            ' The destination branch code is the only argument. The reply's first value is
            ' returned as a DataSet.
            Dim results() As Object = Me.Invoke("GetTrasladosMercanciaPorRecepcionarAll", New Object() {CodSucursalDestino})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTrasladosMercanciaPorRecepcionarAllAsync(ByVal CodSucursalDestino As String)
            ' Starts the call without a user state object.
            Me.GetTrasladosMercanciaPorRecepcionarAllAsync(CodSucursalDestino, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTrasladosMercanciaPorRecepcionarAllAsync(ByVal CodSucursalDestino As String, ByVal userState As Object)
            ' Lazy setup of this operation's completion callback, done only once per client
            ' instance.
            If (Me.GetTrasladosMercanciaPorRecepcionarAllOperationCompleted Is Nothing) Then
                Me.GetTrasladosMercanciaPorRecepcionarAllOperationCompleted = AddressOf Me.OnGetTrasladosMercanciaPorRecepcionarAllOperationCompleted
            End If
            ' The single string argument is wrapped in an Object array because InvokeAsync accepts
            ' parameters only in that untyped form.
            Me.InvokeAsync("GetTrasladosMercanciaPorRecepcionarAll", New Object() {CodSucursalDestino}, Me.GetTrasladosMercanciaPorRecepcionarAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTrasladosMercanciaPorRecepcionarAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTrasladosMercanciaPorRecepcionarAllCompletedEvent) Is Nothing) Then
                ' Converts the base completion data so the typed arguments can expose this
                ' operation's DataSet.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTrasladosMercanciaPorRecepcionarAllCompleted(Me, New GetTrasladosMercanciaPorRecepcionarAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTrasladoMercanciaPorRecepcionarById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetTrasladoMercanciaPorRecepcionarById(ByVal NumDoc As String) As System.Data.DataSet
            ' Sends one document number and returns the first reply value cast to DataSet.
            Dim results() As Object = Me.Invoke("GetTrasladoMercanciaPorRecepcionarById", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTrasladoMercanciaPorRecepcionarByIdAsync(ByVal NumDoc As String)
            ' Overload without user state; it forwards to the two-argument version.
            Me.GetTrasladoMercanciaPorRecepcionarByIdAsync(NumDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTrasladoMercanciaPorRecepcionarByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' Creates the completion delegate only when the field is still empty.
            If (Me.GetTrasladoMercanciaPorRecepcionarByIdOperationCompleted Is Nothing) Then
                Me.GetTrasladoMercanciaPorRecepcionarByIdOperationCompleted = AddressOf Me.OnGetTrasladoMercanciaPorRecepcionarByIdOperationCompleted
            End If
            ' Begins the request; the reply is delivered later through the stored callback.
            Me.InvokeAsync("GetTrasladoMercanciaPorRecepcionarById", New Object() {NumDoc}, Me.GetTrasladoMercanciaPorRecepcionarByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTrasladoMercanciaPorRecepcionarByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTrasladoMercanciaPorRecepcionarByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the reply array, error, cancel flag and user state to the typed event
                ' arguments.
                RaiseEvent GetTrasladoMercanciaPorRecepcionarByIdCompleted(Me, New GetTrasladoMercanciaPorRecepcionarByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateTrasladoMercancia_Recibido", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdateTrasladoMercancia_Recibido(ByVal DatosTraslado As System.Data.DataSet) As String
            ' The entire DataSet passed in is serialized into the request body, so request size
            ' grows with the rows and tables it holds. Changes made to it after this call returns
            ' are not sent.
            Dim results() As Object = Me.Invoke("UpdateTrasladoMercancia_Recibido", New Object() {DatosTraslado})
            ' This operation returns text, not a DataSet, so element 0 is cast to String. A reply
            ' without a value yields Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateTrasladoMercancia_RecibidoAsync(ByVal DatosTraslado As System.Data.DataSet)
            ' Forwards the same DataSet reference with a Nothing user state.
            Me.UpdateTrasladoMercancia_RecibidoAsync(DatosTraslado, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateTrasladoMercancia_RecibidoAsync(ByVal DatosTraslado As System.Data.DataSet, ByVal userState As Object)
            ' The delegate field for this update operation is filled in on first use only.
            If (Me.UpdateTrasladoMercancia_RecibidoOperationCompleted Is Nothing) Then
                Me.UpdateTrasladoMercancia_RecibidoOperationCompleted = AddressOf Me.OnUpdateTrasladoMercancia_RecibidoOperationCompleted
            End If
            ' The DataSet is serialized when the request is sent, so altering it before the call
            ' finishes may change what reaches the server.
            Me.InvokeAsync("UpdateTrasladoMercancia_Recibido", New Object() {DatosTraslado}, Me.UpdateTrasladoMercancia_RecibidoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateTrasladoMercancia_RecibidoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateTrasladoMercancia_RecibidoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments for this operation carry a String result rather than a
                ' DataSet.
                RaiseEvent UpdateTrasladoMercancia_RecibidoCompleted(Me, New UpdateTrasladoMercancia_RecibidoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBuscarTrasladoRecibidoSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetBuscarTrasladoRecibidoSelectAll(ByVal CodSucursal As String) As System.Data.DataSet
            ' A single branch code is sent, and the first reply value is cast to DataSet.
            Dim results() As Object = Me.Invoke("GetBuscarTrasladoRecibidoSelectAll", New Object() {CodSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBuscarTrasladoRecibidoSelectAllAsync(ByVal CodSucursal As String)
            ' Starts the call with no user state.
            Me.GetBuscarTrasladoRecibidoSelectAllAsync(CodSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBuscarTrasladoRecibidoSelectAllAsync(ByVal CodSucursal As String, ByVal userState As Object)
            ' Only the first call sets the callback; later calls reuse it.
            If (Me.GetBuscarTrasladoRecibidoSelectAllOperationCompleted Is Nothing) Then
                Me.GetBuscarTrasladoRecibidoSelectAllOperationCompleted = AddressOf Me.OnGetBuscarTrasladoRecibidoSelectAllOperationCompleted
            End If
            ' Returns immediately; the outcome arrives through the Completed event.
            Me.InvokeAsync("GetBuscarTrasladoRecibidoSelectAll", New Object() {CodSucursal}, Me.GetBuscarTrasladoRecibidoSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBuscarTrasladoRecibidoSelectAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBuscarTrasladoRecibidoSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base completion values in this operation's own argument type.
                RaiseEvent GetBuscarTrasladoRecibidoSelectAllCompleted(Me, New GetBuscarTrasladoRecibidoSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturaProveedorById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetFacturaProveedorById(ByVal NumDoc As String) As System.Data.DataSet
            ' Sends one document number; reply element 0 is returned as a DataSet.
            Dim results() As Object = Me.Invoke("GetFacturaProveedorById", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFacturaProveedorByIdAsync(ByVal NumDoc As String)
            ' Overload without user state, forwarding to the full version.
            Me.GetFacturaProveedorByIdAsync(NumDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFacturaProveedorByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' Lazy creation of this operation's completion delegate.
            If (Me.GetFacturaProveedorByIdOperationCompleted Is Nothing) Then
                Me.GetFacturaProveedorByIdOperationCompleted = AddressOf Me.OnGetFacturaProveedorByIdOperationCompleted
            End If
            ' The argument array order matches the blocking method's parameter order.
            Me.InvokeAsync("GetFacturaProveedorById", New Object() {NumDoc}, Me.GetFacturaProveedorByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFacturaProveedorByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFacturaProveedorByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments receive the untyped reply array, from which they read the
                ' DataSet.
                RaiseEvent GetFacturaProveedorByIdCompleted(Me, New GetFacturaProveedorByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateFacturaProveedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function CreateFacturaProveedor(ByVal DatosFactProveedor As System.Data.DataSet, ByVal NumDocPreliminar As String) As String()
            ' Two values are sent in declared order: the DataSet first, then the preliminary
            ' document number string. Swapping them in the array would mismatch the request
            ' elements.
            Dim results() As Object = Me.Invoke("CreateFacturaProveedor", New Object() {DatosFactProveedor, NumDocPreliminar})
            ' This operation returns several strings in one reply, so element 0 is cast to a
            ' String array. If the reply holds no array the result is Nothing, so check it before
            ' indexing.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateFacturaProveedorAsync(ByVal DatosFactProveedor As System.Data.DataSet, ByVal NumDocPreliminar As String)
            ' Forwards both arguments with a Nothing user state.
            Me.CreateFacturaProveedorAsync(DatosFactProveedor, NumDocPreliminar, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateFacturaProveedorAsync(ByVal DatosFactProveedor As System.Data.DataSet, ByVal NumDocPreliminar As String, ByVal userState As Object)
            ' The completion delegate is stored once and reused for later calls.
            If (Me.CreateFacturaProveedorOperationCompleted Is Nothing) Then
                Me.CreateFacturaProveedorOperationCompleted = AddressOf Me.OnCreateFacturaProveedorOperationCompleted
            End If
            ' The same two-element argument array as the blocking path is sent asynchronously.
            Me.InvokeAsync("CreateFacturaProveedor", New Object() {DatosFactProveedor, NumDocPreliminar}, Me.CreateFacturaProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateFacturaProveedorOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateFacturaProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments here expose a String array result taken from the reply.
                RaiseEvent CreateFacturaProveedorCompleted(Me, New CreateFacturaProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextFacturaProveedorNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetNextFacturaProveedorNumber() As String
            ' New Object(-1) {} declares an array with upper bound -1, that is zero elements,
            ' because this operation takes no parameters. The request body is then just the empty
            ' wrapper element.
            Dim results() As Object = Me.Invoke("GetNextFacturaProveedorNumber", New Object(-1) {})
            ' The reply's first value is cast to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextFacturaProveedorNumberAsync()
            ' Forwards to the overload that takes only a user state, since there are no operation
            ' arguments.
            Me.GetNextFacturaProveedorNumberAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNextFacturaProveedorNumberAsync(ByVal userState As Object)
            ' Sets the callback field on first use only.
            If (Me.GetNextFacturaProveedorNumberOperationCompleted Is Nothing) Then
                Me.GetNextFacturaProveedorNumberOperationCompleted = AddressOf Me.OnGetNextFacturaProveedorNumberOperationCompleted
            End If
            ' Passes the same zero-length array as the blocking form, so both paths send an empty
            ' parameter list.
            Me.InvokeAsync("GetNextFacturaProveedorNumber", New Object(-1) {}, Me.GetNextFacturaProveedorNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextFacturaProveedorNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextFacturaProveedorNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments for this operation wrap a single String result.
                RaiseEvent GetNextFacturaProveedorNumberCompleted(Me, New GetNextFacturaProveedorNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNORVALORFacturaProveedorHDRAnuladoById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdateNORVALORFacturaProveedorHDRAnuladoById(ByVal NumDoc As String, ByVal Comentario As String, ByVal ID_TransTargetAnulacion As String) As String
            ' Three strings are sent in declared order: document number, comment, and the last
            ' identifier. The order in the array must match the parameter list exactly.
            Dim results() As Object = Me.Invoke("UpdateNORVALORFacturaProveedorHDRAnuladoById", New Object() {NumDoc, Comentario, ID_TransTargetAnulacion})
            ' The reply's first value is returned as a String, or Nothing if the reply carries
            ' none.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateNORVALORFacturaProveedorHDRAnuladoByIdAsync(ByVal NumDoc As String, ByVal Comentario As String, ByVal ID_TransTargetAnulacion As String)
            ' Forwards all three strings unchanged and adds a Nothing user state.
            Me.UpdateNORVALORFacturaProveedorHDRAnuladoByIdAsync(NumDoc, Comentario, ID_TransTargetAnulacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateNORVALORFacturaProveedorHDRAnuladoByIdAsync(ByVal NumDoc As String, ByVal Comentario As String, ByVal ID_TransTargetAnulacion As String, ByVal userState As Object)
            ' The completion delegate for this operation is created on the first asynchronous
            ' call.
            If (Me.UpdateNORVALORFacturaProveedorHDRAnuladoByIdOperationCompleted Is Nothing) Then
                Me.UpdateNORVALORFacturaProveedorHDRAnuladoByIdOperationCompleted = AddressOf Me.OnUpdateNORVALORFacturaProveedorHDRAnuladoByIdOperationCompleted
            End If
            ' Starts the request with the three-element array and the stored callback; the result
            ' comes later through the event.
            Me.InvokeAsync("UpdateNORVALORFacturaProveedorHDRAnuladoById", New Object() {NumDoc, Comentario, ID_TransTargetAnulacion}, Me.UpdateNORVALORFacturaProveedorHDRAnuladoByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateNORVALORFacturaProveedorHDRAnuladoByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateNORVALORFacturaProveedorHDRAnuladoByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error value from the base arguments is passed on, so a failed update is
                ' visible to the handler.
                RaiseEvent UpdateNORVALORFacturaProveedorHDRAnuladoByIdCompleted(Me, New UpdateNORVALORFacturaProveedorHDRAnuladoByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBuscarFacturaProveedorSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetBuscarFacturaProveedorSelectAll() As System.Data.DataSet
            ' A zero-length argument array is sent because this operation takes no parameters, and
            ' element 0 of the reply is cast to DataSet.
            Dim results() As Object = Me.Invoke("GetBuscarFacturaProveedorSelectAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBuscarFacturaProveedorSelectAllAsync()
            ' Passes only a Nothing user state, since there are no operation arguments to forward.
            Me.GetBuscarFacturaProveedorSelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBuscarFacturaProveedorSelectAllAsync(ByVal userState As Object)
            ' The callback field is filled on first use, like the other operations.
            If (Me.GetBuscarFacturaProveedorSelectAllOperationCompleted Is Nothing) Then
                Me.GetBuscarFacturaProveedorSelectAllOperationCompleted = AddressOf Me.OnGetBuscarFacturaProveedorSelectAllOperationCompleted
            End If
            ' The empty parameter array matches the blocking form, and the reply is delivered
            ' through the stored callback.
            Me.InvokeAsync("GetBuscarFacturaProveedorSelectAll", New Object(-1) {}, Me.GetBuscarFacturaProveedorSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBuscarFacturaProveedorSelectAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBuscarFacturaProveedorSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments expose the DataSet contained in the reply array.
                RaiseEvent GetBuscarFacturaProveedorSelectAllCompleted(Me, New GetBuscarFacturaProveedorSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponibilidadSerialesArticulosByFacturaProveedorAnular", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDisponibilidadSerialesArticulosByFacturaProveedorAnular(ByVal NumDoc As String) As System.Data.DataSet
            ' Sends the document number alone and casts the first reply value to DataSet.
            Dim results() As Object = Me.Invoke("GetDisponibilidadSerialesArticulosByFacturaProveedorAnular", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadSerialesArticulosByFacturaProveedorAnularAsync(ByVal NumDoc As String)
            ' Forwards to the overload that also takes a user state, passing Nothing so that this
            ' call carries no state of its own.
            Me.GetDisponibilidadSerialesArticulosByFacturaProveedorAnularAsync(NumDoc, Nothing)
        End Sub
        
    End Class
    
End Namespace
