' Calls remote SOAP operations that read, create and annul withholding records and supplier
' payments, passing data as DataSets and strings. Each operation gets three kinds of member. A
' synchronous method packs its arguments into an object array in parameter order, hands it to the
' inherited Invoke, and casts element 0 of the reply. An asynchronous pair caches a completion
' delegate in a field, starts InvokeAsync with the caller's userState, and lets a private
' On...Completed handler wrap the base class's completion data in a typed args object and raise
' the matching Completed event. Callers must subscribe to that event before starting an
' asynchronous call, or its result is dropped.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' This is the completion callback given to InvokeAsync for GetListadoAnticiposPorCaja. The
        ''' base class calls it with an InvokeCompletedEventArgs boxed as Object, so the cast below
        ''' matches what the base class passes for calls it completes.
        ''' </summary>
        Private Sub OnGetListadoAnticiposPorCajaOperationCompleted(ByVal arg As Object)
            ' GetListadoAnticiposPorCajaCompletedEvent is the hidden delegate field that Visual
            ' Basic creates for the event. Testing it for Nothing skips building an args object
            ' that nobody would receive.
            If (Not (Me.GetListadoAnticiposPorCajaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. When Error is
                ' set or Cancelled is true, Results carries no usable return value, so handlers
                ' need to look at those two first.
                RaiseEvent GetListadoAnticiposPorCajaCompleted(Me, New GetListadoAnticiposPorCajaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first argument is the SOAPAction sent with each request. Literal use with Wrapped
        ''' parameters writes NroDoc and TipoDoc as child elements of a wrapper named after the
        ''' operation, in the request namespace given here. The server matches those elements by
        ''' name, so renaming a parameter changes the message it receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetComprobantesIVA_RelacionadosByNroDocumentos", _
                    RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComprobantesIVA_RelacionadosByNroDocumentos(ByVal NroDoc As String, ByVal TipoDoc As String) As System.Data.DataSet
            ' Invoke serializes the arguments in array order, posts the request and blocks the
            ' calling thread until the reply arrives or the inherited Timeout elapses. A SOAP
            ' fault returned by the server is thrown here as a SoapException instead of being
            ' returned.
            Dim results() As Object = Me.Invoke("GetComprobantesIVA_RelacionadosByNroDocumentos", New Object() {NroDoc, TipoDoc})
            ' Element 0 of results is the operation's return value; any out parameters would
            ' follow it. A nil element in the reply gives Nothing, which CType passes through, so
            ' callers must allow for a missing DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetComprobantesIVA_RelacionadosByNroDocumentosAsync(ByVal NroDoc As String, ByVal TipoDoc As String)
            ' This convenience overload forwards with Nothing as userState, so the Completed
            ' handler gets no caller token to tell this call apart from others.
            Me.GetComprobantesIVA_RelacionadosByNroDocumentosAsync(NroDoc, TipoDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetComprobantesIVA_RelacionadosByNroDocumentosAsync(ByVal NroDoc As String, ByVal TipoDoc As String, ByVal userState As Object)
            ' The callback delegate is created only on the first asynchronous call and kept in a
            ' field, so every later call reuses the same instance.
            If (Me.GetComprobantesIVA_RelacionadosByNroDocumentosOperationCompleted Is Nothing) Then
                Me.GetComprobantesIVA_RelacionadosByNroDocumentosOperationCompleted = AddressOf Me.OnGetComprobantesIVA_RelacionadosByNroDocumentosOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class captures the current synchronization
            ' context and later posts the stored callback through it, so a call started on a UI
            ' thread raises its Completed event on that thread. The userState passed here is also
            ' the token that CancelAsync uses to cancel this call.
            Me.InvokeAsync("GetComprobantesIVA_RelacionadosByNroDocumentos", New Object() {NroDoc, TipoDoc}, Me.GetComprobantesIVA_RelacionadosByNroDocumentosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous GetComprobantesIVA_RelacionadosByNroDocumentos call ends,
        ''' whether it succeeded, failed or was cancelled. It converts the generic completion data
        ''' into the typed args that subscribers read.
        ''' </summary>
        Private Sub OnGetComprobantesIVA_RelacionadosByNroDocumentosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetComprobantesIVA_RelacionadosByNroDocumentosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args take the same four values in the same order as the base
                ' InvokeCompletedEventArgs, so an error from the server reaches subscribers
                ' through Error instead of being thrown.
                RaiseEvent GetComprobantesIVA_RelacionadosByNroDocumentosCompleted(Me, New GetComprobantesIVA_RelacionadosByNroDocumentosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The RequestNamespace literal is split over two lines with &amp;. The two pieces join
        ''' into the same string as ResponseNamespace. Editing only one half would send requests in
        ''' a namespace that no longer matches the response namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetComprobantesRetencionISLR_All", RequestNamespace:="h" & _ 
                    "ttp://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComprobantesRetencionISLR_All() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, because an upper bound of -1 gives no
            ' elements. This is how an operation without parameters is invoked, and the request
            ' wrapper element is sent empty.
            Dim results() As Object = Me.Invoke("GetComprobantesRetencionISLR_All", New Object(-1) {})
            ' The whole result set comes back as one DataSet, built by deserializing the schema
            ' and rows carried in the reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetComprobantesRetencionISLR_AllAsync()
            ' Forwards with a Nothing userState, so several of these calls started this way carry
            ' no token to tell their completions apart.
            Me.GetComprobantesRetencionISLR_AllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetComprobantesRetencionISLR_AllAsync(ByVal userState As Object)
            ' The delegate is created lazily here, so synchronous-only users of the proxy never
            ' allocate it.
            If (Me.GetComprobantesRetencionISLR_AllOperationCompleted Is Nothing) Then
                Me.GetComprobantesRetencionISLR_AllOperationCompleted = AddressOf Me.OnGetComprobantesRetencionISLR_AllOperationCompleted
            End If
            ' The same empty argument array is used as in the synchronous form, so both forms send
            ' an identical request body.
            Me.InvokeAsync("GetComprobantesRetencionISLR_All", New Object(-1) {}, Me.GetComprobantesRetencionISLR_AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the completion path for GetComprobantesRetencionISLR_All. It is reached only
        ''' through the delegate stored by the asynchronous method above.
        ''' </summary>
        Private Sub OnGetComprobantesRetencionISLR_AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetComprobantesRetencionISLR_AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the DataSet through the typed args. A failed or cancelled
                ' call still raises the event, with Error or Cancelled set.
                RaiseEvent GetComprobantesRetencionISLR_AllCompleted(Me, New GetComprobantesRetencionISLR_AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This attribute's namespace string is continued after the := with a line continuation
        ''' instead of being split mid-literal. The value matches ResponseNamespace exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDocumentosPendienteRetencionISLR_All", RequestNamespace:= _
                    "http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentosPendienteRetencionISLR_All(ByVal Id_Proveedor As String) As System.Data.DataSet
            ' Id_Proveedor is the only element in the request wrapper. Passing Nothing sends the
            ' element as empty or omitted instead of failing on the client.
            Dim results() As Object = Me.Invoke("GetDocumentosPendienteRetencionISLR_All", New Object() {Id_Proveedor})
            ' The cast relies on the server replying with a DataSet for this operation. A reply of
            ' any other non-nil type would make CType throw InvalidCastException here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDocumentosPendienteRetencionISLR_AllAsync(ByVal Id_Proveedor As String)
            ' Forwards with no userState, giving the Completed handler nothing to correlate the
            ' reply with this Id_Proveedor.
            Me.GetDocumentosPendienteRetencionISLR_AllAsync(Id_Proveedor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDocumentosPendienteRetencionISLR_AllAsync(ByVal Id_Proveedor As String, ByVal userState As Object)
            ' This follows the same lazy, create-once rule as the other operations. Each operation
            ' keeps its own delegate field, so their callbacks never mix.
            If (Me.GetDocumentosPendienteRetencionISLR_AllOperationCompleted Is Nothing) Then
                Me.GetDocumentosPendienteRetencionISLR_AllOperationCompleted = AddressOf Me.OnGetDocumentosPendienteRetencionISLR_AllOperationCompleted
            End If
            ' Id_Proveedor is wrapped in a one-element array, so Invoke and InvokeAsync serialize
            ' the request the same way.
            Me.InvokeAsync("GetDocumentosPendienteRetencionISLR_All", New Object() {Id_Proveedor}, Me.GetDocumentosPendienteRetencionISLR_AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDocumentosPendienteRetencionISLR_AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDocumentosPendienteRetencionISLR_AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event fires once per completed asynchronous call. Overlapping calls each
                ' raise it separately, in the order their replies arrive.
                RaiseEvent GetDocumentosPendienteRetencionISLR_AllCompleted(Me, New GetDocumentosPendienteRetencionISLR_AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The namespace literal is split in the middle of the host name. Keep both halves together
        ''' when editing, because the concatenated value must equal ResponseNamespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetComprobanteRetencionISLR", RequestNamespace:="http://ww" & _ 
                    "w.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComprobanteRetencionISLR(ByVal NroComprobante As String) As System.Data.DataSet
            ' NroComprobante is the sole argument. Invoke blocks until the server answers with the
            ' single record set for it.
            Dim results() As Object = Me.Invoke("GetComprobanteRetencionISLR", New Object() {NroComprobante})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetComprobanteRetencionISLRAsync(ByVal NroComprobante As String)
            ' Convenience overload that forwards with a Nothing userState.
            Me.GetComprobanteRetencionISLRAsync(NroComprobante, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetComprobanteRetencionISLRAsync(ByVal NroComprobante As String, ByVal userState As Object)
            ' The callback is stored once and reused for every later asynchronous call on this
            ' proxy instance.
            If (Me.GetComprobanteRetencionISLROperationCompleted Is Nothing) Then
                Me.GetComprobanteRetencionISLROperationCompleted = AddressOf Me.OnGetComprobanteRetencionISLROperationCompleted
            End If
            ' The InvokeAsync call is made directly, with no check for a call already pending.
            ' Overlapping requests are distinguished only by the userState each one carries.
            Me.InvokeAsync("GetComprobanteRetencionISLR", New Object() {NroComprobante}, Me.GetComprobanteRetencionISLROperationCompleted, userState)
        End Sub
        
        Private Sub OnGetComprobanteRetencionISLROperationCompleted(ByVal arg As Object)
            If (Not (Me.GetComprobanteRetencionISLRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args expose the completion to subscribers. The base class has already
                ' switched to the caller's synchronization context before this line runs.
                RaiseEvent GetComprobanteRetencionISLRCompleted(Me, New GetComprobanteRetencionISLRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes two strings, NumDoc and TipoDoc. Their names become the XML element
        ''' names inside the wrapped request, so they must match what the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDesgloseComprobanteRetencionISLRByDocNum", _
                    RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDesgloseComprobanteRetencionISLRByDocNum(ByVal NumDoc As String, ByVal TipoDoc As String) As System.Data.DataSet
            ' The array order NumDoc, TipoDoc follows the method's parameter order, which is the
            ' order Invoke uses to pair values with parameters when it builds the message.
            Dim results() As Object = Me.Invoke("GetDesgloseComprobanteRetencionISLRByDocNum", New Object() {NumDoc, TipoDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDesgloseComprobanteRetencionISLRByDocNumAsync(ByVal NumDoc As String, ByVal TipoDoc As String)
            ' Forwards both document keys with Nothing as the userState.
            Me.GetDesgloseComprobanteRetencionISLRByDocNumAsync(NumDoc, TipoDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDesgloseComprobanteRetencionISLRByDocNumAsync(ByVal NumDoc As String, ByVal TipoDoc As String, ByVal userState As Object)
            ' The delegate is lazily created and then shared by all asynchronous calls to this
            ' operation.
            If (Me.GetDesgloseComprobanteRetencionISLRByDocNumOperationCompleted Is Nothing) Then
                Me.GetDesgloseComprobanteRetencionISLRByDocNumOperationCompleted = AddressOf Me.OnGetDesgloseComprobanteRetencionISLRByDocNumOperationCompleted
            End If
            ' This sends the same two-element argument array as the synchronous form.
            Me.InvokeAsync("GetDesgloseComprobanteRetencionISLRByDocNum", New Object() {NumDoc, TipoDoc}, Me.GetDesgloseComprobanteRetencionISLRByDocNumOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDesgloseComprobanteRetencionISLRByDocNumOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDesgloseComprobanteRetencionISLRByDocNumCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion in
                ' GetDesgloseComprobanteRetencionISLRByDocNumCompletedEventArgs so subscribers
                ' receive this operation's own args type.
                RaiseEvent GetDesgloseComprobanteRetencionISLRByDocNumCompleted(Me, New GetDesgloseComprobanteRetencionISLRByDocNumCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a write operation. It sends a whole DataSet as its single argument, and the
        ''' serializer writes that DataSet's schema and rows into the request so the server receives
        ''' the tables and columns the caller filled in.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateComprobantesRetencionISLR_Trans", RequestNamespace:="" & _ 
                    "http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateComprobantesRetencionISLR_Trans(ByVal DatosComprobante As System.Data.DataSet) As String
            ' The DataSet goes out as it stands when Invoke serializes it. Changes the caller
            ' makes after this call returns are not sent.
            Dim results() As Object = Me.Invoke("CreateComprobantesRetencionISLR_Trans", New Object() {DatosComprobante})
            ' The reply is a single string whose meaning is set by the server. A nil reply becomes
            ' Nothing, and a SOAP fault is thrown instead of being returned.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateComprobantesRetencionISLR_TransAsync(ByVal DatosComprobante As System.Data.DataSet)
            ' Forwards the DataSet with no userState.
            Me.CreateComprobantesRetencionISLR_TransAsync(DatosComprobante, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateComprobantesRetencionISLR_TransAsync(ByVal DatosComprobante As System.Data.DataSet, ByVal userState As Object)
            ' The callback is created on first use and kept for every later create request.
            If (Me.CreateComprobantesRetencionISLR_TransOperationCompleted Is Nothing) Then
                Me.CreateComprobantesRetencionISLR_TransOperationCompleted = AddressOf Me.OnCreateComprobantesRetencionISLR_TransOperationCompleted
            End If
            ' The DataSet is serialized when the base class builds the request. Until the
            ' Completed event fires, the caller should not assume the data has been sent.
            Me.InvokeAsync("CreateComprobantesRetencionISLR_Trans", New Object() {DatosComprobante}, Me.CreateComprobantesRetencionISLR_TransOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateComprobantesRetencionISLR_TransOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateComprobantesRetencionISLR_TransCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed create raises the event with Error set and no usable string result, so
                ' handlers must check Error before reading the result.
                RaiseEvent CreateComprobantesRetencionISLR_TransCompleted(Me, New CreateComprobantesRetencionISLR_TransCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation sends four string parameters: NroComprobante, Comentario, MotivoAnulacion
        ''' and Usuario. Each one becomes a named element in the wrapped request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateComprobantesRetencionISLR_AnuladoById", _
                    RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateComprobantesRetencionISLR_AnuladoById(ByVal NroComprobante As String, ByVal Comentario As String, ByVal MotivoAnulacion As String, ByVal Usuario As String) As String
            ' The four values are placed in signature order. Swapping two of them here would send
            ' each value under the wrong element name, because Invoke pairs array positions with
            ' this method's parameters.
            Dim results() As Object = Me.Invoke("UpdateComprobantesRetencionISLR_AnuladoById", New Object() {NroComprobante, Comentario, MotivoAnulacion, Usuario})
            ' The string result is returned exactly as the server sent it. Nothing is returned
            ' when the reply element is nil.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateComprobantesRetencionISLR_AnuladoByIdAsync(ByVal NroComprobante As String, ByVal Comentario As String, ByVal MotivoAnulacion As String, ByVal Usuario As String)
            ' Forwards all four arguments unchanged, adding a Nothing userState.
            Me.UpdateComprobantesRetencionISLR_AnuladoByIdAsync(NroComprobante, Comentario, MotivoAnulacion, Usuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateComprobantesRetencionISLR_AnuladoByIdAsync(ByVal NroComprobante As String, ByVal Comentario As String, ByVal MotivoAnulacion As String, ByVal Usuario As String, ByVal userState As Object)
            ' This follows the create-once delegate rule used by every operation here.
            If (Me.UpdateComprobantesRetencionISLR_AnuladoByIdOperationCompleted Is Nothing) Then
                Me.UpdateComprobantesRetencionISLR_AnuladoByIdOperationCompleted = AddressOf Me.OnUpdateComprobantesRetencionISLR_AnuladoByIdOperationCompleted
            End If
            ' The argument array is identical to the synchronous form, so both forms produce the
            ' same request for the same inputs.
            Me.InvokeAsync("UpdateComprobantesRetencionISLR_AnuladoById", New Object() {NroComprobante, Comentario, MotivoAnulacion, Usuario}, Me.UpdateComprobantesRetencionISLR_AnuladoByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateComprobantesRetencionISLR_AnuladoByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateComprobantesRetencionISLR_AnuladoByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the server's string through the typed args, or Error if the
                ' call failed.
                RaiseEvent UpdateComprobantesRetencionISLR_AnuladoByIdCompleted(Me, New UpdateComprobantesRetencionISLR_AnuladoByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the same two-parameter pattern as
        ''' GetComprobantesIVA_RelacionadosByNroDocumentos, with its own SOAPAction. Because the
        ''' action differs, the two calls reach different server operations even with the same
        ''' NroDoc and TipoDoc.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetComprobantesISLR_RelacionadosByNroDocumentos", _
                    RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComprobantesISLR_RelacionadosByNroDocumentos(ByVal NroDoc As String, ByVal TipoDoc As String) As System.Data.DataSet
            ' Invoke blocks until the related record set is returned or a fault is thrown.
            Dim results() As Object = Me.Invoke("GetComprobantesISLR_RelacionadosByNroDocumentos", New Object() {NroDoc, TipoDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetComprobantesISLR_RelacionadosByNroDocumentosAsync(ByVal NroDoc As String, ByVal TipoDoc As String)
            ' Convenience overload that forwards with a Nothing userState.
            Me.GetComprobantesISLR_RelacionadosByNroDocumentosAsync(NroDoc, TipoDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetComprobantesISLR_RelacionadosByNroDocumentosAsync(ByVal NroDoc As String, ByVal TipoDoc As String, ByVal userState As Object)
            ' The delegate is built lazily and kept for reuse.
            If (Me.GetComprobantesISLR_RelacionadosByNroDocumentosOperationCompleted Is Nothing) Then
                Me.GetComprobantesISLR_RelacionadosByNroDocumentosOperationCompleted = AddressOf Me.OnGetComprobantesISLR_RelacionadosByNroDocumentosOperationCompleted
            End If
            ' Both document keys are sent in the same order as in the synchronous form.
            Me.InvokeAsync("GetComprobantesISLR_RelacionadosByNroDocumentos", New Object() {NroDoc, TipoDoc}, Me.GetComprobantesISLR_RelacionadosByNroDocumentosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetComprobantesISLR_RelacionadosByNroDocumentosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetComprobantesISLR_RelacionadosByNroDocumentosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with completion data converted into this operation's own args
                ' type.
                RaiseEvent GetComprobantesISLR_RelacionadosByNroDocumentosCompleted(Me, New GetComprobantesISLR_RelacionadosByNroDocumentosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes no parameters, and its namespace literal is split mid-host. The
        ''' joined string equals ResponseNamespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPagosProveedores_All", RequestNamespace:="http://www.no" & _ 
                    "rvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPagosProveedores_All() As System.Data.DataSet
            ' A zero-length array invokes a parameterless operation, and the reply's only element
            ' is the DataSet.
            Dim results() As Object = Me.Invoke("GetPagosProveedores_All", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPagosProveedores_AllAsync()
            ' Forwards with no userState.
            Me.GetPagosProveedores_AllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPagosProveedores_AllAsync(ByVal userState As Object)
            ' The delegate is created once per proxy instance, on the first asynchronous call.
            If (Me.GetPagosProveedores_AllOperationCompleted Is Nothing) Then
                Me.GetPagosProveedores_AllOperationCompleted = AddressOf Me.OnGetPagosProveedores_AllOperationCompleted
            End If
            ' Uses the same empty argument array as the synchronous call.
            Me.InvokeAsync("GetPagosProveedores_All", New Object(-1) {}, Me.GetPagosProveedores_AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPagosProveedores_AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPagosProveedores_AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result DataSet reaches subscribers through the typed args, or Error is set
                ' if the call failed.
                RaiseEvent GetPagosProveedores_AllCompleted(Me, New GetPagosProveedores_AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This takes one parameter, Id_Proveedor, with the namespace string split after the
        ''' scheme. The joined value matches ResponseNamespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDocumentosPorPagarByProveedor", RequestNamespace:="http:" & _ 
                    "//www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentosPorPagarByProveedor(ByVal Id_Proveedor As String) As System.Data.DataSet
            ' Blocks until the server returns the DataSet for the given Id_Proveedor.
            Dim results() As Object = Me.Invoke("GetDocumentosPorPagarByProveedor", New Object() {Id_Proveedor})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDocumentosPorPagarByProveedorAsync(ByVal Id_Proveedor As String)
            ' Forwards the Id_Proveedor with a Nothing userState.
            Me.GetDocumentosPorPagarByProveedorAsync(Id_Proveedor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDocumentosPorPagarByProveedorAsync(ByVal Id_Proveedor As String, ByVal userState As Object)
            ' The callback is lazily created and reused across calls.
            If (Me.GetDocumentosPorPagarByProveedorOperationCompleted Is Nothing) Then
                Me.GetDocumentosPorPagarByProveedorOperationCompleted = AddressOf Me.OnGetDocumentosPorPagarByProveedorOperationCompleted
            End If
            ' The single-element argument array mirrors the synchronous form.
            Me.InvokeAsync("GetDocumentosPorPagarByProveedor", New Object() {Id_Proveedor}, Me.GetDocumentosPorPagarByProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDocumentosPorPagarByProveedorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDocumentosPorPagarByProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Fires once per asynchronous call, carrying that call's userState back to the
                ' subscriber.
                RaiseEvent GetDocumentosPorPagarByProveedorCompleted(Me, New GetDocumentosPorPagarByProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This takes one parameter, NroPago, whose name becomes the request element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPagoProveedorById", RequestNamespace:="http://www.norvalor.c" & _ 
                    "om.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPagoProveedorById(ByVal NroPago As String) As System.Data.DataSet
            ' Invoke sends NroPago and waits for the single DataSet the server returns.
            Dim results() As Object = Me.Invoke("GetPagoProveedorById", New Object() {NroPago})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPagoProveedorByIdAsync(ByVal NroPago As String)
            ' Forwards with no userState.
            Me.GetPagoProveedorByIdAsync(NroPago, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPagoProveedorByIdAsync(ByVal NroPago As String, ByVal userState As Object)
            ' The delegate is created on first use and kept for every later call.
            If (Me.GetPagoProveedorByIdOperationCompleted Is Nothing) Then
                Me.GetPagoProveedorByIdOperationCompleted = AddressOf Me.OnGetPagoProveedorByIdOperationCompleted
            End If
            ' Starts the call without blocking. The result arrives only through the Completed
            ' event.
            Me.InvokeAsync("GetPagoProveedorById", New Object() {NroPago}, Me.GetPagoProveedorByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPagoProveedorByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPagoProveedorByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in this operation's own args type before raising the
                ' event.
                RaiseEvent GetPagoProveedorByIdCompleted(Me, New GetPagoProveedorByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a write operation that sends a DataSet, and it is the only operation here that
        ''' returns a string array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateComprobantePagoProveedor_Trans", RequestNamespace:="h" & _ 
                    "ttp://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateComprobantePagoProveedor_Trans(ByVal DatosPagoProveedor As System.Data.DataSet) As String()
            ' The DataSet's schema and rows are serialized into the request when Invoke runs.
            Dim results() As Object = Me.Invoke("CreateComprobantePagoProveedor_Trans", New Object() {DatosPagoProveedor})
            ' Element 0 is cast to String(). The serializer builds that array from the repeated
            ' reply elements, so it may be empty, or Nothing if the reply element is nil.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateComprobantePagoProveedor_TransAsync(ByVal DatosPagoProveedor As System.Data.DataSet)
            ' Forwards the DataSet with a Nothing userState.
            Me.CreateComprobantePagoProveedor_TransAsync(DatosPagoProveedor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateComprobantePagoProveedor_TransAsync(ByVal DatosPagoProveedor As System.Data.DataSet, ByVal userState As Object)
            ' Lazily creates the callback, following the same rule as the other operations.
            If (Me.CreateComprobantePagoProveedor_TransOperationCompleted Is Nothing) Then
                Me.CreateComprobantePagoProveedor_TransOperationCompleted = AddressOf Me.OnCreateComprobantePagoProveedor_TransOperationCompleted
            End If
            ' The one-element argument array holds the DataSet, as in the synchronous form.
            Me.InvokeAsync("CreateComprobantePagoProveedor_Trans", New Object() {DatosPagoProveedor}, Me.CreateComprobantePagoProveedor_TransOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateComprobantePagoProveedor_TransOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateComprobantePagoProveedor_TransCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the string array through the typed args. They must check Error
                ' and Cancelled first, because a failed call carries no array.
                RaiseEvent CreateComprobantePagoProveedor_TransCompleted(Me, New CreateComprobantePagoProveedor_TransCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The four parameters mirror UpdateComprobantesRetencionISLR_AnuladoById, but the
        ''' SOAPAction is different, so the request reaches a different server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateComprobantePagoProveedor_AnuladoById", _
                    RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateComprobantePagoProveedor_AnuladoById(ByVal NroPago As String, ByVal Comentario As String, ByVal MotivoAnulacion As String, ByVal Usuario As String) As String
            ' The array order must follow the parameter list, NroPago first and Usuario last,
            ' because Invoke pairs positions with parameters.
            Dim results() As Object = Me.Invoke("UpdateComprobantePagoProveedor_AnuladoById", New Object() {NroPago, Comentario, MotivoAnulacion, Usuario})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateComprobantePagoProveedor_AnuladoByIdAsync(ByVal NroPago As String, ByVal Comentario As String, ByVal MotivoAnulacion As String, ByVal Usuario As String)
            ' Forwards all four arguments with Nothing as the userState.
            Me.UpdateComprobantePagoProveedor_AnuladoByIdAsync(NroPago, Comentario, MotivoAnulacion, Usuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateComprobantePagoProveedor_AnuladoByIdAsync(ByVal NroPago As String, ByVal Comentario As String, ByVal MotivoAnulacion As String, ByVal Usuario As String, ByVal userState As Object)
            ' Creates the delegate once and keeps it for reuse.
            If (Me.UpdateComprobantePagoProveedor_AnuladoByIdOperationCompleted Is Nothing) Then
                Me.UpdateComprobantePagoProveedor_AnuladoByIdOperationCompleted = AddressOf Me.OnUpdateComprobantePagoProveedor_AnuladoByIdOperationCompleted
            End If
            ' Sends the same four-element array as the synchronous form.
            Me.InvokeAsync("UpdateComprobantePagoProveedor_AnuladoById", New Object() {NroPago, Comentario, MotivoAnulacion, Usuario}, Me.UpdateComprobantePagoProveedor_AnuladoByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateComprobantePagoProveedor_AnuladoByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateComprobantePagoProveedor_AnuladoByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with this operation's own args type, carrying the server's
                ' string or the error.
                RaiseEvent UpdateComprobantePagoProveedor_AnuladoByIdCompleted(Me, New UpdateComprobantePagoProveedor_AnuladoByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This takes one parameter, NroDoc, with the namespace literal split mid-scheme. The
        ''' joined value equals ResponseNamespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPagosRelacionadosByNroDocumentos", RequestNamespace:="ht" & _ 
                    "tp://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPagosRelacionadosByNroDocumentos(ByVal NroDoc As String) As System.Data.DataSet
            ' Blocks until the DataSet of related payments for NroDoc is returned or a SOAP fault
            ' is thrown.
            Dim results() As Object = Me.Invoke("GetPagosRelacionadosByNroDocumentos", New Object() {NroDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPagosRelacionadosByNroDocumentosAsync(ByVal NroDoc As String)
            ' Forwards NroDoc to the overload that takes a userState, passing Nothing so the
            ' completion carries no caller token.
            Me.GetPagosRelacionadosByNroDocumentosAsync(NroDoc, Nothing)
        End Sub
        
    End Class
    
End Namespace
