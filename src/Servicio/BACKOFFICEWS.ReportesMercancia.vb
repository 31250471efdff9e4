' Calls a remote SOAP web service's report and listing operations and returns each result as a
' DataSet, either by blocking or through an event. Each operation has a synchronous function that
' passes its arguments to the inherited Invoke and casts the first returned element. It also has
' two Async subs: the short one forwards a Nothing state token, and the long one creates the
' completion callback on first use and then starts InvokeAsync. When a request finishes, the base
' class calls the matching On...OperationCompleted sub. That sub wraps the generic
' InvokeCompletedEventArgs in the operation's own event-args type and raises the Completed event
' only when someone is subscribed.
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
        ''' The attribute supplies the SOAPAction value and the namespace of the wrapped request and
        ''' response elements. Literal with Wrapped means the arguments travel as child elements of
        ''' a single element named after the operation, so the parameter names and their order form
        ''' part of the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteTrasladosMercancia", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteTrasladosMercancia(ByVal CodSucursal As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal NumDoc As String, ByVal CodArticulo As String, ByVal FiltrarFecha As Boolean) As System.Data.DataSet
            ' Invoke finds this method by the name string, so the string must match the function's
            ' own name. Each array slot pairs with the parameter in the same position; for
            ' example, index 5 is FiltrarFecha. A SOAP fault or a transport failure is thrown
            ' here, on the calling thread.
            Dim results() As Object = Me.Invoke("GetReporteTrasladosMercancia", New Object() {CodSucursal, FechaDesde, FechaHasta, NumDoc, CodArticulo, FiltrarFecha})
            ' results(0) is the deserialized return value, and with no ByRef parameters the array
            ' holds nothing else. A null return passes through the cast as Nothing, so callers
            ' have to check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as the token means CancelAsync cannot single out this request by token,
        ''' and the completed event args carry Nothing as UserState.
        ''' </summary>
        Public Overloads Sub GetReporteTrasladosMercanciaAsync(ByVal CodSucursal As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal NumDoc As String, ByVal CodArticulo As String, ByVal FiltrarFecha As Boolean)
            Me.GetReporteTrasladosMercanciaAsync(CodSucursal, FechaDesde, FechaHasta, NumDoc, CodArticulo, FiltrarFecha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns without waiting. The DataSet reaches the caller only through
        ''' GetReporteTrasladosMercanciaCompleted, so handlers must be attached before the response
        ''' arrives.
        ''' </summary>
        Public Overloads Sub GetReporteTrasladosMercanciaAsync(ByVal CodSucursal As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal NumDoc As String, ByVal CodArticulo As String, ByVal FiltrarFecha As Boolean, ByVal userState As Object)
            ' The callback is built once and kept in the field, so every later async call on this
            ' instance reuses the same delegate.
            If (Me.GetReporteTrasladosMercanciaOperationCompleted Is Nothing) Then
                Me.GetReporteTrasladosMercanciaOperationCompleted = AddressOf Me.OnGetReporteTrasladosMercanciaOperationCompleted
            End If
            ' InvokeAsync returns at once. When a response, fault or cancellation arrives, the
            ' base class posts the callback through the synchronization context captured at this
            ' call, so in a UI application the handler runs on the thread that started the
            ' request.
            Me.InvokeAsync("GetReporteTrasladosMercancia", New Object() {CodSucursal, FechaDesde, FechaHasta, NumDoc, CodArticulo, FiltrarFecha}, Me.GetReporteTrasladosMercanciaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is typed Object because InvokeAsync takes a SendOrPostCallback, but the base class
        ''' always passes an InvokeCompletedEventArgs here.
        ''' </summary>
        Private Sub OnGetReporteTrasladosMercanciaOperationCompleted(ByVal arg As Object)
            ' With no subscriber this sub does nothing, so the result of that request, and any
            ' error it carried, is dropped without notice.
            If (Not (Me.GetReporteTrasladosMercanciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged. Whether the
                ' report succeeded is for the subscriber to determine from Error and Cancelled.
                RaiseEvent GetReporteTrasladosMercanciaCompleted(Me, New GetReporteTrasladosMercanciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI is the service namespace followed by the operation name, and a server
        ''' that routes on SOAPAction relies on it matching its contract exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteRecepcionMercancia", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteRecepcionMercancia(ByVal CodSucursal As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal NumDoc As String, ByVal CodArticulo As String, ByVal FiltrarFecha As Boolean) As System.Data.DataSet
            ' The argument order is the same as for the transfer report. FechaDesde and FechaHasta
            ' are both Date, so swapping them in this array would still compile and would silently
            ' send a reversed range.
            Dim results() As Object = Me.Invoke("GetReporteRecepcionMercancia", New Object() {CodSucursal, FechaDesde, FechaHasta, NumDoc, CodArticulo, FiltrarFecha})
            ' As with every operation here, only the first element is read, and a wrong type
            ' coming back would fail at this cast.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Delegates to the overload with a token, giving one place where the callback is wired up.
        ''' </summary>
        Public Overloads Sub GetReporteRecepcionMercanciaAsync(ByVal CodSucursal As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal NumDoc As String, ByVal CodArticulo As String, ByVal FiltrarFecha As Boolean)
            Me.GetReporteRecepcionMercanciaAsync(CodSucursal, FechaDesde, FechaHasta, NumDoc, CodArticulo, FiltrarFecha, Nothing)
        End Sub
        
        Public Overloads Sub GetReporteRecepcionMercanciaAsync(ByVal CodSucursal As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal NumDoc As String, ByVal CodArticulo As String, ByVal FiltrarFecha As Boolean, ByVal userState As Object)
            ' Lazy creation keeps the callback delegate field Nothing until the first async call
            ' for this operation.
            If (Me.GetReporteRecepcionMercanciaOperationCompleted Is Nothing) Then
                Me.GetReporteRecepcionMercanciaOperationCompleted = AddressOf Me.OnGetReporteRecepcionMercanciaOperationCompleted
            End If
            ' The argument array is built separately from the synchronous one. A parameter added
            ' to one array must go into the other at the same position.
            Me.InvokeAsync("GetReporteRecepcionMercancia", New Object() {CodSucursal, FechaDesde, FechaHasta, NumDoc, CodArticulo, FiltrarFecha}, Me.GetReporteRecepcionMercanciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReporteRecepcionMercanciaOperationCompleted(ByVal arg As Object)
            ' The check on the event's backing field is how Visual Basic tests for subscribers;
            ' RaiseEvent alone would be a no-op without them.
            If (Not (Me.GetReporteRecepcionMercanciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A fresh event-args object is created per completion, so handlers of concurrent
                ' requests do not share state through it.
                RaiseEvent GetReporteRecepcionMercanciaCompleted(Me, New GetReporteRecepcionMercanciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteMovimientoProductosTipoDoc", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteMovimientoProductosTipoDoc(ByVal Grupo As String, ByVal FechaInicio As Date, ByVal FechaFin As Date) As System.Data.DataSet
            ' The three-element array holds Grupo at index 0, then FechaInicio and FechaFin. Only
            ' the group and the range reach the server, with no branch or document filter as in
            ' the two reports above.
            Dim results() As Object = Me.Invoke("GetReporteMovimientoProductosTipoDoc", New Object() {Grupo, FechaInicio, FechaFin})
            ' The returned DataSet belongs to the caller; this class keeps no reference to it
            ' after returning.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetReporteMovimientoProductosTipoDocAsync(ByVal Grupo As String, ByVal FechaInicio As Date, ByVal FechaFin As Date)
            ' The short overload passes Nothing, so the event args' UserState is Nothing for these
            ' requests.
            Me.GetReporteMovimientoProductosTipoDocAsync(Grupo, FechaInicio, FechaFin, Nothing)
        End Sub
        
        Public Overloads Sub GetReporteMovimientoProductosTipoDocAsync(ByVal Grupo As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal userState As Object)
            ' Each operation has its own callback field, so wiring this one does not affect any
            ' other report's completion path.
            If (Me.GetReporteMovimientoProductosTipoDocOperationCompleted Is Nothing) Then
                Me.GetReporteMovimientoProductosTipoDocOperationCompleted = AddressOf Me.OnGetReporteMovimientoProductosTipoDocOperationCompleted
            End If
            ' Grupo, FechaInicio and FechaFin are sent in the same order as the synchronous call.
            Me.InvokeAsync("GetReporteMovimientoProductosTipoDoc", New Object() {Grupo, FechaInicio, FechaFin}, Me.GetReporteMovimientoProductosTipoDocOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReporteMovimientoProductosTipoDocOperationCompleted(ByVal arg As Object)
            ' Without a handler attached, an async call to this report runs on the server but its
            ' DataSet is discarded on arrival.
            If (Not (Me.GetReporteMovimientoProductosTipoDocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender passed is this proxy instance, so one handler can serve several
                ' proxies and tell them apart.
                RaiseEvent GetReporteMovimientoProductosTipoDocCompleted(Me, New GetReporteMovimientoProductosTipoDocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteMovimientoProductosTipoDocPorArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteMovimientoProductosTipoDocPorArticulo(ByVal CodArticulo As String, ByVal FechaInicio As Date, ByVal FechaFin As Date) As System.Data.DataSet
            ' CodArticulo replaces Grupo at index 0; the shape is otherwise identical. Filtering
            ' by article or by group means choosing between the two operations, not passing a
            ' flag.
            Dim results() As Object = Me.Invoke("GetReporteMovimientoProductosTipoDocPorArticulo", New Object() {CodArticulo, FechaInicio, FechaFin})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetReporteMovimientoProductosTipoDocPorArticuloAsync(ByVal CodArticulo As String, ByVal FechaInicio As Date, ByVal FechaFin As Date)
            ' Same forwarding pattern, with Nothing as the state token.
            Me.GetReporteMovimientoProductosTipoDocPorArticuloAsync(CodArticulo, FechaInicio, FechaFin, Nothing)
        End Sub
        
        Public Overloads Sub GetReporteMovimientoProductosTipoDocPorArticuloAsync(ByVal CodArticulo As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal userState As Object)
            ' The field is assigned only when it is still Nothing, so repeated calls do not
            ' replace a delegate that is already set.
            If (Me.GetReporteMovimientoProductosTipoDocPorArticuloOperationCompleted Is Nothing) Then
                Me.GetReporteMovimientoProductosTipoDocPorArticuloOperationCompleted = AddressOf Me.OnGetReporteMovimientoProductosTipoDocPorArticuloOperationCompleted
            End If
            ' With a distinct userState per request, several requests can be in flight on one
            ' proxy, and the UserState in the event args tells them apart.
            Me.InvokeAsync("GetReporteMovimientoProductosTipoDocPorArticulo", New Object() {CodArticulo, FechaInicio, FechaFin}, Me.GetReporteMovimientoProductosTipoDocPorArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReporteMovimientoProductosTipoDocPorArticuloOperationCompleted(ByVal arg As Object)
            ' The completion sub runs even when the request failed or was cancelled; those cases
            ' arrive through Error and Cancelled, not as exceptions.
            If (Not (Me.GetReporteMovimientoProductosTipoDocPorArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteMovimientoProductosTipoDocPorArticuloCompleted(Me, New GetReporteMovimientoProductosTipoDocPorArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ReporteAuditoriaCambiosPrecios", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReporteAuditoriaCambiosPrecios(ByVal FechaDesde As Date, ByVal FechaHasta As Date) As System.Data.DataSet
            ' The array holds two Date values only. A range whose start is after its end is sent
            ' as is, since nothing here checks their order.
            Dim results() As Object = Me.Invoke("ReporteAuditoriaCambiosPrecios", New Object() {FechaDesde, FechaHasta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ReporteAuditoriaCambiosPreciosAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date)
            ' Forwards to the three-argument overload with Nothing as userState.
            Me.ReporteAuditoriaCambiosPreciosAsync(FechaDesde, FechaHasta, Nothing)
        End Sub
        
        Public Overloads Sub ReporteAuditoriaCambiosPreciosAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal userState As Object)
            ' The callback created here is the only route from InvokeAsync back to
            ' ReporteAuditoriaCambiosPreciosCompleted.
            If (Me.ReporteAuditoriaCambiosPreciosOperationCompleted Is Nothing) Then
                Me.ReporteAuditoriaCambiosPreciosOperationCompleted = AddressOf Me.OnReporteAuditoriaCambiosPreciosOperationCompleted
            End If
            ' FechaDesde and FechaHasta are sent in that order, as in the synchronous call.
            Me.InvokeAsync("ReporteAuditoriaCambiosPrecios", New Object() {FechaDesde, FechaHasta}, Me.ReporteAuditoriaCambiosPreciosOperationCompleted, userState)
        End Sub
        
        Private Sub OnReporteAuditoriaCambiosPreciosOperationCompleted(ByVal arg As Object)
            ' Handlers added after the response arrives do not receive this result.
            If (Not (Me.ReporteAuditoriaCambiosPreciosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReporteAuditoriaCambiosPreciosCompleted(Me, New ReporteAuditoriaCambiosPreciosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteDisponibilidadSerialArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteDisponibilidadSerialArticulo(ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal Estado As Integer, ByVal Marca As String, ByVal Departamento As String, ByVal GrpArticulo As String, ByVal SubgrpArticulo As String, ByVal Categoria As String) As System.Data.DataSet
            ' The array has eight elements. Estado is the only Integer and sits at index 2,
            ' between CodAlmacen and Marca; which values it accepts is decided by the service.
            Dim results() As Object = Me.Invoke("GetReporteDisponibilidadSerialArticulo", New Object() {CodArticulo, CodAlmacen, Estado, Marca, Departamento, GrpArticulo, SubgrpArticulo, Categoria})
            ' If the service raises a fault for an unrecognised Estado or code, it surfaces as an
            ' exception from Invoke before this cast.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetReporteDisponibilidadSerialArticuloAsync(ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal Estado As Integer, ByVal Marca As String, ByVal Departamento As String, ByVal GrpArticulo As String, ByVal SubgrpArticulo As String, ByVal Categoria As String)
            ' Passes all eight filters through unchanged, plus Nothing as the state token.
            Me.GetReporteDisponibilidadSerialArticuloAsync(CodArticulo, CodAlmacen, Estado, Marca, Departamento, GrpArticulo, SubgrpArticulo, Categoria, Nothing)
        End Sub
        
        Public Overloads Sub GetReporteDisponibilidadSerialArticuloAsync(ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal Estado As Integer, ByVal Marca As String, ByVal Departamento As String, ByVal GrpArticulo As String, ByVal SubgrpArticulo As String, ByVal Categoria As String, ByVal userState As Object)
            If (Me.GetReporteDisponibilidadSerialArticuloOperationCompleted Is Nothing) Then
                Me.GetReporteDisponibilidadSerialArticuloOperationCompleted = AddressOf Me.OnGetReporteDisponibilidadSerialArticuloOperationCompleted
            End If
            ' The arguments are in the same eight-slot order as the synchronous call. Because five
            ' of them are String, a slot mix-up compiles and sends wrong filters without any
            ' error.
            Me.InvokeAsync("GetReporteDisponibilidadSerialArticulo", New Object() {CodArticulo, CodAlmacen, Estado, Marca, Departamento, GrpArticulo, SubgrpArticulo, Categoria}, Me.GetReporteDisponibilidadSerialArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReporteDisponibilidadSerialArticuloOperationCompleted(ByVal arg As Object)
            ' Only subscribers of GetReporteDisponibilidadSerialArticuloCompleted are notified,
            ' and no other operation's event is raised here.
            If (Not (Me.GetReporteDisponibilidadSerialArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteDisponibilidadSerialArticuloCompleted(Me, New GetReporteDisponibilidadSerialArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteAuditoriaSerialArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteAuditoriaSerialArticulo(ByVal CodArticulo As String, ByVal Serial As String, ByVal FechaInicio As Date, ByVal FechaFin As Date) As System.Data.DataSet
            ' Serial sits at index 1, between CodArticulo and the two dates, so this array differs
            ' in shape from the inventory report above.
            Dim results() As Object = Me.Invoke("GetReporteAuditoriaSerialArticulo", New Object() {CodArticulo, Serial, FechaInicio, FechaFin})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetReporteAuditoriaSerialArticuloAsync(ByVal CodArticulo As String, ByVal Serial As String, ByVal FechaInicio As Date, ByVal FechaFin As Date)
            ' Forwards to the five-argument overload with Nothing as userState.
            Me.GetReporteAuditoriaSerialArticuloAsync(CodArticulo, Serial, FechaInicio, FechaFin, Nothing)
        End Sub
        
        Public Overloads Sub GetReporteAuditoriaSerialArticuloAsync(ByVal CodArticulo As String, ByVal Serial As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal userState As Object)
            ' A delegate created here stays for the lifetime of the proxy instance.
            If (Me.GetReporteAuditoriaSerialArticuloOperationCompleted Is Nothing) Then
                Me.GetReporteAuditoriaSerialArticuloOperationCompleted = AddressOf Me.OnGetReporteAuditoriaSerialArticuloOperationCompleted
            End If
            ' CodArticulo, Serial, FechaInicio and FechaFin are sent in the synchronous order.
            Me.InvokeAsync("GetReporteAuditoriaSerialArticulo", New Object() {CodArticulo, Serial, FechaInicio, FechaFin}, Me.GetReporteAuditoriaSerialArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReporteAuditoriaSerialArticuloOperationCompleted(ByVal arg As Object)
            ' If no handler is attached when the response returns, the audit result is lost.
            If (Not (Me.GetReporteAuditoriaSerialArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteAuditoriaSerialArticuloCompleted(Me, New GetReporteAuditoriaSerialArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoMotivosMerma", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoMotivosMerma(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Articulo As String, ByVal GrpArticulo As String) As System.Data.DataSet
            ' The dates come first and the two strings follow: the reverse of the layout used by
            ' the serial audit. The order shown here must be kept when editing.
            Dim results() As Object = Me.Invoke("GetListadoMotivosMerma", New Object() {FechaInicio, FechaFin, Articulo, GrpArticulo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoMotivosMermaAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Articulo As String, ByVal GrpArticulo As String)
            ' Forwards with Nothing, so the request cannot be cancelled by token.
            Me.GetListadoMotivosMermaAsync(FechaInicio, FechaFin, Articulo, GrpArticulo, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoMotivosMermaAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Articulo As String, ByVal GrpArticulo As String, ByVal userState As Object)
            ' Lazy creation of the callback, as for the other operations.
            If (Me.GetListadoMotivosMermaOperationCompleted Is Nothing) Then
                Me.GetListadoMotivosMermaOperationCompleted = AddressOf Me.OnGetListadoMotivosMermaOperationCompleted
            End If
            ' Same four arguments in the same order as the synchronous call.
            Me.InvokeAsync("GetListadoMotivosMerma", New Object() {FechaInicio, FechaFin, Articulo, GrpArticulo}, Me.GetListadoMotivosMermaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoMotivosMermaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoMotivosMermaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args carry the raw Results array, from which the subscriber
                ' reads the DataSet.
                RaiseEvent GetListadoMotivosMermaCompleted(Me, New GetListadoMotivosMermaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Get_ReporteDeArticulosNoExhibidos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get_ReporteDeArticulosNoExhibidos(ByVal FechaInicial As Date, ByVal FechaFinal As Date) As System.Data.DataSet
            ' Only the two dates, FechaInicial then FechaFinal, are sent.
            Dim results() As Object = Me.Invoke("Get_ReporteDeArticulosNoExhibidos", New Object() {FechaInicial, FechaFinal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub Get_ReporteDeArticulosNoExhibidosAsync(ByVal FechaInicial As Date, ByVal FechaFinal As Date)
            ' Forwards with Nothing as userState.
            Me.Get_ReporteDeArticulosNoExhibidosAsync(FechaInicial, FechaFinal, Nothing)
        End Sub
        
        Public Overloads Sub Get_ReporteDeArticulosNoExhibidosAsync(ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal userState As Object)
            ' The first async call creates the delegate, and later calls reuse it.
            If (Me.Get_ReporteDeArticulosNoExhibidosOperationCompleted Is Nothing) Then
                Me.Get_ReporteDeArticulosNoExhibidosOperationCompleted = AddressOf Me.OnGet_ReporteDeArticulosNoExhibidosOperationCompleted
            End If
            ' The completion callback runs via the captured context, and then the event is raised.
            Me.InvokeAsync("Get_ReporteDeArticulosNoExhibidos", New Object() {FechaInicial, FechaFinal}, Me.Get_ReporteDeArticulosNoExhibidosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGet_ReporteDeArticulosNoExhibidosOperationCompleted(ByVal arg As Object)
            ' With no subscriber, completion is ignored.
            If (Not (Me.Get_ReporteDeArticulosNoExhibidosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Get_ReporteDeArticulosNoExhibidosCompleted(Me, New Get_ReporteDeArticulosNoExhibidosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoRecuentoDeInventario", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoRecuentoDeInventario(ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal caso As String, ByVal operador As String) As System.Data.DataSet
            ' caso and operador are free strings at indexes 2 and 3. Their accepted values are
            ' decided by the service.
            Dim results() As Object = Me.Invoke("GetListadoRecuentoDeInventario", New Object() {FechaInicial, FechaFinal, caso, operador})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoRecuentoDeInventarioAsync(ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal caso As String, ByVal operador As String)
            ' Forwards with Nothing as the state token.
            Me.GetListadoRecuentoDeInventarioAsync(FechaInicial, FechaFinal, caso, operador, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoRecuentoDeInventarioAsync(ByVal FechaInicial As Date, ByVal FechaFinal As Date, ByVal caso As String, ByVal operador As String, ByVal userState As Object)
            ' The callback for this operation is created once per proxy.
            If (Me.GetListadoRecuentoDeInventarioOperationCompleted Is Nothing) Then
                Me.GetListadoRecuentoDeInventarioOperationCompleted = AddressOf Me.OnGetListadoRecuentoDeInventarioOperationCompleted
            End If
            ' The arguments are in the same order as the synchronous call.
            Me.InvokeAsync("GetListadoRecuentoDeInventario", New Object() {FechaInicial, FechaFinal, caso, operador}, Me.GetListadoRecuentoDeInventarioOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoRecuentoDeInventarioOperationCompleted(ByVal arg As Object)
            ' The event is raised only for subscribed handlers.
            If (Not (Me.GetListadoRecuentoDeInventarioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoRecuentoDeInventarioCompleted(Me, New GetListadoRecuentoDeInventarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetOperadoresRecuentoInventario_SelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOperadoresRecuentoInventario_SelectAll() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, matching an operation that takes no
            ' arguments; the request element goes out with no children.
            Dim results() As Object = Me.Invoke("GetOperadoresRecuentoInventario_SelectAll", New Object(-1) {})
            ' The DataSet is cast from the first returned element, as for the other operations.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetOperadoresRecuentoInventario_SelectAllAsync()
            ' Calling the one-argument overload with an explicit token instead lets CancelAsync
            ' target that request.
            Me.GetOperadoresRecuentoInventario_SelectAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetOperadoresRecuentoInventario_SelectAllAsync(ByVal userState As Object)
            ' Without arguments, only userState distinguishes concurrent calls to this operation.
            If (Me.GetOperadoresRecuentoInventario_SelectAllOperationCompleted Is Nothing) Then
                Me.GetOperadoresRecuentoInventario_SelectAllOperationCompleted = AddressOf Me.OnGetOperadoresRecuentoInventario_SelectAllOperationCompleted
            End If
            ' An empty array is passed, as in the synchronous call.
            Me.InvokeAsync("GetOperadoresRecuentoInventario_SelectAll", New Object(-1) {}, Me.GetOperadoresRecuentoInventario_SelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOperadoresRecuentoInventario_SelectAllOperationCompleted(ByVal arg As Object)
            ' Handlers are notified only when attached.
            If (Not (Me.GetOperadoresRecuentoInventario_SelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOperadoresRecuentoInventario_SelectAllCompleted(Me, New GetOperadoresRecuentoInventario_SelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteArticulosVentaControlada", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteArticulosVentaControlada(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal GrpArticulo As String) As System.Data.DataSet
            ' The dates are at indexes 0 and 1 and GrpArticulo at index 2.
            Dim results() As Object = Me.Invoke("GetReporteArticulosVentaControlada", New Object() {FechaInicio, FechaFin, GrpArticulo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetReporteArticulosVentaControladaAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal GrpArticulo As String)
            ' Forwards with Nothing as userState.
            Me.GetReporteArticulosVentaControladaAsync(FechaInicio, FechaFin, GrpArticulo, Nothing)
        End Sub
        
        Public Overloads Sub GetReporteArticulosVentaControladaAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal GrpArticulo As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.GetReporteArticulosVentaControladaOperationCompleted Is Nothing) Then
                Me.GetReporteArticulosVentaControladaOperationCompleted = AddressOf Me.OnGetReporteArticulosVentaControladaOperationCompleted
            End If
            ' Same three arguments as the synchronous call.
            Me.InvokeAsync("GetReporteArticulosVentaControlada", New Object() {FechaInicio, FechaFin, GrpArticulo}, Me.GetReporteArticulosVentaControladaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReporteArticulosVentaControladaOperationCompleted(ByVal arg As Object)
            ' Without a handler, the DataSet is discarded.
            If (Not (Me.GetReporteArticulosVentaControladaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteArticulosVentaControladaCompleted(Me, New GetReporteArticulosVentaControladaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteMaestradeArticulos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteMaestradeArticulos(ByVal Departamento As String, ByVal Marca As String, ByVal GrpArticulo As String, ByVal procedencia As String, ByVal ubicacion As String) As System.Data.DataSet
            ' All five arguments are String, so any reordering compiles and sends. Departamento
            ' must stay at index 0, Marca at 1, GrpArticulo at 2, procedencia at 3 and ubicacion
            ' at 4.
            Dim results() As Object = Me.Invoke("GetReporteMaestradeArticulos", New Object() {Departamento, Marca, GrpArticulo, procedencia, ubicacion})
            ' A null result becomes Nothing here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetReporteMaestradeArticulosAsync(ByVal Departamento As String, ByVal Marca As String, ByVal GrpArticulo As String, ByVal procedencia As String, ByVal ubicacion As String)
            ' Forwards all five filters with Nothing as userState.
            Me.GetReporteMaestradeArticulosAsync(Departamento, Marca, GrpArticulo, procedencia, ubicacion, Nothing)
        End Sub
        
        Public Overloads Sub GetReporteMaestradeArticulosAsync(ByVal Departamento As String, ByVal Marca As String, ByVal GrpArticulo As String, ByVal procedencia As String, ByVal ubicacion As String, ByVal userState As Object)
            ' The delegate kept in this field is what the base class calls when the request
            ' completes.
            If (Me.GetReporteMaestradeArticulosOperationCompleted Is Nothing) Then
                Me.GetReporteMaestradeArticulosOperationCompleted = AddressOf Me.OnGetReporteMaestradeArticulosOperationCompleted
            End If
            ' The five strings are sent in the same order as the synchronous call, with the stored
            ' delegate and userState.
            Me.InvokeAsync("GetReporteMaestradeArticulos", New Object() {Departamento, Marca, GrpArticulo, procedencia, ubicacion}, Me.GetReporteMaestradeArticulosOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
