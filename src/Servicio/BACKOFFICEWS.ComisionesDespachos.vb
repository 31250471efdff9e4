' Client proxy for a SOAP web service that fetches back-office reports and invoice listings, each
' returned as a DataSet. Every operation follows the same three-part path: a synchronous function
' that blocks on Invoke, a pair of async overloads that store a completion callback and call
' InvokeAsync, and a private handler that turns the framework's completion arguments into a typed
' event. The operation name passed to Invoke and InvokeAsync must match the name of the attributed
' function in this class. The object array must list the arguments in that function's parameter
' order, because values are paired with parameters by position. The proxy instance holds the
' lazily created callback fields and event subscribers, which all calls made on it share.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the GetOperacionesPorHora call without blocking. The userState value comes back
        ''' unchanged in the completed event, so a caller running several requests can match each
        ''' result to its request, or cancel one through CancelAsync.
        ''' </summary>
        Public Overloads Sub GetOperacionesPorHoraAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal HoraInicio As Date, ByVal HoraFin As Date, ByVal CodCaja As String, ByVal Moneda As String, ByVal userState As Object)
            ' The callback field is created only on the first async call and reused afterwards.
            ' Later calls therefore pass the same delegate instead of allocating a new one.
            If (Me.GetOperacionesPorHoraOperationCompleted Is Nothing) Then
                ' The callback is bound to this instance's handler, so the completed event is
                ' raised by the same proxy object that started the call.
                Me.GetOperacionesPorHoraOperationCompleted = AddressOf Me.OnGetOperacionesPorHoraOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply arrives, the stored callback runs
            ' through the synchronization context that was current here, so a UI caller gets the
            ' event on its own thread.
            Me.InvokeAsync("GetOperacionesPorHora", New Object() {FechaInicio, FechaFin, HoraInicio, HoraFin, CodCaja, Moneda}, Me.GetOperacionesPorHoraOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion data from the framework and re-raises it as the typed completed
        ''' event. It forwards the call's error rather than throwing it.
        ''' </summary>
        Private Sub OnGetOperacionesPorHoraOperationCompleted(ByVal arg As Object)
            ' The hidden event backing field is Nothing when no handler is attached. In that case
            ' the completed result, including any error, is dropped without notice.
            If (Not (Me.GetOperacionesPorHoraCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs, so the cast from
                ' Object succeeds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed args. A
                ' subscriber should check Error and Cancelled before using the result.
                RaiseEvent GetOperacionesPorHoraCompleted(Me, New GetOperacionesPorHoraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action and the request and response namespaces must agree with the service
        ''' description. With Wrapped style, the four arguments are sent as literal child elements
        ''' of one element named after the operation, and each element name comes from the parameter
        ''' name, so renaming a parameter changes the request the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetReporteCostoGanancia", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteCostoGanancia(ByVal Moneda As String, ByVal CodArticulo As String, ByVal GrpArt As String, ByVal Categoria As String) As System.Data.DataSet
            ' Invoke blocks until the reply arrives. It throws if the service returns a SOAP fault
            ' or the transport fails, so no DataSet is produced on error.
            Dim results() As Object = Me.Invoke("GetReporteCostoGanancia", New Object() {Moneda, CodArticulo, GrpArt, Categoria})
            ' The return value is element 0 of the results array. CType yields Nothing when that
            ' element is Nothing, and throws InvalidCastException if it holds another type.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState. Without a state object, the
        ''' completed event cannot tell two overlapping calls of this operation apart.
        ''' </summary>
        Public Overloads Sub GetReporteCostoGananciaAsync(ByVal Moneda As String, ByVal CodArticulo As String, ByVal GrpArt As String, ByVal Categoria As String)
            ' Forwards to the five-argument overload, so the callback set-up lives in one place.
            Me.GetReporteCostoGananciaAsync(Moneda, CodArticulo, GrpArt, Categoria, Nothing)
        End Sub
        
        ''' <summary>
        ''' The arguments Moneda, CodArticulo, GrpArt and Categoria must stay in the same order as
        ''' in the synchronous function.
        ''' </summary>
        Public Overloads Sub GetReporteCostoGananciaAsync(ByVal Moneda As String, ByVal CodArticulo As String, ByVal GrpArt As String, ByVal Categoria As String, ByVal userState As Object)
            ' Lazy creation of the shared callback, done once per proxy instance.
            If (Me.GetReporteCostoGananciaOperationCompleted Is Nothing) Then
                Me.GetReporteCostoGananciaOperationCompleted = AddressOf Me.OnGetReporteCostoGananciaOperationCompleted
            End If
            ' InvokeAsync uses the operation name to find the attributed function and its
            ' serialization settings. Renaming that function without changing this string breaks
            ' the call at run time, not at compile time.
            Me.InvokeAsync("GetReporteCostoGanancia", New Object() {Moneda, CodArticulo, GrpArt, Categoria}, Me.GetReporteCostoGananciaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the cost and profit report. It wraps the outcome in
        ''' GetReporteCostoGananciaCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetReporteCostoGananciaOperationCompleted(ByVal arg As Object)
            ' No subscribers means the completed call is ignored.
            If (Not (Me.GetReporteCostoGananciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet travels inside Results at index 0. The error and cancellation flags
                ' pass through unchanged.
                RaiseEvent GetReporteCostoGananciaCompleted(Me, New GetReporteCostoGananciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Date-range variant of the cost and profit report. FechaDesde and FechaHasta are Date
        ''' values, so they can never be Nothing and are always serialized, while the four strings
        ''' may be Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetReporteCostoGananciaByFecha", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteCostoGananciaByFecha(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Moneda As String, ByVal CodArticulo As String, ByVal GrpArt As String, ByVal Categoria As String) As System.Data.DataSet
            ' Six arguments in parameter order: FechaDesde is element 0 and Categoria is element
            ' 5, matching the signature Invoke reflects over.
            Dim results() As Object = Me.Invoke("GetReporteCostoGananciaByFecha", New Object() {FechaDesde, FechaHasta, Moneda, CodArticulo, GrpArt, Categoria})
            ' Element 0 of the reply, cast to DataSet. The result is Nothing if the service sent
            ' no data set.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing for userState, so overlapping calls are indistinguishable in the event.
        ''' </summary>
        Public Overloads Sub GetReporteCostoGananciaByFechaAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Moneda As String, ByVal CodArticulo As String, ByVal GrpArt As String, ByVal Categoria As String)
            Me.GetReporteCostoGananciaByFechaAsync(FechaDesde, FechaHasta, Moneda, CodArticulo, GrpArt, Categoria, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback check comes before the call. Otherwise the first request would queue with a
        ''' Nothing callback, and its completion would never reach the handler that raises the
        ''' event.
        ''' </summary>
        Public Overloads Sub GetReporteCostoGananciaByFechaAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Moneda As String, ByVal CodArticulo As String, ByVal GrpArt As String, ByVal Categoria As String, ByVal userState As Object)
            If (Me.GetReporteCostoGananciaByFechaOperationCompleted Is Nothing) Then
                Me.GetReporteCostoGananciaByFechaOperationCompleted = AddressOf Me.OnGetReporteCostoGananciaByFechaOperationCompleted
            End If
            ' Sends the same six values, in the same order, as the synchronous
            ' GetReporteCostoGananciaByFecha call.
            Me.InvokeAsync("GetReporteCostoGananciaByFecha", New Object() {FechaDesde, FechaHasta, Moneda, CodArticulo, GrpArt, Categoria}, Me.GetReporteCostoGananciaByFechaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the framework completion arguments into
        ''' GetReporteCostoGananciaByFechaCompletedEventArgs and raises the matching event.
        ''' </summary>
        Private Sub OnGetReporteCostoGananciaByFechaOperationCompleted(ByVal arg As Object)
            ' Skipped entirely when the event has no handlers.
            If (Not (Me.GetReporteCostoGananciaByFechaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteCostoGananciaByFechaCompleted(Me, New GetReporteCostoGananciaByFechaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Commission report per seller over a date range. CodVendedor and Moneda are sent as plain
        ''' strings, with no checking on the client side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetReporteComisionPorVendedor", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteComisionPorVendedor(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodVendedor As String, ByVal Moneda As String) As System.Data.DataSet
            ' The array order FechaDesde, FechaHasta, CodVendedor, Moneda must match the parameter
            ' list, because Invoke pairs values with parameters by position, not by name.
            Dim results() As Object = Me.Invoke("GetReporteComisionPorVendedor", New Object() {FechaDesde, FechaHasta, CodVendedor, Moneda})
            ' Result extraction as in the other reports: element 0, cast to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Overload without userState; it forwards Nothing.
        ''' </summary>
        Public Overloads Sub GetReporteComisionPorVendedorAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodVendedor As String, ByVal Moneda As String)
            Me.GetReporteComisionPorVendedorAsync(FechaDesde, FechaHasta, CodVendedor, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the per-seller commission request. The callback field is set once and reused by
        ''' every later call on this proxy instance.
        ''' </summary>
        Public Overloads Sub GetReporteComisionPorVendedorAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodVendedor As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetReporteComisionPorVendedorOperationCompleted Is Nothing) Then
                Me.GetReporteComisionPorVendedorOperationCompleted = AddressOf Me.OnGetReporteComisionPorVendedorOperationCompleted
            End If
            ' Returns immediately. The outcome arrives only through
            ' GetReporteComisionPorVendedorCompleted.
            Me.InvokeAsync("GetReporteComisionPorVendedor", New Object() {FechaDesde, FechaHasta, CodVendedor, Moneda}, Me.GetReporteComisionPorVendedorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the framework on completion, never directly by callers.
        ''' </summary>
        Private Sub OnGetReporteComisionPorVendedorOperationCompleted(ByVal arg As Object)
            ' Without subscribers, the reply and any error are discarded.
            If (Not (Me.GetReporteComisionPorVendedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteComisionPorVendedorCompleted(Me, New GetReporteComisionPorVendedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Commission report by item group, with five arguments. GrpArticulo comes before
        ''' CodVendedor, unlike the per-seller report, where the seller code follows the dates
        ''' directly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetReporteComisionPorGrupoArticulo", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteComisionPorGrupoArticulo(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal GrpArticulo As String, ByVal CodVendedor As String, ByVal Moneda As String) As System.Data.DataSet
            ' Positional mapping example: GrpArticulo is element 2, CodVendedor element 3 and
            ' Moneda element 4 of the array.
            Dim results() As Object = Me.Invoke("GetReporteComisionPorGrupoArticulo", New Object() {FechaDesde, FechaHasta, GrpArticulo, CodVendedor, Moneda})
            ' Nothing if the reply holds no data set.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Overload without state; it forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetReporteComisionPorGrupoArticuloAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal GrpArticulo As String, ByVal CodVendedor As String, ByVal Moneda As String)
            Me.GetReporteComisionPorGrupoArticuloAsync(FechaDesde, FechaHasta, GrpArticulo, CodVendedor, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback set-up as the other async methods. Keep this argument order in step
        ''' with the synchronous function.
        ''' </summary>
        Public Overloads Sub GetReporteComisionPorGrupoArticuloAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal GrpArticulo As String, ByVal CodVendedor As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetReporteComisionPorGrupoArticuloOperationCompleted Is Nothing) Then
                Me.GetReporteComisionPorGrupoArticuloOperationCompleted = AddressOf Me.OnGetReporteComisionPorGrupoArticuloOperationCompleted
            End If
            ' The name string must match GetReporteComisionPorGrupoArticulo exactly, or
            ' InvokeAsync cannot find its settings.
            Me.InvokeAsync("GetReporteComisionPorGrupoArticulo", New Object() {FechaDesde, FechaHasta, GrpArticulo, CodVendedor, Moneda}, Me.GetReporteComisionPorGrupoArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetReporteComisionPorGrupoArticuloCompleted with the results, error, cancellation
        ''' flag and user state.
        ''' </summary>
        Private Sub OnGetReporteComisionPorGrupoArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReporteComisionPorGrupoArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteComisionPorGrupoArticuloCompleted(Me, New GetReporteComisionPorGrupoArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sales report per seller. The XML element names come from FechaI, FechaF, Vendedor and
        ''' Moneda, so renaming these parameters changes what the service receives, even though the
        ''' array is positional.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetReporteVentasPorVendedores", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteVentasPorVendedores(ByVal FechaI As Date, ByVal FechaF As Date, ByVal Vendedor As String, ByVal Moneda As String) As System.Data.DataSet
            ' Four values in signature order; for example, Vendedor is element 2.
            Dim results() As Object = Me.Invoke("GetReporteVentasPorVendedores", New Object() {FechaI, FechaF, Vendedor, Moneda})
            ' The reply's first element, cast to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetReporteVentasPorVendedoresAsync(ByVal FechaI As Date, ByVal FechaF As Date, ByVal Vendedor As String, ByVal Moneda As String)
            Me.GetReporteVentasPorVendedoresAsync(FechaI, FechaF, Vendedor, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the sales report without blocking, storing the callback on first use.
        ''' </summary>
        Public Overloads Sub GetReporteVentasPorVendedoresAsync(ByVal FechaI As Date, ByVal FechaF As Date, ByVal Vendedor As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetReporteVentasPorVendedoresOperationCompleted Is Nothing) Then
                Me.GetReporteVentasPorVendedoresOperationCompleted = AddressOf Me.OnGetReporteVentasPorVendedoresOperationCompleted
            End If
            ' Queues the request; the completion comes back through the stored callback.
            Me.InvokeAsync("GetReporteVentasPorVendedores", New Object() {FechaI, FechaF, Vendedor, Moneda}, Me.GetReporteVentasPorVendedoresOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds GetReporteVentasPorVendedoresCompletedEventArgs from the framework arguments, but
        ''' only when someone is listening.
        ''' </summary>
        Private Sub OnGetReporteVentasPorVendedoresOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReporteVentasPorVendedoresCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteVentasPorVendedoresCompleted(Me, New GetReporteVentasPorVendedoresCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four arguments, in the same order, as GetReporteComisionPorVendedor, but
        ''' is sent under a different SOAP action. The service chooses which report to build from
        ''' the action alone.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetReporteComisionPorCobroCabecera", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteComisionPorCobroCabecera(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodVendedor As String, ByVal Moneda As String) As System.Data.DataSet
            ' Blocks until the reply or a fault; a fault surfaces as an exception.
            Dim results() As Object = Me.Invoke("GetReporteComisionPorCobroCabecera", New Object() {FechaDesde, FechaHasta, CodVendedor, Moneda})
            ' Element 0, cast to DataSet; Nothing if the service returned none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' No-state overload.
        ''' </summary>
        Public Overloads Sub GetReporteComisionPorCobroCabeceraAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodVendedor As String, ByVal Moneda As String)
            Me.GetReporteComisionPorCobroCabeceraAsync(FechaDesde, FechaHasta, CodVendedor, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily creates the shared callback, then queues the call.
        ''' </summary>
        Public Overloads Sub GetReporteComisionPorCobroCabeceraAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodVendedor As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetReporteComisionPorCobroCabeceraOperationCompleted Is Nothing) Then
                Me.GetReporteComisionPorCobroCabeceraOperationCompleted = AddressOf Me.OnGetReporteComisionPorCobroCabeceraOperationCompleted
            End If
            ' The order FechaDesde, FechaHasta, CodVendedor, Moneda mirrors the synchronous
            ' function.
            Me.InvokeAsync("GetReporteComisionPorCobroCabecera", New Object() {FechaDesde, FechaHasta, CodVendedor, Moneda}, Me.GetReporteComisionPorCobroCabeceraOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for this report.
        ''' </summary>
        Private Sub OnGetReporteComisionPorCobroCabeceraOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is attached.
            If (Not (Me.GetReporteComisionPorCobroCabeceraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteComisionPorCobroCabeceraCompleted(Me, New GetReporteComisionPorCobroCabeceraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a document type, document number, CODAPERTURA and currency instead of a date
        ''' range. All four are strings, so an empty or Nothing value is passed on for the service
        ''' to interpret.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetReporteComisionPorCobroDetalle", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteComisionPorCobroDetalle(ByVal TIPODOCUMENTO As String, ByVal NDOCUMENTO As String, ByVal CODAPERTURA As String, ByVal Moneda As String) As System.Data.DataSet
            ' TIPODOCUMENTO is element 0 and Moneda is element 3.
            Dim results() As Object = Me.Invoke("GetReporteComisionPorCobroDetalle", New Object() {TIPODOCUMENTO, NDOCUMENTO, CODAPERTURA, Moneda})
            ' Returns the first result element as a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetReporteComisionPorCobroDetalleAsync(ByVal TIPODOCUMENTO As String, ByVal NDOCUMENTO As String, ByVal CODAPERTURA As String, ByVal Moneda As String)
            Me.GetReporteComisionPorCobroDetalleAsync(TIPODOCUMENTO, NDOCUMENTO, CODAPERTURA, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' Stores the callback on first use; later calls reuse it.
        ''' </summary>
        Public Overloads Sub GetReporteComisionPorCobroDetalleAsync(ByVal TIPODOCUMENTO As String, ByVal NDOCUMENTO As String, ByVal CODAPERTURA As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetReporteComisionPorCobroDetalleOperationCompleted Is Nothing) Then
                Me.GetReporteComisionPorCobroDetalleOperationCompleted = AddressOf Me.OnGetReporteComisionPorCobroDetalleOperationCompleted
            End If
            ' Four string values in signature order.
            Me.InvokeAsync("GetReporteComisionPorCobroDetalle", New Object() {TIPODOCUMENTO, NDOCUMENTO, CODAPERTURA, Moneda}, Me.GetReporteComisionPorCobroDetalleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion in GetReporteComisionPorCobroDetalleCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetReporteComisionPorCobroDetalleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReporteComisionPorCobroDetalleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteComisionPorCobroDetalleCompleted(Me, New GetReporteComisionPorCobroDetalleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FiltrarFecha is sent together with both dates. The dates are transmitted even when the
        ''' flag is False, because Date cannot be Nothing, so whether they are used is up to the
        ''' service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetListadoFacturasSinDespachar", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasSinDespachar(ByVal FiltrarFecha As Boolean, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String) As System.Data.DataSet
            ' Boolean at element 0, then FechaInicio, FechaFin and CodCaja.
            Dim results() As Object = Me.Invoke("GetListadoFacturasSinDespachar", New Object() {FiltrarFecha, FechaInicio, FechaFin, CodCaja})
            ' A SOAP fault throws before this line runs; otherwise element 0 is cast to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Overload without state.
        ''' </summary>
        Public Overloads Sub GetListadoFacturasSinDespacharAsync(ByVal FiltrarFecha As Boolean, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String)
            Me.GetListadoFacturasSinDespacharAsync(FiltrarFecha, FechaInicio, FechaFin, CodCaja, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback pattern, keyed to this operation's own field.
        ''' </summary>
        Public Overloads Sub GetListadoFacturasSinDespacharAsync(ByVal FiltrarFecha As Boolean, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal userState As Object)
            If (Me.GetListadoFacturasSinDespacharOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasSinDespacharOperationCompleted = AddressOf Me.OnGetListadoFacturasSinDespacharOperationCompleted
            End If
            ' Returns at once; results arrive through GetListadoFacturasSinDespacharCompleted.
            Me.InvokeAsync("GetListadoFacturasSinDespachar", New Object() {FiltrarFecha, FechaInicio, FechaFin, CodCaja}, Me.GetListadoFacturasSinDespacharOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler; it does nothing when no handler is attached.
        ''' </summary>
        Private Sub OnGetListadoFacturasSinDespacharOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasSinDespacharCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoFacturasSinDespacharCompleted(Me, New GetListadoFacturasSinDespacharCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Detail request keyed by three strings: NumFactura, CodApertura and CodCaja, in that
        ''' order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetListadoFacturasSinDespacharDetalles", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasSinDespacharDetalles(ByVal NumFactura As String, ByVal CodApertura As String, ByVal CodCaja As String) As System.Data.DataSet
            ' NumFactura is element 0 and CodCaja is element 2.
            Dim results() As Object = Me.Invoke("GetListadoFacturasSinDespacharDetalles", New Object() {NumFactura, CodApertura, CodCaja})
            ' Element 0, cast to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetListadoFacturasSinDespacharDetallesAsync(ByVal NumFactura As String, ByVal CodApertura As String, ByVal CodCaja As String)
            Me.GetListadoFacturasSinDespacharDetallesAsync(NumFactura, CodApertura, CodCaja, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sets up the callback once, then queues the call.
        ''' </summary>
        Public Overloads Sub GetListadoFacturasSinDespacharDetallesAsync(ByVal NumFactura As String, ByVal CodApertura As String, ByVal CodCaja As String, ByVal userState As Object)
            If (Me.GetListadoFacturasSinDespacharDetallesOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasSinDespacharDetallesOperationCompleted = AddressOf Me.OnGetListadoFacturasSinDespacharDetallesOperationCompleted
            End If
            ' The array order matches the synchronous detail function.
            Me.InvokeAsync("GetListadoFacturasSinDespacharDetalles", New Object() {NumFactura, CodApertura, CodCaja}, Me.GetListadoFacturasSinDespacharDetallesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed detail event with the framework's results and flags.
        ''' </summary>
        Private Sub OnGetListadoFacturasSinDespacharDetallesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasSinDespacharDetallesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoFacturasSinDespacharDetallesCompleted(Me, New GetListadoFacturasSinDespacharDetallesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters as GetListadoFacturasSinDespachar, but a separate SOAP action. Each
        ''' action returns whatever data set the service builds for it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetReporteListadoFacturasSinDespachar", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteListadoFacturasSinDespachar(ByVal FiltrarFecha As Boolean, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String) As System.Data.DataSet
            ' Boolean flag first, then the two dates and CodCaja.
            Dim results() As Object = Me.Invoke("GetReporteListadoFacturasSinDespachar", New Object() {FiltrarFecha, FechaInicio, FechaFin, CodCaja})
            ' Casts the first reply element to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' No-state overload.
        ''' </summary>
        Public Overloads Sub GetReporteListadoFacturasSinDespacharAsync(ByVal FiltrarFecha As Boolean, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String)
            Me.GetReporteListadoFacturasSinDespacharAsync(FiltrarFecha, FechaInicio, FechaFin, CodCaja, Nothing)
        End Sub
        
        ''' <summary>
        ''' The lazy callback check must run before InvokeAsync on the first call.
        ''' </summary>
        Public Overloads Sub GetReporteListadoFacturasSinDespacharAsync(ByVal FiltrarFecha As Boolean, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal userState As Object)
            If (Me.GetReporteListadoFacturasSinDespacharOperationCompleted Is Nothing) Then
                Me.GetReporteListadoFacturasSinDespacharOperationCompleted = AddressOf Me.OnGetReporteListadoFacturasSinDespacharOperationCompleted
            End If
            ' The operation name must match the attributed function exactly.
            Me.InvokeAsync("GetReporteListadoFacturasSinDespachar", New Object() {FiltrarFecha, FechaInicio, FechaFin, CodCaja}, Me.GetReporteListadoFacturasSinDespacharOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion to GetReporteListadoFacturasSinDespacharCompleted subscribers.
        ''' </summary>
        Private Sub OnGetReporteListadoFacturasSinDespacharOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReporteListadoFacturasSinDespacharCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteListadoFacturasSinDespacharCompleted(Me, New GetReporteListadoFacturasSinDespacharCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Listing for dispatched invoices, taking the same flag, date range and CodCaja arguments
        ''' as the listing for undispatched ones.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetListadoFacturasDespachadas", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasDespachadas(ByVal FiltrarFecha As Boolean, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String) As System.Data.DataSet
            ' Positional array: FiltrarFecha, FechaInicio, FechaFin, CodCaja.
            Dim results() As Object = Me.Invoke("GetListadoFacturasDespachadas", New Object() {FiltrarFecha, FechaInicio, FechaFin, CodCaja})
            ' Returns Nothing if the reply carries no data set.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetListadoFacturasDespachadasAsync(ByVal FiltrarFecha As Boolean, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String)
            Me.GetListadoFacturasDespachadasAsync(FiltrarFecha, FechaInicio, FechaFin, CodCaja, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the callback on first use, then queues the request.
        ''' </summary>
        Public Overloads Sub GetListadoFacturasDespachadasAsync(ByVal FiltrarFecha As Boolean, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal userState As Object)
            If (Me.GetListadoFacturasDespachadasOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasDespachadasOperationCompleted = AddressOf Me.OnGetListadoFacturasDespachadasOperationCompleted
            End If
            ' Non-blocking; the DataSet is delivered in the completed event args.
            Me.InvokeAsync("GetListadoFacturasDespachadas", New Object() {FiltrarFecha, FechaInicio, FechaFin, CodCaja}, Me.GetListadoFacturasDespachadasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler; it ignores the reply when there are no subscribers.
        ''' </summary>
        Private Sub OnGetListadoFacturasDespachadasOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasDespachadasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoFacturasDespachadasCompleted(Me, New GetListadoFacturasDespachadasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Detail rows for one dispatched invoice, keyed by NumFactura, CodApertura and CodCaja.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetListadoFacturasDespachadasDetalles", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasDespachadasDetalles(ByVal NumFactura As String, ByVal CodApertura As String, ByVal CodCaja As String) As System.Data.DataSet
            ' Three strings in signature order.
            Dim results() As Object = Me.Invoke("GetListadoFacturasDespachadasDetalles", New Object() {NumFactura, CodApertura, CodCaja})
            ' Element 0, cast to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' No-state overload.
        ''' </summary>
        Public Overloads Sub GetListadoFacturasDespachadasDetallesAsync(ByVal NumFactura As String, ByVal CodApertura As String, ByVal CodCaja As String)
            Me.GetListadoFacturasDespachadasDetallesAsync(NumFactura, CodApertura, CodCaja, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback set-up as every other async pair in the class.
        ''' </summary>
        Public Overloads Sub GetListadoFacturasDespachadasDetallesAsync(ByVal NumFactura As String, ByVal CodApertura As String, ByVal CodCaja As String, ByVal userState As Object)
            If (Me.GetListadoFacturasDespachadasDetallesOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasDespachadasDetallesOperationCompleted = AddressOf Me.OnGetListadoFacturasDespachadasDetallesOperationCompleted
            End If
            ' Queues the detail request under its own operation name.
            Me.InvokeAsync("GetListadoFacturasDespachadasDetalles", New Object() {NumFactura, CodApertura, CodCaja}, Me.GetListadoFacturasDespachadasDetallesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds GetListadoFacturasDespachadasDetallesCompletedEventArgs and raises the event.
        ''' </summary>
        Private Sub OnGetListadoFacturasDespachadasDetallesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasDespachadasDetallesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoFacturasDespachadasDetallesCompleted(Me, New GetListadoFacturasDespachadasDetallesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Report version of the dispatched-invoice listing, with the same four arguments under its
        ''' own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetReporteListadoFacturasDespachadas", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteListadoFacturasDespachadas(ByVal FiltrarFecha As Boolean, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String) As System.Data.DataSet
            ' Blocks on Invoke. A fault or transport failure throws; otherwise the first element
            ' is returned below.
            Dim results() As Object = Me.Invoke("GetReporteListadoFacturasDespachadas", New Object() {FiltrarFecha, FechaInicio, FechaFin, CodCaja})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
    End Class
    
End Namespace
