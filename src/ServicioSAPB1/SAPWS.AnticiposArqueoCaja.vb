' Wraps remote SOAP operations so callers can read pending records and mark them as sent with
' ordinary method calls. Every operation has up to three shapes: a blocking function that returns
' the reply, an asynchronous pair that returns at once, and a private handler that turns the
' framework's completion callback into a typed event. The Get functions return a DataSet, either
' with no arguments or filtered by string keys such as document number, register code, opening
' code and branch id. Each Update function takes the same keys as the Get function it pairs with
' and returns a string. The class keeps no state of its own beyond one cached completion delegate
' per operation.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPB1
    
    Partial Public Class SAPWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the list call without blocking and returns at once; the reply arrives only
        ''' through the matching Completed event, with userState handed back unchanged so the caller
        ''' can tell overlapping calls apart.
        ''' </summary>
        Public Overloads Sub GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalAsync(ByVal userState As Object)
            ' The completion delegate is built on the first asynchronous call and cached in the
            ' field, so later calls on the same proxy reuse one delegate rather than allocating a
            ' new one each time.
            If (Me.GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalOperationCompleted Is Nothing) Then
                Me.GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalOperationCompleted = AddressOf Me.OnGetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalOperationCompleted
            End If
            ' New Object(-1) {} is a zero-length array because a VB upper bound of -1 means no
            ' elements, so the request carries no parameters; InvokeAsync captures the caller's
            ' synchronization context, so the handler below runs on that context, such as a UI
            ' thread.
            Me.InvokeAsync("GetListaNotasCreditoPorEnviarSAPB1_Individual_Fiscal", New Object(-1) {}, Me.GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion callback; arg is always an
        ''' InvokeCompletedEventArgs, which is why the unchecked CType that follows can't fail for
        ''' calls started above.
        ''' </summary>
        Private Sub OnGetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalOperationCompleted(ByVal arg As Object)
            ' The Event suffix names the hidden backing field VB creates for the Completed event;
            ' when no handler is attached, the result and any error are silently discarded, and
            ' skipping the cast and the new args object saves work that nobody would see.
            If (Not (Me.GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is forwarded, so the typed event args class picks out
                ' the returned value itself; when the call failed or was cancelled, Error or
                ' Cancelled is set instead and Results should not be relied on.
                RaiseEvent GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalCompleted(Me, New GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action and both namespaces must match what the service expects or the request
        ''' is rejected; with Literal use and Wrapped style, the arguments travel inside an element
        ''' named after the method, each as a child element named after the VB parameter, so
        ''' renaming a parameter changes the XML sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDatosNotaCreditoPorEnviarSAPB1_Individual_Fiscal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatosNotaCreditoPorEnviarSAPB1_Individual_Fiscal(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' Invoke blocks the calling thread until the reply arrives or the proxy's Timeout
            ' expires, raising SoapException for a service fault and WebException for transport
            ' failures; the array is matched to the method's parameters by position, so it must
            ' keep the signature's order.
            Dim results() As Object = Me.Invoke("GetDatosNotaCreditoPorEnviarSAPB1_Individual_Fiscal", New Object() {NumNota, CodCaja, CodApertura, IdSucursal})
            ' results(0) holds the operation's return value and any output parameters would follow
            ' it; the CType is a plain cast, so a reply deserialized as something other than a
            ' DataSet would throw here rather than return Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, for callers that never run two of
        ''' these requests at once and don't need to match replies to requests.
        ''' </summary>
        Public Overloads Sub GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalAsync(NumNota, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same four keys as the blocking version, in the same order, followed by the caller's
        ''' state object, which the base class keeps and returns in the event args so the handler
        ''' can tell which request finished.
        ''' </summary>
        Public Overloads Sub GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalOperationCompleted Is Nothing) Then
                Me.GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalOperationCompleted = AddressOf Me.OnGetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalOperationCompleted
            End If
            ' Control returns before the server answers, so the caller must not treat the credit
            ' note as fetched until the Completed event fires with Error equal to Nothing.
            Me.InvokeAsync("GetDatosNotaCreditoPorEnviarSAPB1_Individual_Fiscal", New Object() {NumNota, CodCaja, CodApertura, IdSucursal}, Me.GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished GetDatos request, whether it succeeded, failed or was cancelled
        ''' through the base class's CancelAsync with the same userState.
        ''' </summary>
        Private Sub OnGetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds a fresh args object for each completion so handlers may keep it; the
                ' DataSet inside is the same object the deserializer produced, not a copy made
                ' here.
                RaiseEvent GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalCompleted(Me, New GetDatosNotaCreditoPorEnviarSAPB1_Individual_FiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Action and namespaces follow the same pattern as the other operations; the wrapped
        ''' element for this request holds NumNota, CodCaja, CodApertura and IdSucursal in that
        ''' order, the same keys as GetDatosNotaCreditoPorEnviarSAPB1_Individual_Fiscal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNotasEnviadoASAPB1Integrador_Individual_Fiscal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNotasEnviadoASAPB1Integrador_Individual_Fiscal(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' Blocking call that sends the four keys positionally; passing them in a different
            ' order would send, for example, the register code under the NumNota element without
            ' any error on this side.
            Dim results() As Object = Me.Invoke("UpdateNotasEnviadoASAPB1Integrador_Individual_Fiscal", New Object() {NumNota, CodCaja, CodApertura, IdSucursal})
            ' The service's string reply is returned unparsed; any success or failure meaning it
            ' carries is left to the caller, while transport and SOAP faults arrive as exceptions
            ' from Invoke instead.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the handler cannot tell which note an update was for
        ''' unless only one is outstanding at a time.
        ''' </summary>
        Public Overloads Sub UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalAsync(NumNota, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the update; because it returns immediately, a caller that marks and
        ''' then reloads the list must wait for the Completed event first or may still see the note
        ''' as pending.
        ''' </summary>
        Public Overloads Sub UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted Is Nothing) Then
                Me.UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted = AddressOf Me.OnUpdateNotasEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted
            End If
            Me.InvokeAsync("UpdateNotasEnviadoASAPB1Integrador_Individual_Fiscal", New Object() {NumNota, CodCaja, CodApertura, IdSucursal}, Me.UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the update's completion only when a handler is attached; without one, a failed
        ''' update goes unnoticed because the error object is dropped here.
        ''' </summary>
        Private Sub OnUpdateNotasEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalCompleted(Me, New UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Operation with no parameters, so the wrapped request element is empty; the reply is the
        ''' whole pending list as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoVueltosPorEnviarSAP_Individual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoVueltosPorEnviarSAP_Individual() As System.Data.DataSet
            ' Sends an empty argument array; Invoke still needs the method name to match this VB
            ' function so it can find the SOAP metadata on the attribute above.
            Dim results() As Object = Me.Invoke("GetListadoVueltosPorEnviarSAP_Individual", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the list request without a state object and hands the work to the overload below.
        ''' </summary>
        Public Overloads Sub GetListadoVueltosPorEnviarSAP_IndividualAsync()
            Me.GetListadoVueltosPorEnviarSAP_IndividualAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The cached delegate and the base class's InvokeAsync make this return at once; the list
        ''' comes back in GetListadoVueltosPorEnviarSAP_IndividualCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetListadoVueltosPorEnviarSAP_IndividualAsync(ByVal userState As Object)
            If (Me.GetListadoVueltosPorEnviarSAP_IndividualOperationCompleted Is Nothing) Then
                Me.GetListadoVueltosPorEnviarSAP_IndividualOperationCompleted = AddressOf Me.OnGetListadoVueltosPorEnviarSAP_IndividualOperationCompleted
            End If
            Me.InvokeAsync("GetListadoVueltosPorEnviarSAP_Individual", New Object(-1) {}, Me.GetListadoVueltosPorEnviarSAP_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same shape as the other handlers: cast, then raise, only when the event has at least one
        ''' subscriber.
        ''' </summary>
        Private Sub OnGetListadoVueltosPorEnviarSAP_IndividualOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoVueltosPorEnviarSAP_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoVueltosPorEnviarSAP_IndividualCompleted(Me, New GetListadoVueltosPorEnviarSAP_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This lookup is keyed by six values rather than four: customer code, invoice number and
        ''' account code are added to the register, opening and branch keys, and all six become
        ''' child elements in the order shown.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoVueltosByCodigoPorEnviarSAP_Individual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoVueltosByCodigoPorEnviarSAP_Individual(ByVal CodCliente As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String) As System.Data.DataSet
            ' The array order CodCliente, NumFactura, CodCaja, CodApertura, IdSucursal, CodCuenta
            ' must stay aligned with the signature, since positions, not names, decide which XML
            ' element each value fills.
            Dim results() As Object = Me.Invoke("GetListadoVueltosByCodigoPorEnviarSAP_Individual", New Object() {CodCliente, NumFactura, CodCaja, CodApertura, IdSucursal, CodCuenta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Six-key overload that supplies Nothing as userState before delegating.
        ''' </summary>
        Public Overloads Sub GetListadoVueltosByCodigoPorEnviarSAP_IndividualAsync(ByVal CodCliente As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String)
            Me.GetListadoVueltosByCodigoPorEnviarSAP_IndividualAsync(CodCliente, NumFactura, CodCaja, CodApertura, IdSucursal, CodCuenta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous request with the same six keys; userState is carried alongside so
        ''' overlapping lookups for different invoices can be told apart in the handler.
        ''' </summary>
        Public Overloads Sub GetListadoVueltosByCodigoPorEnviarSAP_IndividualAsync(ByVal CodCliente As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String, ByVal userState As Object)
            If (Me.GetListadoVueltosByCodigoPorEnviarSAP_IndividualOperationCompleted Is Nothing) Then
                Me.GetListadoVueltosByCodigoPorEnviarSAP_IndividualOperationCompleted = AddressOf Me.OnGetListadoVueltosByCodigoPorEnviarSAP_IndividualOperationCompleted
            End If
            ' Returns before the server replies; the DataSet is available only in the Completed
            ' event args.
            Me.InvokeAsync("GetListadoVueltosByCodigoPorEnviarSAP_Individual", New Object() {CodCliente, NumFactura, CodCaja, CodApertura, IdSucursal, CodCuenta}, Me.GetListadoVueltosByCodigoPorEnviarSAP_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the framework callback for the six-key lookup into the typed event; nothing
        ''' happens when no handler is attached.
        ''' </summary>
        Private Sub OnGetListadoVueltosByCodigoPorEnviarSAP_IndividualOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoVueltosByCodigoPorEnviarSAP_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoVueltosByCodigoPorEnviarSAP_IndividualCompleted(Me, New GetListadoVueltosByCodigoPorEnviarSAP_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update counterpart of the six-key lookup; it takes the same six values in the same
        ''' order, so a caller normally passes exactly the row it fetched with
        ''' GetListadoVueltosByCodigoPorEnviarSAP_Individual.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateVueltosEnviadoASAPIntegrador_Individual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateVueltosEnviadoASAPIntegrador_Individual(ByVal CodCliente As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String) As String
            ' Blocks until the update reply arrives; a timeout or fault surfaces as an exception,
            ' so a caller looping over many rows must catch per row if one failure should not stop
            ' the rest.
            Dim results() As Object = Me.Invoke("UpdateVueltosEnviadoASAPIntegrador_Individual", New Object() {CodCliente, NumFactura, CodCaja, CodApertura, IdSucursal, CodCuenta})
            ' Returns the server's string unchanged; as with the other updates, nothing here
            ' checks its content.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the six-key update with no state object.
        ''' </summary>
        Public Overloads Sub UpdateVueltosEnviadoASAPIntegrador_IndividualAsync(ByVal CodCliente As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String)
            Me.UpdateVueltosEnviadoASAPIntegrador_IndividualAsync(CodCliente, NumFactura, CodCaja, CodApertura, IdSucursal, CodCuenta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous update; each call reuses the single cached delegate, and the userState
        ''' given here is the only per-call value that reaches the handler.
        ''' </summary>
        Public Overloads Sub UpdateVueltosEnviadoASAPIntegrador_IndividualAsync(ByVal CodCliente As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String, ByVal userState As Object)
            If (Me.UpdateVueltosEnviadoASAPIntegrador_IndividualOperationCompleted Is Nothing) Then
                Me.UpdateVueltosEnviadoASAPIntegrador_IndividualOperationCompleted = AddressOf Me.OnUpdateVueltosEnviadoASAPIntegrador_IndividualOperationCompleted
            End If
            Me.InvokeAsync("UpdateVueltosEnviadoASAPIntegrador_Individual", New Object() {CodCliente, NumFactura, CodCaja, CodApertura, IdSucursal, CodCuenta}, Me.UpdateVueltosEnviadoASAPIntegrador_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the update's Completed event with the reply string, error and cancel flag packed
        ''' together.
        ''' </summary>
        Private Sub OnUpdateVueltosEnviadoASAPIntegrador_IndividualOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateVueltosEnviadoASAPIntegrador_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateVueltosEnviadoASAPIntegrador_IndividualCompleted(Me, New UpdateVueltosEnviadoASAPIntegrador_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless list operation for advance payments; the reply is a DataSet holding
        ''' whatever records the service returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaAnticipoPorEnviarSAPB1_Individual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaAnticipoPorEnviarSAPB1_Individual() As System.Data.DataSet
            ' Empty argument array, so the request body is just the wrapped element named after
            ' the method.
            Dim results() As Object = Me.Invoke("GetListaAnticipoPorEnviarSAPB1_Individual", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the advance list request without a state object.
        ''' </summary>
        Public Overloads Sub GetListaAnticipoPorEnviarSAPB1_IndividualAsync()
            Me.GetListaAnticipoPorEnviarSAPB1_IndividualAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous list request; the result arrives only in
        ''' GetListaAnticipoPorEnviarSAPB1_IndividualCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetListaAnticipoPorEnviarSAPB1_IndividualAsync(ByVal userState As Object)
            If (Me.GetListaAnticipoPorEnviarSAPB1_IndividualOperationCompleted Is Nothing) Then
                Me.GetListaAnticipoPorEnviarSAPB1_IndividualOperationCompleted = AddressOf Me.OnGetListaAnticipoPorEnviarSAPB1_IndividualOperationCompleted
            End If
            Me.InvokeAsync("GetListaAnticipoPorEnviarSAPB1_Individual", New Object(-1) {}, Me.GetListaAnticipoPorEnviarSAPB1_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the advance list; the list is dropped when no handler is
        ''' subscribed.
        ''' </summary>
        Private Sub OnGetListaAnticipoPorEnviarSAPB1_IndividualOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListaAnticipoPorEnviarSAPB1_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListaAnticipoPorEnviarSAPB1_IndividualCompleted(Me, New GetListaAnticipoPorEnviarSAPB1_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Detail lookup for one advance, keyed by NroDoc rather than NumNota but otherwise with
        ''' the same register, opening and branch keys as the credit note detail call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDatosAnticipoPorEnviarSAPB1_Individual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatosAnticipoPorEnviarSAPB1_Individual(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' The four keys go positionally, NroDoc first; swapping two same-typed strings
            ' compiles but queries the wrong record.
            Dim results() As Object = Me.Invoke("GetDatosAnticipoPorEnviarSAPB1_Individual", New Object() {NroDoc, CodCaja, CodApertura, IdSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Delegates with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetDatosAnticipoPorEnviarSAPB1_IndividualAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.GetDatosAnticipoPorEnviarSAPB1_IndividualAsync(NroDoc, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous detail lookup; the caller's state object comes back in the event args
        ''' untouched.
        ''' </summary>
        Public Overloads Sub GetDatosAnticipoPorEnviarSAPB1_IndividualAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.GetDatosAnticipoPorEnviarSAPB1_IndividualOperationCompleted Is Nothing) Then
                Me.GetDatosAnticipoPorEnviarSAPB1_IndividualOperationCompleted = AddressOf Me.OnGetDatosAnticipoPorEnviarSAPB1_IndividualOperationCompleted
            End If
            Me.InvokeAsync("GetDatosAnticipoPorEnviarSAPB1_Individual", New Object() {NroDoc, CodCaja, CodApertura, IdSucursal}, Me.GetDatosAnticipoPorEnviarSAPB1_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the detail lookup's typed event only when a handler is attached.
        ''' </summary>
        Private Sub OnGetDatosAnticipoPorEnviarSAPB1_IndividualOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDatosAnticipoPorEnviarSAPB1_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDatosAnticipoPorEnviarSAPB1_IndividualCompleted(Me, New GetDatosAnticipoPorEnviarSAPB1_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Marks one advance, taking the same four keys as
        ''' GetDatosAnticipoPorEnviarSAPB1_Individual so a fetched row can be passed straight
        ''' through.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateAnticipoEnviadoASAPB1Integrador_Individual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAnticipoEnviadoASAPB1Integrador_Individual(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' Blocking update call; the thread waits for the service's reply or for the proxy's
            ' Timeout.
            Dim results() As Object = Me.Invoke("UpdateAnticipoEnviadoASAPB1Integrador_Individual", New Object() {NroDoc, CodCaja, CodApertura, IdSucursal})
            ' String reply returned as is for the caller to interpret.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the advance update with no state object.
        ''' </summary>
        Public Overloads Sub UpdateAnticipoEnviadoASAPB1Integrador_IndividualAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.UpdateAnticipoEnviadoASAPB1Integrador_IndividualAsync(NroDoc, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous advance update; the cached delegate is set on first use, as in the other
        ''' operations.
        ''' </summary>
        Public Overloads Sub UpdateAnticipoEnviadoASAPB1Integrador_IndividualAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.UpdateAnticipoEnviadoASAPB1Integrador_IndividualOperationCompleted Is Nothing) Then
                Me.UpdateAnticipoEnviadoASAPB1Integrador_IndividualOperationCompleted = AddressOf Me.OnUpdateAnticipoEnviadoASAPB1Integrador_IndividualOperationCompleted
            End If
            Me.InvokeAsync("UpdateAnticipoEnviadoASAPB1Integrador_Individual", New Object() {NroDoc, CodCaja, CodApertura, IdSucursal}, Me.UpdateAnticipoEnviadoASAPB1Integrador_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the advance update's result, error or cancellation to subscribers, if any.
        ''' </summary>
        Private Sub OnUpdateAnticipoEnviadoASAPB1Integrador_IndividualOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateAnticipoEnviadoASAPB1Integrador_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateAnticipoEnviadoASAPB1Integrador_IndividualCompleted(Me, New UpdateAnticipoEnviadoASAPB1Integrador_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless list of cash-count expense records; the name passed to Invoke below must
        ''' stay equal to this function's name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_EgresosPorEnviarSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_EgresosPorEnviarSAP() As System.Data.DataSet
            ' Empty argument array; the reply's first element is the DataSet.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_EgresosPorEnviarSAP", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the expense list request with no state object.
        ''' </summary>
        Public Overloads Sub GetArqueoCaja_EgresosPorEnviarSAPAsync()
            Me.GetArqueoCaja_EgresosPorEnviarSAPAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous expense list request; the handler runs on the context that was current when
        ''' this was called.
        ''' </summary>
        Public Overloads Sub GetArqueoCaja_EgresosPorEnviarSAPAsync(ByVal userState As Object)
            If (Me.GetArqueoCaja_EgresosPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_EgresosPorEnviarSAPOperationCompleted = AddressOf Me.OnGetArqueoCaja_EgresosPorEnviarSAPOperationCompleted
            End If
            Me.InvokeAsync("GetArqueoCaja_EgresosPorEnviarSAP", New Object(-1) {}, Me.GetArqueoCaja_EgresosPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the expense list, raising the event only with subscribers.
        ''' </summary>
        Private Sub OnGetArqueoCaja_EgresosPorEnviarSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_EgresosPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArqueoCaja_EgresosPorEnviarSAPCompleted(Me, New GetArqueoCaja_EgresosPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update for one expense record, keyed by CodEgreso plus the register, opening and branch
        ''' keys; the first value is an expense code, not a document or note number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateArqueoCajaEgresoEnviadoSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateArqueoCajaEgresoEnviadoSAP(ByVal CodEgreso As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' Four keys sent positionally with CodEgreso first, matching the wrapped element order
            ' the attribute implies.
            Dim results() As Object = Me.Invoke("UpdateArqueoCajaEgresoEnviadoSAP", New Object() {CodEgreso, CodCaja, CodApertura, IdSucursal})
            ' Returns the reply string without checking it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the expense update with no state object.
        ''' </summary>
        Public Overloads Sub UpdateArqueoCajaEgresoEnviadoSAPAsync(ByVal CodEgreso As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.UpdateArqueoCajaEgresoEnviadoSAPAsync(CodEgreso, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous expense update; returns before the server has recorded anything.
        ''' </summary>
        Public Overloads Sub UpdateArqueoCajaEgresoEnviadoSAPAsync(ByVal CodEgreso As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.UpdateArqueoCajaEgresoEnviadoSAPOperationCompleted Is Nothing) Then
                Me.UpdateArqueoCajaEgresoEnviadoSAPOperationCompleted = AddressOf Me.OnUpdateArqueoCajaEgresoEnviadoSAPOperationCompleted
            End If
            Me.InvokeAsync("UpdateArqueoCajaEgresoEnviadoSAP", New Object() {CodEgreso, CodCaja, CodApertura, IdSucursal}, Me.UpdateArqueoCajaEgresoEnviadoSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the expense update's Completed event with the reply and status fields.
        ''' </summary>
        Private Sub OnUpdateArqueoCajaEgresoEnviadoSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateArqueoCajaEgresoEnviadoSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateArqueoCajaEgresoEnviadoSAPCompleted(Me, New UpdateArqueoCajaEgresoEnviadoSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless list of voided expense records, separate from the plain expense list;
        ''' there is no matching update call for voided records in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_EgresosAnuladoPorEnviarSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_EgresosAnuladoPorEnviarSAP() As System.Data.DataSet
            ' Empty argument array, with the DataSet taken from the first reply element below.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_EgresosAnuladoPorEnviarSAP", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the voided expense list request without a state object.
        ''' </summary>
        Public Overloads Sub GetArqueoCaja_EgresosAnuladoPorEnviarSAPAsync()
            Me.GetArqueoCaja_EgresosAnuladoPorEnviarSAPAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous request; the DataSet is available only once
        ''' GetArqueoCaja_EgresosAnuladoPorEnviarSAPCompleted fires.
        ''' </summary>
        Public Overloads Sub GetArqueoCaja_EgresosAnuladoPorEnviarSAPAsync(ByVal userState As Object)
            If (Me.GetArqueoCaja_EgresosAnuladoPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_EgresosAnuladoPorEnviarSAPOperationCompleted = AddressOf Me.OnGetArqueoCaja_EgresosAnuladoPorEnviarSAPOperationCompleted
            End If
            Me.InvokeAsync("GetArqueoCaja_EgresosAnuladoPorEnviarSAP", New Object(-1) {}, Me.GetArqueoCaja_EgresosAnuladoPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Last completion handler, following the same cast-and-raise pattern and dropping the
        ''' result when nothing is subscribed.
        ''' </summary>
        Private Sub OnGetArqueoCaja_EgresosAnuladoPorEnviarSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_EgresosAnuladoPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArqueoCaja_EgresosAnuladoPorEnviarSAPCompleted(Me, New GetArqueoCaja_EgresosAnuladoPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
