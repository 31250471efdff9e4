' Wraps a SOAP web service so the rest of the program can call its operations as ordinary methods.
' Each operation has up to three entry points: a blocking function that calls Invoke and casts the
' first result, a short Async overload that passes Nothing as the caller's state, and a full Async
' overload that starts InvokeAsync with a completion callback. The callback for each operation is
' a delegate field on the instance, created on the first asynchronous call and reused after that.
' When a call finishes, that callback wraps the base class's InvokeCompletedEventArgs in an
' operation-specific event-args object and raises the matching Completed event. The event-args
' classes keep the raw result array and rethrow the call's error or cancellation before handing
' out the DataSet.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K12
    
    Partial Public Class P2K12WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the tax-synchronisation call and returns before the server answers. The outcome
        ''' arrives later through OnProfitSincronizarImpuestos2K12OperationCompleted and the
        ''' ProfitSincronizarImpuestos2K12Completed event, not as a return value.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarImpuestos2K12Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' The callback delegate is built only once per proxy instance and reused by later
            ' calls, so repeated async calls do not allocate a new delegate each time.
            If (Me.ProfitSincronizarImpuestos2K12OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarImpuestos2K12OperationCompleted = AddressOf Me.OnProfitSincronizarImpuestos2K12OperationCompleted
            End If
            ' The operation name must match a SOAP method of this class. Datos is the only element
            ' of the argument array, and userState is handed back unchanged in the completion
            ' event and is also the key that CancelAsync uses to find this call.
            Me.InvokeAsync("ProfitSincronizarImpuestos2K12", New Object() {Datos}, Me.ProfitSincronizarImpuestos2K12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call ends, whether it succeeded, failed or was cancelled. The
        ''' argument is typed Object because the callback is a SendOrPostCallback, which is why it
        ''' is cast back to InvokeCompletedEventArgs below.
        ''' </summary>
        Private Sub OnProfitSincronizarImpuestos2K12OperationCompleted(ByVal arg As Object)
            ' The ...CompletedEvent field is the delegate Visual Basic keeps behind the event.
            ' When nothing has subscribed it is Nothing, and the outcome, including any error, is
            ' dropped without building event args.
            If (Not (Me.ProfitSincronizarImpuestos2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as they are. A subscriber
                ' that reads Result gets the error rethrown, so handlers should check Error or
                ' Cancelled first.
                RaiseEvent ProfitSincronizarImpuestos2K12Completed(Me, New ProfitSincronizarImpuestos2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The attribute fixes the SOAPAction header and the XML namespaces for the request and
        ''' response. Literal use with Wrapped style means each argument is sent as a child element,
        ''' named after its parameter, inside one element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicio.example/ProfitGetExistenciasLote2k12", RequestNamespace:="http://www.servicio.example/", ResponseNamespace:="http://www.servicio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ProfitGetExistenciasLote2k12(ByVal CodAlmacen As String) As <System.Xml.Serialization.XmlElementAttribute("DataSet", IsNullable:=True)> System.Data.DataSet
            ' Invoke blocks until the response arrives. A SOAP fault from the server is raised
            ' here as an exception, so nothing is returned. The name string is looked up among
            ' this class's SOAP methods, so it must stay equal to the function's own name.
            Dim results() As Object = Me.Invoke("ProfitGetExistenciasLote2k12", New Object() {CodAlmacen})
            ' Index 0 holds the return value. Because the response element is declared nillable, a
            ' nil reply becomes Nothing rather than an empty DataSet, and callers must allow for
            ' that.
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' With Nothing as userState, several calls in flight cannot be told apart in the
        ''' completion event or cancelled one by one.
        ''' </summary>
        Public Overloads Sub ProfitGetExistenciasLote2k12Async(ByVal CodAlmacen As String)
            Me.ProfitGetExistenciasLote2k12Async(CodAlmacen, Nothing)
        End Sub

        ''' <summary>
        ''' Sends CodAlmacen as the only argument. The DataSet comes back through
        ''' ProfitGetExistenciasLote2k12Completed rather than as a return value.
        ''' </summary>
        Public Overloads Sub ProfitGetExistenciasLote2k12Async(ByVal CodAlmacen As String, ByVal userState As Object)
            ' The delegate is created lazily, as for every operation, so the first call pays for
            ' the AddressOf and later calls reuse the same instance.
            If (Me.ProfitGetExistenciasLote2k12OperationCompleted Is Nothing) Then
                Me.ProfitGetExistenciasLote2k12OperationCompleted = AddressOf Me.OnProfitGetExistenciasLote2k12OperationCompleted
            End If
            ' userState travels with the request and comes back in the event args, and it is how
            ' CancelAsync picks out this call.
            Me.InvokeAsync("ProfitGetExistenciasLote2k12", New Object() {CodAlmacen}, Me.ProfitGetExistenciasLote2k12OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for the stock-by-lot query. It only builds
        ''' ProfitGetExistenciasLote2k12CompletedEventArgs when a handler is attached.
        ''' </summary>
        Private Sub OnProfitGetExistenciasLote2k12OperationCompleted(ByVal arg As Object)
            ' Without subscribers the returned DataSet is discarded, so a caller of the Async form
            ' must attach the event before the call can finish.
            If (Not (Me.ProfitGetExistenciasLote2k12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetExistenciasLote2k12Completed(Me, New ProfitGetExistenciasLote2k12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This variant adds an Integer window to the warehouse code. Both go inside the wrapper
        ''' element in declaration order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicio.example/ProfitGetExistenciasLote2k12Transaccional", RequestNamespace:="http://www.servicio.example/", ResponseNamespace:="http://www.servicio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ProfitGetExistenciasLote2k12Transaccional(ByVal CodAlmacen As String, ByVal DiasAnteriores As Integer) As <System.Xml.Serialization.XmlElementAttribute("DataSet", IsNullable:=True)> System.Data.DataSet
            ' The array order CodAlmacen, DiasAnteriores must match the parameter order of this
            ' function, because Invoke serialises the values by position.
            Dim results() As Object = Me.Invoke("ProfitGetExistenciasLote2k12Transaccional", New Object() {CodAlmacen, DiasAnteriores})
            ' A nil DataSet element yields Nothing here, just as in the simpler stock query.
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Same operation as the next overload with no caller state, so its completion cannot be
        ''' cancelled selectively.
        ''' </summary>
        Public Overloads Sub ProfitGetExistenciasLote2k12TransaccionalAsync(ByVal CodAlmacen As String, ByVal DiasAnteriores As Integer)
            Me.ProfitGetExistenciasLote2k12TransaccionalAsync(CodAlmacen, DiasAnteriores, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the transactional stock query without blocking. The DataSet is delivered later
        ''' through the matching Completed event.
        ''' </summary>
        Public Overloads Sub ProfitGetExistenciasLote2k12TransaccionalAsync(ByVal CodAlmacen As String, ByVal DiasAnteriores As Integer, ByVal userState As Object)
            If (Me.ProfitGetExistenciasLote2k12TransaccionalOperationCompleted Is Nothing) Then
                Me.ProfitGetExistenciasLote2k12TransaccionalOperationCompleted = AddressOf Me.OnProfitGetExistenciasLote2k12TransaccionalOperationCompleted
            End If
            ' The two values are boxed into the Object array. DiasAnteriores is sent as an XML
            ' integer, so a value outside the Integer range cannot reach this call.
            Me.InvokeAsync("ProfitGetExistenciasLote2k12Transaccional", New Object() {CodAlmacen, DiasAnteriores}, Me.ProfitGetExistenciasLote2k12TransaccionalOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the finished transactional query to subscribers and does nothing when there are
        ''' none.
        ''' </summary>
        Private Sub OnProfitGetExistenciasLote2k12TransaccionalOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetExistenciasLote2k12TransaccionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetExistenciasLote2k12TransaccionalCompleted(Me, New ProfitGetExistenciasLote2k12TransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Unlike the query operations, this one takes a DataSet and returns a String. The return
        ''' has no nillable element attribute.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicio.example/ProfitSincronizarExistenciasLote2K12", RequestNamespace:="http://www.servicio.example/", ResponseNamespace:="http://www.servicio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ProfitSincronizarExistenciasLote2K12(ByVal Datos As System.Data.DataSet) As String
            ' Datos is serialised through the DataSet's own XML support, so its tables and rows go
            ' into the request body.
            Dim results() As Object = Me.Invoke("ProfitSincronizarExistenciasLote2K12", New Object() {Datos})
            ' The String reply comes back as sent. With Option Strict Off the CType leaves Nothing
            ' as Nothing if the element is missing.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Convenience overload that forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarExistenciasLote2K12Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarExistenciasLote2K12Async(Datos, Nothing)
        End Sub

        ''' <summary>
        ''' Sends Datos asynchronously. The reply String is read from the event args produced in
        ''' OnProfitSincronizarExistenciasLote2K12OperationCompleted.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarExistenciasLote2K12Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarExistenciasLote2K12OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarExistenciasLote2K12OperationCompleted = AddressOf Me.OnProfitSincronizarExistenciasLote2K12OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarExistenciasLote2K12", New Object() {Datos}, Me.ProfitSincronizarExistenciasLote2K12OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for the stock synchronisation. The String result sits in
        ''' invokeArgs.Results(0) and is wrapped, not unpacked, here.
        ''' </summary>
        Private Sub OnProfitSincronizarExistenciasLote2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarExistenciasLote2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarExistenciasLote2K12Completed(Me, New ProfitSincronizarExistenciasLote2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Four arguments in a fixed order. FechaMinima is an Integer, while IdSucursal, Caso and
        ''' SubCaso are strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicio.example/ProfitGetPedidosOrCotizaciones", RequestNamespace:="http://www.servicio.example/", ResponseNamespace:="http://www.servicio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ProfitGetPedidosOrCotizaciones(ByVal FechaMinima As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String) As <System.Xml.Serialization.XmlElementAttribute("DataSet", IsNullable:=True)> System.Data.DataSet
            ' The values are placed in the array exactly in signature order. Swapping Caso and
            ' SubCaso would still serialise, because both are strings, but each would land under
            ' the other's element name.
            Dim results() As Object = Me.Invoke("ProfitGetPedidosOrCotizaciones", New Object() {FechaMinima, IdSucursal, Caso, SubCaso})
            ' The reply is a DataSet or Nothing for a nil element.
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Forwards to the full overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ProfitGetPedidosOrCotizacionesAsync(ByVal FechaMinima As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String)
            Me.ProfitGetPedidosOrCotizacionesAsync(FechaMinima, IdSucursal, Caso, SubCaso, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the orders-or-quotes query and returns at once. The four values are sent in the
        ''' same order as in the blocking call.
        ''' </summary>
        Public Overloads Sub ProfitGetPedidosOrCotizacionesAsync(ByVal FechaMinima As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal userState As Object)
            If (Me.ProfitGetPedidosOrCotizacionesOperationCompleted Is Nothing) Then
                Me.ProfitGetPedidosOrCotizacionesOperationCompleted = AddressOf Me.OnProfitGetPedidosOrCotizacionesOperationCompleted
            End If
            Me.InvokeAsync("ProfitGetPedidosOrCotizaciones", New Object() {FechaMinima, IdSucursal, Caso, SubCaso}, Me.ProfitGetPedidosOrCotizacionesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Wraps the outcome of the orders-or-quotes query for
        ''' ProfitGetPedidosOrCotizacionesCompleted subscribers.
        ''' </summary>
        Private Sub OnProfitGetPedidosOrCotizacionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetPedidosOrCotizacionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetPedidosOrCotizacionesCompleted(Me, New ProfitGetPedidosOrCotizacionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Here IdSucursal is an Integer, while ProfitGetPedidosOrCotizaciones takes it as a
        ''' String, so a caller moving between the two needs a conversion. Moneda is a fifth string
        ''' argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicio.example/ProfitGetPedidosOrCotizacionDsALL2k12", RequestNamespace:="http://www.servicio.example/", ResponseNamespace:="http://www.servicio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ProfitGetPedidosOrCotizacionDsALL2k12(ByVal NumFactura As String, ByVal IdSucursal As Integer, ByVal Caso As String, ByVal SubCaso As String, ByVal Moneda As String) As <System.Xml.Serialization.XmlElementAttribute("DataSet", IsNullable:=True)> System.Data.DataSet
            ' There are five values in signature order. IdSucursal is boxed as an Integer and
            ' serialised as an XML integer.
            Dim results() As Object = Me.Invoke("ProfitGetPedidosOrCotizacionDsALL2k12", New Object() {NumFactura, IdSucursal, Caso, SubCaso, Moneda})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub ProfitGetPedidosOrCotizacionDsALL2k12Async(ByVal NumFactura As String, ByVal IdSucursal As Integer, ByVal Caso As String, ByVal SubCaso As String, ByVal Moneda As String)
            ' Short overload with Nothing as userState.
            Me.ProfitGetPedidosOrCotizacionDsALL2k12Async(NumFactura, IdSucursal, Caso, SubCaso, Moneda, Nothing)
        End Sub

        ''' <summary>
        ''' Asynchronous form of the full document query. Its result DataSet is read from the
        ''' Completed event args.
        ''' </summary>
        Public Overloads Sub ProfitGetPedidosOrCotizacionDsALL2k12Async(ByVal NumFactura As String, ByVal IdSucursal As Integer, ByVal Caso As String, ByVal SubCaso As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.ProfitGetPedidosOrCotizacionDsALL2k12OperationCompleted Is Nothing) Then
                Me.ProfitGetPedidosOrCotizacionDsALL2k12OperationCompleted = AddressOf Me.OnProfitGetPedidosOrCotizacionDsALL2k12OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetPedidosOrCotizacionDsALL2k12", New Object() {NumFactura, IdSucursal, Caso, SubCaso, Moneda}, Me.ProfitGetPedidosOrCotizacionDsALL2k12OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises ProfitGetPedidosOrCotizacionDsALL2k12Completed only when at least one handler is
        ''' attached.
        ''' </summary>
        Private Sub OnProfitGetPedidosOrCotizacionDsALL2k12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetPedidosOrCotizacionDsALL2k12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetPedidosOrCotizacionDsALL2k12Completed(Me, New ProfitGetPedidosOrCotizacionDsALL2k12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes the document number, client code and the two case strings, and returns the
        ''' server's String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicio.example/UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12", RequestNamespace:="http://www.servicio.example/", ResponseNamespace:="http://www.servicio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12(ByVal NumFactura As String, ByVal CodCliente As String, ByVal Caso As String, ByVal SubCaso As String) As String
            ' NumFactura is a String in this operation, whereas UpdateFacturaEnviadoAKLKProfit
            ' takes it as an Integer.
            Dim results() As Object = Me.Invoke("UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12", New Object() {NumFactura, CodCliente, Caso, SubCaso})
            ' The String reply is returned as is, and it may be Nothing if the response carries no
            ' value.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12Async(ByVal NumFactura As String, ByVal CodCliente As String, ByVal Caso As String, ByVal SubCaso As String)
            Me.UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12Async(NumFactura, CodCliente, Caso, SubCaso, Nothing)
        End Sub

        ''' <summary>
        ''' Sends the update without waiting. The reply String arrives through the matching
        ''' Completed event.
        ''' </summary>
        Public Overloads Sub UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12Async(ByVal NumFactura As String, ByVal CodCliente As String, ByVal Caso As String, ByVal SubCaso As String, ByVal userState As Object)
            If (Me.UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12OperationCompleted Is Nothing) Then
                Me.UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12OperationCompleted = AddressOf Me.OnUpdatePedidosOrCotizacionEnviadoAKLKProfit2k12OperationCompleted
            End If
            Me.InvokeAsync("UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12", New Object() {NumFactura, CodCliente, Caso, SubCaso}, Me.UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for the order or quote update. It does nothing when there are no
        ''' subscribers.
        ''' </summary>
        Private Sub OnUpdatePedidosOrCotizacionEnviadoAKLKProfit2k12OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12Completed(Me, New UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends one DataSet, DsALL, and returns a String. The whole DataSet is serialised into the
        ''' request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicio.example/InsertFacturaEnEsperaPedidoCotizacionProfit", RequestNamespace:="http://www.servicio.example/", ResponseNamespace:="http://www.servicio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function InsertFacturaEnEsperaPedidoCotizacionProfit(ByVal DsALL As System.Data.DataSet) As String
            ' DsALL is the single element of the argument array.
            Dim results() As Object = Me.Invoke("InsertFacturaEnEsperaPedidoCotizacionProfit", New Object() {DsALL})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Short overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub InsertFacturaEnEsperaPedidoCotizacionProfitAsync(ByVal DsALL As System.Data.DataSet)
            Me.InsertFacturaEnEsperaPedidoCotizacionProfitAsync(DsALL, Nothing)
        End Sub

        ''' <summary>
        ''' Asynchronous insert. The String reply comes back in
        ''' InsertFacturaEnEsperaPedidoCotizacionProfitCompleted.
        ''' </summary>
        Public Overloads Sub InsertFacturaEnEsperaPedidoCotizacionProfitAsync(ByVal DsALL As System.Data.DataSet, ByVal userState As Object)
            If (Me.InsertFacturaEnEsperaPedidoCotizacionProfitOperationCompleted Is Nothing) Then
                Me.InsertFacturaEnEsperaPedidoCotizacionProfitOperationCompleted = AddressOf Me.OnInsertFacturaEnEsperaPedidoCotizacionProfitOperationCompleted
            End If
            Me.InvokeAsync("InsertFacturaEnEsperaPedidoCotizacionProfit", New Object() {DsALL}, Me.InsertFacturaEnEsperaPedidoCotizacionProfitOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Wraps the insert outcome for subscribers. Errors reach them only through the event args.
        ''' </summary>
        Private Sub OnInsertFacturaEnEsperaPedidoCotizacionProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertFacturaEnEsperaPedidoCotizacionProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertFacturaEnEsperaPedidoCotizacionProfitCompleted(Me, New InsertFacturaEnEsperaPedidoCotizacionProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same argument shape as ProfitGetPedidosOrCotizaciones: an Integer FechaMinima followed
        ''' by three strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicio.example/ProfitGetFacturasSincronizar", RequestNamespace:="http://www.servicio.example/", ResponseNamespace:="http://www.servicio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ProfitGetFacturasSincronizar(ByVal FechaMinima As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String) As <System.Xml.Serialization.XmlElementAttribute("DataSet", IsNullable:=True)> System.Data.DataSet
            ' The values are serialised in the order FechaMinima, IdSucursal, Caso, SubCaso.
            Dim results() As Object = Me.Invoke("ProfitGetFacturasSincronizar", New Object() {FechaMinima, IdSucursal, Caso, SubCaso})
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ProfitGetFacturasSincronizarAsync(ByVal FechaMinima As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String)
            Me.ProfitGetFacturasSincronizarAsync(FechaMinima, IdSucursal, Caso, SubCaso, Nothing)
        End Sub

        ''' <summary>
        ''' Non-blocking form of the invoice listing. Its DataSet is delivered through
        ''' ProfitGetFacturasSincronizarCompleted.
        ''' </summary>
        Public Overloads Sub ProfitGetFacturasSincronizarAsync(ByVal FechaMinima As Integer, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal userState As Object)
            If (Me.ProfitGetFacturasSincronizarOperationCompleted Is Nothing) Then
                Me.ProfitGetFacturasSincronizarOperationCompleted = AddressOf Me.OnProfitGetFacturasSincronizarOperationCompleted
            End If
            Me.InvokeAsync("ProfitGetFacturasSincronizar", New Object() {FechaMinima, IdSucursal, Caso, SubCaso}, Me.ProfitGetFacturasSincronizarOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for the invoice listing.
        ''' </summary>
        Private Sub OnProfitGetFacturasSincronizarOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetFacturasSincronizarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetFacturasSincronizarCompleted(Me, New ProfitGetFacturasSincronizarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Five string arguments. Unlike ProfitGetPedidosOrCotizacionDsALL2k12, IdSucursal is a
        ''' String here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicio.example/ProfitGetFacturasProfitDsALL", RequestNamespace:="http://www.servicio.example/", ResponseNamespace:="http://www.servicio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ProfitGetFacturasProfitDsALL(ByVal NumFactura As String, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal Moneda As String) As <System.Xml.Serialization.XmlElementAttribute("DataSet", IsNullable:=True)> System.Data.DataSet
            ' The array order must match the signature, because the five strings are otherwise
            ' indistinguishable on the wire.
            Dim results() As Object = Me.Invoke("ProfitGetFacturasProfitDsALL", New Object() {NumFactura, IdSucursal, Caso, SubCaso, Moneda})
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Short overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ProfitGetFacturasProfitDsALLAsync(ByVal NumFactura As String, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal Moneda As String)
            Me.ProfitGetFacturasProfitDsALLAsync(NumFactura, IdSucursal, Caso, SubCaso, Moneda, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the full invoice query asynchronously.
        ''' </summary>
        Public Overloads Sub ProfitGetFacturasProfitDsALLAsync(ByVal NumFactura As String, ByVal IdSucursal As String, ByVal Caso As String, ByVal SubCaso As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.ProfitGetFacturasProfitDsALLOperationCompleted Is Nothing) Then
                Me.ProfitGetFacturasProfitDsALLOperationCompleted = AddressOf Me.OnProfitGetFacturasProfitDsALLOperationCompleted
            End If
            Me.InvokeAsync("ProfitGetFacturasProfitDsALL", New Object() {NumFactura, IdSucursal, Caso, SubCaso, Moneda}, Me.ProfitGetFacturasProfitDsALLOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises ProfitGetFacturasProfitDsALLCompleted with the raw result array when subscribers
        ''' exist.
        ''' </summary>
        Private Sub OnProfitGetFacturasProfitDsALLOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetFacturasProfitDsALLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetFacturasProfitDsALLCompleted(Me, New ProfitGetFacturasProfitDsALLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends a completed-invoice DataSet and returns the server's String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicio.example/InsertFacturaRealizadaProfit", RequestNamespace:="http://www.servicio.example/", ResponseNamespace:="http://www.servicio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function InsertFacturaRealizadaProfit(ByVal DsALL As System.Data.DataSet) As String
            ' DsALL is serialised whole as the only argument.
            Dim results() As Object = Me.Invoke("InsertFacturaRealizadaProfit", New Object() {DsALL})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub InsertFacturaRealizadaProfitAsync(ByVal DsALL As System.Data.DataSet)
            Me.InsertFacturaRealizadaProfitAsync(DsALL, Nothing)
        End Sub

        ''' <summary>
        ''' Asynchronous send of the completed invoice. The reply String is read from the Completed
        ''' event args.
        ''' </summary>
        Public Overloads Sub InsertFacturaRealizadaProfitAsync(ByVal DsALL As System.Data.DataSet, ByVal userState As Object)
            If (Me.InsertFacturaRealizadaProfitOperationCompleted Is Nothing) Then
                Me.InsertFacturaRealizadaProfitOperationCompleted = AddressOf Me.OnInsertFacturaRealizadaProfitOperationCompleted
            End If
            Me.InvokeAsync("InsertFacturaRealizadaProfit", New Object() {DsALL}, Me.InsertFacturaRealizadaProfitOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for the completed-invoice insert.
        ''' </summary>
        Private Sub OnInsertFacturaRealizadaProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertFacturaRealizadaProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertFacturaRealizadaProfitCompleted(Me, New InsertFacturaRealizadaProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' NumFactura is an Integer here, so an invoice number that is not numeric cannot be sent
        ''' through this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicio.example/UpdateFacturaEnviadoAKLKProfit", RequestNamespace:="http://www.servicio.example/", ResponseNamespace:="http://www.servicio.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdateFacturaEnviadoAKLKProfit(ByVal NumFactura As Integer, ByVal CodCliente As String, ByVal Caso As String, ByVal SubCaso As String) As String
            ' NumFactura is boxed and serialised as an XML integer, followed by the three strings.
            Dim results() As Object = Me.Invoke("UpdateFacturaEnviadoAKLKProfit", New Object() {NumFactura, CodCliente, Caso, SubCaso})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Short overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateFacturaEnviadoAKLKProfitAsync(ByVal NumFactura As Integer, ByVal CodCliente As String, ByVal Caso As String, ByVal SubCaso As String)
            Me.UpdateFacturaEnviadoAKLKProfitAsync(NumFactura, CodCliente, Caso, SubCaso, Nothing)
        End Sub

        ''' <summary>
        ''' Asynchronous form of the invoice update.
        ''' </summary>
        Public Overloads Sub UpdateFacturaEnviadoAKLKProfitAsync(ByVal NumFactura As Integer, ByVal CodCliente As String, ByVal Caso As String, ByVal SubCaso As String, ByVal userState As Object)
            If (Me.UpdateFacturaEnviadoAKLKProfitOperationCompleted Is Nothing) Then
                Me.UpdateFacturaEnviadoAKLKProfitOperationCompleted = AddressOf Me.OnUpdateFacturaEnviadoAKLKProfitOperationCompleted
            End If
            Me.InvokeAsync("UpdateFacturaEnviadoAKLKProfit", New Object() {NumFactura, CodCliente, Caso, SubCaso}, Me.UpdateFacturaEnviadoAKLKProfitOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for the invoice update. It drops the result when no handler is
        ''' attached.
        ''' </summary>
        Private Sub OnUpdateFacturaEnviadoAKLKProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateFacturaEnviadoAKLKProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFacturaEnviadoAKLKProfitCompleted(Me, New UpdateFacturaEnviadoAKLKProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base CancelAsync only to forward to it. The base class cancels the pending
        ''' call registered with this userState, and the completion event then reports Cancelled as
        ''' True.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Reports whether a URL points at localhost on a port of 1024 or higher. For example, host
        ''' localhost on port 8080 gives True, while the default HTTP port 80 gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL returns False before any parsing.
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' The Uri constructor throws UriFormatException for a string that is not an absolute
            ' URI, so such input raises an exception instead of returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    ''' <summary>
    ''' Typed completion arguments that hold the server's result array and expose its first element
    ''' as a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetParametrizacionSelectAllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The raw result array from the finished call. Element 0 is the return value, and it is
        ''' read only after the error and cancellation checks.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in the same assembly builds these. The base constructor stores the
        ''' exception, the cancellation flag and the user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Reading Result is the only way to get the DataSet, and it fails rather than returning a
        ''' partial value when the call did not succeed.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws if the call failed, with the original error as inner exception, or if it
                ' was cancelled, so the index below is reached only after success.
                Me.RaiseExceptionIfNecessary
                ' On success the array holds the return value at index 0. A nil reply yields
                ' Nothing.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same layout as GetParametrizacionSelectAllCompletedEventArgs: a stored result array and a
    ''' guarded DataSet accessor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetParametrizacionIntegracionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Result array from the finished call, guarded by the check in Result.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Passes error, cancellation and state to the base class and keeps the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Rethrows a failure or cancellation before casting element 0 to DataSet.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments with the same guarded Result accessor, returning a DataSet or Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetClienteSelectRifCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Stores the result array after the base class takes the error, cancellation flag and user
        ''' state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Reading Result after a failed or cancelled call throws instead of indexing the array.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class

End Namespace
