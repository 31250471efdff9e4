' Wraps a set of remote SOAP operations as typed methods on the client proxy, sending each call's
' arguments over HTTP and returning the decoded String or DataSet. Each operation has three parts
' that work together: a blocking method that passes its arguments to Invoke in order and casts
' element 0 of the reply, a pair of Async overloads where the shorter one forwards Nothing as
' userState, and a private completion handler. The Async path stores a callback delegate in a
' per-operation field, built on first use and reused afterwards. That callback raises the matching
' Completed event only if a handler is attached, so subscribers must be in place before the Async
' call starts.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateArqueoCajaEgresoAnuladoEnviadoSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateArqueoCajaEgresoAnuladoEnviadoSAP(ByVal CodEgreso As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' Invoke matches the values in this array to the web method's parameters by position,
            ' so CodEgreso must stay first and IdSucursal last. All four are Strings, so swapping
            ' two would still compile but would send each value under the wrong element. A SOAP
            ' fault returned by the server is thrown from here as a SoapException.
            Dim results() As Object = Me.Invoke("UpdateArqueoCajaEgresoAnuladoEnviadoSAP", New Object() {CodEgreso, CodCaja, CodApertura, IdSucursal})
            ' Invoke returns the reply's out values with the return value at index 0. CType turns
            ' a Nothing element into a Nothing String, so an absent return value reaches the
            ' caller as Nothing and raises no error.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateArqueoCajaEgresoAnuladoEnviadoSAPAsync(ByVal CodEgreso As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            ' The short overload passes Nothing as userState, so completions started through it
            ' cannot be told apart by state in the Completed handler.
            Me.UpdateArqueoCajaEgresoAnuladoEnviadoSAPAsync(CodEgreso, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateArqueoCajaEgresoAnuladoEnviadoSAPAsync(ByVal CodEgreso As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' The callback delegate is created only once, on the first async call, and every later
            ' call on this instance reuses it. Without the check, each call would allocate a new
            ' delegate for the same handler.
            If (Me.UpdateArqueoCajaEgresoAnuladoEnviadoSAPOperationCompleted Is Nothing) Then
                Me.UpdateArqueoCajaEgresoAnuladoEnviadoSAPOperationCompleted = AddressOf Me.OnUpdateArqueoCajaEgresoAnuladoEnviadoSAPOperationCompleted
            End If
            ' Returns at once without waiting for the reply. The argument order is the same as in
            ' the blocking call, and userState comes back unchanged in the completion arguments,
            ' so a caller can match each result to the call that started it.
            Me.InvokeAsync("UpdateArqueoCajaEgresoAnuladoEnviadoSAP", New Object() {CodEgreso, CodCaja, CodApertura, IdSucursal}, Me.UpdateArqueoCajaEgresoAnuladoEnviadoSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs that InvokeAsync passes to the callback and
        ''' repackages it as this operation's typed event arguments.
        ''' </summary>
        Private Sub OnUpdateArqueoCajaEgresoAnuladoEnviadoSAPOperationCompleted(ByVal arg As Object)
            ' UpdateArqueoCajaEgresoAnuladoEnviadoSAPCompletedEvent is the backing delegate VB
            ' creates for the event. If nobody has subscribed, the result, any Error and the
            ' Cancelled flag are all dropped without notice.
            If (Not (Me.UpdateArqueoCajaEgresoAnuladoEnviadoSAPCompletedEvent) Is Nothing) Then
                ' The parameter is declared as Object to fit the SendOrPostCallback signature, so
                ' it must be cast back before its fields can be read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on in that order. A handler
                ' should check Error and Cancelled before reading the returned string.
                RaiseEvent UpdateArqueoCajaEgresoAnuladoEnviadoSAPCompleted(Me, New UpdateArqueoCajaEgresoAnuladoEnviadoSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMermasPorEnviarASAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMermasPorEnviarASAP() As System.Data.DataSet
            ' New Object(-1) {} declares an array with upper bound -1, which means zero elements,
            ' because this web method takes no parameters.
            Dim results() As Object = Me.Invoke("GetMermasPorEnviarASAP", New Object(-1) {})
            ' Element 0 is the reply body decoded as a DataSet. If the reply decodes to some other
            ' type, the CType throws InvalidCastException instead of returning Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMermasPorEnviarASAPAsync()
            ' Forwards Nothing as userState to the full overload, which does the real work.
            Me.GetMermasPorEnviarASAPAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMermasPorEnviarASAPAsync(ByVal userState As Object)
            ' The completion delegate is built lazily, the same way as for every other operation,
            ' and kept for reuse.
            If (Me.GetMermasPorEnviarASAPOperationCompleted Is Nothing) Then
                Me.GetMermasPorEnviarASAPOperationCompleted = AddressOf Me.OnGetMermasPorEnviarASAPOperationCompleted
            End If
            ' Sends the same empty argument array as the blocking call. The DataSet arrives later
            ' through GetMermasPorEnviarASAPCompleted, never as a return value.
            Me.InvokeAsync("GetMermasPorEnviarASAP", New Object(-1) {}, Me.GetMermasPorEnviarASAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the no-argument DataSet query; it runs once for each finished
        ''' InvokeAsync call.
        ''' </summary>
        Private Sub OnGetMermasPorEnviarASAPOperationCompleted(ByVal arg As Object)
            ' Checking the hidden event field avoids building event arguments when there are no
            ' listeners; in that case the DataSet is discarded.
            If (Not (Me.GetMermasPorEnviarASAPCompletedEvent) Is Nothing) Then
                ' Converts the untyped callback argument back to InvokeCompletedEventArgs so its
                ' fields can be read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is handed to the typed args, which unpack the DataSet from
                ' it.
                RaiseEvent GetMermasPorEnviarASAPCompleted(Me, New GetMermasPorEnviarASAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoMermasDetalles", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoMermasDetalles(ByVal Documento As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' Documento is sent before IdSucursal. Both are Strings, so only their position tells
            ' the server which is which.
            Dim results() As Object = Me.Invoke("GetListadoMermasDetalles", New Object() {Documento, IdSucursal})
            ' Returns the detail DataSet from index 0, or Nothing if the reply has no value there.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoMermasDetallesAsync(ByVal Documento As String, ByVal IdSucursal As String)
            ' Overload without state: the caller cannot later pick this call out by userState.
            Me.GetListadoMermasDetallesAsync(Documento, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoMermasDetallesAsync(ByVal Documento As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' The first async request on this instance stores the handler, and later requests
            ' reuse it.
            If (Me.GetListadoMermasDetallesOperationCompleted Is Nothing) Then
                Me.GetListadoMermasDetallesOperationCompleted = AddressOf Me.OnGetListadoMermasDetallesOperationCompleted
            End If
            ' Starts the request without blocking. Documento and IdSucursal keep the same
            ' positions as in GetListadoMermasDetalles.
            Me.InvokeAsync("GetListadoMermasDetalles", New Object() {Documento, IdSucursal}, Me.GetListadoMermasDetallesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the framework's completion callback into the public
        ''' GetListadoMermasDetallesCompleted event.
        ''' </summary>
        Private Sub OnGetListadoMermasDetallesOperationCompleted(ByVal arg As Object)
            ' With no subscriber, completion does nothing, so an exception from the request goes
            ' unseen.
            If (Not (Me.GetListadoMermasDetallesCompletedEvent) Is Nothing) Then
                ' The value is cast back from Object because SendOrPostCallback accepts only an
                ' Object argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The original userState is passed through so handlers can match overlapping
                ' requests.
                RaiseEvent GetListadoMermasDetallesCompleted(Me, New GetListadoMermasDetallesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateMermaEnviadoaSAPIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateMermaEnviadoaSAPIntegrador(ByVal Documento As String, ByVal IDSucursal As String) As String
            ' The parameter here is spelled IDSucursal, but only its position in the array decides
            ' which wire parameter receives it.
            Dim results() As Object = Me.Invoke("UpdateMermaEnviadoaSAPIntegrador", New Object() {Documento, IDSucursal})
            ' The String reply is passed back exactly as decoded, and this method does not check
            ' what it says.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateMermaEnviadoaSAPIntegradorAsync(ByVal Documento As String, ByVal IDSucursal As String)
            ' Passes Nothing for userState and otherwise behaves like the full overload.
            Me.UpdateMermaEnviadoaSAPIntegradorAsync(Documento, IDSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateMermaEnviadoaSAPIntegradorAsync(ByVal Documento As String, ByVal IDSucursal As String, ByVal userState As Object)
            ' The delegate field starts empty, is filled here on first use, and stays set for the
            ' life of the proxy.
            If (Me.UpdateMermaEnviadoaSAPIntegradorOperationCompleted Is Nothing) Then
                Me.UpdateMermaEnviadoaSAPIntegradorOperationCompleted = AddressOf Me.OnUpdateMermaEnviadoaSAPIntegradorOperationCompleted
            End If
            ' Queues the two-argument request. The String reply arrives through
            ' UpdateMermaEnviadoaSAPIntegradorCompleted.
            Me.InvokeAsync("UpdateMermaEnviadoaSAPIntegrador", New Object() {Documento, IDSucursal}, Me.UpdateMermaEnviadoaSAPIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for the status-update call; it only repackages data and never retries
        ''' a failed request.
        ''' </summary>
        Private Sub OnUpdateMermaEnviadoaSAPIntegradorOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing until someone subscribes, and the whole raise
            ' is skipped in that case.
            If (Not (Me.UpdateMermaEnviadoaSAPIntegradorCompletedEvent) Is Nothing) Then
                ' The cast gives typed access to Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Each completed request raises the event at most once, carrying its own
                ' userState.
                RaiseEvent UpdateMermaEnviadoaSAPIntegradorCompleted(Me, New UpdateMermaEnviadoaSAPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorFact", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorFact(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal LogError As String) As String
            ' Five Strings go out in this fixed order: NumFactura, CodCaja, CodApertura,
            ' IDSucursal, then the LogError text. Putting LogError earlier would store the message
            ' in the wrong field on the server.
            Dim results() As Object = Me.Invoke("UpdateLogErrorFact", New Object() {NumFactura, CodCaja, CodApertura, IDSucursal, LogError})
            ' Index 0 holds the method's String return, and it is returned without interpretation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateLogErrorFactAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal LogError As String)
            ' Forwards the five values plus Nothing as state.
            Me.UpdateLogErrorFactAsync(NumFactura, CodCaja, CodApertura, IDSucursal, LogError, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateLogErrorFactAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal LogError As String, ByVal userState As Object)
            ' Creates the callback delegate the first time and reuses it on later calls.
            If (Me.UpdateLogErrorFactOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorFactOperationCompleted = AddressOf Me.OnUpdateLogErrorFactOperationCompleted
            End If
            ' The argument order matches UpdateLogErrorFact so both paths send identical requests.
            Me.InvokeAsync("UpdateLogErrorFact", New Object() {NumFactura, CodCaja, CodApertura, IDSucursal, LogError}, Me.UpdateLogErrorFactOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the invoice error-log call.
        ''' </summary>
        Private Sub OnUpdateLogErrorFactOperationCompleted(ByVal arg As Object)
            ' A missing subscriber means any Error from the call is silently lost.
            If (Not (Me.UpdateLogErrorFactCompletedEvent) Is Nothing) Then
                ' Recovers the framework's completion data from the Object argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed args from the four completion fields and raises the event.
                RaiseEvent UpdateLogErrorFactCompleted(Me, New UpdateLogErrorFactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorNC", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorNC(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal LogError As String) As String
            ' Same layout as UpdateLogErrorFact, with NumNota in first position in place of
            ' NumFactura. Together with the operation name in the attribute, only the position
            ' separates the two kinds of document number.
            Dim results() As Object = Me.Invoke("UpdateLogErrorNC", New Object() {NumNota, CodCaja, CodApertura, IDSucursal, LogError})
            ' The String reply at index 0 is passed back as is.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateLogErrorNCAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal LogError As String)
            ' Forwards Nothing as userState to the full overload.
            Me.UpdateLogErrorNCAsync(NumNota, CodCaja, CodApertura, IDSucursal, LogError, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateLogErrorNCAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal LogError As String, ByVal userState As Object)
            ' Lazy, one-time setup of the completion delegate for this operation.
            If (Me.UpdateLogErrorNCOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorNCOperationCompleted = AddressOf Me.OnUpdateLogErrorNCOperationCompleted
            End If
            ' Non-blocking version of UpdateLogErrorNC using the same five-value array.
            Me.InvokeAsync("UpdateLogErrorNC", New Object() {NumNota, CodCaja, CodApertura, IDSucursal, LogError}, Me.UpdateLogErrorNCOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the InvokeAsync completion into the UpdateLogErrorNCCompleted event.
        ''' </summary>
        Private Sub OnUpdateLogErrorNCOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, nothing runs and the result is discarded.
            If (Not (Me.UpdateLogErrorNCCompletedEvent) Is Nothing) Then
                ' Gives typed access to the callback's Object argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands Results, Error, Cancelled and UserState to the event handlers.
                RaiseEvent UpdateLogErrorNCCompleted(Me, New UpdateLogErrorNCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorCobro", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorCobro(ByVal NumCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal LogError As String) As String
            ' Six Strings, with NumCobro first and NumFactura second, then the same four fields
            ' used by the other log calls. Swapping the first two would attach the error to the
            ' wrong document without any compile error.
            Dim results() As Object = Me.Invoke("UpdateLogErrorCobro", New Object() {NumCobro, NumFactura, CodCaja, CodApertura, IDSucursal, LogError})
            ' Returns the decoded String from the first result slot.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateLogErrorCobroAsync(ByVal NumCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal LogError As String)
            ' Stateless overload that forwards all six values and Nothing.
            Me.UpdateLogErrorCobroAsync(NumCobro, NumFactura, CodCaja, CodApertura, IDSucursal, LogError, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateLogErrorCobroAsync(ByVal NumCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal LogError As String, ByVal userState As Object)
            ' Builds the completion delegate once per proxy instance.
            If (Me.UpdateLogErrorCobroOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorCobroOperationCompleted = AddressOf Me.OnUpdateLogErrorCobroOperationCompleted
            End If
            ' Sends the six-value array in the same order as the blocking call.
            Me.InvokeAsync("UpdateLogErrorCobro", New Object() {NumCobro, NumFactura, CodCaja, CodApertura, IDSucursal, LogError}, Me.UpdateLogErrorCobroOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for UpdateLogErrorCobro.
        ''' </summary>
        Private Sub OnUpdateLogErrorCobroOperationCompleted(ByVal arg As Object)
            ' Skipped entirely when UpdateLogErrorCobroCompleted has no handlers.
            If (Not (Me.UpdateLogErrorCobroCompletedEvent) Is Nothing) Then
                ' Converts the Object argument back to the framework's completion type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome, including any Error, to the typed event arguments.
                RaiseEvent UpdateLogErrorCobroCompleted(Me, New UpdateLogErrorCobroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorAnticipo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorAnticipo(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal LogError As String) As String
            ' NroDoc takes the first position, followed by the four fields shared with the other
            ' log methods.
            Dim results() As Object = Me.Invoke("UpdateLogErrorAnticipo", New Object() {NroDoc, CodCaja, CodApertura, IDSucursal, LogError})
            ' Passes back whatever String the server returned at index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateLogErrorAnticipoAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal LogError As String)
            ' Passes Nothing as state to the full async overload.
            Me.UpdateLogErrorAnticipoAsync(NroDoc, CodCaja, CodApertura, IDSucursal, LogError, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateLogErrorAnticipoAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal LogError As String, ByVal userState As Object)
            ' Creates the delegate on first use and keeps it in the field.
            If (Me.UpdateLogErrorAnticipoOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorAnticipoOperationCompleted = AddressOf Me.OnUpdateLogErrorAnticipoOperationCompleted
            End If
            ' Starts the request in the background with the same five arguments.
            Me.InvokeAsync("UpdateLogErrorAnticipo", New Object() {NroDoc, CodCaja, CodApertura, IDSucursal, LogError}, Me.UpdateLogErrorAnticipoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of UpdateLogErrorAnticipoAsync.
        ''' </summary>
        Private Sub OnUpdateLogErrorAnticipoOperationCompleted(ByVal arg As Object)
            ' Nothing happens when no handler is attached.
            If (Not (Me.UpdateLogErrorAnticipoCompletedEvent) Is Nothing) Then
                ' Turns the callback's Object argument into InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event with the call's original userState.
                RaiseEvent UpdateLogErrorAnticipoCompleted(Me, New UpdateLogErrorAnticipoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionSelectAll() As System.Data.DataSet
            ' Another parameterless call, so the array has zero elements (upper bound -1).
            Dim results() As Object = Me.Invoke("GetParametrizacionSelectAll", New Object(-1) {})
            ' Returns the settings as a DataSet from element 0.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetParametrizacionSelectAllAsync()
            ' Forwards Nothing as userState.
            Me.GetParametrizacionSelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetParametrizacionSelectAllAsync(ByVal userState As Object)
            ' One-time delegate setup shared by every async call to this operation.
            If (Me.GetParametrizacionSelectAllOperationCompleted Is Nothing) Then
                Me.GetParametrizacionSelectAllOperationCompleted = AddressOf Me.OnGetParametrizacionSelectAllOperationCompleted
            End If
            ' The DataSet comes back only through GetParametrizacionSelectAllCompleted.
            Me.InvokeAsync("GetParametrizacionSelectAll", New Object(-1) {}, Me.GetParametrizacionSelectAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the parameterless settings query.
        ''' </summary>
        Private Sub OnGetParametrizacionSelectAllOperationCompleted(ByVal arg As Object)
            ' The DataSet is thrown away if no one listens.
            If (Not (Me.GetParametrizacionSelectAllCompletedEvent) Is Nothing) Then
                ' Casts the callback's Object argument back to its real completion type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args take the raw Results array and expose the DataSet from it.
                RaiseEvent GetParametrizacionSelectAllCompleted(Me, New GetParametrizacionSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListasPrecioBuscadorSelector", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListasPrecioBuscadorSelector() As System.Data.DataSet
            ' Parameterless query; the empty array tells Invoke to send no argument elements.
            Dim results() As Object = Me.Invoke("GetListasPrecioBuscadorSelector", New Object(-1) {})
            ' Casts element 0 to DataSet; any other type throws InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListasPrecioBuscadorSelectorAsync()
            ' Forwards to the overload that accepts userState.
            Me.GetListasPrecioBuscadorSelectorAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListasPrecioBuscadorSelectorAsync(ByVal userState As Object)
            ' Fills the delegate field on first use.
            If (Me.GetListasPrecioBuscadorSelectorOperationCompleted Is Nothing) Then
                Me.GetListasPrecioBuscadorSelectorOperationCompleted = AddressOf Me.OnGetListasPrecioBuscadorSelectorOperationCompleted
            End If
            ' Non-blocking version of GetListasPrecioBuscadorSelector.
            Me.InvokeAsync("GetListasPrecioBuscadorSelector", New Object(-1) {}, Me.GetListasPrecioBuscadorSelectorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the framework's completion callback to the public event.
        ''' </summary>
        Private Sub OnGetListasPrecioBuscadorSelectorOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event and no record of the reply.
            If (Not (Me.GetListasPrecioBuscadorSelectorCompletedEvent) Is Nothing) Then
                ' Recovers the completion data from the Object argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetListasPrecioBuscadorSelectorCompleted once for this request.
                RaiseEvent GetListasPrecioBuscadorSelectorCompleted(Me, New GetListasPrecioBuscadorSelectorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCorreoNotificacion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCorreoNotificacion(ByVal Caso As String) As System.Data.DataSet
            ' Caso is the only argument, so the array has one element. Its value selects which
            ' rows the DataSet returns.
            Dim results() As Object = Me.Invoke("GetCorreoNotificacion", New Object() {Caso})
            ' Returns the DataSet in slot 0, or Nothing if the reply has none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCorreoNotificacionAsync(ByVal Caso As String)
            ' Passes Caso along with Nothing as userState.
            Me.GetCorreoNotificacionAsync(Caso, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCorreoNotificacionAsync(ByVal Caso As String, ByVal userState As Object)
            ' Builds the delegate lazily and reuses it for every later async call.
            If (Me.GetCorreoNotificacionOperationCompleted Is Nothing) Then
                Me.GetCorreoNotificacionOperationCompleted = AddressOf Me.OnGetCorreoNotificacionOperationCompleted
            End If
            ' Sends Caso without waiting for the reply.
            Me.InvokeAsync("GetCorreoNotificacion", New Object() {Caso}, Me.GetCorreoNotificacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetCorreoNotificacionAsync.
        ''' </summary>
        Private Sub OnGetCorreoNotificacionOperationCompleted(ByVal arg As Object)
            ' Skipped when the event has no handlers.
            If (Not (Me.GetCorreoNotificacionCompletedEvent) Is Nothing) Then
                ' Converts the Object argument to access the completion fields.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the outcome and userState on to the typed event arguments.
                RaiseEvent GetCorreoNotificacionCompleted(Me, New GetCorreoNotificacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CrearInsuficiencia", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CrearInsuficiencia(ByVal IdSucursal As String, ByVal Sucursal As String, ByVal Almacen As String, ByVal Articulo As String, ByVal Descripcion As String, ByVal Cantidad As Decimal, ByVal Existencia As Decimal, ByVal Diferencia As Decimal, ByVal Fecha As Date) As String
            ' The nine values are boxed into an Object array in parameter order, with five Strings
            ' followed by three Decimals and a Date. For example, a Cantidad of 2.5D is written as
            ' the decimal text 2.5. Fecha is turned into XML by the serializer, so its DateTime
            ' Kind affects the time-zone part that gets sent.
            Dim results() As Object = Me.Invoke("CrearInsuficiencia", New Object() {IdSucursal, Sucursal, Almacen, Articulo, Descripcion, Cantidad, Existencia, Diferencia, Fecha})
            ' Returns the String reply from index 0 without inspecting it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CrearInsuficienciaAsync(ByVal IdSucursal As String, ByVal Sucursal As String, ByVal Almacen As String, ByVal Articulo As String, ByVal Descripcion As String, ByVal Cantidad As Decimal, ByVal Existencia As Decimal, ByVal Diferencia As Decimal, ByVal Fecha As Date)
            ' Forwards all nine values and Nothing as userState.
            Me.CrearInsuficienciaAsync(IdSucursal, Sucursal, Almacen, Articulo, Descripcion, Cantidad, Existencia, Diferencia, Fecha, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CrearInsuficienciaAsync(ByVal IdSucursal As String, ByVal Sucursal As String, ByVal Almacen As String, ByVal Articulo As String, ByVal Descripcion As String, ByVal Cantidad As Decimal, ByVal Existencia As Decimal, ByVal Diferencia As Decimal, ByVal Fecha As Date, ByVal userState As Object)
            ' The delegate is created once and reused for every later request.
            If (Me.CrearInsuficienciaOperationCompleted Is Nothing) Then
                Me.CrearInsuficienciaOperationCompleted = AddressOf Me.OnCrearInsuficienciaOperationCompleted
            End If
            ' The argument order must stay the same as in CrearInsuficiencia, because swapping the
            ' three Decimal values would compile without error.
            Me.InvokeAsync("CrearInsuficiencia", New Object() {IdSucursal, Sucursal, Almacen, Articulo, Descripcion, Cantidad, Existencia, Diferencia, Fecha}, Me.CrearInsuficienciaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for CrearInsuficienciaAsync.
        ''' </summary>
        Private Sub OnCrearInsuficienciaOperationCompleted(ByVal arg As Object)
            ' The result is dropped if no handler is attached.
            If (Not (Me.CrearInsuficienciaCompletedEvent) Is Nothing) Then
                ' Casts the untyped callback argument back to its completion type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event carrying Results, Error, Cancelled and UserState.
                RaiseEvent CrearInsuficienciaCompleted(Me, New CrearInsuficienciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAlmacenSAPB1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlmacenSAPB1() As String
            ' Parameterless call whose reply is a String, not a DataSet.
            Dim results() As Object = Me.Invoke("GetAlmacenSAPB1", New Object(-1) {})
            ' Returns the decoded String, or Nothing if the reply is empty.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAlmacenSAPB1Async()
            ' Forwards Nothing as userState.
            Me.GetAlmacenSAPB1Async(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAlmacenSAPB1Async(ByVal userState As Object)
            ' First async use fills the delegate field, and later calls reuse it.
            If (Me.GetAlmacenSAPB1OperationCompleted Is Nothing) Then
                Me.GetAlmacenSAPB1OperationCompleted = AddressOf Me.OnGetAlmacenSAPB1OperationCompleted
            End If
            ' Starts the request; the String arrives through GetAlmacenSAPB1Completed.
            Me.InvokeAsync("GetAlmacenSAPB1", New Object(-1) {}, Me.GetAlmacenSAPB1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetAlmacenSAPB1Async.
        ''' </summary>
        Private Sub OnGetAlmacenSAPB1OperationCompleted(ByVal arg As Object)
            ' Nothing is raised when the event has no subscribers.
            If (Not (Me.GetAlmacenSAPB1CompletedEvent) Is Nothing) Then
                ' Converts the callback's Object argument back to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the outcome to the typed event arguments.
                RaiseEvent GetAlmacenSAPB1Completed(Me, New GetAlmacenSAPB1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarAlmacenSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarAlmacenSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' The whole DataSet is sent as the single argument and serialized into the request, so
            ' a large DataSet makes the request equally large.
            Dim results() As Object = Me.Invoke("SincronizarAlmacenSAPB1All", New Object() {Datos})
            ' Returns the server's String reply from index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SincronizarAlmacenSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            ' Forwards Datos and Nothing as userState.
            Me.SincronizarAlmacenSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SincronizarAlmacenSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Sets up the completion delegate on first use.
            If (Me.SincronizarAlmacenSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarAlmacenSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarAlmacenSAPB1AllOperationCompleted
            End If
            ' The DataSet is serialized when the request is sent, so changes made to it after this
            ' call may or may not be included.
            Me.InvokeAsync("SincronizarAlmacenSAPB1All", New Object() {Datos}, Me.SincronizarAlmacenSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for the DataSet upload.
        ''' </summary>
        Private Sub OnSincronizarAlmacenSAPB1AllOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when there is no listener.
            If (Not (Me.SincronizarAlmacenSAPB1AllCompletedEvent) Is Nothing) Then
                ' Recovers the typed completion data from the Object argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises SincronizarAlmacenSAPB1AllCompleted with the call's userState.
                RaiseEvent SincronizarAlmacenSAPB1AllCompleted(Me, New SincronizarAlmacenSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBancosSAPAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBancosSAPAll() As String
            ' Parameterless call that returns a String, so the argument array is empty.
            Dim results() As Object = Me.Invoke("GetBancosSAPAll", New Object(-1) {})
            ' Element 0 is cast to String and returned.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBancosSAPAllAsync()
            ' Forwards to the overload that takes userState, passing Nothing.
            Me.GetBancosSAPAllAsync(Nothing)
        End Sub
        
    End Class
    
End Namespace
