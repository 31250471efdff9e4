' Issues SOAP requests for inventory, stock-audit, invoice and cash-movement reports, each
' answered with a System.Data.DataSet, through the SoapHttpClientProtocol base class. Most reports
' have a blocking function that passes its arguments to Invoke in declared order and casts the
' first result to DataSet, plus two Async overloads that end in InvokeAsync. The async path lazily
' binds a per-operation callback field to a private handler; when the base class reports
' completion, that handler wraps the InvokeCompletedEventArgs in an operation-specific args object
' and raises the matching Completed event. Callers subscribe to that event before starting a call,
' since results, errors and cancellation reach them only through it.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts a non-blocking GetListadoExistencia request; the call returns at once and the
        ''' DataSet arrives later through GetListadoExistenciaCompleted, carrying userState back so
        ''' the caller can tell overlapping requests apart.
        ''' </summary>
        Public Overloads Sub GetListadoExistenciaAsync(ByVal TipoInv As String, ByVal CodigoAlmacen As String, ByVal userState As Object)
            ' The callback delegate is created on first use and then reused, so every later call
            ' for this operation shares the same handler instance.
            If (Me.GetListadoExistenciaOperationCompleted Is Nothing) Then
                Me.GetListadoExistenciaOperationCompleted = AddressOf Me.OnGetListadoExistenciaOperationCompleted
            End If
            ' Arguments go in the order TipoInv, CodigoAlmacen; the base class serializes them
            ' positionally against the web method's parameters, so reordering this array would
            ' send each value under the wrong parameter.
            Me.InvokeAsync("GetListadoExistencia", New Object() {TipoInv, CodigoAlmacen}, Me.GetListadoExistenciaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the base class finishes the request, whether it succeeded, failed or was
        ''' cancelled; arg is always the InvokeCompletedEventArgs built by InvokeAsync.
        ''' </summary>
        Private Sub OnGetListadoExistenciaOperationCompleted(ByVal arg As Object)
            ' The hidden event backing field is Nothing when no handler is subscribed; with no
            ' subscriber the outcome is dropped, including any server error.
            If (Not (Me.GetListadoExistenciaCompletedEvent) Is Nothing) Then
                ' The cast cannot fail here because InvokeAsync is the only code that passes state
                ' to this handler.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the deserialized return values, Error holds any SOAP fault or
                ' transport exception, and Cancelled is set when CancelAsync was called with this
                ' userState.
                RaiseEvent GetListadoExistenciaCompleted(Me, New GetListadoExistenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped document-literal binding: the request element is named after the operation and
        ''' the parameters are child elements, so the attribute's action and namespaces must match
        ''' the service description exactly or the server rejects the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAuditoriaActualizaExistenciaAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAuditoriaActualizaExistenciaAll(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal CodArticulo As String) As System.Data.DataSet
            ' Blocks the calling thread until the HTTP response is parsed; a SOAP fault from the
            ' server surfaces here as a SoapException rather than as a return value.
            Dim results() As Object = Me.Invoke("GetAuditoriaActualizaExistenciaAll", New Object() {FechaInicio, FechaFinal, CodArticulo})
            ' With the wrapped style the return value is the first element of results; if the
            ' server sends no DataSet, CType of Nothing yields Nothing and the caller receives
            ' Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so the Completed event cannot
        ''' distinguish this call from others started the same way.
        ''' </summary>
        Public Overloads Sub GetAuditoriaActualizaExistenciaAllAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal CodArticulo As String)
            Me.GetAuditoriaActualizaExistenciaAllAsync(FechaInicio, FechaFinal, CodArticulo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking variant of GetAuditoriaActualizaExistenciaAll; a non-null userState also
        ''' identifies the call for CancelAsync on the base class.
        ''' </summary>
        Public Overloads Sub GetAuditoriaActualizaExistenciaAllAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal CodArticulo As String, ByVal userState As Object)
            ' Lazy binding means the first async call of this operation pays the small cost of
            ' creating the delegate; later calls reuse it.
            If (Me.GetAuditoriaActualizaExistenciaAllOperationCompleted Is Nothing) Then
                Me.GetAuditoriaActualizaExistenciaAllOperationCompleted = AddressOf Me.OnGetAuditoriaActualizaExistenciaAllOperationCompleted
            End If
            ' For example, a call with FechaInicio on the first of a month, FechaFinal on the last
            ' day and CodArticulo "A100" sends those three values in that order, matching the
            ' synchronous function's array.
            Me.InvokeAsync("GetAuditoriaActualizaExistenciaAll", New Object() {FechaInicio, FechaFinal, CodArticulo}, Me.GetAuditoriaActualizaExistenciaAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the audit query; it does no result checking of its own and only
        ''' forwards the base class outcome to subscribers.
        ''' </summary>
        Private Sub OnGetAuditoriaActualizaExistenciaAllOperationCompleted(ByVal arg As Object)
            ' Testing the event field avoids building the args object when nobody listens.
            If (Not (Me.GetAuditoriaActualizaExistenciaAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation-specific args type receives the raw Results array; reading the
                ' DataSet out of it is left to that type and the subscriber.
                RaiseEvent GetAuditoriaActualizaExistenciaAllCompleted(Me, New GetAuditoriaActualizaExistenciaAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding as the other operations; only the action name differs, and that name,
        ''' ending in the digit, must be sent exactly as written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAuditoriaActualizaExistenciaUsuarioAll1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAuditoriaActualizaExistenciaUsuarioAll1(ByVal FechaInicio As Date, ByVal FechaFinal As Date) As System.Data.DataSet
            ' Only the two dates are sent, so the server applies no user filter for this
            ' operation, unlike the three-argument variant below.
            Dim results() As Object = Me.Invoke("GetAuditoriaActualizaExistenciaUsuarioAll1", New Object() {FechaInicio, FechaFinal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing, which is fine when only one request of this operation
        ''' is outstanding at a time.
        ''' </summary>
        Public Overloads Sub GetAuditoriaActualizaExistenciaUsuarioAll1Async(ByVal FechaInicio As Date, ByVal FechaFinal As Date)
            Me.GetAuditoriaActualizaExistenciaUsuarioAll1Async(FechaInicio, FechaFinal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passing a distinct userState per request lets the Completed handler match each DataSet
        ''' to the request that produced it when several run at once.
        ''' </summary>
        Public Overloads Sub GetAuditoriaActualizaExistenciaUsuarioAll1Async(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal userState As Object)
            If (Me.GetAuditoriaActualizaExistenciaUsuarioAll1OperationCompleted Is Nothing) Then
                Me.GetAuditoriaActualizaExistenciaUsuarioAll1OperationCompleted = AddressOf Me.OnGetAuditoriaActualizaExistenciaUsuarioAll1OperationCompleted
            End If
            ' The argument array mirrors the synchronous call: FechaInicio first, then FechaFinal.
            Me.InvokeAsync("GetAuditoriaActualizaExistenciaUsuarioAll1", New Object() {FechaInicio, FechaFinal}, Me.GetAuditoriaActualizaExistenciaUsuarioAll1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler bound on first async call; the base class invokes it once per completed request.
        ''' </summary>
        Private Sub OnGetAuditoriaActualizaExistenciaUsuarioAll1OperationCompleted(ByVal arg As Object)
            ' Without subscribers the result is discarded silently; attach the handler to
            ' GetAuditoriaActualizaExistenciaUsuarioAll1Completed before calling the Async method.
            If (Not (Me.GetAuditoriaActualizaExistenciaUsuarioAll1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAuditoriaActualizaExistenciaUsuarioAll1Completed(Me, New GetAuditoriaActualizaExistenciaUsuarioAll1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three-parameter audit query filtered by Usuario; the wrapped binding maps each argument
        ''' to a child element with the parameter's name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAuditoriaActualizaExistenciaUsuarioAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAuditoriaActualizaExistenciaUsuarioAll(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal Usuario As String) As System.Data.DataSet
            ' Order is FechaInicio, FechaFinal, Usuario; for instance dates d1 and d2 with Usuario
            ' "ops" become the array {d1, d2, "ops"}.
            Dim results() As Object = Me.Invoke("GetAuditoriaActualizaExistenciaUsuarioAll", New Object() {FechaInicio, FechaFinal, Usuario})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Delegates to the four-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub GetAuditoriaActualizaExistenciaUsuarioAllAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal Usuario As String)
            Me.GetAuditoriaActualizaExistenciaUsuarioAllAsync(FechaInicio, FechaFinal, Usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async counterpart of GetAuditoriaActualizaExistenciaUsuarioAll; the caller's thread is
        ''' not blocked while the server builds the DataSet.
        ''' </summary>
        Public Overloads Sub GetAuditoriaActualizaExistenciaUsuarioAllAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal Usuario As String, ByVal userState As Object)
            If (Me.GetAuditoriaActualizaExistenciaUsuarioAllOperationCompleted Is Nothing) Then
                Me.GetAuditoriaActualizaExistenciaUsuarioAllOperationCompleted = AddressOf Me.OnGetAuditoriaActualizaExistenciaUsuarioAllOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context, so in a UI application
            ' the completion handler runs on the UI thread.
            Me.InvokeAsync("GetAuditoriaActualizaExistenciaUsuarioAll", New Object() {FechaInicio, FechaFinal, Usuario}, Me.GetAuditoriaActualizaExistenciaUsuarioAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class completion data into the operation's own event arguments and
        ''' raises the event.
        ''' </summary>
        Private Sub OnGetAuditoriaActualizaExistenciaUsuarioAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAuditoriaActualizaExistenciaUsuarioAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAuditoriaActualizaExistenciaUsuarioAllCompleted(Me, New GetAuditoriaActualizaExistenciaUsuarioAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven-parameter invoice-by-article query; Date values are serialized as XML dateTime by
        ''' the framework serializer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoFacturasArticulosTodas_New", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasArticulosTodas_New(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String) As System.Data.DataSet
            ' Arguments go in the order Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo,
            ' Categoria; three of these are strings that differ only by position, so swapping
            ' Grupo and Categoria would compile yet query the wrong filters.
            Dim results() As Object = Me.Invoke("GetListadoFacturasArticulosTodas_New", New Object() {Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards all seven filters and Nothing as userState to the full overload.
        ''' </summary>
        Public Overloads Sub GetListadoFacturasArticulosTodas_NewAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String)
            Me.GetListadoFacturasArticulosTodas_NewAsync(Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the invoice query without blocking; the DataSet is delivered through
        ''' GetListadoFacturasArticulosTodas_NewCompleted.
        ''' </summary>
        Public Overloads Sub GetListadoFacturasArticulosTodas_NewAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String, ByVal userState As Object)
            If (Me.GetListadoFacturasArticulosTodas_NewOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasArticulosTodas_NewOperationCompleted = AddressOf Me.OnGetListadoFacturasArticulosTodas_NewOperationCompleted
            End If
            ' Uses the same seven-element array and order as the synchronous call, so both paths
            ' send identical requests.
            Me.InvokeAsync("GetListadoFacturasArticulosTodas_New", New Object() {Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria}, Me.GetListadoFacturasArticulosTodas_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class after the invoice query completes, fails or is cancelled.
        ''' </summary>
        Private Sub OnGetListadoFacturasArticulosTodas_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasArticulosTodas_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoFacturasArticulosTodas_NewCompleted(Me, New GetListadoFacturasArticulosTodas_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Per-product movement listing taking the same seven filters, in the same order, as the
        ''' invoice query above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoMovimientoPorProducto", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoMovimientoPorProducto(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String) As System.Data.DataSet
            ' The array order must match the method signature: Caja, FechaInicio, FechaFin,
            ' Moneda, Articulo, Grupo, Categoria.
            Dim results() As Object = Me.Invoke("GetListadoMovimientoPorProducto", New Object() {Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Overload without userState; suitable when only one such request is pending.
        ''' </summary>
        Public Overloads Sub GetListadoMovimientoPorProductoAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String)
            Me.GetListadoMovimientoPorProductoAsync(Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous per-product movement listing; its outcome is reported through
        ''' GetListadoMovimientoPorProductoCompleted.
        ''' </summary>
        Public Overloads Sub GetListadoMovimientoPorProductoAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String, ByVal userState As Object)
            If (Me.GetListadoMovimientoPorProductoOperationCompleted Is Nothing) Then
                Me.GetListadoMovimientoPorProductoOperationCompleted = AddressOf Me.OnGetListadoMovimientoPorProductoOperationCompleted
            End If
            ' The delegate field guarantees the completion always routes to the handler below.
            Me.InvokeAsync("GetListadoMovimientoPorProducto", New Object() {Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria}, Me.GetListadoMovimientoPorProductoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reports completion of the per-product movement request to subscribers.
        ''' </summary>
        Private Sub OnGetListadoMovimientoPorProductoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoMovimientoPorProductoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoMovimientoPorProductoCompleted(Me, New GetListadoMovimientoPorProductoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Summarized variant of the per-product movement listing; request shape and filter order
        ''' are identical, only the action name changes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoMovimientoPorProductoResumido", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoMovimientoPorProductoResumido(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String) As System.Data.DataSet
            ' Each DataSet returned comes from the first slot of results, as in the detailed
            ' variant.
            Dim results() As Object = Me.Invoke("GetListadoMovimientoPorProductoResumido", New Object() {Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub GetListadoMovimientoPorProductoResumidoAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String)
            Me.GetListadoMovimientoPorProductoResumidoAsync(Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking summarized listing; a failure does not throw here but is carried in the
        ''' Error property of the completion arguments.
        ''' </summary>
        Public Overloads Sub GetListadoMovimientoPorProductoResumidoAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String, ByVal userState As Object)
            If (Me.GetListadoMovimientoPorProductoResumidoOperationCompleted Is Nothing) Then
                Me.GetListadoMovimientoPorProductoResumidoOperationCompleted = AddressOf Me.OnGetListadoMovimientoPorProductoResumidoOperationCompleted
            End If
            ' Sends Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria in that order.
            Me.InvokeAsync("GetListadoMovimientoPorProductoResumido", New Object() {Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria}, Me.GetListadoMovimientoPorProductoResumidoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for the summarized listing; does nothing when no event subscriber exists.
        ''' </summary>
        Private Sub OnGetListadoMovimientoPorProductoResumidoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoMovimientoPorProductoResumidoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoMovimientoPorProductoResumidoCompleted(Me, New GetListadoMovimientoPorProductoResumidoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shortage listing filtered only by a date range.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoInsuficiencias", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoInsuficiencias(ByVal FechaInicio As Date, ByVal FechaFin As Date) As System.Data.DataSet
            ' Two-element array: FechaInicio then FechaFin.
            Dim results() As Object = Me.Invoke("GetListadoInsuficiencias", New Object() {FechaInicio, FechaFin})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Overload with no user state; the completion event still fires, with UserState set to
        ''' Nothing.
        ''' </summary>
        Public Overloads Sub GetListadoInsuficienciasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date)
            Me.GetListadoInsuficienciasAsync(FechaInicio, FechaFin, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the shortage listing asynchronously and reports through
        ''' GetListadoInsuficienciasCompleted.
        ''' </summary>
        Public Overloads Sub GetListadoInsuficienciasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal userState As Object)
            If (Me.GetListadoInsuficienciasOperationCompleted Is Nothing) Then
                Me.GetListadoInsuficienciasOperationCompleted = AddressOf Me.OnGetListadoInsuficienciasOperationCompleted
            End If
            ' Same two-element argument array as the synchronous call.
            Me.InvokeAsync("GetListadoInsuficiencias", New Object() {FechaInicio, FechaFin}, Me.GetListadoInsuficienciasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the base class completion data for the shortage listing and raises its event.
        ''' </summary>
        Private Sub OnGetListadoInsuficienciasOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoInsuficienciasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoInsuficienciasCompleted(Me, New GetListadoInsuficienciasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shortage listing narrowed to one article code in addition to the date range.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoInsuficiencias_articulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoInsuficiencias_articulo(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodArticulo As String) As System.Data.DataSet
            ' Order is FechaInicio, FechaFin, CodArticulo; the code is sent as given, with no
            ' trimming or validation on this side.
            Dim results() As Object = Me.Invoke("GetListadoInsuficiencias_articulo", New Object() {FechaInicio, FechaFin, CodArticulo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the four-argument overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub GetListadoInsuficiencias_articuloAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodArticulo As String)
            Me.GetListadoInsuficiencias_articuloAsync(FechaInicio, FechaFin, CodArticulo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous shortage listing for a single article.
        ''' </summary>
        Public Overloads Sub GetListadoInsuficiencias_articuloAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.GetListadoInsuficiencias_articuloOperationCompleted Is Nothing) Then
                Me.GetListadoInsuficiencias_articuloOperationCompleted = AddressOf Me.OnGetListadoInsuficiencias_articuloOperationCompleted
            End If
            ' The three values are packed in the same order as the synchronous function.
            Me.InvokeAsync("GetListadoInsuficiencias_articulo", New Object() {FechaInicio, FechaFin, CodArticulo}, Me.GetListadoInsuficiencias_articuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the single-article shortage listing.
        ''' </summary>
        Private Sub OnGetListadoInsuficiencias_articuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoInsuficiencias_articuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoInsuficiencias_articuloCompleted(Me, New GetListadoInsuficiencias_articuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cash-movement query across all registers, taking no Caja parameter; NroTurno is the only
        ''' integer filter and is sent as an XML int.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoMovimientosCajaTodas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoMovimientosCajaTodas(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String, ByVal CodVendedor As String, ByVal Cajero As String, ByVal NroTurno As Integer) As System.Data.DataSet
            ' Seven values in order: FechaInicio, FechaFin, Moneda, TipoCondicionPago,
            ' CodVendedor, Cajero, NroTurno; NroTurno is boxed into the Object array.
            Dim results() As Object = Me.Invoke("GetListadoMovimientosCajaTodas", New Object() {FechaInicio, FechaFin, Moneda, TipoCondicionPago, CodVendedor, Cajero, NroTurno})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards every filter plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetListadoMovimientosCajaTodasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String, ByVal CodVendedor As String, ByVal Cajero As String, ByVal NroTurno As Integer)
            Me.GetListadoMovimientosCajaTodasAsync(FechaInicio, FechaFin, Moneda, TipoCondicionPago, CodVendedor, Cajero, NroTurno, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of the all-register cash-movement query.
        ''' </summary>
        Public Overloads Sub GetListadoMovimientosCajaTodasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String, ByVal CodVendedor As String, ByVal Cajero As String, ByVal NroTurno As Integer, ByVal userState As Object)
            If (Me.GetListadoMovimientosCajaTodasOperationCompleted Is Nothing) Then
                Me.GetListadoMovimientosCajaTodasOperationCompleted = AddressOf Me.OnGetListadoMovimientosCajaTodasOperationCompleted
            End If
            ' The array must keep NroTurno last and as an Integer so the serializer emits the
            ' expected element type.
            Me.InvokeAsync("GetListadoMovimientosCajaTodas", New Object() {FechaInicio, FechaFin, Moneda, TipoCondicionPago, CodVendedor, Cajero, NroTurno}, Me.GetListadoMovimientosCajaTodasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetListadoMovimientosCajaTodasCompleted with the outcome, or does nothing if
        ''' unsubscribed.
        ''' </summary>
        Private Sub OnGetListadoMovimientosCajaTodasOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoMovimientosCajaTodasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoMovimientosCajaTodasCompleted(Me, New GetListadoMovimientosCajaTodasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-register cash-movement query; identical to the all-register version except that
        ''' Caja is sent first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoMovimientosCaja", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoMovimientosCaja(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String, ByVal CodVendedor As String, ByVal Cajero As String, ByVal NroTurno As Integer) As System.Data.DataSet
            ' Eight values: Caja followed by the same seven filters, so the array is shifted by
            ' one compared with the all-register call.
            Dim results() As Object = Me.Invoke("GetListadoMovimientosCaja", New Object() {Caja, FechaInicio, FechaFin, Moneda, TipoCondicionPago, CodVendedor, Cajero, NroTurno})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Overload without userState that forwards to the nine-argument form.
        ''' </summary>
        Public Overloads Sub GetListadoMovimientosCajaAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String, ByVal CodVendedor As String, ByVal Cajero As String, ByVal NroTurno As Integer)
            Me.GetListadoMovimientosCajaAsync(Caja, FechaInicio, FechaFin, Moneda, TipoCondicionPago, CodVendedor, Cajero, NroTurno, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous single-register cash-movement query.
        ''' </summary>
        Public Overloads Sub GetListadoMovimientosCajaAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String, ByVal CodVendedor As String, ByVal Cajero As String, ByVal NroTurno As Integer, ByVal userState As Object)
            If (Me.GetListadoMovimientosCajaOperationCompleted Is Nothing) Then
                Me.GetListadoMovimientosCajaOperationCompleted = AddressOf Me.OnGetListadoMovimientosCajaOperationCompleted
            End If
            ' Argument order matches the synchronous call, with Caja first and NroTurno last.
            Me.InvokeAsync("GetListadoMovimientosCaja", New Object() {Caja, FechaInicio, FechaFin, Moneda, TipoCondicionPago, CodVendedor, Cajero, NroTurno}, Me.GetListadoMovimientosCajaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the single-register cash-movement query.
        ''' </summary>
        Private Sub OnGetListadoMovimientosCajaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoMovimientosCajaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoMovimientosCajaCompleted(Me, New GetListadoMovimientosCajaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Current inventory valuation filtered by Moneda and Grupo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetInventarioFinancieroActual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInventarioFinancieroActual(ByVal Moneda As String, ByVal Grupo As String) As System.Data.DataSet
            ' Two strings in the order Moneda, Grupo; swapping them compiles but sends each value
            ' under the other parameter's element name.
            Dim results() As Object = Me.Invoke("GetInventarioFinancieroActual", New Object() {Moneda, Grupo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub GetInventarioFinancieroActualAsync(ByVal Moneda As String, ByVal Grupo As String)
            Me.GetInventarioFinancieroActualAsync(Moneda, Grupo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous inventory valuation, delivered through
        ''' GetInventarioFinancieroActualCompleted.
        ''' </summary>
        Public Overloads Sub GetInventarioFinancieroActualAsync(ByVal Moneda As String, ByVal Grupo As String, ByVal userState As Object)
            If (Me.GetInventarioFinancieroActualOperationCompleted Is Nothing) Then
                Me.GetInventarioFinancieroActualOperationCompleted = AddressOf Me.OnGetInventarioFinancieroActualOperationCompleted
            End If
            ' Same two-element array as the synchronous function.
            Me.InvokeAsync("GetInventarioFinancieroActual", New Object() {Moneda, Grupo}, Me.GetInventarioFinancieroActualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the base class completion data for the valuation query and raises its event.
        ''' </summary>
        Private Sub OnGetInventarioFinancieroActualOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetInventarioFinancieroActualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetInventarioFinancieroActualCompleted(Me, New GetInventarioFinancieroActualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Negative-stock report for a single Grupo, the only single-argument request here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteMercanciaConStockNegativo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteMercanciaConStockNegativo(ByVal Grupo As String) As System.Data.DataSet
            ' One-element array holding Grupo.
            Dim results() As Object = Me.Invoke("GetReporteMercanciaConStockNegativo", New Object() {Grupo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub GetReporteMercanciaConStockNegativoAsync(ByVal Grupo As String)
            Me.GetReporteMercanciaConStockNegativoAsync(Grupo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking negative-stock report.
        ''' </summary>
        Public Overloads Sub GetReporteMercanciaConStockNegativoAsync(ByVal Grupo As String, ByVal userState As Object)
            If (Me.GetReporteMercanciaConStockNegativoOperationCompleted Is Nothing) Then
                Me.GetReporteMercanciaConStockNegativoOperationCompleted = AddressOf Me.OnGetReporteMercanciaConStockNegativoOperationCompleted
            End If
            ' The callback field was set just above, so InvokeAsync always receives a non-null
            ' completion delegate.
            Me.InvokeAsync("GetReporteMercanciaConStockNegativo", New Object() {Grupo}, Me.GetReporteMercanciaConStockNegativoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the negative-stock report; like the others, it forwards Results,
        ''' Error, Cancelled and UserState unchanged.
        ''' </summary>
        Private Sub OnGetReporteMercanciaConStockNegativoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReporteMercanciaConStockNegativoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteMercanciaConStockNegativoCompleted(Me, New GetReporteMercanciaConStockNegativoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
