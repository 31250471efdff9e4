' Client-side proxy for five SOAP operations that return quotation, advance-payment and client
' balance listings as DataSets. Each blocking method sends its arguments to the base class Invoke
' under a fixed operation name and casts the first element of the reply to a DataSet. Each async
' pair works together: the shorter overload forwards with a Nothing user state, and the longer one
' caches a completion callback in a per-operation field before calling InvokeAsync. That callback
' later raises a matching Completed event. The only state shared across calls is those cached
' callback fields and the event handler lists.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoAnticiposPorCliente", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoAnticiposPorCliente(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCliente As String) As System.Data.DataSet
            ' The array order must match the parameter order the service declares for this
            ' operation, because the wrapped literal style serializes them as child elements in
            ' that order; here the dates come before the client code.
            Dim results() As Object = Me.Invoke("GetListadoAnticiposPorCliente", New Object() {FechaInicio, FechaFin, CodCliente})
            ' Invoke returns the response's out values with the return value at index 0; a SOAP
            ' fault is thrown as an exception before this line, and an empty return element casts
            ' to Nothing rather than failing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoAnticiposPorClienteAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCliente As String)
            ' Passing Nothing as the user state means the caller cannot tell overlapping calls
            ' apart in the Completed event, so use the four-argument overload when several
            ' requests may be in flight.
            Me.GetListadoAnticiposPorClienteAsync(FechaInicio, FechaFin, CodCliente, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoAnticiposPorClienteAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCliente As String, ByVal userState As Object)
            ' The callback is created once and kept in a field so later calls reuse the same
            ' delegate instead of building a new one each time; it is only ever set here, never
            ' cleared.
            If (Me.GetListadoAnticiposPorClienteOperationCompleted Is Nothing) Then
                Me.GetListadoAnticiposPorClienteOperationCompleted = AddressOf Me.OnGetListadoAnticiposPorClienteOperationCompleted
            End If
            ' InvokeAsync returns immediately and later invokes the cached callback, normally on
            ' the synchronization context that was current when this call was made. Two
            ' outstanding calls with the same non-null userState are rejected by the base class.
            Me.InvokeAsync("GetListadoAnticiposPorCliente", New Object() {FechaInicio, FechaFin, CodCliente}, Me.GetListadoAnticiposPorClienteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an async request finishes, whether it succeeded, failed or was cancelled, and
        ''' turns the base class result into the typed event for this operation.
        ''' </summary>
        Private Sub OnGetListadoAnticiposPorClienteOperationCompleted(ByVal arg As Object)
            ' The Event suffix names the hidden delegate field Visual Basic creates for the event;
            ' when no handler is attached the outcome, including any error, is silently discarded.
            If (Not (Me.GetListadoAnticiposPorClienteCompletedEvent) Is Nothing) Then
                ' The cast holds because the base class always hands its own completion arguments
                ' to this callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as received, so a handler
                ' must check Error and Cancelled before reading the DataSet.
                RaiseEvent GetListadoAnticiposPorClienteCompleted(Me, New GetListadoAnticiposPorClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSaldoAFavorCliente_EstadoCuenta_Listado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSaldoAFavorCliente_EstadoCuenta_Listado(ByVal CodCliente As String, ByVal FechaInicio As Date, ByVal FechaFinal As Date) As System.Data.DataSet
            ' Unlike the other listings this operation takes the client code first, so the array
            ' is {CodCliente, FechaInicio, FechaFinal}; swapping it to the dates-first order used
            ' elsewhere would send a date where the service expects the code.
            Dim results() As Object = Me.Invoke("GetSaldoAFavorCliente_EstadoCuenta_Listado", New Object() {CodCliente, FechaInicio, FechaFinal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSaldoAFavorCliente_EstadoCuenta_ListadoAsync(ByVal CodCliente As String, ByVal FechaInicio As Date, ByVal FechaFinal As Date)
            ' Same forwarding as the other operations: Nothing becomes the user state for the
            ' four-argument overload.
            Me.GetSaldoAFavorCliente_EstadoCuenta_ListadoAsync(CodCliente, FechaInicio, FechaFinal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSaldoAFavorCliente_EstadoCuenta_ListadoAsync(ByVal CodCliente As String, ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal userState As Object)
            ' This operation keeps its own cached callback, separate from the other operations, so
            ' completions are never routed to the wrong event.
            If (Me.GetSaldoAFavorCliente_EstadoCuenta_ListadoOperationCompleted Is Nothing) Then
                Me.GetSaldoAFavorCliente_EstadoCuenta_ListadoOperationCompleted = AddressOf Me.OnGetSaldoAFavorCliente_EstadoCuenta_ListadoOperationCompleted
            End If
            Me.InvokeAsync("GetSaldoAFavorCliente_EstadoCuenta_Listado", New Object() {CodCliente, FechaInicio, FechaFinal}, Me.GetSaldoAFavorCliente_EstadoCuenta_ListadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSaldoAFavorCliente_EstadoCuenta_ListadoOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the finished request is dropped without any
            ' notification.
            If (Not (Me.GetSaldoAFavorCliente_EstadoCuenta_ListadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args carry the same four values the base class reported, so a handler
                ' can match the result to its request through UserState.
                RaiseEvent GetSaldoAFavorCliente_EstadoCuenta_ListadoCompleted(Me, New GetSaldoAFavorCliente_EstadoCuenta_ListadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCotizacionesReporte", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCotizacionesReporte(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String) As System.Data.DataSet
            ' The same date-and-register arguments as GetListadoCotizaciones but a different
            ' operation name, so the server decides how the report variant differs.
            Dim results() As Object = Me.Invoke("GetListadoCotizacionesReporte", New Object() {FechaInicio, FechaFin, CodCaja})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoCotizacionesReporteAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String)
            ' Forwards with Nothing as the user state.
            Me.GetListadoCotizacionesReporteAsync(FechaInicio, FechaFin, CodCaja, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoCotizacionesReporteAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal userState As Object)
            ' The callback is cached lazily the same way as the other operations.
            If (Me.GetListadoCotizacionesReporteOperationCompleted Is Nothing) Then
                Me.GetListadoCotizacionesReporteOperationCompleted = AddressOf Me.OnGetListadoCotizacionesReporteOperationCompleted
            End If
            Me.InvokeAsync("GetListadoCotizacionesReporte", New Object() {FechaInicio, FechaFin, CodCaja}, Me.GetListadoCotizacionesReporteOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoCotizacionesReporteOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before doing any casting or allocation.
            If (Not (Me.GetListadoCotizacionesReporteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoCotizacionesReporteCompleted(Me, New GetListadoCotizacionesReporteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCotizaciones", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCotizaciones(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String) As System.Data.DataSet
            ' The parameter order is the start date, end date and register code, the same as the
            ' report variant.
            Dim results() As Object = Me.Invoke("GetListadoCotizaciones", New Object() {FechaInicio, FechaFin, CodCaja})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoCotizacionesAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String)
            ' Forwards with Nothing as the user state.
            Me.GetListadoCotizacionesAsync(FechaInicio, FechaFin, CodCaja, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoCotizacionesAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal userState As Object)
            ' The callback is cached lazily on first use.
            If (Me.GetListadoCotizacionesOperationCompleted Is Nothing) Then
                Me.GetListadoCotizacionesOperationCompleted = AddressOf Me.OnGetListadoCotizacionesOperationCompleted
            End If
            Me.InvokeAsync("GetListadoCotizaciones", New Object() {FechaInicio, FechaFin, CodCaja}, Me.GetListadoCotizacionesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoCotizacionesOperationCompleted(ByVal arg As Object)
            ' Without subscribers the result is not surfaced anywhere.
            If (Not (Me.GetListadoCotizacionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args wrap the base class results for this listing.
                RaiseEvent GetListadoCotizacionesCompleted(Me, New GetListadoCotizacionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCotizacionLineSeleccionNew", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCotizacionLineSeleccionNew(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' A single document lookup, qualified by the register and the opening code, instead of
            ' a date range.
            Dim results() As Object = Me.Invoke("GetCotizacionLineSeleccionNew", New Object() {NDocumento, CodCaja, CodApertura})
            ' Index 0 holds the returned DataSet, or Nothing when the response contains none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCotizacionLineSeleccionNewAsync(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            ' Forwards with Nothing as the user state.
            Me.GetCotizacionLineSeleccionNewAsync(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCotizacionLineSeleccionNewAsync(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' The completion callback for this operation is cached the same way as the others
            ' before it is passed to InvokeAsync.
            If (Me.GetCotizacionLineSeleccionNewOperationCompleted Is Nothing) Then
                Me.GetCotizacionLineSeleccionNewOperationCompleted = AddressOf Me.OnGetCotizacionLineSeleccionNewOperationCompleted
            End If
            ' The argument order NDocumento, CodCaja, CodApertura must match the service's
            ' declared parameters.
            Me.InvokeAsync("GetCotizacionLineSeleccionNew", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetCotizacionLineSeleccionNewOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
