' Exposes remote SOAP operations that return DataSet results for payment, serial, change, surplus
' and sales-book queries. Each operation has a blocking function and two asynchronous overloads.
' The blocking function passes the method name and an ordered argument array to the base class
' Invoke, then casts the first returned element to a DataSet. The shorter async overload forwards
' a Nothing user state to the longer one, which lazily caches a callback delegate in a
' per-operation field and starts InvokeAsync. When the reply arrives, that callback unwraps the
' completion data and raises the matching completed event, but only when a handler is attached.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Private Sub OnConsultarPagosOtrasMonedasOperationCompleted(ByVal arg As Object)
            ' A VB event's hidden backing field stays Nothing while no handler is attached, so
            ' this test skips building the event arguments when nobody is listening.
            If (Not (Me.ConsultarPagosOtrasMonedasCompletedEvent) Is Nothing) Then
                ' The base class hands over the completion data typed as Object; anything other
                ' than InvokeCompletedEventArgs would make this CType throw InvalidCastException
                ' inside the callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged, so a
                ' failed or cancelled call still raises the event, with the failure carried in
                ' Error rather than thrown here.
                RaiseEvent ConsultarPagosOtrasMonedasCompleted(Me, New ConsultarPagosOtrasMonedasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ConsultarPagosOtrasMonedasTodos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarPagosOtrasMonedasTodos(ByVal FechaInicio As Date, ByVal FechaFin As Date) As System.Data.DataSet
            ' Invoke finds the method by this name string through its SoapDocumentMethod
            ' attribute. It writes the array items in order as child elements named after the
            ' parameters (wrapped literal style), then blocks until the reply arrives. Renaming
            ' the method or a parameter changes what is sent.
            Dim results() As Object = Me.Invoke("ConsultarPagosOtrasMonedasTodos", New Object() {FechaInicio, FechaFin})
            ' Without out parameters the returned array holds only the return value, at index 0. A
            ' SOAP fault surfaces from Invoke as a SoapException before this cast runs.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarPagosOtrasMonedasTodosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date)
            ' With Nothing as user state, completions started through this overload cannot be told
            ' apart by their state when several are pending at once.
            Me.ConsultarPagosOtrasMonedasTodosAsync(FechaInicio, FechaFin, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarPagosOtrasMonedasTodosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal userState As Object)
            ' The callback field starts as Nothing and is filled on first use, so later calls on
            ' this instance reuse one delegate instead of allocating a new one each time.
            If (Me.ConsultarPagosOtrasMonedasTodosOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance, so the cached delegate targets this proxy and
                ' raises events on it.
                Me.ConsultarPagosOtrasMonedasTodosOperationCompleted = AddressOf Me.OnConsultarPagosOtrasMonedasTodosOperationCompleted
            End If
            ' InvokeAsync returns at once. The request runs in the background, and the callback is
            ' posted through the synchronization context captured at this call, so on a UI thread
            ' the completed event is raised on that same thread.
            Me.InvokeAsync("ConsultarPagosOtrasMonedasTodos", New Object() {FechaInicio, FechaFin}, Me.ConsultarPagosOtrasMonedasTodosOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnConsultarPagosOtrasMonedasTodosOperationCompleted(ByVal arg As Object)
            ' Skips the allocation below when no handler is subscribed to the all-records
            ' completion event.
            If (Not (Me.ConsultarPagosOtrasMonedasTodosCompletedEvent) Is Nothing) Then
                ' The cast assumes the base class completion object; it carries the raw result
                ' array, not a DataSet.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same object array the blocking version reads at index 0, handed
                ' to the event arguments untouched.
                RaiseEvent ConsultarPagosOtrasMonedasTodosCompleted(Me, New ConsultarPagosOtrasMonedasTodosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetConsultarSerialesCodigoFechaMonto", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConsultarSerialesCodigoFechaMonto(ByVal Serial As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Monto As Decimal) As System.Data.DataSet
            ' For Serial "A1", a date range and Monto 150.75, the array is {"A1", FechaDesde,
            ' FechaHasta, 150.75D}. Monto travels as xsd:decimal, so no floating-point rounding
            ' applies to the amount.
            Dim results() As Object = Me.Invoke("GetConsultarSerialesCodigoFechaMonto", New Object() {Serial, FechaDesde, FechaHasta, Monto})
            ' If the reply's result element is absent, index 0 is Nothing and CType returns
            ' Nothing, so callers should not assume a DataSet object came back.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetConsultarSerialesCodigoFechaMontoAsync(ByVal Serial As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Monto As Decimal)
            ' Forwards all four filters unchanged and supplies Nothing as the user state.
            Me.GetConsultarSerialesCodigoFechaMontoAsync(Serial, FechaDesde, FechaHasta, Monto, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetConsultarSerialesCodigoFechaMontoAsync(ByVal Serial As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Monto As Decimal, ByVal userState As Object)
            ' The delegate cache is per operation: this field serves only the serial-by-amount
            ' search, independent of the other operations' fields.
            If (Me.GetConsultarSerialesCodigoFechaMontoOperationCompleted Is Nothing) Then
                Me.GetConsultarSerialesCodigoFechaMontoOperationCompleted = AddressOf Me.OnGetConsultarSerialesCodigoFechaMontoOperationCompleted
            End If
            ' The argument array must keep the same order as the blocking call, because
            ' InvokeAsync maps items to parameters by position.
            Me.InvokeAsync("GetConsultarSerialesCodigoFechaMonto", New Object() {Serial, FechaDesde, FechaHasta, Monto}, Me.GetConsultarSerialesCodigoFechaMontoOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetConsultarSerialesCodigoFechaMontoOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is subscribed, so a call started without a subscriber
            ' finishes silently.
            If (Not (Me.GetConsultarSerialesCodigoFechaMontoCompletedEvent) Is Nothing) Then
                ' The completion object comes from the base class plumbing started by InvokeAsync
                ' above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and the caller's state are carried over, letting a handler
                ' match this completion to the request that started it.
                RaiseEvent GetConsultarSerialesCodigoFechaMontoCompleted(Me, New GetConsultarSerialesCodigoFechaMontoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetConsultarSerialesCodigoFechaTipoMoneda", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConsultarSerialesCodigoFechaTipoMoneda(ByVal Serial As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal TipoMoneda As String) As System.Data.DataSet
            ' This differs from the amount search only in the fourth slot, where TipoMoneda is
            ' sent as a string instead of a Decimal. The order Serial, FechaDesde, FechaHasta,
            ' TipoMoneda must match the declared parameter list.
            Dim results() As Object = Me.Invoke("GetConsultarSerialesCodigoFechaTipoMoneda", New Object() {Serial, FechaDesde, FechaHasta, TipoMoneda})
            ' Same cast rule as the other lookups: a missing result gives Nothing, and an
            ' unexpected type throws InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetConsultarSerialesCodigoFechaTipoMonedaAsync(ByVal Serial As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal TipoMoneda As String)
            ' Convenience overload; the currency-type filter passes through as given.
            Me.GetConsultarSerialesCodigoFechaTipoMonedaAsync(Serial, FechaDesde, FechaHasta, TipoMoneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetConsultarSerialesCodigoFechaTipoMonedaAsync(ByVal Serial As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal TipoMoneda As String, ByVal userState As Object)
            ' Lazily creates the completion delegate on the first asynchronous currency-type
            ' search.
            If (Me.GetConsultarSerialesCodigoFechaTipoMonedaOperationCompleted Is Nothing) Then
                Me.GetConsultarSerialesCodigoFechaTipoMonedaOperationCompleted = AddressOf Me.OnGetConsultarSerialesCodigoFechaTipoMonedaOperationCompleted
            End If
            ' Sends the same four values as the blocking version, in the same order, so both paths
            ' produce identical requests.
            Me.InvokeAsync("GetConsultarSerialesCodigoFechaTipoMoneda", New Object() {Serial, FechaDesde, FechaHasta, TipoMoneda}, Me.GetConsultarSerialesCodigoFechaTipoMonedaOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetConsultarSerialesCodigoFechaTipoMonedaOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event-argument allocation and no notification.
            If (Not (Me.GetConsultarSerialesCodigoFechaTipoMonedaCompletedEvent) Is Nothing) Then
                ' Converts the untyped callback argument back to the base completion record.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results for the currency-type search's completed event.
                RaiseEvent GetConsultarSerialesCodigoFechaTipoMonedaCompleted(Me, New GetConsultarSerialesCodigoFechaTipoMonedaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetConsultarSerialesCodigoFechaTipoMonedaDenominacion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConsultarSerialesCodigoFechaTipoMonedaDenominacion(ByVal Serial As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal TipoMoneda As String, ByVal Denominacion As String) As System.Data.DataSet
            ' Five values go out, e.g. {Serial, FechaDesde, FechaHasta, TipoMoneda, Denominacion}.
            ' Denominacion is a string, so any numeric denomination must be formatted by the
            ' caller before the call.
            Dim results() As Object = Me.Invoke("GetConsultarSerialesCodigoFechaTipoMonedaDenominacion", New Object() {Serial, FechaDesde, FechaHasta, TipoMoneda, Denominacion})
            ' Only index 0 is read, because the operation declares a single return value.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetConsultarSerialesCodigoFechaTipoMonedaDenominacionAsync(ByVal Serial As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal TipoMoneda As String, ByVal Denominacion As String)
            ' Adds a Nothing user state and delegates to the full overload.
            Me.GetConsultarSerialesCodigoFechaTipoMonedaDenominacionAsync(Serial, FechaDesde, FechaHasta, TipoMoneda, Denominacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetConsultarSerialesCodigoFechaTipoMonedaDenominacionAsync(ByVal Serial As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal TipoMoneda As String, ByVal Denominacion As String, ByVal userState As Object)
            ' The first asynchronous denomination search on this instance fills this field; later
            ' searches reuse it.
            If (Me.GetConsultarSerialesCodigoFechaTipoMonedaDenominacionOperationCompleted Is Nothing) Then
                Me.GetConsultarSerialesCodigoFechaTipoMonedaDenominacionOperationCompleted = AddressOf Me.OnGetConsultarSerialesCodigoFechaTipoMonedaDenominacionOperationCompleted
            End If
            ' The array order mirrors the blocking call exactly, since the service reads
            ' parameters by element name built from this order.
            Me.InvokeAsync("GetConsultarSerialesCodigoFechaTipoMonedaDenominacion", New Object() {Serial, FechaDesde, FechaHasta, TipoMoneda, Denominacion}, Me.GetConsultarSerialesCodigoFechaTipoMonedaDenominacionOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetConsultarSerialesCodigoFechaTipoMonedaDenominacionOperationCompleted(ByVal arg As Object)
            ' Guards against building completion arguments when no handler is listening.
            If (Not (Me.GetConsultarSerialesCodigoFechaTipoMonedaDenominacionCompletedEvent) Is Nothing) Then
                ' The cast mirrors the other callbacks and fails the same way on an unexpected
                ' argument type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion data is forwarded unchanged, including any transport or SOAP error in
                ' Error.
                RaiseEvent GetConsultarSerialesCodigoFechaTipoMonedaDenominacionCompleted(Me, New GetConsultarSerialesCodigoFechaTipoMonedaDenominacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetConsultarSeriales", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConsultarSeriales(ByVal Serial As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date) As System.Data.DataSet
            ' The broadest serial lookup: only the serial and the two dates are sent, three
            ' elements in all.
            Dim results() As Object = Me.Invoke("GetConsultarSeriales", New Object() {Serial, FechaDesde, FechaHasta})
            ' The returned DataSet is whatever the service serialized; no schema checks are made
            ' here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetConsultarSerialesAsync(ByVal Serial As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date)
            ' Forwards the three filters with a Nothing user state.
            Me.GetConsultarSerialesAsync(Serial, FechaDesde, FechaHasta, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetConsultarSerialesAsync(ByVal Serial As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal userState As Object)
            ' Fills the serial-lookup callback field once per proxy instance.
            If (Me.GetConsultarSerialesOperationCompleted Is Nothing) Then
                Me.GetConsultarSerialesOperationCompleted = AddressOf Me.OnGetConsultarSerialesOperationCompleted
            End If
            ' Starts the request without blocking; results arrive only through the completed
            ' event.
            Me.InvokeAsync("GetConsultarSeriales", New Object() {Serial, FechaDesde, FechaHasta}, Me.GetConsultarSerialesOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetConsultarSerialesOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed to the serial-lookup event.
            If (Not (Me.GetConsultarSerialesCompletedEvent) Is Nothing) Then
                ' Recovers the base class completion record from the Object parameter.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results array, error, cancellation flag and user state on to
                ' subscribers.
                RaiseEvent GetConsultarSerialesCompleted(Me, New GetConsultarSerialesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Get_ReportePagosIGTF", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get_ReportePagosIGTF(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal TipoFpago As String) As System.Data.DataSet
            ' Sends the date range plus two string filters, CodCaja then TipoFpago. Swapping them
            ' in the array would silently send each value under the other's element name.
            Dim results() As Object = Me.Invoke("Get_ReportePagosIGTF", New Object() {FechaInicio, FechaFin, CodCaja, TipoFpago})
            ' A fault comes out of Invoke as an exception, so reaching this cast means the call
            ' succeeded.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Get_ReportePagosIGTFAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal TipoFpago As String)
            ' Delegates with Nothing as the user state.
            Me.Get_ReportePagosIGTFAsync(FechaInicio, FechaFin, CodCaja, TipoFpago, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Get_ReportePagosIGTFAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal TipoFpago As String, ByVal userState As Object)
            ' The report's callback delegate is created lazily and then kept for the proxy's
            ' lifetime.
            If (Me.Get_ReportePagosIGTFOperationCompleted Is Nothing) Then
                Me.Get_ReportePagosIGTFOperationCompleted = AddressOf Me.OnGet_ReportePagosIGTFOperationCompleted
            End If
            ' Same four values and order as the blocking report call.
            Me.InvokeAsync("Get_ReportePagosIGTF", New Object() {FechaInicio, FechaFin, CodCaja, TipoFpago}, Me.Get_ReportePagosIGTFOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGet_ReportePagosIGTFOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when the report's completed event has no handlers.
            If (Not (Me.Get_ReportePagosIGTFCompletedEvent) Is Nothing) Then
                ' Unwraps the base class completion data for this report.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any error from the asynchronous report call reaches handlers only through this
                ' event's arguments.
                RaiseEvent Get_ReportePagosIGTFCompleted(Me, New Get_ReportePagosIGTFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Get_ReportePagosIGTFAgrupadoFormapago", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get_ReportePagosIGTFAgrupadoFormapago(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String) As System.Data.DataSet
            ' Like the plain report but without the payment-type filter, so the array has three
            ' elements: start date, end date and CodCaja.
            Dim results() As Object = Me.Invoke("Get_ReportePagosIGTFAgrupadoFormapago", New Object() {FechaInicio, FechaFin, CodCaja})
            ' The grouped result comes back as a single DataSet at index 0.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Get_ReportePagosIGTFAgrupadoFormapagoAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String)
            ' Forwards the date range and cash-register code with a Nothing user state.
            Me.Get_ReportePagosIGTFAgrupadoFormapagoAsync(FechaInicio, FechaFin, CodCaja, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Get_ReportePagosIGTFAgrupadoFormapagoAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal userState As Object)
            ' The first asynchronous grouped-report call fills this delegate field.
            If (Me.Get_ReportePagosIGTFAgrupadoFormapagoOperationCompleted Is Nothing) Then
                Me.Get_ReportePagosIGTFAgrupadoFormapagoOperationCompleted = AddressOf Me.OnGet_ReportePagosIGTFAgrupadoFormapagoOperationCompleted
            End If
            ' The three-element array must stay in step with the blocking version's parameter
            ' order.
            Me.InvokeAsync("Get_ReportePagosIGTFAgrupadoFormapago", New Object() {FechaInicio, FechaFin, CodCaja}, Me.Get_ReportePagosIGTFAgrupadoFormapagoOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGet_ReportePagosIGTFAgrupadoFormapagoOperationCompleted(ByVal arg As Object)
            ' Avoids building event arguments when no handler is listening.
            If (Not (Me.Get_ReportePagosIGTFAgrupadoFormapagoCompletedEvent) Is Nothing) Then
                ' The cast assumes the base class completion type, as in the other callbacks.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the grouped-report event with the unchanged completion data.
                RaiseEvent Get_ReportePagosIGTFAgrupadoFormapagoCompleted(Me, New Get_ReportePagosIGTFAgrupadoFormapagoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFpagoAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFpagoAll() As System.Data.DataSet
            ' New Object(-1) {} declares an array with upper bound -1, meaning zero elements,
            ' which matches an operation that takes no parameters.
            Dim results() As Object = Me.Invoke("GetFpagoAll", New Object(-1) {})
            ' Index 0 holds the returned DataSet even though no arguments were sent.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFpagoAllAsync()
            ' Only the user state can vary for this parameterless operation; this overload fixes
            ' it as Nothing.
            Me.GetFpagoAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFpagoAllAsync(ByVal userState As Object)
            ' Fills the callback field once; later calls reuse it.
            If (Me.GetFpagoAllOperationCompleted Is Nothing) Then
                Me.GetFpagoAllOperationCompleted = AddressOf Me.OnGetFpagoAllOperationCompleted
            End If
            ' Uses an empty argument array, as the blocking call does.
            Me.InvokeAsync("GetFpagoAll", New Object(-1) {}, Me.GetFpagoAllOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetFpagoAllOperationCompleted(ByVal arg As Object)
            ' No handler means no allocation and no event.
            If (Not (Me.GetFpagoAllCompletedEvent) Is Nothing) Then
                ' Recovers the completion record passed as Object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results, error, cancellation and state unchanged.
                RaiseEvent GetFpagoAllCompleted(Me, New GetFpagoAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoReporteSobrante", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoReporteSobrante(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String) As System.Data.DataSet
            ' Filters the surplus listing by one cash-register code within the date range, three
            ' elements in all.
            Dim results() As Object = Me.Invoke("GetListadoReporteSobrante", New Object() {FechaInicio, FechaFin, CodCaja})
            ' The result is cast as is; an absent element yields Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteSobranteAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String)
            ' Forwards with a Nothing user state.
            Me.GetListadoReporteSobranteAsync(FechaInicio, FechaFin, CodCaja, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteSobranteAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal userState As Object)
            ' The delegate for this listing is cached separately from the all-registers variant
            ' below.
            If (Me.GetListadoReporteSobranteOperationCompleted Is Nothing) Then
                Me.GetListadoReporteSobranteOperationCompleted = AddressOf Me.OnGetListadoReporteSobranteOperationCompleted
            End If
            ' Same order as the blocking listing: start date, end date, CodCaja.
            Me.InvokeAsync("GetListadoReporteSobrante", New Object() {FechaInicio, FechaFin, CodCaja}, Me.GetListadoReporteSobranteOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetListadoReporteSobranteOperationCompleted(ByVal arg As Object)
            ' Skips event work when unsubscribed.
            If (Not (Me.GetListadoReporteSobranteCompletedEvent) Is Nothing) Then
                ' Same cast pattern and failure behaviour as the other callbacks.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the per-register surplus event with unchanged completion data.
                RaiseEvent GetListadoReporteSobranteCompleted(Me, New GetListadoReporteSobranteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoReporteSobranteTodas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoReporteSobranteTodas(ByVal FechaInicio As Date, ByVal FechaFin As Date) As System.Data.DataSet
            ' Omits CodCaja entirely, so only the two dates are sent.
            Dim results() As Object = Me.Invoke("GetListadoReporteSobranteTodas", New Object() {FechaInicio, FechaFin})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteSobranteTodasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date)
            ' Forwards the date range with Nothing as the user state.
            Me.GetListadoReporteSobranteTodasAsync(FechaInicio, FechaFin, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteSobranteTodasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal userState As Object)
            ' Separate delegate field, so this listing's callback never reuses the per-register
            ' one.
            If (Me.GetListadoReporteSobranteTodasOperationCompleted Is Nothing) Then
                Me.GetListadoReporteSobranteTodasOperationCompleted = AddressOf Me.OnGetListadoReporteSobranteTodasOperationCompleted
            End If
            ' Two-element array, matching the blocking version.
            Me.InvokeAsync("GetListadoReporteSobranteTodas", New Object() {FechaInicio, FechaFin}, Me.GetListadoReporteSobranteTodasOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetListadoReporteSobranteTodasOperationCompleted(ByVal arg As Object)
            ' Guards the raise against having no subscribers.
            If (Not (Me.GetListadoReporteSobranteTodasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards all completion data to the all-registers surplus event.
                RaiseEvent GetListadoReporteSobranteTodasCompleted(Me, New GetListadoReporteSobranteTodasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteVueltos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteVueltos(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal TipoMoneda As String) As System.Data.DataSet
            ' Sends the date range, CodCaja and TipoMoneda in that order, four elements in all.
            Dim results() As Object = Me.Invoke("GetReporteVueltos", New Object() {FechaInicio, FechaFin, CodCaja, TipoMoneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReporteVueltosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal TipoMoneda As String)
            ' Delegates with Nothing as the user state.
            Me.GetReporteVueltosAsync(FechaInicio, FechaFin, CodCaja, TipoMoneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReporteVueltosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal TipoMoneda As String, ByVal userState As Object)
            If (Me.GetReporteVueltosOperationCompleted Is Nothing) Then
                Me.GetReporteVueltosOperationCompleted = AddressOf Me.OnGetReporteVueltosOperationCompleted
            End If
            ' The four values go out in the same order as the blocking call.
            Me.InvokeAsync("GetReporteVueltos", New Object() {FechaInicio, FechaFin, CodCaja, TipoMoneda}, Me.GetReporteVueltosOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetReporteVueltosOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event arguments are built.
            If (Not (Me.GetReporteVueltosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the change-report event with the raw results and status.
                RaiseEvent GetReporteVueltosCompleted(Me, New GetReporteVueltosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteVueltosEfectivoDecimal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteVueltosEfectivoDecimal(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String) As System.Data.DataSet
            ' Three values: the date range and CodCaja, with no currency filter.
            Dim results() As Object = Me.Invoke("GetReporteVueltosEfectivoDecimal", New Object() {FechaInicio, FechaFin, CodCaja})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReporteVueltosEfectivoDecimalAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String)
            ' Forwards with a Nothing user state.
            Me.GetReporteVueltosEfectivoDecimalAsync(FechaInicio, FechaFin, CodCaja, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReporteVueltosEfectivoDecimalAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal userState As Object)
            If (Me.GetReporteVueltosEfectivoDecimalOperationCompleted Is Nothing) Then
                Me.GetReporteVueltosEfectivoDecimalOperationCompleted = AddressOf Me.OnGetReporteVueltosEfectivoDecimalOperationCompleted
            End If
            ' Matches the blocking call's three-element order.
            Me.InvokeAsync("GetReporteVueltosEfectivoDecimal", New Object() {FechaInicio, FechaFin, CodCaja}, Me.GetReporteVueltosEfectivoDecimalOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetReporteVueltosEfectivoDecimalOperationCompleted(ByVal arg As Object)
            ' Skips the raise when unsubscribed.
            If (Not (Me.GetReporteVueltosEfectivoDecimalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards completion data for the cash change report.
                RaiseEvent GetReporteVueltosEfectivoDecimalCompleted(Me, New GetReporteVueltosEfectivoDecimalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetLibrodeVentasDetallado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLibrodeVentasDetallado(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Sucursal As String) As System.Data.DataSet
            ' The third value is a branch string, Sucursal, rather than a cash-register code,
            ' though it occupies the same array slot.
            Dim results() As Object = Me.Invoke("GetLibrodeVentasDetallado", New Object() {FechaInicio, FechaFin, Sucursal})
            ' The detailed listing arrives as one DataSet at index 0.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLibrodeVentasDetalladoAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Sucursal As String)
            ' Forwards with Nothing as the user state.
            Me.GetLibrodeVentasDetalladoAsync(FechaInicio, FechaFin, Sucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLibrodeVentasDetalladoAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Sucursal As String, ByVal userState As Object)
            ' The first asynchronous sales-book request on this instance creates the cached
            ' callback.
            If (Me.GetLibrodeVentasDetalladoOperationCompleted Is Nothing) Then
                Me.GetLibrodeVentasDetalladoOperationCompleted = AddressOf Me.OnGetLibrodeVentasDetalladoOperationCompleted
            End If
            ' Same three values and order as the blocking version.
            Me.InvokeAsync("GetLibrodeVentasDetallado", New Object() {FechaInicio, FechaFin, Sucursal}, Me.GetLibrodeVentasDetalladoOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetLibrodeVentasDetalladoOperationCompleted(ByVal arg As Object)
            ' No event work happens without a subscriber.
            If (Not (Me.GetLibrodeVentasDetalladoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the sales-book completed event with the unchanged results, error,
                ' cancellation flag and user state.
                RaiseEvent GetLibrodeVentasDetalladoCompleted(Me, New GetLibrodeVentasDetalladoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
