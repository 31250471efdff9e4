' Wraps the operations of a remote SOAP web service as methods of a client proxy. The operations
' read Factura, Cobro, ReciboCobro and NC tables as DataSets, send DataSets to the ProfitIntegrar
' operations, and write sent marks or error logs back as strings. Each operation follows the same
' three-step pattern: a blocking function that calls Invoke and casts the first result, and an
' Async overload that supplies a Nothing user state. A second Async overload binds a completion
' delegate on first use and calls InvokeAsync. When a remote call ends, the matching private
' handler repackages the framework's completion arguments and raises that operation's Completed
' event, but only if a handler is attached.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K12
    
    Partial Public Class P2K12WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SOAP action and the request and response namespaces must match what the service
        ''' publishes, or the server cannot dispatch the request or the proxy cannot read the reply.
        ''' Literal use with Wrapped style sends each argument as a child element of one element
        ''' named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablasFacturasByCodigoConsolidadoProfit2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablasFacturasByCodigoConsolidadoProfit2K12(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' Invoke blocks the calling thread until the reply arrives. The name string must equal
            ' this method's name, because the protocol looks up the attribute metadata above by
            ' method name. The array must follow the parameter order NDocumento, CodCaja,
            ' CodApertura.
            Dim results() As Object = Me.Invoke("GetTablasFacturasByCodigoConsolidadoProfit2K12", New Object() {NDocumento, CodCaja, CodApertura})
            ' Slot 0 of the results holds the operation's return value. A SOAP fault is thrown as
            ' a SoapException from Invoke, so a failed call never reaches this cast.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This overload only forwards with a Nothing user state. The protocol tracks pending
        ''' asynchronous calls by user state, so callers that start overlapping calls on one proxy
        ''' must use the other overload with distinct state objects.
        ''' </summary>
        Public Overloads Sub GetTablasFacturasByCodigoConsolidadoProfit2K12Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetTablasFacturasByCodigoConsolidadoProfit2K12Async(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub
        
        Public Overloads Sub GetTablasFacturasByCodigoConsolidadoProfit2K12Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and then reused
            ' for every later call of this operation on the same proxy instance.
            If (Me.GetTablasFacturasByCodigoConsolidadoProfit2K12OperationCompleted Is Nothing) Then
                Me.GetTablasFacturasByCodigoConsolidadoProfit2K12OperationCompleted = AddressOf Me.OnGetTablasFacturasByCodigoConsolidadoProfit2K12OperationCompleted
            End If
            ' InvokeAsync returns at once. The completion callback is posted through the
            ' synchronization context captured when the call starts, so in a UI application the
            ' Completed event runs on the thread that started the call.
            Me.InvokeAsync("GetTablasFacturasByCodigoConsolidadoProfit2K12", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetTablasFacturasByCodigoConsolidadoProfit2K12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the framework finishes the asynchronous call, whether it succeeded, failed or
        ''' was cancelled.
        ''' </summary>
        Private Sub OnGetTablasFacturasByCodigoConsolidadoProfit2K12OperationCompleted(ByVal arg As Object)
            ' In Visual Basic, the hidden field behind an event is Nothing while no handler is
            ' attached. This check skips building event arguments that nobody would receive.
            If (Not (Me.GetTablasFacturasByCodigoConsolidadoProfit2K12CompletedEvent) Is Nothing) Then
                ' The argument always comes from InvokeAsync, which hands this callback an
                ' InvokeCompletedEventArgs, so the cast does not fail here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged. A handler should
                ' inspect Error and Cancelled before reading the DataSet, because on a failed call
                ' there is no valid result.
                RaiseEvent GetTablasFacturasByCodigoConsolidadoProfit2K12Completed(Me, New GetTablasFacturasByCodigoConsolidadoProfit2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one Factura's identifiers and the NumDocERP value so the service can record the
        ''' Factura as sent. The returned string's content is decided by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateFacturaEnviadoASAPConsolidadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaEnviadoASAPConsolidadoProfit(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String) As String
            ' The arguments are serialized positionally in this array. Swapping NumFactura and
            ' NumDocERP here would silently send each value under the other's element name.
            Dim results() As Object = Me.Invoke("UpdateFacturaEnviadoASAPConsolidadoProfit", New Object() {NumFactura, CodCaja, CodApertura, NumDocERP})
            ' The string reply is returned as is. A Nothing result is passed on to the caller
            ' without any check.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state, so this form suits one outstanding call at a time
        ''' per proxy.
        ''' </summary>
        Public Overloads Sub UpdateFacturaEnviadoASAPConsolidadoProfitAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String)
            Me.UpdateFacturaEnviadoASAPConsolidadoProfitAsync(NumFactura, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same four strings as the blocking form, plus a caller-chosen state object that
        ''' comes back in the Completed event's arguments.
        ''' </summary>
        Public Overloads Sub UpdateFacturaEnviadoASAPConsolidadoProfitAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String, ByVal userState As Object)
            ' The delegate is created on the first call only; later calls reuse the same instance.
            If (Me.UpdateFacturaEnviadoASAPConsolidadoProfitOperationCompleted Is Nothing) Then
                Me.UpdateFacturaEnviadoASAPConsolidadoProfitOperationCompleted = AddressOf Me.OnUpdateFacturaEnviadoASAPConsolidadoProfitOperationCompleted
            End If
            ' The parameter array repeats the order of the blocking call; both paths must stay in
            ' step if the operation's parameters change.
            Me.InvokeAsync("UpdateFacturaEnviadoASAPConsolidadoProfit", New Object() {NumFactura, CodCaja, CodApertura, NumDocERP}, Me.UpdateFacturaEnviadoASAPConsolidadoProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Translates the framework's generic completion arguments into this operation's typed
        ''' event arguments.
        ''' </summary>
        Private Sub OnUpdateFacturaEnviadoASAPConsolidadoProfitOperationCompleted(ByVal arg As Object)
            ' Raising is skipped when no handler is subscribed, so an unobserved failure of this
            ' call goes unreported.
            If (Not (Me.UpdateFacturaEnviadoASAPConsolidadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The user state given to the Async overload comes back here, letting a handler
                ' match the reply to the Factura it concerns.
                RaiseEvent UpdateFacturaEnviadoASAPConsolidadoProfitCompleted(Me, New UpdateFacturaEnviadoASAPConsolidadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Stores an error text for a Factura, keyed by NumFactura, CodCaja and CodApertura. Cobro
        ''' errors use the separate two-parameter operation further down.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorIntegrador(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String) As String
            ' LogErrorIntegrador travels as the fourth element, after the same three key values
            ' used by the sent-mark update.
            Dim results() As Object = Me.Invoke("UpdateLogErrorIntegrador", New Object() {NumFactura, CodCaja, CodApertura, LogErrorIntegrador})
            ' The service's string reply is returned directly.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience form with a Nothing user state.
        ''' </summary>
        Public Overloads Sub UpdateLogErrorIntegradorAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String)
            Me.UpdateLogErrorIntegradorAsync(NumFactura, CodCaja, CodApertura, LogErrorIntegrador, Nothing)
        End Sub
        
        ''' <summary>
        ''' The state object lets callers tell apart several error-log writes started on the same
        ''' proxy.
        ''' </summary>
        Public Overloads Sub UpdateLogErrorIntegradorAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String, ByVal userState As Object)
            ' Binding happens once per proxy instance, on the first asynchronous call.
            If (Me.UpdateLogErrorIntegradorOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorIntegradorOperationCompleted = AddressOf Me.OnUpdateLogErrorIntegradorOperationCompleted
            End If
            ' InvokeAsync queues the request and returns; the outcome arrives only through the
            ' Completed event.
            Me.InvokeAsync("UpdateLogErrorIntegrador", New Object() {NumFactura, CodCaja, CodApertura, LogErrorIntegrador}, Me.UpdateLogErrorIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateLogErrorIntegradorOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the completion is dropped after the request has already
            ' run on the server.
            If (Not (Me.UpdateLogErrorIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set when the call failed, and Cancelled when it was aborted; either way
                ' the event is still raised.
                RaiseEvent UpdateLogErrorIntegradorCompleted(Me, New UpdateLogErrorIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends three DataSets to the service for integration. Each DataSet is serialized as XML
        ''' with its schema, so the request size grows with the tables' row count.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitIntegrarFactura2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarFactura2K12(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' The order DatosFactura, DatosCliente, DatosConfiguracion must match the parameter
            ' order; the service binds them by element name within the wrapper.
            Dim results() As Object = Me.Invoke("ProfitIntegrarFactura2K12", New Object() {DatosFactura, DatosCliente, DatosConfiguracion})
            ' The result is a string whose meaning is defined by the service, not by this proxy.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarFactura2K12Async(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            Me.ProfitIntegrarFactura2K12Async(DatosFactura, DatosCliente, DatosConfiguracion, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataSets are serialized when the request is sent. Changing them while the call is in
        ''' progress can make the sent content uncertain.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarFactura2K12Async(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is assigned on the first call only.
            If (Me.ProfitIntegrarFactura2K12OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarFactura2K12OperationCompleted = AddressOf Me.OnProfitIntegrarFactura2K12OperationCompleted
            End If
            ' Starts the integration request without blocking the caller.
            Me.InvokeAsync("ProfitIntegrarFactura2K12", New Object() {DatosFactura, DatosCliente, DatosConfiguracion}, Me.ProfitIntegrarFactura2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitIntegrarFactura2K12OperationCompleted(ByVal arg As Object)
            ' Building the event arguments is skipped when nothing is subscribed.
            If (Not (Me.ProfitIntegrarFactura2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments carry the results array from which the typed args class
                ' reads the string result.
                RaiseEvent ProfitIntegrarFactura2K12Completed(Me, New ProfitIntegrarFactura2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A read operation that takes no parameters and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablaCobrosHDRConsolidadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablaCobrosHDRConsolidadoProfit() As System.Data.DataSet
            ' `New Object(-1) {}` is an array with upper bound -1, which means zero elements,
            ' matching the operation's empty parameter list.
            Dim results() As Object = Me.Invoke("GetTablaCobrosHDRConsolidadoProfit", New Object(-1) {})
            ' The DataSet comes back as the first and only result.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the state-taking overload with Nothing.
        ''' </summary>
        Public Overloads Sub GetTablaCobrosHDRConsolidadoProfitAsync()
            Me.GetTablaCobrosHDRConsolidadoProfitAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes only a user state, since the operation itself has no inputs.
        ''' </summary>
        Public Overloads Sub GetTablaCobrosHDRConsolidadoProfitAsync(ByVal userState As Object)
            If (Me.GetTablaCobrosHDRConsolidadoProfitOperationCompleted Is Nothing) Then
                Me.GetTablaCobrosHDRConsolidadoProfitOperationCompleted = AddressOf Me.OnGetTablaCobrosHDRConsolidadoProfitOperationCompleted
            End If
            ' Sends the same empty parameter array as the blocking form.
            Me.InvokeAsync("GetTablaCobrosHDRConsolidadoProfit", New Object(-1) {}, Me.GetTablaCobrosHDRConsolidadoProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTablaCobrosHDRConsolidadoProfitOperationCompleted(ByVal arg As Object)
            ' The hidden event field is Nothing when no handler is attached, and then nothing is
            ' raised.
            If (Not (Me.GetTablaCobrosHDRConsolidadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet is exposed to handlers through the typed event arguments built from
                ' the framework's Results array.
                RaiseEvent GetTablaCobrosHDRConsolidadoProfitCompleted(Me, New GetTablaCobrosHDRConsolidadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the Cobro tables for one document, identified by the same NDocumento, CodCaja and
        ''' CodApertura triple used by the Factura read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablaCobrosByCodigoConsolidadoProfit2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablaCobrosByCodigoConsolidadoProfit2K12(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' The three key strings are passed in declaration order.
            Dim results() As Object = Me.Invoke("GetTablaCobrosByCodigoConsolidadoProfit2K12", New Object() {NDocumento, CodCaja, CodApertura})
            ' The cast returns Nothing if the server sends no DataSet element.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetTablaCobrosByCodigoConsolidadoProfit2K12Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetTablaCobrosByCodigoConsolidadoProfit2K12Async(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub
        
        ''' <summary>
        ''' Supply a distinct userState when several documents are read at once on one proxy.
        ''' </summary>
        Public Overloads Sub GetTablaCobrosByCodigoConsolidadoProfit2K12Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' The completion delegate is bound on first use and kept for the proxy's lifetime.
            If (Me.GetTablaCobrosByCodigoConsolidadoProfit2K12OperationCompleted Is Nothing) Then
                Me.GetTablaCobrosByCodigoConsolidadoProfit2K12OperationCompleted = AddressOf Me.OnGetTablaCobrosByCodigoConsolidadoProfit2K12OperationCompleted
            End If
            ' Returns immediately; the DataSet arrives later through the Completed event.
            Me.InvokeAsync("GetTablaCobrosByCodigoConsolidadoProfit2K12", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetTablaCobrosByCodigoConsolidadoProfit2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTablaCobrosByCodigoConsolidadoProfit2K12OperationCompleted(ByVal arg As Object)
            ' Skips the work when no subscriber exists.
            If (Not (Me.GetTablaCobrosByCodigoConsolidadoProfit2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error should be checked before the DataSet is read from the event arguments.
                RaiseEvent GetTablaCobrosByCodigoConsolidadoProfit2K12Completed(Me, New GetTablaCobrosByCodigoConsolidadoProfit2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the ReciboCobro tables for one Cobro, keyed by NroCobro rather than NDocumento,
        ''' together with the same CodCaja and CodApertura.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablasReciboCobroByNroCobroConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablasReciboCobroByNroCobroConsolidado(ByVal NroCobro As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' NroCobro is the first element, followed by CodCaja and CodApertura.
            Dim results() As Object = Me.Invoke("GetTablasReciboCobroByNroCobroConsolidado", New Object() {NroCobro, CodCaja, CodApertura})
            ' The DataSet is returned as received from the service.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no user state.
        ''' </summary>
        Public Overloads Sub GetTablasReciboCobroByNroCobroConsolidadoAsync(ByVal NroCobro As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetTablasReciboCobroByNroCobroConsolidadoAsync(NroCobro, CodCaja, CodApertura, Nothing)
        End Sub
        
        ''' <summary>
        ''' The state object comes back unchanged in the Completed event's arguments.
        ''' </summary>
        Public Overloads Sub GetTablasReciboCobroByNroCobroConsolidadoAsync(ByVal NroCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' The callback is bound the first time this operation runs asynchronously.
            If (Me.GetTablasReciboCobroByNroCobroConsolidadoOperationCompleted Is Nothing) Then
                Me.GetTablasReciboCobroByNroCobroConsolidadoOperationCompleted = AddressOf Me.OnGetTablasReciboCobroByNroCobroConsolidadoOperationCompleted
            End If
            ' Starts the request without blocking the caller.
            Me.InvokeAsync("GetTablasReciboCobroByNroCobroConsolidado", New Object() {NroCobro, CodCaja, CodApertura}, Me.GetTablasReciboCobroByNroCobroConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTablasReciboCobroByNroCobroConsolidadoOperationCompleted(ByVal arg As Object)
            ' No event arguments are built when no handler is subscribed.
            If (Not (Me.GetTablasReciboCobroByNroCobroConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied from the framework's completion
                ' arguments.
                RaiseEvent GetTablasReciboCobroByNroCobroConsolidadoCompleted(Me, New GetTablasReciboCobroByNroCobroConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Cobro counterpart of the Factura sent-mark update, with the same four-string shape
        ''' keyed by NumCobro.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateCobroEnviadoASAPConsolidadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCobroEnviadoASAPConsolidadoProfit(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String) As String
            ' NumDocERP goes last, after the three key values.
            Dim results() As Object = Me.Invoke("UpdateCobroEnviadoASAPConsolidadoProfit", New Object() {NumCobro, CodCaja, CodApertura, NumDocERP})
            ' The server's string reply is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub UpdateCobroEnviadoASAPConsolidadoProfitAsync(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String)
            Me.UpdateCobroEnviadoASAPConsolidadoProfitAsync(NumCobro, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub
        
        ''' <summary>
        ''' Overlapping calls need distinct user states.
        ''' </summary>
        Public Overloads Sub UpdateCobroEnviadoASAPConsolidadoProfitAsync(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String, ByVal userState As Object)
            ' The completion delegate is assigned once.
            If (Me.UpdateCobroEnviadoASAPConsolidadoProfitOperationCompleted Is Nothing) Then
                Me.UpdateCobroEnviadoASAPConsolidadoProfitOperationCompleted = AddressOf Me.OnUpdateCobroEnviadoASAPConsolidadoProfitOperationCompleted
            End If
            ' Queues the update and returns.
            Me.InvokeAsync("UpdateCobroEnviadoASAPConsolidadoProfit", New Object() {NumCobro, CodCaja, CodApertura, NumDocERP}, Me.UpdateCobroEnviadoASAPConsolidadoProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCobroEnviadoASAPConsolidadoProfitOperationCompleted(ByVal arg As Object)
            ' An unsubscribed completion is ignored.
            If (Not (Me.UpdateCobroEnviadoASAPConsolidadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the string reply through the typed arguments.
                RaiseEvent UpdateCobroEnviadoASAPConsolidadoProfitCompleted(Me, New UpdateCobroEnviadoASAPConsolidadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the Factura error log, this operation is keyed by NCobro alone, with no CodCaja
        ''' or CodApertura, so its array has only two elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorIntegradorCobro", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorIntegradorCobro(ByVal NCobro As String, ByVal LogErrorIntegrador As String) As String
            ' NCobro comes first, then the log text.
            Dim results() As Object = Me.Invoke("UpdateLogErrorIntegradorCobro", New Object() {NCobro, LogErrorIntegrador})
            ' The reply string is passed back as is.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub UpdateLogErrorIntegradorCobroAsync(ByVal NCobro As String, ByVal LogErrorIntegrador As String)
            Me.UpdateLogErrorIntegradorCobroAsync(NCobro, LogErrorIntegrador, Nothing)
        End Sub
        
        ''' <summary>
        ''' The signature mirrors the two-parameter blocking form plus the state object.
        ''' </summary>
        Public Overloads Sub UpdateLogErrorIntegradorCobroAsync(ByVal NCobro As String, ByVal LogErrorIntegrador As String, ByVal userState As Object)
            ' The delegate is bound on first use.
            If (Me.UpdateLogErrorIntegradorCobroOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorIntegradorCobroOperationCompleted = AddressOf Me.OnUpdateLogErrorIntegradorCobroOperationCompleted
            End If
            ' The request is sent asynchronously with the two values in the same order as the
            ' blocking call.
            Me.InvokeAsync("UpdateLogErrorIntegradorCobro", New Object() {NCobro, LogErrorIntegrador}, Me.UpdateLogErrorIntegradorCobroOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateLogErrorIntegradorCobroOperationCompleted(ByVal arg As Object)
            ' The event is raised only when handlers exist.
            If (Not (Me.UpdateLogErrorIntegradorCobroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The user state passes through, so handlers can tell which Cobro the reply
                ' concerns.
                RaiseEvent UpdateLogErrorIntegradorCobroCompleted(Me, New UpdateLogErrorIntegradorCobroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The largest request in this group: five DataSets, each serialized with its schema. Their
        ''' order DatosCobro, DatosFactura, DatosRecibos, DatosCliente, DatosConfiguracion must
        ''' match the parameter list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitIntegrarCobro2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarCobro2K12(ByVal DatosCobro As System.Data.DataSet, ByVal DatosFactura As System.Data.DataSet, ByVal DatosRecibos As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' The array order must stay in step with the parameters, or the DataSets would be sent
            ' under each other's element names.
            Dim results() As Object = Me.Invoke("ProfitIntegrarCobro2K12", New Object() {DatosCobro, DatosFactura, DatosRecibos, DatosCliente, DatosConfiguracion})
            ' The string reply's meaning is set by the service.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all five DataSets with Nothing as state.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarCobro2K12Async(ByVal DatosCobro As System.Data.DataSet, ByVal DatosFactura As System.Data.DataSet, ByVal DatosRecibos As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            Me.ProfitIntegrarCobro2K12Async(DatosCobro, DatosFactura, DatosRecibos, DatosCliente, DatosConfiguracion, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataSets should be left unchanged until the Completed event fires.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarCobro2K12Async(ByVal DatosCobro As System.Data.DataSet, ByVal DatosFactura As System.Data.DataSet, ByVal DatosRecibos As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            ' The callback is bound on the first call.
            If (Me.ProfitIntegrarCobro2K12OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarCobro2K12OperationCompleted = AddressOf Me.OnProfitIntegrarCobro2K12OperationCompleted
            End If
            ' Sends the same five DataSets as the blocking form, in the same order.
            Me.InvokeAsync("ProfitIntegrarCobro2K12", New Object() {DatosCobro, DatosFactura, DatosRecibos, DatosCliente, DatosConfiguracion}, Me.ProfitIntegrarCobro2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitIntegrarCobro2K12OperationCompleted(ByVal arg As Object)
            ' Skipped when nothing is subscribed.
            If (Not (Me.ProfitIntegrarCobro2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set if the server fault occurred, and Cancelled if the call was
                ' aborted.
                RaiseEvent ProfitIntegrarCobro2K12Completed(Me, New ProfitIntegrarCobro2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameterless read of NC header data; it differs from the Fiscal variant below only in
        ''' the operation name sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNCHDRConsolidadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNCHDRConsolidadoProfit() As System.Data.DataSet
            ' An empty parameter array, since the operation takes no inputs.
            Dim results() As Object = Me.Invoke("GetNCHDRConsolidadoProfit", New Object(-1) {})
            ' The single result is the DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing.
        ''' </summary>
        Public Overloads Sub GetNCHDRConsolidadoProfitAsync()
            Me.GetNCHDRConsolidadoProfitAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state is the only input.
        ''' </summary>
        Public Overloads Sub GetNCHDRConsolidadoProfitAsync(ByVal userState As Object)
            If (Me.GetNCHDRConsolidadoProfitOperationCompleted Is Nothing) Then
                Me.GetNCHDRConsolidadoProfitOperationCompleted = AddressOf Me.OnGetNCHDRConsolidadoProfitOperationCompleted
            End If
            ' The same empty array as the blocking form.
            Me.InvokeAsync("GetNCHDRConsolidadoProfit", New Object(-1) {}, Me.GetNCHDRConsolidadoProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNCHDRConsolidadoProfitOperationCompleted(ByVal arg As Object)
            ' No handler means no event arguments are built.
            If (Not (Me.GetNCHDRConsolidadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet reaches handlers through the typed event arguments.
                RaiseEvent GetNCHDRConsolidadoProfitCompleted(Me, New GetNCHDRConsolidadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as GetNCHDRConsolidadoProfit; the operation name alone selects which data the
        ''' server returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNCHDRConsolidadoProfitFiscal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNCHDRConsolidadoProfitFiscal() As System.Data.DataSet
            ' Zero-length parameter array.
            Dim results() As Object = Me.Invoke("GetNCHDRConsolidadoProfitFiscal", New Object(-1) {})
            ' The DataSet is returned as the first result.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as state.
        ''' </summary>
        Public Overloads Sub GetNCHDRConsolidadoProfitFiscalAsync()
            Me.GetNCHDRConsolidadoProfitFiscalAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Overlapping calls require distinct user states.
        ''' </summary>
        Public Overloads Sub GetNCHDRConsolidadoProfitFiscalAsync(ByVal userState As Object)
            ' The delegate is bound once per proxy.
            If (Me.GetNCHDRConsolidadoProfitFiscalOperationCompleted Is Nothing) Then
                Me.GetNCHDRConsolidadoProfitFiscalOperationCompleted = AddressOf Me.OnGetNCHDRConsolidadoProfitFiscalOperationCompleted
            End If
            ' Starts the call and returns immediately.
            Me.InvokeAsync("GetNCHDRConsolidadoProfitFiscal", New Object(-1) {}, Me.GetNCHDRConsolidadoProfitFiscalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNCHDRConsolidadoProfitFiscalOperationCompleted(ByVal arg As Object)
            ' The event is raised only for subscribers.
            If (Not (Me.GetNCHDRConsolidadoProfitFiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should check Error before using the DataSet.
                RaiseEvent GetNCHDRConsolidadoProfitFiscalCompleted(Me, New GetNCHDRConsolidadoProfitFiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the NCredito tables for one document with the same NDocumento, CodCaja and
        ''' CodApertura key used by the Factura and Cobro reads.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablasNCreditoByCodigoConsolidadoProfit2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablasNCreditoByCodigoConsolidadoProfit2K12(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' The three strings are sent in parameter order.
            Dim results() As Object = Me.Invoke("GetTablasNCreditoByCodigoConsolidadoProfit2K12", New Object() {NDocumento, CodCaja, CodApertura})
            ' The result is cast to DataSet; a missing element yields Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetTablasNCreditoByCodigoConsolidadoProfit2K12Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetTablasNCreditoByCodigoConsolidadoProfit2K12Async(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub
        
        ''' <summary>
        ''' The state object is returned to the Completed handler unchanged.
        ''' </summary>
        Public Overloads Sub GetTablasNCreditoByCodigoConsolidadoProfit2K12Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' On the first asynchronous call, this binds the completion handler for this
            ' operation.
            If (Me.GetTablasNCreditoByCodigoConsolidadoProfit2K12OperationCompleted Is Nothing) Then
                Me.GetTablasNCreditoByCodigoConsolidadoProfit2K12OperationCompleted = AddressOf Me.OnGetTablasNCreditoByCodigoConsolidadoProfit2K12OperationCompleted
            End If
            ' Starts the NCredito read asynchronously; the result arrives only through the
            ' completion callback bound above.
            Me.InvokeAsync("GetTablasNCreditoByCodigoConsolidadoProfit2K12", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetTablasNCreditoByCodigoConsolidadoProfit2K12OperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
