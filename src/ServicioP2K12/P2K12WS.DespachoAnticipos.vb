' Exposes remote SOAP operations on the P2K12WS client, and each one can be reached in two ways.
' The blocking function calls Invoke and casts the first element of the returned array. The Async
' pair calls InvokeAsync and later reports back through a Completed event: the short overload
' forwards Nothing as userState to the full one, which lazily stores a SendOrPostCallback pointing
' at the matching private On...OperationCompleted handler. That handler repackages the
' InvokeCompletedEventArgs into the operation's own event args, and raises the event only when a
' handler is attached. The operations fall into NC, Factura/Despacho and Anticipo groups by name,
' and their update and log calls share CodCaja and CodApertura as keys alongside a document
' number.
Option Strict On
Option Explicit On


Namespace ServicioP2K12
    
    Partial Public Class P2K12WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when an asynchronous GetTablasNCreditoByCodigoConsolidadoProfit2K12 call finishes.
        ''' arg is typed Object because the callback is a SendOrPostCallback, but
        ''' SoapHttpClientProtocol always passes an InvokeCompletedEventArgs, so the CType below
        ''' does not fail for calls started through InvokeAsync.
        ''' </summary>
        Private Sub OnGetTablasNCreditoByCodigoConsolidadoProfit2K12OperationCompleted(ByVal arg As Object)
            ' The ...CompletedEvent name is the hidden backing delegate VB creates for the event.
            ' It is Nothing while no handler is subscribed, and in that case the reply is dropped
            ' without building event args.
            If (Not (Me.GetTablasNCreditoByCodigoConsolidadoProfit2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged. The reply
                ' in Results is meaningful only when Error is Nothing and Cancelled is False, so a
                ' handler should test those first.
                RaiseEvent GetTablasNCreditoByCodigoConsolidadoProfit2K12Completed(Me, New GetTablasNCreditoByCodigoConsolidadoProfit2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first attribute argument becomes the SOAPAction header. Literal use with Wrapped
        ''' style sends the four strings as child elements of one element named after the operation
        ''' in the request namespace, so renaming a parameter here changes the XML the server
        ''' receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNCEnviadoASAPConsolidadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNCEnviadoASAPConsolidadoProfit(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String) As String
            ' Invoke looks up this method by the name string and maps the Object array to its
            ' parameters by position, so NumNota, CodCaja, CodApertura, NumDocERP must stay in
            ' signature order. The call blocks until the reply arrives; a SOAP fault surfaces as a
            ' SoapException and a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("UpdateNCEnviadoASAPConsolidadoProfit", New Object() {NumNota, CodCaja, CodApertura, NumDocERP})
            ' results(0) holds the operation's return value. Option Strict requires the explicit
            ' CType, and a reply without a return element yields Nothing rather than an empty
            ' string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so the Completed handler receives
        ''' Nothing in UserState and cannot tell this call apart from other stateless ones.
        ''' </summary>
        Public Overloads Sub UpdateNCEnviadoASAPConsolidadoProfitAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String)
            Me.UpdateNCEnviadoASAPConsolidadoProfitAsync(NumNota, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub
        
        Public Overloads Sub UpdateNCEnviadoASAPConsolidadoProfitAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String, ByVal userState As Object)
            ' The callback delegate is created on first use and kept in the field, so later calls
            ' reuse one SendOrPostCallback instead of allocating one per request.
            If (Me.UpdateNCEnviadoASAPConsolidadoProfitOperationCompleted Is Nothing) Then
                Me.UpdateNCEnviadoASAPConsolidadoProfitOperationCompleted = AddressOf Me.OnUpdateNCEnviadoASAPConsolidadoProfitOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback is posted through the synchronization
            ' context captured at this call, so a call started on a UI thread raises Completed on
            ' that thread. userState is also the key HttpWebClientProtocol.CancelAsync takes to
            ' cancel this specific call.
            Me.InvokeAsync("UpdateNCEnviadoASAPConsolidadoProfit", New Object() {NumNota, CodCaja, CodApertura, NumDocERP}, Me.UpdateNCEnviadoASAPConsolidadoProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateNCEnviadoASAPConsolidadoProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateNCEnviadoASAPConsolidadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only for subscribers. The event args carry the String reply together with
                ' any Error, so a failed update reaches the handler instead of being thrown on a
                ' worker thread.
                RaiseEvent UpdateNCEnviadoASAPConsolidadoProfitCompleted(Me, New UpdateNCEnviadoASAPConsolidadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four-string shape and return type as UpdateNCEnviadoASAPConsolidadoProfit but with
        ''' its own SOAPAction, so the server routes it to a separate operation. Calling the wrong
        ''' one of the two compiles and runs without complaint.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNCEnviadoASAPConsolidadoProfitFiscal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNCEnviadoASAPConsolidadoProfitFiscal(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String) As String
            ' The name string must match this Function's name exactly, because Invoke uses it to
            ' find the method's SOAP metadata; a mismatch fails before anything is sent.
            Dim results() As Object = Me.Invoke("UpdateNCEnviadoASAPConsolidadoProfitFiscal", New Object() {NumNota, CodCaja, CodApertura, NumDocERP})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as state, so concurrent Fiscal updates fired through this overload cannot
        ''' be told apart in the Completed handler. Use the next overload with a distinct userState,
        ''' for example the NumNota, when several run at once.
        ''' </summary>
        Public Overloads Sub UpdateNCEnviadoASAPConsolidadoProfitFiscalAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String)
            Me.UpdateNCEnviadoASAPConsolidadoProfitFiscalAsync(NumNota, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub
        
        Public Overloads Sub UpdateNCEnviadoASAPConsolidadoProfitFiscalAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String, ByVal userState As Object)
            ' Lazily binds the Fiscal completion handler once, as the other operations do; the
            ' field is then reused for every later Fiscal call on this client instance.
            If (Me.UpdateNCEnviadoASAPConsolidadoProfitFiscalOperationCompleted Is Nothing) Then
                Me.UpdateNCEnviadoASAPConsolidadoProfitFiscalOperationCompleted = AddressOf Me.OnUpdateNCEnviadoASAPConsolidadoProfitFiscalOperationCompleted
            End If
            ' The same four values, in the same order as the blocking version, are handed to
            ' InvokeAsync, which serializes them on the calling thread before returning.
            Me.InvokeAsync("UpdateNCEnviadoASAPConsolidadoProfitFiscal", New Object() {NumNota, CodCaja, CodApertura, NumDocERP}, Me.UpdateNCEnviadoASAPConsolidadoProfitFiscalOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateNCEnviadoASAPConsolidadoProfitFiscalOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateNCEnviadoASAPConsolidadoProfitFiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Fiscal event args receive the raw Results array; its first element is the
                ' server's String reply when the call succeeded.
                RaiseEvent UpdateNCEnviadoASAPConsolidadoProfitFiscalCompleted(Me, New UpdateNCEnviadoASAPConsolidadoProfitFiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The fourth argument is the error text itself rather than an ERP number, and it is
        ''' serialized as a string element named LogErrorIntegrador, so long messages travel inside
        ''' the request body as they are.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorIntegradorNC", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorIntegradorNC(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String) As String
            ' Blocks like the other updates. Because it records an error, calling it from inside a
            ' catch block means a second network failure here throws out of that handler.
            Dim results() As Object = Me.Invoke("UpdateLogErrorIntegradorNC", New Object() {NumNota, CodCaja, CodApertura, LogErrorIntegrador})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub UpdateLogErrorIntegradorNCAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String)
            Me.UpdateLogErrorIntegradorNCAsync(NumNota, CodCaja, CodApertura, LogErrorIntegrador, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lets the caller attach state such as the NumNota, so the completion handler knows which
        ''' document's error log was written.
        ''' </summary>
        Public Overloads Sub UpdateLogErrorIntegradorNCAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String, ByVal userState As Object)
            If (Me.UpdateLogErrorIntegradorNCOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorIntegradorNCOperationCompleted = AddressOf Me.OnUpdateLogErrorIntegradorNCOperationCompleted
            End If
            ' Posts the logging request without waiting, so the caller can continue after an
            ' integration failure while the log write is still in flight.
            Me.InvokeAsync("UpdateLogErrorIntegradorNC", New Object() {NumNota, CodCaja, CodApertura, LogErrorIntegrador}, Me.UpdateLogErrorIntegradorNCOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateLogErrorIntegradorNCOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateLogErrorIntegradorNCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers see Error set if the log write itself failed, which is the only
                ' place that failure is reported on this asynchronous path.
                RaiseEvent UpdateLogErrorIntegradorNCCompleted(Me, New UpdateLogErrorIntegradorNCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four DataSets are sent whole, and XmlSerializer writes each with its schema and data, so
        ''' request size grows with every table and row they hold.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitIntegrarNotaCredito2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarNotaCredito2K12(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosNotaCredito As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' Nothing may be passed for any DataSet; the four-element array still keeps each slot,
            ' so the remaining arguments stay aligned with their parameter names.
            Dim results() As Object = Me.Invoke("ProfitIntegrarNotaCredito2K12", New Object() {DatosFactura, DatosCliente, DatosNotaCredito, DatosConfiguracion})
            ' The String reply is returned as-is, and any meaning of its content is decided by the
            ' server.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitIntegrarNotaCredito2K12Async(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosNotaCredito As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            Me.ProfitIntegrarNotaCredito2K12Async(DatosFactura, DatosCliente, DatosNotaCredito, DatosConfiguracion, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataSets are captured by reference into the argument array, so changing them before
        ''' serialization runs would change what is sent.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarNotaCredito2K12Async(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosNotaCredito As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitIntegrarNotaCredito2K12OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarNotaCredito2K12OperationCompleted = AddressOf Me.OnProfitIntegrarNotaCredito2K12OperationCompleted
            End If
            ' Large DataSets make this the slowest call to serialize; the asynchronous form keeps
            ' that cost off the caller's wait for the network reply.
            Me.InvokeAsync("ProfitIntegrarNotaCredito2K12", New Object() {DatosFactura, DatosCliente, DatosNotaCredito, DatosConfiguracion}, Me.ProfitIntegrarNotaCredito2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitIntegrarNotaCredito2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitIntegrarNotaCredito2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion for the DataSet integration call; Results carries the String reply
                ' once Error is Nothing.
                RaiseEvent ProfitIntegrarNotaCredito2K12Completed(Me, New ProfitIntegrarNotaCredito2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments, but Wrapped style still sends an empty element named after the
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturasPorEnviarDespachoERP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturasPorEnviarDespachoERP() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, since an upper bound of -1 gives zero
            ' elements, which is the argument shape for an operation with no parameters.
            Dim results() As Object = Me.Invoke("GetFacturasPorEnviarDespachoERP", New Object(-1) {})
            ' The DataSet is rebuilt from the reply XML into a new instance on each call, so
            ' editing it changes nothing on the server.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' No-argument form; state defaults to Nothing.
        ''' </summary>
        Public Overloads Sub GetFacturasPorEnviarDespachoERPAsync()
            Me.GetFacturasPorEnviarDespachoERPAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the only value the caller can supply here, since the operation itself has
        ''' no inputs.
        ''' </summary>
        Public Overloads Sub GetFacturasPorEnviarDespachoERPAsync(ByVal userState As Object)
            If (Me.GetFacturasPorEnviarDespachoERPOperationCompleted Is Nothing) Then
                Me.GetFacturasPorEnviarDespachoERPOperationCompleted = AddressOf Me.OnGetFacturasPorEnviarDespachoERPOperationCompleted
            End If
            ' The same empty array is used as for the blocking call; the completion delegate is
            ' bound just before this line.
            Me.InvokeAsync("GetFacturasPorEnviarDespachoERP", New Object(-1) {}, Me.GetFacturasPorEnviarDespachoERPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFacturasPorEnviarDespachoERPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFacturasPorEnviarDespachoERPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply DataSet travels inside the Results array and is exposed through the
                ' operation's event args.
                RaiseEvent GetFacturasPorEnviarDespachoERPCompleted(Me, New GetFacturasPorEnviarDespachoERPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-key lookup by FactNum, returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDatosFacturaProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatosFacturaProfit(ByVal FactNum As String) As System.Data.DataSet
            ' With one parameter the array has one element. For example,
            ' GetDatosFacturaProfit("123") sends a single FactNum element containing 123.
            Dim results() As Object = Me.Invoke("GetDatosFacturaProfit", New Object() {FactNum})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetDatosFacturaProfitAsync(ByVal FactNum As String)
            Me.GetDatosFacturaProfitAsync(FactNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds the completion handler, then queues the lookup.
        ''' </summary>
        Public Overloads Sub GetDatosFacturaProfitAsync(ByVal FactNum As String, ByVal userState As Object)
            If (Me.GetDatosFacturaProfitOperationCompleted Is Nothing) Then
                Me.GetDatosFacturaProfitOperationCompleted = AddressOf Me.OnGetDatosFacturaProfitOperationCompleted
            End If
            ' FactNum is passed by position as the only element, matching the blocking form.
            Me.InvokeAsync("GetDatosFacturaProfit", New Object() {FactNum}, Me.GetDatosFacturaProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDatosFacturaProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDatosFacturaProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when someone subscribed; otherwise the fetched DataSet is discarded.
                RaiseEvent GetDatosFacturaProfitCompleted(Me, New GetDatosFacturaProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lookup keyed by four strings, NumFactura, CodCaja, CodApertura and IDSucursal; they go
        ''' by position, so swapped arguments still compile but query the wrong record.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturaSerialConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturaSerialConsolidado(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String) As System.Data.DataSet
            ' Argument order follows the signature exactly; IDSucursal is the only key here not
            ' shared with the update calls.
            Dim results() As Object = Me.Invoke("GetFacturaSerialConsolidado", New Object() {NumFactura, CodCaja, CodApertura, IDSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFacturaSerialConsolidadoAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String)
            Me.GetFacturaSerialConsolidadoAsync(NumFactura, CodCaja, CodApertura, IDSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' State-carrying overload of the four-key lookup.
        ''' </summary>
        Public Overloads Sub GetFacturaSerialConsolidadoAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal userState As Object)
            If (Me.GetFacturaSerialConsolidadoOperationCompleted Is Nothing) Then
                Me.GetFacturaSerialConsolidadoOperationCompleted = AddressOf Me.OnGetFacturaSerialConsolidadoOperationCompleted
            End If
            ' The four keys are packed in signature order for asynchronous dispatch.
            Me.InvokeAsync("GetFacturaSerialConsolidado", New Object() {NumFactura, CodCaja, CodApertura, IDSucursal}, Me.GetFacturaSerialConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFacturaSerialConsolidadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFacturaSerialConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet reply and any failure are handed to subscribers together.
                RaiseEvent GetFacturaSerialConsolidadoCompleted(Me, New GetFacturaSerialConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as the NC update calls, with NumFactura first and NumDespachoERP last,
        ''' returning the server's String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateFacturaDespachoEnviadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaDespachoEnviadoProfit(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDespachoERP As String) As String
            ' Blocking call; its reply string is returned unparsed.
            Dim results() As Object = Me.Invoke("UpdateFacturaDespachoEnviadoProfit", New Object() {NumFactura, CodCaja, CodApertura, NumDespachoERP})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateFacturaDespachoEnviadoProfitAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDespachoERP As String)
            Me.UpdateFacturaDespachoEnviadoProfitAsync(NumFactura, CodCaja, CodApertura, NumDespachoERP, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the completion delegate once per client, then queues the update.
        ''' </summary>
        Public Overloads Sub UpdateFacturaDespachoEnviadoProfitAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDespachoERP As String, ByVal userState As Object)
            If (Me.UpdateFacturaDespachoEnviadoProfitOperationCompleted Is Nothing) Then
                Me.UpdateFacturaDespachoEnviadoProfitOperationCompleted = AddressOf Me.OnUpdateFacturaDespachoEnviadoProfitOperationCompleted
            End If
            ' Arguments keep the same order as the blocking version, so both paths send identical
            ' XML.
            Me.InvokeAsync("UpdateFacturaDespachoEnviadoProfit", New Object() {NumFactura, CodCaja, CodApertura, NumDespachoERP}, Me.UpdateFacturaDespachoEnviadoProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFacturaDespachoEnviadoProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateFacturaDespachoEnviadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the String reply or the Error of the dispatch update.
                RaiseEvent UpdateFacturaDespachoEnviadoProfitCompleted(Me, New UpdateFacturaDespachoEnviadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends three DataSets in one request, with the same size concerns as the other DataSet
        ''' integration call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitIntegrarNotaDespacho2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarNotaDespacho2K12(ByVal DatosFacturaProfit As System.Data.DataSet, ByVal DatosFacturaNORVALOR As System.Data.DataSet, ByVal DatosSeriales As System.Data.DataSet) As String
            ' Arguments go in the declared order. Swapping two DataSet arguments at a call site
            ' compiles without warning, since they share a type, and the server then receives them
            ' under the wrong element names.
            Dim results() As Object = Me.Invoke("ProfitIntegrarNotaDespacho2K12", New Object() {DatosFacturaProfit, DatosFacturaNORVALOR, DatosSeriales})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as state.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarNotaDespacho2K12Async(ByVal DatosFacturaProfit As System.Data.DataSet, ByVal DatosFacturaNORVALOR As System.Data.DataSet, ByVal DatosSeriales As System.Data.DataSet)
            Me.ProfitIntegrarNotaDespacho2K12Async(DatosFacturaProfit, DatosFacturaNORVALOR, DatosSeriales, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full asynchronous form of the three-DataSet integration.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarNotaDespacho2K12Async(ByVal DatosFacturaProfit As System.Data.DataSet, ByVal DatosFacturaNORVALOR As System.Data.DataSet, ByVal DatosSeriales As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitIntegrarNotaDespacho2K12OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarNotaDespacho2K12OperationCompleted = AddressOf Me.OnProfitIntegrarNotaDespacho2K12OperationCompleted
            End If
            ' The three DataSets are serialized at this call, in declared order.
            Me.InvokeAsync("ProfitIntegrarNotaDespacho2K12", New Object() {DatosFacturaProfit, DatosFacturaNORVALOR, DatosSeriales}, Me.ProfitIntegrarNotaDespacho2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitIntegrarNotaDespacho2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitIntegrarNotaDespacho2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply and any Error reach subscribers through the dedicated event
                ' args.
                RaiseEvent ProfitIntegrarNotaDespacho2K12Completed(Me, New ProfitIntegrarNotaDespacho2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No-argument fetch returning a DataSet, like GetFacturasPorEnviarDespachoERP.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAnticiposHDRConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAnticiposHDRConsolidado() As System.Data.DataSet
            ' An empty argument array is used, since the operation takes no parameters.
            Dim results() As Object = Me.Invoke("GetAnticiposHDRConsolidado", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAnticiposHDRConsolidadoAsync()
            Me.GetAnticiposHDRConsolidadoAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Only userState can vary between calls to this operation.
        ''' </summary>
        Public Overloads Sub GetAnticiposHDRConsolidadoAsync(ByVal userState As Object)
            If (Me.GetAnticiposHDRConsolidadoOperationCompleted Is Nothing) Then
                Me.GetAnticiposHDRConsolidadoOperationCompleted = AddressOf Me.OnGetAnticiposHDRConsolidadoOperationCompleted
            End If
            ' Queues the fetch and binds the callback on first use.
            Me.InvokeAsync("GetAnticiposHDRConsolidado", New Object(-1) {}, Me.GetAnticiposHDRConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAnticiposHDRConsolidadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAnticiposHDRConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The fetched DataSet is exposed to subscribers only.
                RaiseEvent GetAnticiposHDRConsolidadoCompleted(Me, New GetAnticiposHDRConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' NumDocERP is an Integer here, unlike the String NumDocERP of the NC updates, so it is
        ''' serialized as an int element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateAnticipoEnviadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAnticipoEnviadoProfit(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As Integer) As String
            ' The Integer is boxed into the Object array. For example, 4512 goes out as 4512, and
            ' any value outside the Int32 range cannot be passed.
            Dim results() As Object = Me.Invoke("UpdateAnticipoEnviadoProfit", New Object() {NroDoc, CodCaja, CodApertura, NumDocERP})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Callers that hold the ERP number as text must convert it first, because Option Strict
        ''' rejects an implicit narrowing from String to Integer.
        ''' </summary>
        Public Overloads Sub UpdateAnticipoEnviadoProfitAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As Integer)
            Me.UpdateAnticipoEnviadoProfitAsync(NroDoc, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy binding of the completion delegate as the other operations.
        ''' </summary>
        Public Overloads Sub UpdateAnticipoEnviadoProfitAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As Integer, ByVal userState As Object)
            If (Me.UpdateAnticipoEnviadoProfitOperationCompleted Is Nothing) Then
                Me.UpdateAnticipoEnviadoProfitOperationCompleted = AddressOf Me.OnUpdateAnticipoEnviadoProfitOperationCompleted
            End If
            ' The boxed Integer keeps its position as the fourth element.
            Me.InvokeAsync("UpdateAnticipoEnviadoProfit", New Object() {NroDoc, CodCaja, CodApertura, NumDocERP}, Me.UpdateAnticipoEnviadoProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateAnticipoEnviadoProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateAnticipoEnviadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the String reply for the advance update.
                RaiseEvent UpdateAnticipoEnviadoProfitCompleted(Me, New UpdateAnticipoEnviadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Row lookup by NroDoc, CodCaja and CodApertura, the same key triple the advance update
        ''' and log calls use.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAnticiposSelectRowConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAnticiposSelectRowConsolidado(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' Three elements, in signature order.
            Dim results() As Object = Me.Invoke("GetAnticiposSelectRowConsolidado", New Object() {NroDoc, CodCaja, CodApertura})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAnticiposSelectRowConsolidadoAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetAnticiposSelectRowConsolidadoAsync(NroDoc, CodCaja, CodApertura, Nothing)
        End Sub
        
        ''' <summary>
        ''' State-carrying form of the three-key lookup.
        ''' </summary>
        Public Overloads Sub GetAnticiposSelectRowConsolidadoAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.GetAnticiposSelectRowConsolidadoOperationCompleted Is Nothing) Then
                Me.GetAnticiposSelectRowConsolidadoOperationCompleted = AddressOf Me.OnGetAnticiposSelectRowConsolidadoOperationCompleted
            End If
            ' Positions match the blocking call, so both paths send identical requests.
            Me.InvokeAsync("GetAnticiposSelectRowConsolidado", New Object() {NroDoc, CodCaja, CodApertura}, Me.GetAnticiposSelectRowConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAnticiposSelectRowConsolidadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAnticiposSelectRowConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The selected row's DataSet and any Error reach subscribers.
                RaiseEvent GetAnticiposSelectRowConsolidadoCompleted(Me, New GetAnticiposSelectRowConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as UpdateLogErrorIntegradorNC, but keyed by NroDoc; the error text goes in
        ''' the fourth string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorIntegradorAnticipo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorIntegradorAnticipo(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String) As String
            ' Blocks until the server acknowledges the log write and returns its String reply.
            Dim results() As Object = Me.Invoke("UpdateLogErrorIntegradorAnticipo", New Object() {NroDoc, CodCaja, CodApertura, LogErrorIntegrador})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing, so the Completed handler sees no state
        ''' object.
        ''' </summary>
        Public Overloads Sub UpdateLogErrorIntegradorAnticipoAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String)
            Me.UpdateLogErrorIntegradorAnticipoAsync(NroDoc, CodCaja, CodApertura, LogErrorIntegrador, Nothing)
        End Sub
        
    End Class
    
End Namespace
