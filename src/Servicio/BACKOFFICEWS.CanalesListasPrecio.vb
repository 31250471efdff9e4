' Client-side SOAP calls for CanalDeVenta, MedioDeEnvio and ListaPrecio operations, each offered
' as a blocking function, two Async subs and a private completion handler. The blocking function
' passes its arguments to the inherited Invoke, which builds a document/literal wrapped request
' and returns the response values; the first of these is cast to the function's return type. The
' Async subs go through InvokeAsync with a callback delegate cached in a per-operation field. That
' callback wraps the InvokeCompletedEventArgs in the operation's own args type and raises the
' matching Completed event. A caller must attach a handler to that event before starting an Async
' call, or the response is dropped.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextIdCanalDeVenta", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextIdCanalDeVenta() As String
            ' Invoke finds the SOAP settings by the .NET method name passed as its first argument,
            ' so this string must stay equal to the enclosing function's name. New Object(-1) {}
            ' has upper bound -1, so it is a zero-length array and the request carries no
            ' parameters. A SOAP fault or transport error is thrown from Invoke, so the Return
            ' below is never reached in those cases.
            Dim results() As Object = Me.Invoke("GetNextIdCanalDeVenta", New Object(-1) {})
            ' Index 0 holds the service's return value, and any out values would follow it; this
            ' operation has none. A nil result element gives Nothing, which CType passes through
            ' as a null String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextIdCanalDeVentaAsync()
            ' This overload passes Nothing as userState, so the completed event's UserState is
            ' Nothing and gives no way to tell several concurrent calls apart.
            Me.GetNextIdCanalDeVentaAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNextIdCanalDeVentaAsync(ByVal userState As Object)
            ' The callback delegate is created on the first Async call only and kept in this
            ' field, so every later call reuses the same instance.
            If (Me.GetNextIdCanalDeVentaOperationCompleted Is Nothing) Then
                Me.GetNextIdCanalDeVentaOperationCompleted = AddressOf Me.OnGetNextIdCanalDeVentaOperationCompleted
            End If
            ' InvokeAsync returns at once. When the response arrives, the cached delegate runs,
            ' posted through the synchronization context captured at this call when one exists,
            ' such as a forms UI thread. Errors are not thrown here; they come back in the Error
            ' property of the callback argument.
            Me.InvokeAsync("GetNextIdCanalDeVenta", New Object(-1) {}, Me.GetNextIdCanalDeVentaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The signature takes Object because InvokeAsync expects a SendOrPostCallback delegate,
        ''' which has that shape.
        ''' </summary>
        Private Sub OnGetNextIdCanalDeVentaOperationCompleted(ByVal arg As Object)
            ' GetNextIdCanalDeVentaCompletedEvent is the hidden backing field VB creates for the
            ' GetNextIdCanalDeVentaCompleted event. When no handler is attached it is Nothing, so
            ' building the args is skipped and the response is discarded.
            If (Not (Me.GetNextIdCanalDeVentaCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast holds
                ' for calls started by the Async sub above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler runs on the thread the callback was posted to. Handlers should test
                ' Error and Cancelled first, because a failed call reports its exception there
                ' instead of response values.
                RaiseEvent GetNextIdCanalDeVentaCompleted(Me, New GetNextIdCanalDeVentaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCanalDeVentaById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCanalDeVentaById(ByVal CodigoCanal As String) As DataSet
            ' With the Wrapped parameter style, the request element for CodigoCanal is named after
            ' this parameter. Renaming the parameter therefore changes the message the service
            ' receives.
            Dim results() As Object = Me.Invoke("GetCanalDeVentaById", New Object() {CodigoCanal})
            ' A DataSet result is rebuilt here from the XML in the response. If the result element
            ' is nil, CType yields Nothing, so callers should check for it before reading Tables.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCanalDeVentaByIdAsync(ByVal CodigoCanal As String)
            ' This forwards to the two-argument overload with a Nothing state, so both overloads
            ' share one cached callback and one Completed event.
            Me.GetCanalDeVentaByIdAsync(CodigoCanal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCanalDeVentaByIdAsync(ByVal CodigoCanal As String, ByVal userState As Object)
            ' The check means the AddressOf delegate is built only once per proxy instance,
            ' whichever overload is called first.
            If (Me.GetCanalDeVentaByIdOperationCompleted Is Nothing) Then
                Me.GetCanalDeVentaByIdOperationCompleted = AddressOf Me.OnGetCanalDeVentaByIdOperationCompleted
            End If
            ' InvokeAsync looks up the SOAP settings under the synchronous function's name,
            ' "GetCanalDeVentaById". That is why this Sub needs no attribute of its own, and why
            ' its argument array must match the function's parameters in count and order.
            Me.InvokeAsync("GetCanalDeVentaById", New Object() {CodigoCanal}, Me.GetCanalDeVentaByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCanalDeVentaByIdOperationCompleted(ByVal arg As Object)
            ' With no subscriber the call still completes, but its DataSet is dropped here.
            If (Not (Me.GetCanalDeVentaByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This is the only point where the DataSet result reaches caller code on the async
                ' path.
                RaiseEvent GetCanalDeVentaByIdCompleted(Me, New GetCanalDeVentaByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertarUpdateCanalDeVenta", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertarUpdateCanalDeVenta(ByVal CodigoCanal As String, ByVal Descripcion As String, ByVal Bloqueado As Boolean, ByVal usuario As String) As String
            ' Invoke pairs array items with the function's parameters by position, so the order
            ' CodigoCanal, Descripcion, Bloqueado, usuario must match the declaration. Bloqueado
            ' is boxed and written as an xsd:boolean value.
            Dim results() As Object = Me.Invoke("InsertarUpdateCanalDeVenta", New Object() {CodigoCanal, Descripcion, Bloqueado, usuario})
            ' The proxy does not interpret the returned text. Whether the insert or update
            ' succeeded can only be judged by the caller from that string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertarUpdateCanalDeVentaAsync(ByVal CodigoCanal As String, ByVal Descripcion As String, ByVal Bloqueado As Boolean, ByVal usuario As String)
            ' Every argument is forwarded unchanged; only the state is fixed to Nothing.
            Me.InsertarUpdateCanalDeVentaAsync(CodigoCanal, Descripcion, Bloqueado, usuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertarUpdateCanalDeVentaAsync(ByVal CodigoCanal As String, ByVal Descripcion As String, ByVal Bloqueado As Boolean, ByVal usuario As String, ByVal userState As Object)
            ' The first Async call on this proxy stores the delegate, and later calls skip
            ' creating it.
            If (Me.InsertarUpdateCanalDeVentaOperationCompleted Is Nothing) Then
                Me.InsertarUpdateCanalDeVentaOperationCompleted = AddressOf Me.OnInsertarUpdateCanalDeVentaOperationCompleted
            End If
            ' This array must match the synchronous call's array item for item, because both are
            ' serialized against the same method description.
            Me.InvokeAsync("InsertarUpdateCanalDeVenta", New Object() {CodigoCanal, Descripcion, Bloqueado, usuario}, Me.InsertarUpdateCanalDeVentaOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertarUpdateCanalDeVentaOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, a failure reported by the service also goes unnoticed on
            ' the async path.
            If (Not (Me.InsertarUpdateCanalDeVentaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Whatever string the service returned travels inside the new args object to the
                ' handler.
                RaiseEvent InsertarUpdateCanalDeVentaCompleted(Me, New InsertarUpdateCanalDeVentaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteCanalDeVenta", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteCanalDeVenta(ByVal CodigoCanal As String) As String
            ' This sends a single CodigoCanal element. Any confirmation or error message comes
            ' back as text and is not raised as an exception unless the service returns a SOAP
            ' fault.
            Dim results() As Object = Me.Invoke("DeleteCanalDeVenta", New Object() {CodigoCanal})
            ' A nil result becomes Nothing, so a caller comparing the text should allow for that.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteCanalDeVentaAsync(ByVal CodigoCanal As String)
            ' This is the state-less form; to cancel a specific call through CancelAsync, use the
            ' overload that takes a userState.
            Me.DeleteCanalDeVentaAsync(CodigoCanal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteCanalDeVentaAsync(ByVal CodigoCanal As String, ByVal userState As Object)
            ' Sharing the cached delegate across calls is harmless, because the state that tells
            ' calls apart travels in userState, not in the delegate.
            If (Me.DeleteCanalDeVentaOperationCompleted Is Nothing) Then
                Me.DeleteCanalDeVentaOperationCompleted = AddressOf Me.OnDeleteCanalDeVentaOperationCompleted
            End If
            ' The userState given here is handed back as UserState in the completed args.
            Me.InvokeAsync("DeleteCanalDeVenta", New Object() {CodigoCanal}, Me.DeleteCanalDeVentaOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteCanalDeVentaOperationCompleted(ByVal arg As Object)
            ' This tests the hidden field behind DeleteCanalDeVentaCompleted, not the event
            ' itself, which VB cannot compare to Nothing directly.
            If (Not (Me.DeleteCanalDeVentaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Error, Cancelled and UserState values come straight from InvokeAsync's
                ' result and are not altered here.
                RaiseEvent DeleteCanalDeVentaCompleted(Me, New DeleteCanalDeVentaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextIdMedioDeEnvio", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextIdMedioDeEnvio() As String
            ' This is a parameterless request like GetNextIdCanalDeVenta, but it targets the
            ' MedioDeEnvio operation named in the string.
            Dim results() As Object = Me.Invoke("GetNextIdMedioDeEnvio", New Object(-1) {})
            ' The next identifier is returned as a String, so any numeric meaning is left to the
            ' caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextIdMedioDeEnvioAsync()
            ' This forwards with a Nothing state.
            Me.GetNextIdMedioDeEnvioAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNextIdMedioDeEnvioAsync(ByVal userState As Object)
            ' The per-operation field keeps this callback separate from the CanalDeVenta ones, so
            ' the two Completed events never cross.
            If (Me.GetNextIdMedioDeEnvioOperationCompleted Is Nothing) Then
                Me.GetNextIdMedioDeEnvioOperationCompleted = AddressOf Me.OnGetNextIdMedioDeEnvioOperationCompleted
            End If
            ' The empty Object(-1) array again means no request parameters.
            Me.InvokeAsync("GetNextIdMedioDeEnvio", New Object(-1) {}, Me.GetNextIdMedioDeEnvioOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextIdMedioDeEnvioOperationCompleted(ByVal arg As Object)
            ' The response is discarded when GetNextIdMedioDeEnvioCompleted has no subscriber.
            If (Not (Me.GetNextIdMedioDeEnvioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The new args object wraps the same four values taken from invokeArgs.
                RaiseEvent GetNextIdMedioDeEnvioCompleted(Me, New GetNextIdMedioDeEnvioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMedioDeEnvioById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMedioDeEnvioById(ByVal CodigoCanal As String) As DataSet
            ' The key is sent in an element named CodigoCanal, taken from this function's
            ' parameter name, even though the lookup is for a MedioDeEnvio. The service must
            ' expect that element name.
            Dim results() As Object = Me.Invoke("GetMedioDeEnvioById", New Object() {CodigoCanal})
            ' CType returns Nothing when the response has no DataSet.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMedioDeEnvioByIdAsync(ByVal CodigoCanal As String)
            ' This uses the same CodigoCanal parameter name as the synchronous function.
            Me.GetMedioDeEnvioByIdAsync(CodigoCanal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMedioDeEnvioByIdAsync(ByVal CodigoCanal As String, ByVal userState As Object)
            ' The delegate is created once and then reused.
            If (Me.GetMedioDeEnvioByIdOperationCompleted Is Nothing) Then
                Me.GetMedioDeEnvioByIdOperationCompleted = AddressOf Me.OnGetMedioDeEnvioByIdOperationCompleted
            End If
            ' The single-item array mirrors the one in GetMedioDeEnvioById.
            Me.InvokeAsync("GetMedioDeEnvioById", New Object() {CodigoCanal}, Me.GetMedioDeEnvioByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMedioDeEnvioByIdOperationCompleted(ByVal arg As Object)
            ' Building the args is skipped when no handler listens.
            If (Not (Me.GetMedioDeEnvioByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet reaches the handler only through these args.
                RaiseEvent GetMedioDeEnvioByIdCompleted(Me, New GetMedioDeEnvioByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertarUpdateMedioDeEnvio", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertarUpdateMedioDeEnvio(ByVal CodigoCanal As String, ByVal Descripcion As String, ByVal Bloqueado As Boolean, ByVal usuario As String) As String
            ' As with GetMedioDeEnvioById, the first element goes out as CodigoCanal. The four
            ' items are matched to parameters by position, so their order must follow the
            ' declaration.
            Dim results() As Object = Me.Invoke("InsertarUpdateMedioDeEnvio", New Object() {CodigoCanal, Descripcion, Bloqueado, usuario})
            ' The service's reply text is returned uninterpreted.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertarUpdateMedioDeEnvioAsync(ByVal CodigoCanal As String, ByVal Descripcion As String, ByVal Bloqueado As Boolean, ByVal usuario As String)
            ' This forwards all four values and a Nothing state.
            Me.InsertarUpdateMedioDeEnvioAsync(CodigoCanal, Descripcion, Bloqueado, usuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertarUpdateMedioDeEnvioAsync(ByVal CodigoCanal As String, ByVal Descripcion As String, ByVal Bloqueado As Boolean, ByVal usuario As String, ByVal userState As Object)
            ' The cached delegate is shared by every InsertarUpdateMedioDeEnvioAsync call on this
            ' instance.
            If (Me.InsertarUpdateMedioDeEnvioOperationCompleted Is Nothing) Then
                Me.InsertarUpdateMedioDeEnvioOperationCompleted = AddressOf Me.OnInsertarUpdateMedioDeEnvioOperationCompleted
            End If
            ' These array items must match those of the synchronous call exactly.
            Me.InvokeAsync("InsertarUpdateMedioDeEnvio", New Object() {CodigoCanal, Descripcion, Bloqueado, usuario}, Me.InsertarUpdateMedioDeEnvioOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertarUpdateMedioDeEnvioOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the outcome of the insert or update is lost on the async path.
            If (Not (Me.InsertarUpdateMedioDeEnvioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the reply text together with the error and cancel flags.
                RaiseEvent InsertarUpdateMedioDeEnvioCompleted(Me, New InsertarUpdateMedioDeEnvioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteMedioDeEnvio", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteMedioDeEnvio(ByVal CodigoCanal As String) As String
            ' This sends one CodigoCanal element to the DeleteMedioDeEnvio operation, and the
            ' result is returned as text.
            Dim results() As Object = Me.Invoke("DeleteMedioDeEnvio", New Object() {CodigoCanal})
            ' A nil reply becomes Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteMedioDeEnvioAsync(ByVal CodigoCanal As String)
            ' This forwards with a Nothing state.
            Me.DeleteMedioDeEnvioAsync(CodigoCanal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteMedioDeEnvioAsync(ByVal CodigoCanal As String, ByVal userState As Object)
            ' The delegate is created lazily, as in the other operations.
            If (Me.DeleteMedioDeEnvioOperationCompleted Is Nothing) Then
                Me.DeleteMedioDeEnvioOperationCompleted = AddressOf Me.OnDeleteMedioDeEnvioOperationCompleted
            End If
            ' The userState passed here comes back unchanged in the completed args.
            Me.InvokeAsync("DeleteMedioDeEnvio", New Object() {CodigoCanal}, Me.DeleteMedioDeEnvioOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteMedioDeEnvioOperationCompleted(ByVal arg As Object)
            ' The completed args are built only when a handler is attached.
            If (Not (Me.DeleteMedioDeEnvioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises DeleteMedioDeEnvioCompleted on the posted callback's thread.
                RaiseEvent DeleteMedioDeEnvioCompleted(Me, New DeleteMedioDeEnvioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListasDePrecioVenta", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListasDePrecioVenta() As DataSet
            ' No arguments are sent; the whole result comes back as one DataSet, which the service
            ' defines.
            Dim results() As Object = Me.Invoke("GetListasDePrecioVenta", New Object(-1) {})
            ' Nothing is returned when the result element is nil.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListasDePrecioVentaAsync()
            ' This forwards with a Nothing state.
            Me.GetListasDePrecioVentaAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListasDePrecioVentaAsync(ByVal userState As Object)
            ' This caches the callback for GetListasDePrecioVenta.
            If (Me.GetListasDePrecioVentaOperationCompleted Is Nothing) Then
                Me.GetListasDePrecioVentaOperationCompleted = AddressOf Me.OnGetListasDePrecioVentaOperationCompleted
            End If
            ' The call is parameterless, like its synchronous twin.
            Me.InvokeAsync("GetListasDePrecioVenta", New Object(-1) {}, Me.GetListasDePrecioVentaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListasDePrecioVentaOperationCompleted(ByVal arg As Object)
            ' The DataSet is dropped if no handler is attached.
            If (Not (Me.GetListasDePrecioVentaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should read the DataSet only after checking Error and Cancelled.
                RaiseEvent GetListasDePrecioVentaCompleted(Me, New GetListasDePrecioVentaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListasDePrecioSAPB1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListasDePrecioSAPB1() As DataSet
            ' This is a parameterless call that returns a DataSet, dispatched under the name
            ' GetListasDePrecioSAPB1.
            Dim results() As Object = Me.Invoke("GetListasDePrecioSAPB1", New Object(-1) {})
            ' The cast passes Nothing through for an empty reply.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListasDePrecioSAPB1Async()
            ' This forwards with a Nothing state.
            Me.GetListasDePrecioSAPB1Async(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListasDePrecioSAPB1Async(ByVal userState As Object)
            ' The delegate is created on first use only.
            If (Me.GetListasDePrecioSAPB1OperationCompleted Is Nothing) Then
                Me.GetListasDePrecioSAPB1OperationCompleted = AddressOf Me.OnGetListasDePrecioSAPB1OperationCompleted
            End If
            ' The empty array means no request parameters.
            Me.InvokeAsync("GetListasDePrecioSAPB1", New Object(-1) {}, Me.GetListasDePrecioSAPB1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListasDePrecioSAPB1OperationCompleted(ByVal arg As Object)
            ' Building the args is skipped when no handler listens.
            If (Not (Me.GetListasDePrecioSAPB1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args wrap the values reported by InvokeAsync.
                RaiseEvent GetListasDePrecioSAPB1Completed(Me, New GetListasDePrecioSAPB1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListasPrecioBuscadorSelector", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListasPrecioBuscadorSelector() As DataSet
            ' This is a parameterless call; the DataSet's tables and columns come from the
            ' service, not from this proxy.
            Dim results() As Object = Me.Invoke("GetListasPrecioBuscadorSelector", New Object(-1) {})
            ' The result can be Nothing.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListasPrecioBuscadorSelectorAsync()
            ' This forwards with a Nothing state.
            Me.GetListasPrecioBuscadorSelectorAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListasPrecioBuscadorSelectorAsync(ByVal userState As Object)
            ' This field caches the GetListasPrecioBuscadorSelector callback.
            If (Me.GetListasPrecioBuscadorSelectorOperationCompleted Is Nothing) Then
                Me.GetListasPrecioBuscadorSelectorOperationCompleted = AddressOf Me.OnGetListasPrecioBuscadorSelectorOperationCompleted
            End If
            ' The call is asynchronous and takes no parameters.
            Me.InvokeAsync("GetListasPrecioBuscadorSelector", New Object(-1) {}, Me.GetListasPrecioBuscadorSelectorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListasPrecioBuscadorSelectorOperationCompleted(ByVal arg As Object)
            ' The response is dropped when no handler is attached.
            If (Not (Me.GetListasPrecioBuscadorSelectorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the DataSet together with the error and cancel flags.
                RaiseEvent GetListasPrecioBuscadorSelectorCompleted(Me, New GetListasPrecioBuscadorSelectorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextCodListaPrecio", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextCodListaPrecio() As String
            ' This returns the next ListaPrecio code as text, exactly as the service sent it.
            Dim results() As Object = Me.Invoke("GetNextCodListaPrecio", New Object(-1) {})
            ' A nil reply becomes Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextCodListaPrecioAsync()
            ' This forwards with a Nothing state.
            Me.GetNextCodListaPrecioAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNextCodListaPrecioAsync(ByVal userState As Object)
            ' The delegate is created once per instance.
            If (Me.GetNextCodListaPrecioOperationCompleted Is Nothing) Then
                Me.GetNextCodListaPrecioOperationCompleted = AddressOf Me.OnGetNextCodListaPrecioOperationCompleted
            End If
            ' No parameters are sent.
            Me.InvokeAsync("GetNextCodListaPrecio", New Object(-1) {}, Me.GetNextCodListaPrecioOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextCodListaPrecioOperationCompleted(ByVal arg As Object)
            ' Building the args is skipped without a subscriber.
            If (Not (Me.GetNextCodListaPrecioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The code string reaches the handler inside these args.
                RaiseEvent GetNextCodListaPrecioCompleted(Me, New GetNextCodListaPrecioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaPrecioDefault", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaPrecioDefault() As DataSet
            ' This is a parameterless request whose DataSet comes back from GetListaPrecioDefault.
            Dim results() As Object = Me.Invoke("GetListaPrecioDefault", New Object(-1) {})
            ' Nothing is returned for an empty reply.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListaPrecioDefaultAsync()
            ' This forwards with a Nothing state.
            Me.GetListaPrecioDefaultAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListaPrecioDefaultAsync(ByVal userState As Object)
            ' The callback is cached on the first call.
            If (Me.GetListaPrecioDefaultOperationCompleted Is Nothing) Then
                Me.GetListaPrecioDefaultOperationCompleted = AddressOf Me.OnGetListaPrecioDefaultOperationCompleted
            End If
            ' The empty array means no request parameters.
            Me.InvokeAsync("GetListaPrecioDefault", New Object(-1) {}, Me.GetListaPrecioDefaultOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListaPrecioDefaultOperationCompleted(ByVal arg As Object)
            ' The response is discarded when no handler is attached.
            If (Not (Me.GetListaPrecioDefaultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the DataSet and the status values.
                RaiseEvent GetListaPrecioDefaultCompleted(Me, New GetListaPrecioDefaultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdate_ListaPrecio", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdate_ListaPrecio(ByVal CodigoListaPrecio As String, ByVal NombreListaPrecio As String, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal CodListaBase As String, ByVal Factor As Decimal, ByVal CodMonedaPrimaria As String, ByVal Bloqueado As Boolean, ByVal PermiteVenta As Boolean) As String
            ' The ten values are matched to parameters by position, so the array order must follow
            ' the declaration. FechaCreacion and FechaModificacion are value types, so an unset
            ' Date is sent as DateTime.MinValue rather than omitted. Factor goes out as an
            ' xsd:decimal text value, so a Factor of 1.15 arrives as the digits 1.15 with no
            ' binary rounding.
            Dim results() As Object = Me.Invoke("CreateUpdate_ListaPrecio", New Object() {CodigoListaPrecio, NombreListaPrecio, FechaCreacion, FechaModificacion, Usuario, CodListaBase, Factor, CodMonedaPrimaria, Bloqueado, PermiteVenta})
            ' The service's reply text is returned uninterpreted.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdate_ListaPrecioAsync(ByVal CodigoListaPrecio As String, ByVal NombreListaPrecio As String, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal CodListaBase As String, ByVal Factor As Decimal, ByVal CodMonedaPrimaria As String, ByVal Bloqueado As Boolean, ByVal PermiteVenta As Boolean)
            ' This forwards all ten values and a Nothing state.
            Me.CreateUpdate_ListaPrecioAsync(CodigoListaPrecio, NombreListaPrecio, FechaCreacion, FechaModificacion, Usuario, CodListaBase, Factor, CodMonedaPrimaria, Bloqueado, PermiteVenta, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdate_ListaPrecioAsync(ByVal CodigoListaPrecio As String, ByVal NombreListaPrecio As String, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal CodListaBase As String, ByVal Factor As Decimal, ByVal CodMonedaPrimaria As String, ByVal Bloqueado As Boolean, ByVal PermiteVenta As Boolean, ByVal userState As Object)
            ' The delegate is created once and then reused.
            If (Me.CreateUpdate_ListaPrecioOperationCompleted Is Nothing) Then
                Me.CreateUpdate_ListaPrecioOperationCompleted = AddressOf Me.OnCreateUpdate_ListaPrecioOperationCompleted
            End If
            ' This array must list the same ten items in the same order as the synchronous call.
            Me.InvokeAsync("CreateUpdate_ListaPrecio", New Object() {CodigoListaPrecio, NombreListaPrecio, FechaCreacion, FechaModificacion, Usuario, CodListaBase, Factor, CodMonedaPrimaria, Bloqueado, PermiteVenta}, Me.CreateUpdate_ListaPrecioOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdate_ListaPrecioOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the result of the create or update is lost.
            If (Not (Me.CreateUpdate_ListaPrecioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply text, error, cancel flag and state are handed to the handler.
                RaiseEvent CreateUpdate_ListaPrecioCompleted(Me, New CreateUpdate_ListaPrecioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaPrecioById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaPrecioById(ByVal CodigoListaPrecio As String) As DataSet
            ' The request element is named CodigoListaPrecio after this parameter, in the Wrapped
            ' style used throughout.
            Dim results() As Object = Me.Invoke("GetListaPrecioById", New Object() {CodigoListaPrecio})
            ' CType yields Nothing when no DataSet is returned.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListaPrecioByIdAsync(ByVal CodigoListaPrecio As String)
            ' This forwards with a Nothing state.
            Me.GetListaPrecioByIdAsync(CodigoListaPrecio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListaPrecioByIdAsync(ByVal CodigoListaPrecio As String, ByVal userState As Object)
            ' The callback is cached on first use.
            If (Me.GetListaPrecioByIdOperationCompleted Is Nothing) Then
                Me.GetListaPrecioByIdOperationCompleted = AddressOf Me.OnGetListaPrecioByIdOperationCompleted
            End If
            ' This single-item array must match the one in GetListaPrecioById.
            Me.InvokeAsync("GetListaPrecioById", New Object() {CodigoListaPrecio}, Me.GetListaPrecioByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListaPrecioByIdOperationCompleted(ByVal arg As Object)
            ' Building the args is skipped when no handler listens.
            If (Not (Me.GetListaPrecioByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet for the requested ListaPrecio reaches the handler here.
                RaiseEvent GetListaPrecioByIdCompleted(Me, New GetListaPrecioByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
