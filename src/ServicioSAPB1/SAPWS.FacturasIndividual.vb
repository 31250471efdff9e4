' Calls operations of a remote SOAP web service through the SoapHttpClientProtocol base class, one
' operation per group of members. Each group pairs a blocking function with event-based Async
' overloads. The blocking function sends the request with Invoke and casts the first returned
' element to a DataSet or a String. The short Async overload forwards Nothing as userState; the
' long one stores a callback delegate in a per-operation field on first use and starts
' InvokeAsync; a private On...Completed handler then turns the untyped InvokeCompletedEventArgs
' into the typed Completed event. Handlers must be attached to a Completed event before the Async
' call, because the callback raises the event only when a handler exists and otherwise drops the
' outcome.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPB1
    
    Partial Public Class SAPWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub UpdateAjustesEnviadoASAPIntegradorAsync(ByVal CodAjuste As String, ByVal IdSucursal As String, ByVal Cuenta As String, ByVal userState As Object)
            ' The callback delegate is created on first use and kept in its field, so later
            ' asynchronous calls of this operation reuse the same delegate instead of building a
            ' new one each time.
            If (Me.UpdateAjustesEnviadoASAPIntegradorOperationCompleted Is Nothing) Then
                ' AddressOf binds the private completion handler below; InvokeAsync calls it once
                ' the response arrives, the call fails or it is cancelled.
                Me.UpdateAjustesEnviadoASAPIntegradorOperationCompleted = AddressOf Me.OnUpdateAjustesEnviadoASAPIntegradorOperationCompleted
            End If
            ' The operation name selects the proxy method whose SOAP attribute supplies the action
            ' and namespaces, and the array must keep that method's parameter order: CodAjuste,
            ' IdSucursal, Cuenta. userState is handed back unchanged in the completed event args;
            ' for example, passing "ajuste-1" lets the handler find "ajuste-1" in e.UserState and
            ' match it to this call.
            Me.InvokeAsync("UpdateAjustesEnviadoASAPIntegrador", New Object() {CodAjuste, IdSucursal, Cuenta}, Me.UpdateAjustesEnviadoASAPIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Serves as the InvokeAsync callback; arg holds an InvokeCompletedEventArgs with the
        ''' results array, any error, the cancel flag and the caller's userState.
        ''' </summary>
        Private Sub OnUpdateAjustesEnviadoASAPIntegradorOperationCompleted(ByVal arg As Object)
            ' UpdateAjustesEnviadoASAPIntegradorCompletedEvent is the event's hidden backing
            ' field, so it is Nothing while no handler is subscribed; in that case the outcome,
            ' including any error, is discarded without notice.
            If (Not (Me.UpdateAjustesEnviadoASAPIntegradorCompletedEvent) Is Nothing) Then
                ' The cast is needed because the callback signature only offers Object, while the
                ' typed args are built from the individual parts.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation are not thrown here; they travel inside the typed args,
                ' so a handler must check Error and Cancelled before it reads a result.
                RaiseEvent UpdateAjustesEnviadoASAPIntegradorCompleted(Me, New UpdateAjustesEnviadoASAPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-services.example/GetComprobanteRetencionIVAPorEnviarSAP", RequestNamespace:="http://www.erp-services.example/", ResponseNamespace:="http://www.erp-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComprobanteRetencionIVAPorEnviarSAP() As System.Data.DataSet
            ' Invoke blocks until the SOAP response is parsed. New Object(-1) {} is an array of
            ' length zero, which matches an operation with no parameters. A SOAP fault or
            ' transport failure surfaces as an exception thrown from this line.
            Dim results() As Object = Me.Invoke("GetComprobanteRetencionIVAPorEnviarSAP", New Object(-1) {})
            ' Element 0 of the returned array is the operation's return value; CType gives Nothing
            ' when the service returned no DataSet, so callers should test for Nothing before
            ' reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetComprobanteRetencionIVAPorEnviarSAPAsync()
            ' Forwards Nothing as userState, so results of overlapping calls made through this
            ' overload cannot be told apart by userState.
            Me.GetComprobanteRetencionIVAPorEnviarSAPAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetComprobanteRetencionIVAPorEnviarSAPAsync(ByVal userState As Object)
            ' Same lazy creation as in the other operations: the field is filled once and reused
            ' by every later call of this overload.
            If (Me.GetComprobanteRetencionIVAPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetComprobanteRetencionIVAPorEnviarSAPOperationCompleted = AddressOf Me.OnGetComprobanteRetencionIVAPorEnviarSAPOperationCompleted
            End If
            ' Returns at once without waiting for the service; the empty argument array mirrors
            ' the blocking version, and the result reaches the caller only through the Completed
            ' event.
            Me.InvokeAsync("GetComprobanteRetencionIVAPorEnviarSAP", New Object(-1) {}, Me.GetComprobanteRetencionIVAPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the base class callback to the typed
        ''' GetComprobanteRetencionIVAPorEnviarSAPCompleted event.
        ''' </summary>
        Private Sub OnGetComprobanteRetencionIVAPorEnviarSAPOperationCompleted(ByVal arg As Object)
            ' With no subscriber the returned DataSet is lost, so subscribe before calling the
            ' Async overload.
            If (Not (Me.GetComprobanteRetencionIVAPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array is passed whole; the typed args decide how element 0 is
                ' exposed to handlers.
                RaiseEvent GetComprobanteRetencionIVAPorEnviarSAPCompleted(Me, New GetComprobanteRetencionIVAPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-services.example/GetComprobanteRetencionIVAPorEnviarSAPLINE", RequestNamespace:="http://www.erp-services.example/", ResponseNamespace:="http://www.erp-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComprobanteRetencionIVAPorEnviarSAPLINE(ByVal NumOperacion As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' Arguments are sent in declaration order, NumOperacion then IdSucursal; swapping them
            ' would serialize each value under the other's element name, and nothing here would
            ' report it.
            Dim results() As Object = Me.Invoke("GetComprobanteRetencionIVAPorEnviarSAPLINE", New Object() {NumOperacion, IdSucursal})
            ' As in the other DataSet operations, a missing return value becomes Nothing rather
            ' than an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetComprobanteRetencionIVAPorEnviarSAPLINEAsync(ByVal NumOperacion As String, ByVal IdSucursal As String)
            ' Delegates to the full overload with Nothing as userState, so both overloads share
            ' one code path.
            Me.GetComprobanteRetencionIVAPorEnviarSAPLINEAsync(NumOperacion, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetComprobanteRetencionIVAPorEnviarSAPLINEAsync(ByVal NumOperacion As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' The delegate field is per operation, so this check does not affect the other
            ' operations' callbacks.
            If (Me.GetComprobanteRetencionIVAPorEnviarSAPLINEOperationCompleted Is Nothing) Then
                Me.GetComprobanteRetencionIVAPorEnviarSAPLINEOperationCompleted = AddressOf Me.OnGetComprobanteRetencionIVAPorEnviarSAPLINEOperationCompleted
            End If
            ' The array order must stay NumOperacion, IdSucursal to match the blocking method's
            ' parameters, because the request elements are named from them.
            Me.InvokeAsync("GetComprobanteRetencionIVAPorEnviarSAPLINE", New Object() {NumOperacion, IdSucursal}, Me.GetComprobanteRetencionIVAPorEnviarSAPLINEOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs after the asynchronous request for one operation line finishes, successfully or
        ''' not.
        ''' </summary>
        Private Sub OnGetComprobanteRetencionIVAPorEnviarSAPLINEOperationCompleted(ByVal arg As Object)
            ' Skips everything when no handler is attached; an error from the service is then
            ' never seen.
            If (Not (Me.GetComprobanteRetencionIVAPorEnviarSAPLINECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied from the base args unchanged, so a
                ' handler sees exactly what InvokeAsync reported.
                RaiseEvent GetComprobanteRetencionIVAPorEnviarSAPLINECompleted(Me, New GetComprobanteRetencionIVAPorEnviarSAPLINECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-services.example/UpdateComprobanteRetencionIVAEnviadoASAP", RequestNamespace:="http://www.erp-services.example/", ResponseNamespace:="http://www.erp-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateComprobanteRetencionIVAEnviadoASAP(ByVal NumOperacion As String, ByVal IdSucursal As String) As String
            ' Returns a String rather than a DataSet; its meaning is decided by the service, and
            ' this proxy passes it through without checking it.
            Dim results() As Object = Me.Invoke("UpdateComprobanteRetencionIVAEnviadoASAP", New Object() {NumOperacion, IdSucursal})
            ' CType converts the first result element to String; when the service sends no value
            ' the caller receives Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateComprobanteRetencionIVAEnviadoASAPAsync(ByVal NumOperacion As String, ByVal IdSucursal As String)
            ' Passes Nothing as userState; use the longer overload when several of these updates
            ' may run at once and their results must be matched.
            Me.UpdateComprobanteRetencionIVAEnviadoASAPAsync(NumOperacion, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateComprobanteRetencionIVAEnviadoASAPAsync(ByVal NumOperacion As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' Lazy delegate creation, identical to the other operations; clearing this field is
            ' not needed between calls.
            If (Me.UpdateComprobanteRetencionIVAEnviadoASAPOperationCompleted Is Nothing) Then
                Me.UpdateComprobanteRetencionIVAEnviadoASAPOperationCompleted = AddressOf Me.OnUpdateComprobanteRetencionIVAEnviadoASAPOperationCompleted
            End If
            ' Sends NumOperacion and IdSucursal in that order; the String answer arrives later
            ' inside the typed Completed args.
            Me.InvokeAsync("UpdateComprobanteRetencionIVAEnviadoASAP", New Object() {NumOperacion, IdSucursal}, Me.UpdateComprobanteRetencionIVAEnviadoASAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the asynchronous update; it runs after InvokeAsync finishes and
        ''' only forwards the outcome.
        ''' </summary>
        Private Sub OnUpdateComprobanteRetencionIVAEnviadoASAPOperationCompleted(ByVal arg As Object)
            ' An update whose outcome nobody observes still runs on the service; only the local
            ' notification is skipped here.
            If (Not (Me.UpdateComprobanteRetencionIVAEnviadoASAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String result sits in Results(0) of the base args and is handed to the typed
                ' args with the rest of the array.
                RaiseEvent UpdateComprobanteRetencionIVAEnviadoASAPCompleted(Me, New UpdateComprobanteRetencionIVAEnviadoASAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-services.example/GetVerificaDocumentosCompletosPorEnviarASAP", RequestNamespace:="http://www.erp-services.example/", ResponseNamespace:="http://www.erp-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificaDocumentosCompletosPorEnviarASAP(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal Tipo As String) As System.Data.DataSet
            ' Four arguments go out in the order CodCaja, CodApertura, IdSucursal, Tipo; for
            ' example {"3", "17", "2", "A"} is serialized as four elements with those parameter
            ' names.
            Dim results() As Object = Me.Invoke("GetVerificaDocumentosCompletosPorEnviarASAP", New Object() {CodCaja, CodApertura, IdSucursal, Tipo})
            ' Element 0 holds the DataSet; an exception from Invoke means this line is never
            ' reached.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVerificaDocumentosCompletosPorEnviarASAPAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal Tipo As String)
            ' Forwards all four values unchanged and adds Nothing as userState.
            Me.GetVerificaDocumentosCompletosPorEnviarASAPAsync(CodCaja, CodApertura, IdSucursal, Tipo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVerificaDocumentosCompletosPorEnviarASAPAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal Tipo As String, ByVal userState As Object)
            ' The delegate field is filled on the first asynchronous call only.
            If (Me.GetVerificaDocumentosCompletosPorEnviarASAPOperationCompleted Is Nothing) Then
                Me.GetVerificaDocumentosCompletosPorEnviarASAPOperationCompleted = AddressOf Me.OnGetVerificaDocumentosCompletosPorEnviarASAPOperationCompleted
            End If
            ' The array must repeat the same four values in the same order as the blocking call,
            ' or the service receives them under the wrong names.
            Me.InvokeAsync("GetVerificaDocumentosCompletosPorEnviarASAP", New Object() {CodCaja, CodApertura, IdSucursal, Tipo}, Me.GetVerificaDocumentosCompletosPorEnviarASAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the untyped completion of the verification query into its typed event.
        ''' </summary>
        Private Sub OnGetVerificaDocumentosCompletosPorEnviarASAPOperationCompleted(ByVal arg As Object)
            ' No subscriber means no notification and no visible error.
            If (Not (Me.GetVerificaDocumentosCompletosPorEnviarASAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler reading the DataSet should first check Error, since a failed call
                ' still raises this event.
                RaiseEvent GetVerificaDocumentosCompletosPorEnviarASAPCompleted(Me, New GetVerificaDocumentosCompletosPorEnviarASAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-services.example/GetArticuloConsultaEntradaASAP", RequestNamespace:="http://www.erp-services.example/", ResponseNamespace:="http://www.erp-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloConsultaEntradaASAP(ByVal CodigoBarra As String) As System.Data.DataSet
            ' The only argument is CodigoBarra, wrapped in a one-element array.
            Dim results() As Object = Me.Invoke("GetArticuloConsultaEntradaASAP", New Object() {CodigoBarra})
            ' The DataSet returned for the barcode may be Nothing if the service sent no value.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticuloConsultaEntradaASAPAsync(ByVal CodigoBarra As String)
            ' Convenience overload; Nothing becomes the userState of the asynchronous call.
            Me.GetArticuloConsultaEntradaASAPAsync(CodigoBarra, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticuloConsultaEntradaASAPAsync(ByVal CodigoBarra As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it for later calls.
            If (Me.GetArticuloConsultaEntradaASAPOperationCompleted Is Nothing) Then
                Me.GetArticuloConsultaEntradaASAPOperationCompleted = AddressOf Me.OnGetArticuloConsultaEntradaASAPOperationCompleted
            End If
            ' The one-element array mirrors the blocking call; userState comes back in the
            ' completed args.
            Me.InvokeAsync("GetArticuloConsultaEntradaASAP", New Object() {CodigoBarra}, Me.GetArticuloConsultaEntradaASAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the barcode query.
        ''' </summary>
        Private Sub OnGetArticuloConsultaEntradaASAPOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the outcome of the query is dropped.
            If (Not (Me.GetArticuloConsultaEntradaASAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the results, error, cancel flag and userState in the typed args for the
                ' handler.
                RaiseEvent GetArticuloConsultaEntradaASAPCompleted(Me, New GetArticuloConsultaEntradaASAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-services.example/GetListaFacturasHDRPorEnviarSAPB1_Individual", RequestNamespace:="http://www.erp-services.example/", ResponseNamespace:="http://www.erp-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaFacturasHDRPorEnviarSAPB1_Individual() As System.Data.DataSet
            ' Takes no parameters, so an empty array is sent; the DataSet comes back in element 0.
            Dim results() As Object = Me.Invoke("GetListaFacturasHDRPorEnviarSAPB1_Individual", New Object(-1) {})
            ' Callers should test for Nothing before reading rows from the list.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListaFacturasHDRPorEnviarSAPB1_IndividualAsync()
            ' Forwards Nothing as userState to the full overload.
            Me.GetListaFacturasHDRPorEnviarSAPB1_IndividualAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListaFacturasHDRPorEnviarSAPB1_IndividualAsync(ByVal userState As Object)
            ' Lazy creation of the callback, as in every other operation.
            If (Me.GetListaFacturasHDRPorEnviarSAPB1_IndividualOperationCompleted Is Nothing) Then
                Me.GetListaFacturasHDRPorEnviarSAPB1_IndividualOperationCompleted = AddressOf Me.OnGetListaFacturasHDRPorEnviarSAPB1_IndividualOperationCompleted
            End If
            ' Starts the parameterless request; the handler below delivers the DataSet through the
            ' Completed event.
            Me.InvokeAsync("GetListaFacturasHDRPorEnviarSAPB1_Individual", New Object(-1) {}, Me.GetListaFacturasHDRPorEnviarSAPB1_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the list request without parameters.
        ''' </summary>
        Private Sub OnGetListaFacturasHDRPorEnviarSAPB1_IndividualOperationCompleted(ByVal arg As Object)
            ' Returns silently when no handler is attached to
            ' GetListaFacturasHDRPorEnviarSAPB1_IndividualCompleted.
            If (Not (Me.GetListaFacturasHDRPorEnviarSAPB1_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures arrive in the Error of the typed args, not as exceptions.
                RaiseEvent GetListaFacturasHDRPorEnviarSAPB1_IndividualCompleted(Me, New GetListaFacturasHDRPorEnviarSAPB1_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-services.example/GetDatosFacturaPorEnviarSAPB1_Individual", RequestNamespace:="http://www.erp-services.example/", ResponseNamespace:="http://www.erp-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatosFacturaPorEnviarSAPB1_Individual(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' Arguments go in the order NumFactura, CodCaja, CodApertura, IdSucursal, the same
            ' four values and order used by the item query and the update call below.
            Dim results() As Object = Me.Invoke("GetDatosFacturaPorEnviarSAPB1_Individual", New Object() {NumFactura, CodCaja, CodApertura, IdSucursal})
            ' Element 0 holds the DataSet, or Nothing when the service returns no value.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDatosFacturaPorEnviarSAPB1_IndividualAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            ' Passes the four values through unchanged and adds Nothing as userState.
            Me.GetDatosFacturaPorEnviarSAPB1_IndividualAsync(NumFactura, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDatosFacturaPorEnviarSAPB1_IndividualAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' The delegate is built once per client instance for this operation.
            If (Me.GetDatosFacturaPorEnviarSAPB1_IndividualOperationCompleted Is Nothing) Then
                Me.GetDatosFacturaPorEnviarSAPB1_IndividualOperationCompleted = AddressOf Me.OnGetDatosFacturaPorEnviarSAPB1_IndividualOperationCompleted
            End If
            ' The argument order must match the blocking method exactly, since the elements are
            ' named from its parameters.
            Me.InvokeAsync("GetDatosFacturaPorEnviarSAPB1_Individual", New Object() {NumFactura, CodCaja, CodApertura, IdSucursal}, Me.GetDatosFacturaPorEnviarSAPB1_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the invoice data query.
        ''' </summary>
        Private Sub OnGetDatosFacturaPorEnviarSAPB1_IndividualOperationCompleted(ByVal arg As Object)
            ' If no handler is attached the DataSet and any error are discarded.
            If (Not (Me.GetDatosFacturaPorEnviarSAPB1_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the userState given to the Async call, which lets them tell
                ' apart several invoices requested at once.
                RaiseEvent GetDatosFacturaPorEnviarSAPB1_IndividualCompleted(Me, New GetDatosFacturaPorEnviarSAPB1_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-services.example/GetArticulosFacturaPorEnviarSAP_Individual", RequestNamespace:="http://www.erp-services.example/", ResponseNamespace:="http://www.erp-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosFacturaPorEnviarSAP_Individual(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' Sends the same four values as the invoice data query, in the same order: NumFactura,
            ' CodCaja, CodApertura, IdSucursal.
            Dim results() As Object = Me.Invoke("GetArticulosFacturaPorEnviarSAP_Individual", New Object() {NumFactura, CodCaja, CodApertura, IdSucursal})
            ' The returned DataSet is cast from element 0; Nothing passes through without an
            ' error.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticulosFacturaPorEnviarSAP_IndividualAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            ' Nothing is used as userState for calls made through this overload.
            Me.GetArticulosFacturaPorEnviarSAP_IndividualAsync(NumFactura, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticulosFacturaPorEnviarSAP_IndividualAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' Lazy delegate creation, shared by all later calls of this operation on the same
            ' instance.
            If (Me.GetArticulosFacturaPorEnviarSAP_IndividualOperationCompleted Is Nothing) Then
                Me.GetArticulosFacturaPorEnviarSAP_IndividualOperationCompleted = AddressOf Me.OnGetArticulosFacturaPorEnviarSAP_IndividualOperationCompleted
            End If
            ' Same argument order as the blocking version; the outcome arrives only through the
            ' Completed event.
            Me.InvokeAsync("GetArticulosFacturaPorEnviarSAP_Individual", New Object() {NumFactura, CodCaja, CodApertura, IdSucursal}, Me.GetArticulosFacturaPorEnviarSAP_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the item query of one invoice.
        ''' </summary>
        Private Sub OnGetArticulosFacturaPorEnviarSAP_IndividualOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the item rows never reach the caller.
            If (Not (Me.GetArticulosFacturaPorEnviarSAP_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the full Results array along with Error, Cancelled and
                ' UserState.
                RaiseEvent GetArticulosFacturaPorEnviarSAP_IndividualCompleted(Me, New GetArticulosFacturaPorEnviarSAP_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-services.example/UpdateFacturaEnviadoASAPB1Integrador_Individual", RequestNamespace:="http://www.erp-services.example/", ResponseNamespace:="http://www.erp-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaEnviadoASAPB1Integrador_Individual(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' Takes the same four values as the two invoice queries above, in the same order, and
            ' returns a String instead of a DataSet.
            Dim results() As Object = Me.Invoke("UpdateFacturaEnviadoASAPB1Integrador_Individual", New Object() {NumFactura, CodCaja, CodApertura, IdSucursal})
            ' The String comes from element 0; Nothing is returned if the service sent no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateFacturaEnviadoASAPB1Integrador_IndividualAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            ' Forwards the four values and Nothing as userState.
            Me.UpdateFacturaEnviadoASAPB1Integrador_IndividualAsync(NumFactura, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateFacturaEnviadoASAPB1Integrador_IndividualAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' Creates the callback once; later calls reuse it.
            If (Me.UpdateFacturaEnviadoASAPB1Integrador_IndividualOperationCompleted Is Nothing) Then
                Me.UpdateFacturaEnviadoASAPB1Integrador_IndividualOperationCompleted = AddressOf Me.OnUpdateFacturaEnviadoASAPB1Integrador_IndividualOperationCompleted
            End If
            ' Starts the update without blocking; its String answer is delivered in the Completed
            ' event.
            Me.InvokeAsync("UpdateFacturaEnviadoASAPB1Integrador_Individual", New Object() {NumFactura, CodCaja, CodApertura, IdSucursal}, Me.UpdateFacturaEnviadoASAPB1Integrador_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the asynchronous update.
        ''' </summary>
        Private Sub OnUpdateFacturaEnviadoASAPB1Integrador_IndividualOperationCompleted(ByVal arg As Object)
            ' An unobserved update still runs on the service; only the local event is skipped.
            If (Not (Me.UpdateFacturaEnviadoASAPB1Integrador_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should check Error before trusting the returned String.
                RaiseEvent UpdateFacturaEnviadoASAPB1Integrador_IndividualCompleted(Me, New UpdateFacturaEnviadoASAPB1Integrador_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-services.example/GetDatosCobroCashea", RequestNamespace:="http://www.erp-services.example/", ResponseNamespace:="http://www.erp-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatosCobroCashea(ByVal NumFactura As String, ByVal NCobro As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' Three arguments are sent in the order NumFactura, NCobro, IdSucursal.
            Dim results() As Object = Me.Invoke("GetDatosCobroCashea", New Object() {NumFactura, NCobro, IdSucursal})
            ' Element 0 becomes the DataSet; Nothing passes through unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDatosCobroCasheaAsync(ByVal NumFactura As String, ByVal NCobro As String, ByVal IdSucursal As String)
            ' Adds Nothing as userState and forwards the three values.
            Me.GetDatosCobroCasheaAsync(NumFactura, NCobro, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDatosCobroCasheaAsync(ByVal NumFactura As String, ByVal NCobro As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' The delegate field is filled only on the first asynchronous call.
            If (Me.GetDatosCobroCasheaOperationCompleted Is Nothing) Then
                Me.GetDatosCobroCasheaOperationCompleted = AddressOf Me.OnGetDatosCobroCasheaOperationCompleted
            End If
            ' The three values must keep the blocking method's parameter order; for example,
            ' passing "cobro-1" as userState lets the handler find "cobro-1" in e.UserState.
            Me.InvokeAsync("GetDatosCobroCashea", New Object() {NumFactura, NCobro, IdSucursal}, Me.GetDatosCobroCasheaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the asynchronous payment query.
        ''' </summary>
        Private Sub OnGetDatosCobroCasheaOperationCompleted(ByVal arg As Object)
            ' If GetDatosCobroCasheaCompleted has no handler, the outcome is dropped.
            If (Not (Me.GetDatosCobroCasheaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the base results unchanged.
                RaiseEvent GetDatosCobroCasheaCompleted(Me, New GetDatosCobroCasheaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-services.example/GetListaFacturasHDRPorEnviarSAPB1_Individual_Fiscal", RequestNamespace:="http://www.erp-services.example/", ResponseNamespace:="http://www.erp-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaFacturasHDRPorEnviarSAPB1_Individual_Fiscal() As System.Data.DataSet
            ' Parameterless request; the empty array has length zero, and the DataSet returns in
            ' element 0.
            Dim results() As Object = Me.Invoke("GetListaFacturasHDRPorEnviarSAPB1_Individual_Fiscal", New Object(-1) {})
            ' Nothing is returned when the service sends no DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalAsync()
            ' Forwards Nothing as userState.
            Me.GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalAsync(ByVal userState As Object)
            ' Lazy creation of the completion delegate, as in the other operations.
            If (Me.GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalOperationCompleted Is Nothing) Then
                Me.GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalOperationCompleted = AddressOf Me.OnGetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalOperationCompleted
            End If
            ' Starts the parameterless request asynchronously; the result comes through the
            ' Completed event.
            Me.InvokeAsync("GetListaFacturasHDRPorEnviarSAPB1_Individual_Fiscal", New Object(-1) {}, Me.GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for this parameterless list request.
        ''' </summary>
        Private Sub OnGetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalOperationCompleted(ByVal arg As Object)
            ' Returns without doing anything when no handler is attached.
            If (Not (Me.GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on for the handler to check; nothing is thrown
                ' here.
                RaiseEvent GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalCompleted(Me, New GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-services.example/GetDatosFacturaPorEnviarSAPB1_Individual_Fiscal", RequestNamespace:="http://www.erp-services.example/", ResponseNamespace:="http://www.erp-services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatosFacturaPorEnviarSAPB1_Individual_Fiscal(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' Same four arguments and order as the other invoice calls: NumFactura, CodCaja,
            ' CodApertura, IdSucursal.
            Dim results() As Object = Me.Invoke("GetDatosFacturaPorEnviarSAPB1_Individual_Fiscal", New Object() {NumFactura, CodCaja, CodApertura, IdSucursal})
            ' Element 0 is cast to DataSet; a missing value yields Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDatosFacturaPorEnviarSAPB1_Individual_FiscalAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            ' Forwards the four values with Nothing as userState.
            Me.GetDatosFacturaPorEnviarSAPB1_Individual_FiscalAsync(NumFactura, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDatosFacturaPorEnviarSAPB1_Individual_FiscalAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' Creates the callback delegate on the first asynchronous call of this operation.
            If (Me.GetDatosFacturaPorEnviarSAPB1_Individual_FiscalOperationCompleted Is Nothing) Then
                Me.GetDatosFacturaPorEnviarSAPB1_Individual_FiscalOperationCompleted = AddressOf Me.OnGetDatosFacturaPorEnviarSAPB1_Individual_FiscalOperationCompleted
            End If
            ' Starts the request with the same argument order as the blocking version; its
            ' completion callback is the handler stored in the field above.
            Me.InvokeAsync("GetDatosFacturaPorEnviarSAPB1_Individual_Fiscal", New Object() {NumFactura, CodCaja, CodApertura, IdSucursal}, Me.GetDatosFacturaPorEnviarSAPB1_Individual_FiscalOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
