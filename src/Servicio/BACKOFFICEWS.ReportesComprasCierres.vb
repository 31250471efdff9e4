Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for GetReporteMaestradeArticulos calls. The base class passes an
        ''' InvokeCompletedEventArgs typed as Object, so the parameter is declared Object and has to
        ''' be cast back.
        ''' </summary>
        Private Sub OnGetReporteMaestradeArticulosOperationCompleted(ByVal arg As Object)
            ' GetReporteMaestradeArticulosCompletedEvent is the hidden delegate field that Visual
            ' Basic generates for the event. When no handler is attached, the test skips building
            ' event arguments, and the result, any error and the cancel flag are dropped without
            ' notice.
            If (Not (Me.GetReporteMaestradeArticulosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A handler
                ' should therefore look at Error and Cancelled before reading the result, and can
                ' use UserState to tell overlapping calls apart.
                RaiseEvent GetReporteMaestradeArticulosCompleted(Me, New GetReporteMaestradeArticulosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute binds this method to the remote operation. Literal with Wrapped means the
        ''' five arguments travel as child elements of one wrapper element named after the
        ''' operation, each element named after its parameter and placed in the request namespace
        ''' given here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteComprasProveedores", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteComprasProveedores(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal estatus As String, ByVal proveedor As String, ByVal FiltrarFecha As Boolean) As System.Data.DataSet
            ' Invoke finds the SOAP metadata by the method name passed, serializes the array by
            ' position against the declared parameters, and blocks until the reply arrives. A SOAP
            ' fault surfaces as SoapException and a transport failure as WebException, and neither
            ' is caught here.
            Dim results() As Object = Me.Invoke("GetReporteComprasProveedores", New Object() {FechaDesde, FechaHasta, estatus, proveedor, FiltrarFecha})
            ' Invoke returns the deserialized output values with the return value in slot 0. CType
            ' gives Nothing when that slot is Nothing and throws InvalidCastException if the slot
            ' holds a value of another type.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload that forwards Nothing as the user state. Completed handlers then
        ''' see UserState as Nothing, so they cannot tell which of several pending calls finished.
        ''' </summary>
        Public Overloads Sub GetReporteComprasProveedoresAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal estatus As String, ByVal proveedor As String, ByVal FiltrarFecha As Boolean)
            Me.GetReporteComprasProveedoresAsync(FechaDesde, FechaHasta, estatus, proveedor, FiltrarFecha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetReporteComprasProveedores without waiting for the reply. The outcome,
        ''' including any fault, arrives later through the GetReporteComprasProveedoresCompleted
        ''' event instead of as an exception thrown here.
        ''' </summary>
        Public Overloads Sub GetReporteComprasProveedoresAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal estatus As String, ByVal proveedor As String, ByVal FiltrarFecha As Boolean, ByVal userState As Object)
            ' The callback delegate is created on first use and kept in the field, so later calls
            ' reuse the same delegate. If the field stayed Nothing, InvokeAsync would get no
            ' callback and the Completed event would not be raised.
            If (Me.GetReporteComprasProveedoresOperationCompleted Is Nothing) Then
                Me.GetReporteComprasProveedoresOperationCompleted = AddressOf Me.OnGetReporteComprasProveedoresOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context, so the completion
            ' callback runs back on that context, for example a Windows Forms UI thread. A
            ' non-Nothing userState must differ from that of any other call still pending on this
            ' instance, and the same object can be passed to CancelAsync to stop this call.
            Me.InvokeAsync("GetReporteComprasProveedores", New Object() {FechaDesde, FechaHasta, estatus, proveedor, FiltrarFecha}, Me.GetReporteComprasProveedoresOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base class completion into the GetReporteComprasProveedoresCompleted event. It
        ''' runs for success, fault and cancellation alike, and Error and Cancelled carry the
        ''' difference.
        ''' </summary>
        Private Sub OnGetReporteComprasProveedoresOperationCompleted(ByVal arg As Object)
            ' With no subscriber the completion is ignored, so wiring the handler after starting
            ' the call risks missing the result.
            If (Not (Me.GetReporteComprasProveedoresCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteComprasProveedoresCompleted(Me, New GetReporteComprasProveedoresCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two-argument operation. Because both parameters are Date, a swapped pair compiles and is
        ''' sent without complaint, and only the service's reply reveals the mistake.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Get_ReporteDeVentasVsCompras", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get_ReporteDeVentasVsCompras(ByVal FechaInicial As Date, ByVal FechaFinal As Date) As System.Data.DataSet
            ' The request body holds a Get_ReporteDeVentasVsCompras element containing
            ' FechaInicial and then FechaFinal. The time-of-day part of each Date is serialized as
            ' well, so callers who want whole days must set the times themselves.
            Dim results() As Object = Me.Invoke("Get_ReporteDeVentasVsCompras", New Object() {FechaInicial, FechaFinal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Delegates to the three-argument overload with a Nothing state, so exactly one code path
        ''' builds the request.
        ''' </summary>
        Public Overloads Sub Get_ReporteDeVentasVsComprasAsync(ByVal FechaInicial As Date, ByVal FechaFinal As Date)
            Me.Get_ReporteDeVentasVsComprasAsync(FechaInicial, FechaFinal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same start-and-return pattern as the other Async methods. The base class performs the
        ''' network exchange, and this method returns before the reply arrives.
        ''' </summary>
        Public Overloads Sub Get_ReporteDeVentasVsComprasAsync(ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal userState As Object)
            ' Created once per proxy instance, so a handler attached before or after the first
            ' call still receives completions, as long as it is attached before that call
            ' finishes.
            If (Me.Get_ReporteDeVentasVsComprasOperationCompleted Is Nothing) Then
                Me.Get_ReporteDeVentasVsComprasOperationCompleted = AddressOf Me.OnGet_ReporteDeVentasVsComprasOperationCompleted
            End If
            ' The operation name here has to match the one used by Get_ReporteDeVentasVsCompras,
            ' because the base class resolves serialization metadata from that name.
            Me.InvokeAsync("Get_ReporteDeVentasVsCompras", New Object() {FechaInicial, FechaFinal}, Me.Get_ReporteDeVentasVsComprasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the finished Get_ReporteDeVentasVsCompras call to its event subscribers, or does
        ''' nothing when there are none.
        ''' </summary>
        Private Sub OnGet_ReporteDeVentasVsComprasOperationCompleted(ByVal arg As Object)
            If (Not (Me.Get_ReporteDeVentasVsComprasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new event-argument object is built for each completion, so handlers of
                ' different calls never share one instance.
                RaiseEvent Get_ReporteDeVentasVsComprasCompleted(Me, New Get_ReporteDeVentasVsComprasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven-parameter operation. Caja comes first here, while GetListadoComprasPorArticulo
        ''' takes the same later filters without Caja, so the two argument arrays differ in length
        ''' and position.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoVentasPorArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoVentasPorArticulo(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String) As System.Data.DataSet
            ' Positional mapping example: the array has seven entries, with Caja at index 0,
            ' FechaInicio at 1, FechaFin at 2, Moneda at 3, Articulo at 4, Grupo at 5 and
            ' Categoria at 6. A string left Nothing still occupies its slot, so the later
            ' arguments keep their positions.
            Dim results() As Object = Me.Invoke("GetListadoVentasPorArticulo", New Object() {Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards all seven filters plus Nothing to the full overload.
        ''' </summary>
        Public Overloads Sub GetListadoVentasPorArticuloAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String)
            Me.GetListadoVentasPorArticuloAsync(Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous form takes the same seven filters in the same order as the blocking
        ''' method, followed by userState.
        ''' </summary>
        Public Overloads Sub GetListadoVentasPorArticuloAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String, ByVal userState As Object)
            If (Me.GetListadoVentasPorArticuloOperationCompleted Is Nothing) Then
                Me.GetListadoVentasPorArticuloOperationCompleted = AddressOf Me.OnGetListadoVentasPorArticuloOperationCompleted
            End If
            ' The array here must stay identical in order to the one in
            ' GetListadoVentasPorArticulo. Otherwise the blocking and asynchronous paths would
            ' send the same values to different elements.
            Me.InvokeAsync("GetListadoVentasPorArticulo", New Object() {Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria}, Me.GetListadoVentasPorArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for GetListadoVentasPorArticulo. Errors reported by the service arrive
        ''' in invokeArgs.Error rather than being thrown on this thread.
        ''' </summary>
        Private Sub OnGetListadoVentasPorArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoVentasPorArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoVentasPorArticuloCompleted(Me, New GetListadoVentasPorArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same filters as GetListadoVentasPorArticulo minus Caja, so this array has six entries
        ''' and starts at FechaInicio.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoComprasPorArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoComprasPorArticulo(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String) As System.Data.DataSet
            ' Index 0 is FechaInicio and index 5 is Categoria. Inserting a parameter means
            ' updating the signature, this array and the asynchronous array together.
            Dim results() As Object = Me.Invoke("GetListadoComprasPorArticulo", New Object() {FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing state. This suits callers that issue one request at a time.
        ''' </summary>
        Public Overloads Sub GetListadoComprasPorArticuloAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String)
            Me.GetListadoComprasPorArticuloAsync(FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned untouched in the Completed event arguments and is not sent to
        ''' the service.
        ''' </summary>
        Public Overloads Sub GetListadoComprasPorArticuloAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String, ByVal userState As Object)
            If (Me.GetListadoComprasPorArticuloOperationCompleted Is Nothing) Then
                Me.GetListadoComprasPorArticuloOperationCompleted = AddressOf Me.OnGetListadoComprasPorArticuloOperationCompleted
            End If
            ' Mirrors the blocking call's array exactly. The third argument is the lazily created
            ' callback from the check above.
            Me.InvokeAsync("GetListadoComprasPorArticulo", New Object() {FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria}, Me.GetListadoComprasPorArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetListadoComprasPorArticuloCompleted only when at least one handler is attached.
        ''' </summary>
        Private Sub OnGetListadoComprasPorArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoComprasPorArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoComprasPorArticuloCompleted(Me, New GetListadoComprasPorArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four-parameter operation: two dates followed by two string codes, CodArticulo and then
        ''' CodListaPrecios.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteAuditoriaCambiosPrecios", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteAuditoriaCambiosPrecios(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodArticulo As String, ByVal CodListaPrecios As String) As System.Data.DataSet
            ' Both codes are strings, so swapping CodArticulo and CodListaPrecios here would
            ' compile and send each value under the other element's name.
            Dim results() As Object = Me.Invoke("GetReporteAuditoriaCambiosPrecios", New Object() {FechaDesde, FechaHasta, CodArticulo, CodListaPrecios})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the five-argument overload with a Nothing state.
        ''' </summary>
        Public Overloads Sub GetReporteAuditoriaCambiosPreciosAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodArticulo As String, ByVal CodListaPrecios As String)
            Me.GetReporteAuditoriaCambiosPreciosAsync(FechaDesde, FechaHasta, CodArticulo, CodListaPrecios, Nothing)
        End Sub
        
        Public Overloads Sub GetReporteAuditoriaCambiosPreciosAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodArticulo As String, ByVal CodListaPrecios As String, ByVal userState As Object)
            ' Lazily creates the completion delegate for this operation, separate from the other
            ' operations' fields, so completions of different operations reach different events.
            If (Me.GetReporteAuditoriaCambiosPreciosOperationCompleted Is Nothing) Then
                Me.GetReporteAuditoriaCambiosPreciosOperationCompleted = AddressOf Me.OnGetReporteAuditoriaCambiosPreciosOperationCompleted
            End If
            ' The call returns immediately, and the GetReporteAuditoriaCambiosPreciosCompleted
            ' event reports the outcome.
            Me.InvokeAsync("GetReporteAuditoriaCambiosPrecios", New Object() {FechaDesde, FechaHasta, CodArticulo, CodListaPrecios}, Me.GetReporteAuditoriaCambiosPreciosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the finished GetReporteAuditoriaCambiosPrecios call to its event.
        ''' </summary>
        Private Sub OnGetReporteAuditoriaCambiosPreciosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReporteAuditoriaCambiosPreciosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteAuditoriaCambiosPreciosCompleted(Me, New GetReporteAuditoriaCambiosPreciosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters in the same order as GetListadoCierresAgrupadoCajas. Only the operation
        ''' name in the attribute and in the Invoke call differs, so a change copied between them
        ''' must update both places.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCierresTodas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCierresTodas(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String) As System.Data.DataSet
            ' Four arguments: FechaInicio, FechaFin, Moneda, TipoCondicionPago.
            Dim results() As Object = Me.Invoke("GetListadoCierresTodas", New Object() {FechaInicio, FechaFin, Moneda, TipoCondicionPago})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetListadoCierresTodasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String)
            Me.GetListadoCierresTodasAsync(FechaInicio, FechaFin, Moneda, TipoCondicionPago, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoCierresTodasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String, ByVal userState As Object)
            ' Lazily creates the completion delegate for GetListadoCierresTodas.
            If (Me.GetListadoCierresTodasOperationCompleted Is Nothing) Then
                Me.GetListadoCierresTodasOperationCompleted = AddressOf Me.OnGetListadoCierresTodasOperationCompleted
            End If
            ' Sends the same four-element array as the blocking call, without waiting for the
            ' reply.
            Me.InvokeAsync("GetListadoCierresTodas", New Object() {FechaInicio, FechaFin, Moneda, TipoCondicionPago}, Me.GetListadoCierresTodasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the GetListadoCierresTodas outcome to its event.
        ''' </summary>
        Private Sub OnGetListadoCierresTodasOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoCierresTodasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoCierresTodasCompleted(Me, New GetListadoCierresTodasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Signature identical to GetListadoCierresTodas. Callers pick the report by choosing the
        ''' method, not by any argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCierresAgrupadoCajas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCierresAgrupadoCajas(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String) As System.Data.DataSet
            ' The name string must equal this method's own name, because Invoke finds the SOAP
            ' metadata by it. Pointing it at GetListadoCierresTodas would silently run that
            ' operation with the same arguments.
            Dim results() As Object = Me.Invoke("GetListadoCierresAgrupadoCajas", New Object() {FechaInicio, FechaFin, Moneda, TipoCondicionPago})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoCierresAgrupadoCajasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String)
            Me.GetListadoCierresAgrupadoCajasAsync(FechaInicio, FechaFin, Moneda, TipoCondicionPago, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoCierresAgrupadoCajasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String, ByVal userState As Object)
            ' Lazily creates the completion delegate for GetListadoCierresAgrupadoCajas.
            If (Me.GetListadoCierresAgrupadoCajasOperationCompleted Is Nothing) Then
                Me.GetListadoCierresAgrupadoCajasOperationCompleted = AddressOf Me.OnGetListadoCierresAgrupadoCajasOperationCompleted
            End If
            ' The operation name here also selects the metadata used for serialization.
            Me.InvokeAsync("GetListadoCierresAgrupadoCajas", New Object() {FechaInicio, FechaFin, Moneda, TipoCondicionPago}, Me.GetListadoCierresAgrupadoCajasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the GetListadoCierresAgrupadoCajas outcome, including Error and Cancelled.
        ''' </summary>
        Private Sub OnGetListadoCierresAgrupadoCajasOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoCierresAgrupadoCajasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoCierresAgrupadoCajasCompleted(Me, New GetListadoCierresAgrupadoCajasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the two preceding operations but with a leading Caja, for five arguments in total.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCierres", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCierres(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String) As System.Data.DataSet
            ' Caja is at index 0, so the date range shifts to indexes 1 and 2 compared with
            ' GetListadoCierresTodas.
            Dim results() As Object = Me.Invoke("GetListadoCierres", New Object() {Caja, FechaInicio, FechaFin, Moneda, TipoCondicionPago})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoCierresAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String)
            Me.GetListadoCierresAsync(Caja, FechaInicio, FechaFin, Moneda, TipoCondicionPago, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoCierresAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal TipoCondicionPago As String, ByVal userState As Object)
            ' Lazily creates the completion delegate for GetListadoCierres.
            If (Me.GetListadoCierresOperationCompleted Is Nothing) Then
                Me.GetListadoCierresOperationCompleted = AddressOf Me.OnGetListadoCierresOperationCompleted
            End If
            ' Uses the same five-entry order as the blocking call.
            Me.InvokeAsync("GetListadoCierres", New Object() {Caja, FechaInicio, FechaFin, Moneda, TipoCondicionPago}, Me.GetListadoCierresOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the GetListadoCierres outcome to its event.
        ''' </summary>
        Private Sub OnGetListadoCierresOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoCierresCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoCierresCompleted(Me, New GetListadoCierresCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Boolean switch PorFechaCierre in the last slot, after Caja and the date range.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCierresFecha", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCierresFecha(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean) As System.Data.DataSet
            ' The Boolean is serialized as an XML boolean element. Its effect on which dates are
            ' matched is decided by the service.
            Dim results() As Object = Me.Invoke("GetListadoCierresFecha", New Object() {Caja, FechaInicio, FechaFin, PorFechaCierre})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoCierresFechaAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean)
            Me.GetListadoCierresFechaAsync(Caja, FechaInicio, FechaFin, PorFechaCierre, Nothing)
        End Sub
        
        ''' <summary>
        ''' Four filters plus userState. The userState is kept locally and not sent.
        ''' </summary>
        Public Overloads Sub GetListadoCierresFechaAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean, ByVal userState As Object)
            If (Me.GetListadoCierresFechaOperationCompleted Is Nothing) Then
                Me.GetListadoCierresFechaOperationCompleted = AddressOf Me.OnGetListadoCierresFechaOperationCompleted
            End If
            ' Keeps the order Caja, FechaInicio, FechaFin, PorFechaCierre, matching the blocking
            ' method.
            Me.InvokeAsync("GetListadoCierresFecha", New Object() {Caja, FechaInicio, FechaFin, PorFechaCierre}, Me.GetListadoCierresFechaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the GetListadoCierresFecha outcome to its event.
        ''' </summary>
        Private Sub OnGetListadoCierresFechaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoCierresFechaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoCierresFechaCompleted(Me, New GetListadoCierresFechaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only two string codes, CodApertura before CodCaja, and has no date range.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteCierreCajaDesglose", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteCierreCajaDesglose(ByVal CodApertura As String, ByVal CodCaja As String) As System.Data.DataSet
            ' Both values are strings, so the compiler does not catch a swapped order here.
            Dim results() As Object = Me.Invoke("GetReporteCierreCajaDesglose", New Object() {CodApertura, CodCaja})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetReporteCierreCajaDesgloseAsync(ByVal CodApertura As String, ByVal CodCaja As String)
            Me.GetReporteCierreCajaDesgloseAsync(CodApertura, CodCaja, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the two-code request without waiting for the reply.
        ''' </summary>
        Public Overloads Sub GetReporteCierreCajaDesgloseAsync(ByVal CodApertura As String, ByVal CodCaja As String, ByVal userState As Object)
            If (Me.GetReporteCierreCajaDesgloseOperationCompleted Is Nothing) Then
                Me.GetReporteCierreCajaDesgloseOperationCompleted = AddressOf Me.OnGetReporteCierreCajaDesgloseOperationCompleted
            End If
            ' Same two-entry array as the blocking call.
            Me.InvokeAsync("GetReporteCierreCajaDesglose", New Object() {CodApertura, CodCaja}, Me.GetReporteCierreCajaDesgloseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the GetReporteCierreCajaDesglose outcome to its event.
        ''' </summary>
        Private Sub OnGetReporteCierreCajaDesgloseOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReporteCierreCajaDesgloseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteCierreCajaDesgloseCompleted(Me, New GetReporteCierreCajaDesgloseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' First of three operations with an identical six-parameter signature. PorFechaCierre is
        ''' third here, unlike GetListadoCierresFecha, where it is last.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoReporteIOD", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoReporteIOD(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean, ByVal CodCaja As String, ByVal CodCajero As String, ByVal Moneda As String) As System.Data.DataSet
            ' Order: FechaInicio, FechaFin, PorFechaCierre, CodCaja, CodCajero, Moneda. CodCaja,
            ' CodCajero and Moneda are all strings, so a misordering compiles.
            Dim results() As Object = Me.Invoke("GetListadoReporteIOD", New Object() {FechaInicio, FechaFin, PorFechaCierre, CodCaja, CodCajero, Moneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoReporteIODAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean, ByVal CodCaja As String, ByVal CodCajero As String, ByVal Moneda As String)
            Me.GetListadoReporteIODAsync(FechaInicio, FechaFin, PorFechaCierre, CodCaja, CodCajero, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' Seven parameters, the last being userState, which stays local to the proxy.
        ''' </summary>
        Public Overloads Sub GetListadoReporteIODAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean, ByVal CodCaja As String, ByVal CodCajero As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetListadoReporteIODOperationCompleted Is Nothing) Then
                Me.GetListadoReporteIODOperationCompleted = AddressOf Me.OnGetListadoReporteIODOperationCompleted
            End If
            ' Must mirror the blocking call's six-entry array.
            Me.InvokeAsync("GetListadoReporteIOD", New Object() {FechaInicio, FechaFin, PorFechaCierre, CodCaja, CodCajero, Moneda}, Me.GetListadoReporteIODOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the GetListadoReporteIOD outcome to its event.
        ''' </summary>
        Private Sub OnGetListadoReporteIODOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoReporteIODCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoReporteIODCompleted(Me, New GetListadoReporteIODCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same arguments as GetListadoReporteIOD, sent to a separately named operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoSubReporteIOD", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoSubReporteIOD(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean, ByVal CodCaja As String, ByVal CodCajero As String, ByVal Moneda As String) As System.Data.DataSet
            ' Only the operation name distinguishes this request from GetListadoReporteIOD and
            ' GetListadoSubReporte1IOD.
            Dim results() As Object = Me.Invoke("GetListadoSubReporteIOD", New Object() {FechaInicio, FechaFin, PorFechaCierre, CodCaja, CodCajero, Moneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoSubReporteIODAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean, ByVal CodCaja As String, ByVal CodCajero As String, ByVal Moneda As String)
            Me.GetListadoSubReporteIODAsync(FechaInicio, FechaFin, PorFechaCierre, CodCaja, CodCajero, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each of the three same-signature operations keeps its own delegate field and event, so
        ''' their completions do not mix.
        ''' </summary>
        Public Overloads Sub GetListadoSubReporteIODAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean, ByVal CodCaja As String, ByVal CodCajero As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetListadoSubReporteIODOperationCompleted Is Nothing) Then
                Me.GetListadoSubReporteIODOperationCompleted = AddressOf Me.OnGetListadoSubReporteIODOperationCompleted
            End If
            ' Sends the same six values, in the same order, as the blocking call.
            Me.InvokeAsync("GetListadoSubReporteIOD", New Object() {FechaInicio, FechaFin, PorFechaCierre, CodCaja, CodCajero, Moneda}, Me.GetListadoSubReporteIODOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the GetListadoSubReporteIOD outcome to its event.
        ''' </summary>
        Private Sub OnGetListadoSubReporteIODOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoSubReporteIODCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoSubReporteIODCompleted(Me, New GetListadoSubReporteIODCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Third operation with the same six-parameter signature. The digit in the name is part of
        ''' the remote operation name and must appear identically in the attribute and in both
        ''' Invoke strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoSubReporte1IOD", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoSubReporte1IOD(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean, ByVal CodCaja As String, ByVal CodCajero As String, ByVal Moneda As String) As System.Data.DataSet
            ' The array follows the shared order used by the two operations above.
            Dim results() As Object = Me.Invoke("GetListadoSubReporte1IOD", New Object() {FechaInicio, FechaFin, PorFechaCierre, CodCaja, CodCajero, Moneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetListadoSubReporte1IODAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean, ByVal CodCaja As String, ByVal CodCajero As String, ByVal Moneda As String)
            Me.GetListadoSubReporte1IODAsync(FechaInicio, FechaFin, PorFechaCierre, CodCaja, CodCajero, Moneda, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoSubReporte1IODAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean, ByVal CodCaja As String, ByVal CodCajero As String, ByVal Moneda As String, ByVal userState As Object)
            ' Lazily creates the completion delegate for GetListadoSubReporte1IOD.
            If (Me.GetListadoSubReporte1IODOperationCompleted Is Nothing) Then
                Me.GetListadoSubReporte1IODOperationCompleted = AddressOf Me.OnGetListadoSubReporte1IODOperationCompleted
            End If
            ' Passes the stored delegate so the completion handler named above runs when the reply
            ' or an error arrives.
            Me.InvokeAsync("GetListadoSubReporte1IOD", New Object() {FechaInicio, FechaFin, PorFechaCierre, CodCaja, CodCajero, Moneda}, Me.GetListadoSubReporte1IODOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
