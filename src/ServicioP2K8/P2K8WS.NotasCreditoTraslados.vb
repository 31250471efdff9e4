' Client-side members of a SOAP proxy that call remote operations for consolidated credit notes,
' stock levels, warehouse transfers and purchase invoices, sending strings, integers, decimals or
' whole DataSets and getting back DataSets, strings or a Boolean. Most operations come as a trio:
' a blocking function, an Async overload that forwards Nothing as userState, and an Async overload
' that does the real work. That overload lazily caches a callback delegate in a field and hands it
' to InvokeAsync. When the call ends, the base class runs the private handler. The handler wraps
' the InvokeCompletedEventArgs in a typed args object and raises the matching Completed event, so
' handlers must be attached before the Async call is started.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K8
    
    Partial Public Class P2K8WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion handler for the CreateUpdateCobroConsolidado asynchronous call. arg is the
        ''' InvokeCompletedEventArgs built by the base class for calls started with this delegate,
        ''' so the cast below holds.
        ''' </summary>
        Private Sub OnCreateUpdateCobroConsolidadoOperationCompleted(ByVal arg As Object)
            ' CreateUpdateCobroConsolidadoCompletedEvent is the hidden backing delegate that
            ' Visual Basic creates for the event. When nobody has subscribed it is Nothing, and
            ' the finished call's outcome is dropped without building an args object.
            If (Not (Me.CreateUpdateCobroConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the response values in message order. A failed call arrives here
                ' with Error set instead of throwing, and a cancelled one with Cancelled set. All
                ' four values pass unchanged into the typed args so subscribers can tell success
                ' from failure.
                RaiseEvent CreateUpdateCobroConsolidadoCompleted(Me, New CreateUpdateCobroConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNCHDRConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNCHDRConsolidado() As System.Data.DataSet
            ' Invoke blocks until the response arrives and throws on a SOAP fault or transport
            ' error. New Object(-1) {} is an empty array, so the request carries only the wrapper
            ' element with no parameters.
            Dim results() As Object = Me.Invoke("GetNCHDRConsolidado", New Object(-1) {})
            ' The first array element is the operation's return value. If it is Nothing, the CType
            ' yields Nothing rather than throwing, so callers must be ready for a Nothing DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNCHDRConsolidadoAsync()
            ' With Nothing as userState, the completion event cannot tell this call apart from
            ' other pending GetNCHDRConsolidado calls.
            Me.GetNCHDRConsolidadoAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNCHDRConsolidadoAsync(ByVal userState As Object)
            ' The delegate is created only on the first asynchronous call and cached in the field.
            ' Every later call reuses it, and all of them route to the same private handler.
            If (Me.GetNCHDRConsolidadoOperationCompleted Is Nothing) Then
                Me.GetNCHDRConsolidadoOperationCompleted = AddressOf Me.OnGetNCHDRConsolidadoOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback runs later through the synchronization
            ' context captured here, so in a UI app the event fires on the thread that started the
            ' call. A non-Nothing userState must differ from that of any call still pending on
            ' this proxy, or the base class rejects it.
            Me.InvokeAsync("GetNCHDRConsolidado", New Object(-1) {}, Me.GetNCHDRConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNCHDRConsolidadoOperationCompleted(ByVal arg As Object)
            ' Same subscriber guard as the other handlers: with no handler attached to
            ' GetNCHDRConsolidadoCompleted, the returned DataSet is discarded.
            If (Not (Me.GetNCHDRConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet, if any, sits at position zero of the Results array handed to the
                ' typed args. When Error is set, that array does not carry a usable result.
                RaiseEvent GetNCHDRConsolidadoCompleted(Me, New GetNCHDRConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablasNCreditoByCodigoConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablasNCreditoByCodigoConsolidado(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' Invoke maps array positions onto the method's parameters in declaration order.
            ' Reordering NDocumento, CodCaja and CodApertura here would send each value under
            ' another parameter's element name.
            Dim results() As Object = Me.Invoke("GetTablasNCreditoByCodigoConsolidado", New Object() {NDocumento, CodCaja, CodApertura})
            ' As with the other DataSet-returning calls, a Nothing first element becomes a Nothing
            ' result rather than an exception.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTablasNCreditoByCodigoConsolidadoAsync(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            ' Forwards all three values unchanged and adds Nothing as userState.
            Me.GetTablasNCreditoByCodigoConsolidadoAsync(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTablasNCreditoByCodigoConsolidadoAsync(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' Lazy one-time creation of the shared completion delegate; the field keeps it for the
            ' proxy's lifetime.
            If (Me.GetTablasNCreditoByCodigoConsolidadoOperationCompleted Is Nothing) Then
                Me.GetTablasNCreditoByCodigoConsolidadoOperationCompleted = AddressOf Me.OnGetTablasNCreditoByCodigoConsolidadoOperationCompleted
            End If
            ' The argument array must match the order used by the synchronous call above, because
            ' both go to the same operation name.
            Me.InvokeAsync("GetTablasNCreditoByCodigoConsolidado", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetTablasNCreditoByCodigoConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTablasNCreditoByCodigoConsolidadoOperationCompleted(ByVal arg As Object)
            ' Skips all work when no handler is attached to
            ' GetTablasNCreditoByCodigoConsolidadoCompleted.
            If (Not (Me.GetTablasNCreditoByCodigoConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the raw response array; reading the tables from them is
                ' left to that class and its subscribers.
                RaiseEvent GetTablasNCreditoByCodigoConsolidadoCompleted(Me, New GetTablasNCreditoByCodigoConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNCExisteConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNCExisteConsolidado(ByVal NC As String, ByVal Caja As String, ByVal CodApertura As String, ByVal Sucursal As String) As Boolean
            ' All four arguments are strings and travel in declaration order: NC, Caja,
            ' CodApertura, Sucursal.
            Dim results() As Object = Me.Invoke("GetNCExisteConsolidado", New Object() {NC, Caja, CodApertura, Sucursal})
            ' Under Visual Basic conversion rules, CType of a Nothing object to Boolean gives
            ' False. An absent return value therefore reads the same as a negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNCExisteConsolidadoAsync(ByVal NC As String, ByVal Caja As String, ByVal CodApertura As String, ByVal Sucursal As String)
            ' Convenience overload; passes Nothing as userState.
            Me.GetNCExisteConsolidadoAsync(NC, Caja, CodApertura, Sucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNCExisteConsolidadoAsync(ByVal NC As String, ByVal Caja As String, ByVal CodApertura As String, ByVal Sucursal As String, ByVal userState As Object)
            ' Caches the handler delegate on first use so repeated calls share one instance.
            If (Me.GetNCExisteConsolidadoOperationCompleted Is Nothing) Then
                Me.GetNCExisteConsolidadoOperationCompleted = AddressOf Me.OnGetNCExisteConsolidadoOperationCompleted
            End If
            ' Returns before the Boolean is known. The answer reaches callers only through
            ' GetNCExisteConsolidadoCompleted, so subscribe before calling.
            Me.InvokeAsync("GetNCExisteConsolidado", New Object() {NC, Caja, CodApertura, Sucursal}, Me.GetNCExisteConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNCExisteConsolidadoOperationCompleted(ByVal arg As Object)
            ' No subscriber means the Boolean result is dropped silently.
            If (Not (Me.GetNCExisteConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded as received, so a transport failure
                ' surfaces in the event rather than as an exception from the Async call.
                RaiseEvent GetNCExisteConsolidadoCompleted(Me, New GetNCExisteConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNCEnviadoASAPConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNCEnviadoASAPConsolidado(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String) As String
            ' Sends NumNota, CodCaja, CodApertura and NumDocERP in that order. The string the
            ' service returns comes back unchanged, with no parsing or checking in the proxy.
            Dim results() As Object = Me.Invoke("UpdateNCEnviadoASAPConsolidado", New Object() {NumNota, CodCaja, CodApertura, NumDocERP})
            ' A Nothing return value stays Nothing after the cast. Callers comparing the result
            ' must allow for that as well as for any message text.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateNCEnviadoASAPConsolidadoAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String)
            ' Adds Nothing as userState and delegates to the full overload.
            Me.UpdateNCEnviadoASAPConsolidadoAsync(NumNota, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateNCEnviadoASAPConsolidadoAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String, ByVal userState As Object)
            ' One-time creation of the completion delegate for this operation.
            If (Me.UpdateNCEnviadoASAPConsolidadoOperationCompleted Is Nothing) Then
                Me.UpdateNCEnviadoASAPConsolidadoOperationCompleted = AddressOf Me.OnUpdateNCEnviadoASAPConsolidadoOperationCompleted
            End If
            ' The same four values as the synchronous call, in the same order, plus the caller's
            ' userState for matching the completion.
            Me.InvokeAsync("UpdateNCEnviadoASAPConsolidado", New Object() {NumNota, CodCaja, CodApertura, NumDocERP}, Me.UpdateNCEnviadoASAPConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateNCEnviadoASAPConsolidadoOperationCompleted(ByVal arg As Object)
            ' Guard against building event args when UpdateNCEnviadoASAPConsolidadoCompleted has
            ' no handler.
            If (Not (Me.UpdateNCEnviadoASAPConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The returned string stays inside the Results array until the typed args expose
                ' it.
                RaiseEvent UpdateNCEnviadoASAPConsolidadoCompleted(Me, New UpdateNCEnviadoASAPConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateNotaCreditoConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateNotaCreditoConsolidado(ByVal NotaCredito As System.Data.DataSet, ByVal IDSucursal As String, ByVal Sucursal As String) As String
            ' The DataSet is serialized into the request body along with its schema. Its full
            ' contents travel in every call, so message size grows with the number of rows it
            ' holds.
            Dim results() As Object = Me.Invoke("CreateUpdateNotaCreditoConsolidado", New Object() {NotaCredito, IDSucursal, Sucursal})
            ' The service's reply string is returned as is; the proxy gives no separate success
            ' flag.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateNotaCreditoConsolidadoAsync(ByVal NotaCredito As System.Data.DataSet, ByVal IDSucursal As String, ByVal Sucursal As String)
            ' Forwards the DataSet and both strings; userState is Nothing.
            Me.CreateUpdateNotaCreditoConsolidadoAsync(NotaCredito, IDSucursal, Sucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateNotaCreditoConsolidadoAsync(ByVal NotaCredito As System.Data.DataSet, ByVal IDSucursal As String, ByVal Sucursal As String, ByVal userState As Object)
            ' Delegate is created lazily and kept in the field for later calls.
            If (Me.CreateUpdateNotaCreditoConsolidadoOperationCompleted Is Nothing) Then
                Me.CreateUpdateNotaCreditoConsolidadoOperationCompleted = AddressOf Me.OnCreateUpdateNotaCreditoConsolidadoOperationCompleted
            End If
            ' The DataSet is serialized when the request is sent, not when this call queues it.
            ' Changing the caller's rows before the send may affect what travels.
            Me.InvokeAsync("CreateUpdateNotaCreditoConsolidado", New Object() {NotaCredito, IDSucursal, Sucursal}, Me.CreateUpdateNotaCreditoConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateNotaCreditoConsolidadoOperationCompleted(ByVal arg As Object)
            ' With no handler on CreateUpdateNotaCreditoConsolidadoCompleted, the result string is
            ' lost.
            If (Not (Me.CreateUpdateNotaCreditoConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Packs the outcome into the operation's own args type so subscribers get a typed
                ' result.
                RaiseEvent CreateUpdateNotaCreditoConsolidadoCompleted(Me, New CreateUpdateNotaCreditoConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateExistenciaConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateExistenciaConsolidado(ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal Existencia As Decimal, ByVal IDSucursal As String) As String
            ' Existencia is a Decimal and goes out as an exact decimal, so a quantity such as 12.5
            ' is sent as 12.5 with no floating-point rounding.
            Dim results() As Object = Me.Invoke("UpdateExistenciaConsolidado", New Object() {CodArticulo, CodigoAlmacen, Existencia, IDSucursal})
            ' String reply from the service, returned without interpretation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateExistenciaConsolidadoAsync(ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal Existencia As Decimal, ByVal IDSucursal As String)
            ' Passes Nothing as userState to the full overload.
            Me.UpdateExistenciaConsolidadoAsync(CodArticulo, CodigoAlmacen, Existencia, IDSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateExistenciaConsolidadoAsync(ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal Existencia As Decimal, ByVal IDSucursal As String, ByVal userState As Object)
            ' Caches the completion delegate the first time this operation is called
            ' asynchronously.
            If (Me.UpdateExistenciaConsolidadoOperationCompleted Is Nothing) Then
                Me.UpdateExistenciaConsolidadoOperationCompleted = AddressOf Me.OnUpdateExistenciaConsolidadoOperationCompleted
            End If
            ' The argument order CodArticulo, CodigoAlmacen, Existencia, IDSucursal must stay
            ' aligned with the synchronous method's parameters.
            Me.InvokeAsync("UpdateExistenciaConsolidado", New Object() {CodArticulo, CodigoAlmacen, Existencia, IDSucursal}, Me.UpdateExistenciaConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateExistenciaConsolidadoOperationCompleted(ByVal arg As Object)
            ' Does nothing when UpdateExistenciaConsolidadoCompleted has no subscriber.
            If (Not (Me.UpdateExistenciaConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled go through so subscribers can tell a failed stock update
                ' from one that returned a message.
                RaiseEvent UpdateExistenciaConsolidadoCompleted(Me, New UpdateExistenciaConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetTraslados2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetTraslados2K8(ByVal ListaAlmacenesOrigen As String, ByVal ListaAlmacenesDestino As String) As System.Data.DataSet
            ' Both lists go out as single strings. The proxy does no splitting or validation, so
            ' their format is whatever the service expects.
            Dim results() As Object = Me.Invoke("ProfitGetTraslados2K8", New Object() {ListaAlmacenesOrigen, ListaAlmacenesDestino})
            ' A Nothing first element gives a Nothing DataSet, which callers must check before
            ' reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ProfitGetTraslados2K8Async(ByVal ListaAlmacenesOrigen As String, ByVal ListaAlmacenesDestino As String)
            ' Shorter overload; userState is Nothing.
            Me.ProfitGetTraslados2K8Async(ListaAlmacenesOrigen, ListaAlmacenesDestino, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ProfitGetTraslados2K8Async(ByVal ListaAlmacenesOrigen As String, ByVal ListaAlmacenesDestino As String, ByVal userState As Object)
            ' Lazy creation of the shared callback for this operation.
            If (Me.ProfitGetTraslados2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetTraslados2K8OperationCompleted = AddressOf Me.OnProfitGetTraslados2K8OperationCompleted
            End If
            ' The two list strings are forwarded exactly as given, in origin-then-destination
            ' order.
            Me.InvokeAsync("ProfitGetTraslados2K8", New Object() {ListaAlmacenesOrigen, ListaAlmacenesDestino}, Me.ProfitGetTraslados2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetTraslados2K8OperationCompleted(ByVal arg As Object)
            ' Same event guard: without a handler, the retrieved transfers are discarded.
            If (Not (Me.ProfitGetTraslados2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the response array and status in the operation-specific args object.
                RaiseEvent ProfitGetTraslados2K8Completed(Me, New ProfitGetTraslados2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetTrasladoRenglones2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetTrasladoRenglones2K8(ByVal TrasNum As Integer) As System.Data.DataSet
            ' TrasNum is a 32-bit Integer boxed into the argument array and serialized as a
            ' numeric element.
            Dim results() As Object = Me.Invoke("ProfitGetTrasladoRenglones2K8", New Object() {TrasNum})
            ' The DataSet comes from the first response value; Nothing passes through as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ProfitGetTrasladoRenglones2K8Async(ByVal TrasNum As Integer)
            ' Adds Nothing as userState.
            Me.ProfitGetTrasladoRenglones2K8Async(TrasNum, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ProfitGetTrasladoRenglones2K8Async(ByVal TrasNum As Integer, ByVal userState As Object)
            ' Delegate created once, then reused by every later asynchronous call of this
            ' operation.
            If (Me.ProfitGetTrasladoRenglones2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetTrasladoRenglones2K8OperationCompleted = AddressOf Me.OnProfitGetTrasladoRenglones2K8OperationCompleted
            End If
            ' Sends only TrasNum, boxed as an Integer; userState travels separately and is never
            ' sent to the service.
            Me.InvokeAsync("ProfitGetTrasladoRenglones2K8", New Object() {TrasNum}, Me.ProfitGetTrasladoRenglones2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetTrasladoRenglones2K8OperationCompleted(ByVal arg As Object)
            ' No subscriber means the rows returned for the transfer are dropped.
            If (Not (Me.ProfitGetTrasladoRenglones2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome to ProfitGetTrasladoRenglones2K8Completed handlers.
                RaiseEvent ProfitGetTrasladoRenglones2K8Completed(Me, New ProfitGetTrasladoRenglones2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateTrasladoProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateTrasladoProfit2K8(ByVal DatosTraslado As System.Data.DataSet) As String
            ' The whole DatosTraslado DataSet, schema included, becomes the single request
            ' parameter.
            Dim results() As Object = Me.Invoke("CreateTrasladoProfit2K8", New Object() {DatosTraslado})
            ' The reply string is handed back unchanged; any meaning of its content is defined by
            ' the service.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateTrasladoProfit2K8Async(ByVal DatosTraslado As System.Data.DataSet)
            ' Convenience overload with Nothing as userState.
            Me.CreateTrasladoProfit2K8Async(DatosTraslado, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateTrasladoProfit2K8Async(ByVal DatosTraslado As System.Data.DataSet, ByVal userState As Object)
            ' First-use initialisation of the cached completion delegate.
            If (Me.CreateTrasladoProfit2K8OperationCompleted Is Nothing) Then
                Me.CreateTrasladoProfit2K8OperationCompleted = AddressOf Me.OnCreateTrasladoProfit2K8OperationCompleted
            End If
            ' Queues the call with the DataSet as the only argument.
            Me.InvokeAsync("CreateTrasladoProfit2K8", New Object() {DatosTraslado}, Me.CreateTrasladoProfit2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateTrasladoProfit2K8OperationCompleted(ByVal arg As Object)
            ' Skips building args when CreateTrasladoProfit2K8Completed has no handler.
            If (Not (Me.CreateTrasladoProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results, error, cancel flag and userState as received.
                RaiseEvent CreateTrasladoProfit2K8Completed(Me, New CreateTrasladoProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateTrasladoProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateTrasladoProfit2K8(ByVal TrasNum As Integer, ByVal TipoAlmacen As String) As String
            ' Sends the transfer number and TipoAlmacen in declaration order. The TipoAlmacen
            ' string is passed through without checks.
            Dim results() As Object = Me.Invoke("UpdateTrasladoProfit2K8", New Object() {TrasNum, TipoAlmacen})
            ' A Nothing reply stays Nothing after the cast.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateTrasladoProfit2K8Async(ByVal TrasNum As Integer, ByVal TipoAlmacen As String)
            ' Delegates with Nothing as userState.
            Me.UpdateTrasladoProfit2K8Async(TrasNum, TipoAlmacen, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateTrasladoProfit2K8Async(ByVal TrasNum As Integer, ByVal TipoAlmacen As String, ByVal userState As Object)
            ' Lazily creates and stores the callback delegate for this operation.
            If (Me.UpdateTrasladoProfit2K8OperationCompleted Is Nothing) Then
                Me.UpdateTrasladoProfit2K8OperationCompleted = AddressOf Me.OnUpdateTrasladoProfit2K8OperationCompleted
            End If
            ' Same two arguments and order as the synchronous call.
            Me.InvokeAsync("UpdateTrasladoProfit2K8", New Object() {TrasNum, TipoAlmacen}, Me.UpdateTrasladoProfit2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateTrasladoProfit2K8OperationCompleted(ByVal arg As Object)
            ' Drops the reply when UpdateTrasladoProfit2K8Completed has no subscriber.
            If (Not (Me.UpdateTrasladoProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args carry the reply string inside Results.
                RaiseEvent UpdateTrasladoProfit2K8Completed(Me, New UpdateTrasladoProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateTrasladoOrigenProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateTrasladoOrigenProfit2K8(ByVal DatosTraslado As System.Data.DataSet) As String
            ' The DataSet is sent with its schema as the only parameter, as with
            ' CreateTrasladoProfit2K8, but under a different operation name.
            Dim results() As Object = Me.Invoke("CreateTrasladoOrigenProfit2K8", New Object() {DatosTraslado})
            ' The reply string is returned without interpretation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateTrasladoOrigenProfit2K8Async(ByVal DatosTraslado As System.Data.DataSet)
            ' Forwards the DataSet; userState is Nothing.
            Me.CreateTrasladoOrigenProfit2K8Async(DatosTraslado, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateTrasladoOrigenProfit2K8Async(ByVal DatosTraslado As System.Data.DataSet, ByVal userState As Object)
            ' Cached delegate, created once.
            If (Me.CreateTrasladoOrigenProfit2K8OperationCompleted Is Nothing) Then
                Me.CreateTrasladoOrigenProfit2K8OperationCompleted = AddressOf Me.OnCreateTrasladoOrigenProfit2K8OperationCompleted
            End If
            ' Operation name and argument array must match the synchronous method for the request
            ' to bind to the same parameters.
            Me.InvokeAsync("CreateTrasladoOrigenProfit2K8", New Object() {DatosTraslado}, Me.CreateTrasladoOrigenProfit2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateTrasladoOrigenProfit2K8OperationCompleted(ByVal arg As Object)
            ' Guard skips work when CreateTrasladoOrigenProfit2K8Completed has no handler.
            If (Not (Me.CreateTrasladoOrigenProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the outcome to subscribers through the operation's args type.
                RaiseEvent CreateTrasladoOrigenProfit2K8Completed(Me, New CreateTrasladoOrigenProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarEntradaTransaccionalProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarEntradaTransaccionalProfit2K8(ByVal Datos As System.Data.DataSet) As String
            ' Sends the Datos DataSet in one request, so its full contents go out in a single
            ' message.
            Dim results() As Object = Me.Invoke("SincronizarEntradaTransaccionalProfit2K8", New Object() {Datos})
            ' The returned string is the only outcome the synchronous caller sees besides an
            ' exception.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SincronizarEntradaTransaccionalProfit2K8Async(ByVal Datos As System.Data.DataSet)
            ' Adds Nothing as userState.
            Me.SincronizarEntradaTransaccionalProfit2K8Async(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SincronizarEntradaTransaccionalProfit2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Lazy creation of the shared completion delegate.
            If (Me.SincronizarEntradaTransaccionalProfit2K8OperationCompleted Is Nothing) Then
                Me.SincronizarEntradaTransaccionalProfit2K8OperationCompleted = AddressOf Me.OnSincronizarEntradaTransaccionalProfit2K8OperationCompleted
            End If
            ' The DataSet is serialized when the queued request is actually sent.
            Me.InvokeAsync("SincronizarEntradaTransaccionalProfit2K8", New Object() {Datos}, Me.SincronizarEntradaTransaccionalProfit2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarEntradaTransaccionalProfit2K8OperationCompleted(ByVal arg As Object)
            ' No handler means the synchronization reply is discarded.
            If (Not (Me.SincronizarEntradaTransaccionalProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is forwarded, so a failed asynchronous synchronization surfaces only
                ' through the event args.
                RaiseEvent SincronizarEntradaTransaccionalProfit2K8Completed(Me, New SincronizarEntradaTransaccionalProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetFacturasCompra2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetFacturasCompra2K8(ByVal ListaAlmacenes As String) As System.Data.DataSet
            ' ListaAlmacenes is sent as one string; the proxy does not split or check it.
            Dim results() As Object = Me.Invoke("ProfitGetFacturasCompra2K8", New Object() {ListaAlmacenes})
            ' A Nothing first element yields a Nothing DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ProfitGetFacturasCompra2K8Async(ByVal ListaAlmacenes As String)
            ' Shorter overload; userState is Nothing.
            Me.ProfitGetFacturasCompra2K8Async(ListaAlmacenes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ProfitGetFacturasCompra2K8Async(ByVal ListaAlmacenes As String, ByVal userState As Object)
            ' Delegate created only once, on the first asynchronous call.
            If (Me.ProfitGetFacturasCompra2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetFacturasCompra2K8OperationCompleted = AddressOf Me.OnProfitGetFacturasCompra2K8OperationCompleted
            End If
            ' Queues the call with the single list string.
            Me.InvokeAsync("ProfitGetFacturasCompra2K8", New Object() {ListaAlmacenes}, Me.ProfitGetFacturasCompra2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetFacturasCompra2K8OperationCompleted(ByVal arg As Object)
            ' Skips building args when ProfitGetFacturasCompra2K8Completed has no subscriber.
            If (Not (Me.ProfitGetFacturasCompra2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the response array, error, cancel flag and userState unchanged.
                RaiseEvent ProfitGetFacturasCompra2K8Completed(Me, New ProfitGetFacturasCompra2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateFacturaCompraProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateFacturaCompraProfit2K8(ByVal DatosFactCompra As System.Data.DataSet) As String
            ' DatosFactCompra travels with its schema as the sole request parameter.
            Dim results() As Object = Me.Invoke("CreateFacturaCompraProfit2K8", New Object() {DatosFactCompra})
            ' The reply string is returned as received, or Nothing when the response carries no
            ' value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateFacturaCompraProfit2K8Async(ByVal DatosFactCompra As System.Data.DataSet)
            ' Passes Nothing as userState to the full overload.
            Me.CreateFacturaCompraProfit2K8Async(DatosFactCompra, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateFacturaCompraProfit2K8Async(ByVal DatosFactCompra As System.Data.DataSet, ByVal userState As Object)
            ' Creates the completion delegate once and stores it in the field. The handler it
            ' points to must follow the same subscriber guard as the others.
            If (Me.CreateFacturaCompraProfit2K8OperationCompleted Is Nothing) Then
                Me.CreateFacturaCompraProfit2K8OperationCompleted = AddressOf Me.OnCreateFacturaCompraProfit2K8OperationCompleted
            End If
            ' Returns immediately. The outcome reaches callers only through the handler bound
            ' above, so the completion event must be subscribed beforehand.
            Me.InvokeAsync("CreateFacturaCompraProfit2K8", New Object() {DatosFactCompra}, Me.CreateFacturaCompraProfit2K8OperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
