' Calls remote SOAP operations on behalf of the client. Each operation has three entry points: a
' blocking function built on Invoke, an Async sub that takes a userState and is built on
' InvokeAsync, and a shorter Async overload that forwards with Nothing as the userState. On the
' Async path, a callback is stored once per operation in an instance field. When the call ends,
' the private On...OperationCompleted handler repackages the library's completion args and raises
' that operation's Completed event. Async results reach callers only through these events, so
' handlers must be attached before the call finishes or the outcome is lost.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPB1
    
    Partial Public Class SAPWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Sends the four values positionally: Caja, Apertura, IdSucursal, NumEntrada. InvokeAsync
        ''' maps array slots to the parameters of the operation named in the string, so reordering
        ''' this array sends values under the wrong element names.
        ''' </summary>
        Public Overloads Sub UpdateNumEntradaArticulosFacturasPorEnviarSAPLineAsync(ByVal Caja As String, ByVal Apertura As String, ByVal IdSucursal As String, ByVal NumEntrada As String, ByVal userState As Object)
            ' The delegate is created on the first async call and reused afterwards. Every
            ' concurrent call of this operation shares it, and calls are told apart only by the
            ' userState carried back in the completion args.
            If (Me.UpdateNumEntradaArticulosFacturasPorEnviarSAPLineOperationCompleted Is Nothing) Then
                Me.UpdateNumEntradaArticulosFacturasPorEnviarSAPLineOperationCompleted = AddressOf Me.OnUpdateNumEntradaArticulosFacturasPorEnviarSAPLineOperationCompleted
            End If
            ' Returns as soon as the request is queued. The userState given here is the key that
            ' CancelAsync accepts to cancel this call, and it comes back unchanged in the
            ' Completed event.
            Me.InvokeAsync("UpdateNumEntradaArticulosFacturasPorEnviarSAPLine", New Object() {Caja, Apertura, IdSucursal, NumEntrada}, Me.UpdateNumEntradaArticulosFacturasPorEnviarSAPLineOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the outcome of every InvokeAsync started for this operation, whether it
        ''' succeeded, raised a fault or was cancelled.
        ''' </summary>
        Private Sub OnUpdateNumEntradaArticulosFacturasPorEnviarSAPLineOperationCompleted(ByVal arg As Object)
            ' VB exposes an event's handler list as a hidden field named after the event with
            ' Event appended. When that list is Nothing, the completion is dropped silently,
            ' including any Error it carries.
            If (Not (Me.UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, which is why
                ' this cast is expected to succeed.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through untouched, so
                ' subscribers must check Error and Cancelled themselves before using the results.
                RaiseEvent UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompleted(Me, New UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action and namespaces in this attribute must match the service's contract. Because
        ''' the style is wrapped literal, each parameter travels as a child element named after the
        ''' parameter, so renaming CodCaja, CodApertura or IdSucursal changes what the server
        ''' receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateFacturaEnviadoASAPIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaEnviadoASAPIntegrador(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' Invoke blocks until the response arrives. It finds the operation by this string,
            ' which must equal the method's own name. A fault from the server surfaces here as an
            ' exception rather than as a returned value.
            Dim results() As Object = Me.Invoke("UpdateFacturaEnviadoASAPIntegrador", New Object() {CodCaja, CodApertura, IdSucursal})
            ' Slot 0 of the results array holds the operation's return value. If the service
            ' returns no string, CType of Nothing yields Nothing, so callers can get Nothing back
            ' and not an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload for callers that run only one such call at a time and need no state
        ''' in the Completed event.
        ''' </summary>
        Public Overloads Sub UpdateFacturaEnviadoASAPIntegradorAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.UpdateFacturaEnviadoASAPIntegradorAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy-callback pattern as the other Async subs, keyed to the
        ''' UpdateFacturaEnviadoASAPIntegrador operation and its own callback field.
        ''' </summary>
        Public Overloads Sub UpdateFacturaEnviadoASAPIntegradorAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.UpdateFacturaEnviadoASAPIntegradorOperationCompleted Is Nothing) Then
                Me.UpdateFacturaEnviadoASAPIntegradorOperationCompleted = AddressOf Me.OnUpdateFacturaEnviadoASAPIntegradorOperationCompleted
            End If
            ' The three values must stay in the same order as the parameters of
            ' UpdateFacturaEnviadoASAPIntegrador, because both paths serialize against that one
            ' method signature.
            Me.InvokeAsync("UpdateFacturaEnviadoASAPIntegrador", New Object() {CodCaja, CodApertura, IdSucursal}, Me.UpdateFacturaEnviadoASAPIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for UpdateFacturaEnviadoASAPIntegradorAsync. Its only output is the
        ''' Completed event.
        ''' </summary>
        Private Sub OnUpdateFacturaEnviadoASAPIntegradorOperationCompleted(ByVal arg As Object)
            ' With no subscriber, neither the returned string nor any error from this call is
            ' observed by anyone.
            If (Not (Me.UpdateFacturaEnviadoASAPIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFacturaEnviadoASAPIntegradorCompleted(Me, New UpdateFacturaEnviadoASAPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes no parameters, so the request body is an empty wrapper element
        ''' named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCobrosPorEnviarSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCobrosPorEnviarSAP() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, because an upper bound of -1 gives no
            ' elements. It matches the parameterless signature.
            Dim results() As Object = Me.Invoke("GetListadoCobrosPorEnviarSAP", New Object(-1) {})
            ' The DataSet is rebuilt on the client from the response XML. Edits made to it stay
            ' local and never reach the server.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub GetListadoCobrosPorEnviarSAPAsync()
            Me.GetListadoCobrosPorEnviarSAPAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy wiring as the other Async subs. The field is checked against Nothing so the
        ''' delegate is allocated only once per client instance.
        ''' </summary>
        Public Overloads Sub GetListadoCobrosPorEnviarSAPAsync(ByVal userState As Object)
            If (Me.GetListadoCobrosPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetListadoCobrosPorEnviarSAPOperationCompleted = AddressOf Me.OnGetListadoCobrosPorEnviarSAPOperationCompleted
            End If
            ' Passes an empty argument array, like the synchronous version, because the operation
            ' has no inputs.
            Me.InvokeAsync("GetListadoCobrosPorEnviarSAP", New Object(-1) {}, Me.GetListadoCobrosPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetListadoCobrosPorEnviarSAPCompleted with the DataSet still inside the Results
        ''' array that the library supplied.
        ''' </summary>
        Private Sub OnGetListadoCobrosPorEnviarSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoCobrosPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoCobrosPorEnviarSAPCompleted(Me, New GetListadoCobrosPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike GetListadoCobrosPorEnviarSAP, this variant narrows the request with three string
        ''' inputs, sent as elements named CodCaja, CodApertura and IdSucursal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCobrosPorEnviarSAPLINE", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCobrosPorEnviarSAPLINE(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' Argument order CodCaja, CodApertura, IdSucursal mirrors the parameter list above.
            Dim results() As Object = Me.Invoke("GetListadoCobrosPorEnviarSAPLINE", New Object() {CodCaja, CodApertura, IdSucursal})
            ' A response without a DataSet leaves slot 0 as Nothing, and that Nothing is returned
            ' to the caller.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoCobrosPorEnviarSAPLINEAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.GetListadoCobrosPorEnviarSAPLINEAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' The four-argument overload both the short Async sub and external callers end up in. The
        ''' fourth argument, userState, is not sent to the server.
        ''' </summary>
        Public Overloads Sub GetListadoCobrosPorEnviarSAPLINEAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.GetListadoCobrosPorEnviarSAPLINEOperationCompleted Is Nothing) Then
                Me.GetListadoCobrosPorEnviarSAPLINEOperationCompleted = AddressOf Me.OnGetListadoCobrosPorEnviarSAPLINEOperationCompleted
            End If
            Me.InvokeAsync("GetListadoCobrosPorEnviarSAPLINE", New Object() {CodCaja, CodApertura, IdSucursal}, Me.GetListadoCobrosPorEnviarSAPLINEOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays completion of GetListadoCobrosPorEnviarSAPLINEAsync to its event.
        ''' </summary>
        Private Sub OnGetListadoCobrosPorEnviarSAPLINEOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoCobrosPorEnviarSAPLINECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoCobrosPorEnviarSAPLINECompleted(Me, New GetListadoCobrosPorEnviarSAPLINECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three-key input as the LINE query, but this operation returns a string rather than
        ''' a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateCobroEnviadoASAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCobroEnviadoASAP(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' Blocks the calling thread for the full round trip, so this call should not run on a
            ' thread that must stay responsive.
            Dim results() As Object = Me.Invoke("UpdateCobroEnviadoASAP", New Object() {CodCaja, CodApertura, IdSucursal})
            ' Returns whatever text the service produced. This client attaches no meaning to it
            ' and does not check it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateCobroEnviadoASAPAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.UpdateCobroEnviadoASAPAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Wires OnUpdateCobroEnviadoASAPOperationCompleted on first use, then issues the call with
        ''' the caller's userState.
        ''' </summary>
        Public Overloads Sub UpdateCobroEnviadoASAPAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.UpdateCobroEnviadoASAPOperationCompleted Is Nothing) Then
                Me.UpdateCobroEnviadoASAPOperationCompleted = AddressOf Me.OnUpdateCobroEnviadoASAPOperationCompleted
            End If
            Me.InvokeAsync("UpdateCobroEnviadoASAP", New Object() {CodCaja, CodApertura, IdSucursal}, Me.UpdateCobroEnviadoASAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished UpdateCobroEnviadoASAPAsync call. Overlapping calls each produce
        ''' their own event, identified by UserState.
        ''' </summary>
        Private Sub OnUpdateCobroEnviadoASAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCobroEnviadoASAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCobroEnviadoASAPCompleted(Me, New UpdateCobroEnviadoASAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameterless list query of the same shape as GetListadoCobrosPorEnviarSAP, for
        ''' GetListadoNotasCreditoPorEnviarSAP.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoNotasCreditoPorEnviarSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoNotasCreditoPorEnviarSAP() As System.Data.DataSet
            ' The empty array means no child elements are written inside the request wrapper.
            Dim results() As Object = Me.Invoke("GetListadoNotasCreditoPorEnviarSAP", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoNotasCreditoPorEnviarSAPAsync()
            Me.GetListadoNotasCreditoPorEnviarSAPAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is opaque to this method. It is used only to track and report the pending
        ''' call.
        ''' </summary>
        Public Overloads Sub GetListadoNotasCreditoPorEnviarSAPAsync(ByVal userState As Object)
            If (Me.GetListadoNotasCreditoPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetListadoNotasCreditoPorEnviarSAPOperationCompleted = AddressOf Me.OnGetListadoNotasCreditoPorEnviarSAPOperationCompleted
            End If
            Me.InvokeAsync("GetListadoNotasCreditoPorEnviarSAP", New Object(-1) {}, Me.GetListadoNotasCreditoPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Dispatches the completed GetListadoNotasCreditoPorEnviarSAP call to subscribers, if
        ''' there are any.
        ''' </summary>
        Private Sub OnGetListadoNotasCreditoPorEnviarSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoNotasCreditoPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoNotasCreditoPorEnviarSAPCompleted(Me, New GetListadoNotasCreditoPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The method name ends in Line, not LINE. The string passed to Invoke must match this
        ''' exact casing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoNotasPorEnviarSAPLine", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoNotasPorEnviarSAPLine(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' Sends CodCaja, CodApertura and IdSucursal in the declared order.
            Dim results() As Object = Me.Invoke("GetListadoNotasPorEnviarSAPLine", New Object() {CodCaja, CodApertura, IdSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoNotasPorEnviarSAPLineAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.GetListadoNotasPorEnviarSAPLineAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like the other Async subs, it returns before any network I/O finishes. The DataSet is
        ''' available only through GetListadoNotasPorEnviarSAPLineCompleted.
        ''' </summary>
        Public Overloads Sub GetListadoNotasPorEnviarSAPLineAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.GetListadoNotasPorEnviarSAPLineOperationCompleted Is Nothing) Then
                Me.GetListadoNotasPorEnviarSAPLineOperationCompleted = AddressOf Me.OnGetListadoNotasPorEnviarSAPLineOperationCompleted
            End If
            Me.InvokeAsync("GetListadoNotasPorEnviarSAPLine", New Object() {CodCaja, CodApertura, IdSucursal}, Me.GetListadoNotasPorEnviarSAPLineOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the library's completion args into
        ''' GetListadoNotasPorEnviarSAPLineCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetListadoNotasPorEnviarSAPLineOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoNotasPorEnviarSAPLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoNotasPorEnviarSAPLineCompleted(Me, New GetListadoNotasPorEnviarSAPLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String-returning operation keyed by CodCaja, CodApertura and IdSucursal, like the other
        ''' Update methods in this file.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNotasEnviadoASAPIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNotasEnviadoASAPIntegrador(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' Any transport or SOAP fault propagates out of this call, and no string is returned
            ' in that case.
            Dim results() As Object = Me.Invoke("UpdateNotasEnviadoASAPIntegrador", New Object() {CodCaja, CodApertura, IdSucursal})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateNotasEnviadoASAPIntegradorAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.UpdateNotasEnviadoASAPIntegradorAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares one callback field among all calls to UpdateNotasEnviadoASAPIntegradorAsync on
        ''' this instance.
        ''' </summary>
        Public Overloads Sub UpdateNotasEnviadoASAPIntegradorAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.UpdateNotasEnviadoASAPIntegradorOperationCompleted Is Nothing) Then
                Me.UpdateNotasEnviadoASAPIntegradorOperationCompleted = AddressOf Me.OnUpdateNotasEnviadoASAPIntegradorOperationCompleted
            End If
            Me.InvokeAsync("UpdateNotasEnviadoASAPIntegrador", New Object() {CodCaja, CodApertura, IdSucursal}, Me.UpdateNotasEnviadoASAPIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' With no handler on UpdateNotasEnviadoASAPIntegradorCompleted, the outcome is discarded.
        ''' </summary>
        Private Sub OnUpdateNotasEnviadoASAPIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateNotasEnviadoASAPIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateNotasEnviadoASAPIntegradorCompleted(Me, New UpdateNotasEnviadoASAPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless DataSet query for GetListadoVueltosPorEnviarSAP, sent with an empty
        ''' wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoVueltosPorEnviarSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoVueltosPorEnviarSAP() As System.Data.DataSet
            ' Zero-length argument array, consistent with the signature.
            Dim results() As Object = Me.Invoke("GetListadoVueltosPorEnviarSAP", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoVueltosPorEnviarSAPAsync()
            Me.GetListadoVueltosPorEnviarSAPAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds OnGetListadoVueltosPorEnviarSAPOperationCompleted, then starts the request.
        ''' </summary>
        Public Overloads Sub GetListadoVueltosPorEnviarSAPAsync(ByVal userState As Object)
            If (Me.GetListadoVueltosPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetListadoVueltosPorEnviarSAPOperationCompleted = AddressOf Me.OnGetListadoVueltosPorEnviarSAPOperationCompleted
            End If
            Me.InvokeAsync("GetListadoVueltosPorEnviarSAP", New Object(-1) {}, Me.GetListadoVueltosPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetListadoVueltosPorEnviarSAPCompleted with the raw results array, error, cancel
        ''' flag and state.
        ''' </summary>
        Private Sub OnGetListadoVueltosPorEnviarSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoVueltosPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoVueltosPorEnviarSAPCompleted(Me, New GetListadoVueltosPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds a fourth key, CodCuenta, after the three shared by the other filtered queries. All
        ''' four are sent as separate elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoVueltosByCodigoPorEnviarSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoVueltosByCodigoPorEnviarSAP(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String) As System.Data.DataSet
            ' The array order CodCaja, CodApertura, IdSucursal, CodCuenta must track the parameter
            ' list, or values land under the wrong element names.
            Dim results() As Object = Me.Invoke("GetListadoVueltosByCodigoPorEnviarSAP", New Object() {CodCaja, CodApertura, IdSucursal, CodCuenta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoVueltosByCodigoPorEnviarSAPAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String)
            ' Forwards all four keys and a Nothing userState to the five-argument overload.
            Me.GetListadoVueltosByCodigoPorEnviarSAPAsync(CodCaja, CodApertura, IdSucursal, CodCuenta, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState comes last, after the four keys, and is never serialized into the request.
        ''' </summary>
        Public Overloads Sub GetListadoVueltosByCodigoPorEnviarSAPAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String, ByVal userState As Object)
            If (Me.GetListadoVueltosByCodigoPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetListadoVueltosByCodigoPorEnviarSAPOperationCompleted = AddressOf Me.OnGetListadoVueltosByCodigoPorEnviarSAPOperationCompleted
            End If
            Me.InvokeAsync("GetListadoVueltosByCodigoPorEnviarSAP", New Object() {CodCaja, CodApertura, IdSucursal, CodCuenta}, Me.GetListadoVueltosByCodigoPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for GetListadoVueltosByCodigoPorEnviarSAPAsync.
        ''' </summary>
        Private Sub OnGetListadoVueltosByCodigoPorEnviarSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoVueltosByCodigoPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoVueltosByCodigoPorEnviarSAPCompleted(Me, New GetListadoVueltosByCodigoPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four keys as GetListadoVueltosByCodigoPorEnviarSAP and returns the
        ''' service's string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateVueltosEnviadoASAPIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateVueltosEnviadoASAPIntegrador(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String) As String
            ' A blocking round trip with the four keys in declared order.
            Dim results() As Object = Me.Invoke("UpdateVueltosEnviadoASAPIntegrador", New Object() {CodCaja, CodApertura, IdSucursal, CodCuenta})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateVueltosEnviadoASAPIntegradorAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String)
            Me.UpdateVueltosEnviadoASAPIntegradorAsync(CodCaja, CodApertura, IdSucursal, CodCuenta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Registers OnUpdateVueltosEnviadoASAPIntegradorOperationCompleted once, then calls
        ''' InvokeAsync with the caller's state.
        ''' </summary>
        Public Overloads Sub UpdateVueltosEnviadoASAPIntegradorAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal CodCuenta As String, ByVal userState As Object)
            If (Me.UpdateVueltosEnviadoASAPIntegradorOperationCompleted Is Nothing) Then
                Me.UpdateVueltosEnviadoASAPIntegradorOperationCompleted = AddressOf Me.OnUpdateVueltosEnviadoASAPIntegradorOperationCompleted
            End If
            Me.InvokeAsync("UpdateVueltosEnviadoASAPIntegrador", New Object() {CodCaja, CodApertura, IdSucursal, CodCuenta}, Me.UpdateVueltosEnviadoASAPIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Fires UpdateVueltosEnviadoASAPIntegradorCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnUpdateVueltosEnviadoASAPIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateVueltosEnviadoASAPIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateVueltosEnviadoASAPIntegradorCompleted(Me, New UpdateVueltosEnviadoASAPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless DataSet query, in the same form as the other unfiltered list methods.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoDeAjustesPorEnviarSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoDeAjustesPorEnviarSAP() As System.Data.DataSet
            ' The request carries no arguments, so the empty array has length zero.
            Dim results() As Object = Me.Invoke("GetListadoDeAjustesPorEnviarSAP", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoDeAjustesPorEnviarSAPAsync()
            Me.GetListadoDeAjustesPorEnviarSAPAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate the first time, then starts
        ''' GetListadoDeAjustesPorEnviarSAP.
        ''' </summary>
        Public Overloads Sub GetListadoDeAjustesPorEnviarSAPAsync(ByVal userState As Object)
            If (Me.GetListadoDeAjustesPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetListadoDeAjustesPorEnviarSAPOperationCompleted = AddressOf Me.OnGetListadoDeAjustesPorEnviarSAPOperationCompleted
            End If
            Me.InvokeAsync("GetListadoDeAjustesPorEnviarSAP", New Object(-1) {}, Me.GetListadoDeAjustesPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetListadoDeAjustesPorEnviarSAPCompleted from the InvokeCompletedEventArgs that
        ''' the library passes in.
        ''' </summary>
        Private Sub OnGetListadoDeAjustesPorEnviarSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoDeAjustesPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoDeAjustesPorEnviarSAPCompleted(Me, New GetListadoDeAjustesPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses a different key set from the rest of the file: CodAjuste, IdSucursal and Cuenta. It
        ''' has no CodCaja or CodApertura, so callers cannot reuse the three-key pattern here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoAjustesByCodigoPorEnviarSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoAjustesByCodigoPorEnviarSAP(ByVal CodAjuste As String, ByVal IdSucursal As String, ByVal Cuenta As String) As System.Data.DataSet
            ' Values go out in the order CodAjuste, IdSucursal, Cuenta, which matches the
            ' parameter list.
            Dim results() As Object = Me.Invoke("GetListadoAjustesByCodigoPorEnviarSAP", New Object() {CodAjuste, IdSucursal, Cuenta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoAjustesByCodigoPorEnviarSAPAsync(ByVal CodAjuste As String, ByVal IdSucursal As String, ByVal Cuenta As String)
            Me.GetListadoAjustesByCodigoPorEnviarSAPAsync(CodAjuste, IdSucursal, Cuenta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares its callback field among all concurrent calls of this operation. Results are told
        ''' apart by userState.
        ''' </summary>
        Public Overloads Sub GetListadoAjustesByCodigoPorEnviarSAPAsync(ByVal CodAjuste As String, ByVal IdSucursal As String, ByVal Cuenta As String, ByVal userState As Object)
            If (Me.GetListadoAjustesByCodigoPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetListadoAjustesByCodigoPorEnviarSAPOperationCompleted = AddressOf Me.OnGetListadoAjustesByCodigoPorEnviarSAPOperationCompleted
            End If
            Me.InvokeAsync("GetListadoAjustesByCodigoPorEnviarSAP", New Object() {CodAjuste, IdSucursal, Cuenta}, Me.GetListadoAjustesByCodigoPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the DataSet result, still inside Results, to
        ''' GetListadoAjustesByCodigoPorEnviarSAPCompleted subscribers.
        ''' </summary>
        Private Sub OnGetListadoAjustesByCodigoPorEnviarSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoAjustesByCodigoPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoAjustesByCodigoPorEnviarSAPCompleted(Me, New GetListadoAjustesByCodigoPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same three keys as GetListadoAjustesByCodigoPorEnviarSAP, in the same order,
        ''' and returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateAjustesEnviadoASAPIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAjustesEnviadoASAPIntegrador(ByVal CodAjuste As String, ByVal IdSucursal As String, ByVal Cuenta As String) As String
            ' Blocks until the service answers or faults. The operation is looked up by this exact
            ' string.
            Dim results() As Object = Me.Invoke("UpdateAjustesEnviadoASAPIntegrador", New Object() {CodAjuste, IdSucursal, Cuenta})
            ' As with the other string-returning operations, a missing return value arrives as
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes the three keys on with Nothing as the state, so callers must not start
        ''' overlapping calls through this overload when they need to tell the replies apart.
        ''' </summary>
        Public Overloads Sub UpdateAjustesEnviadoASAPIntegradorAsync(ByVal CodAjuste As String, ByVal IdSucursal As String, ByVal Cuenta As String)
            Me.UpdateAjustesEnviadoASAPIntegradorAsync(CodAjuste, IdSucursal, Cuenta, Nothing)
        End Sub
        
    End Class
    
End Namespace
