' Client-side SOAP calls for remote operations on withholding receipts (retenciones de IVA),
' article subgroups and brands (marcas). Each operation follows the same path: a blocking method
' passes its arguments to Invoke and casts the first returned element. A pair of Async overloads
' lazily creates a per-operation completion delegate and queues the call with InvokeAsync. A
' private handler then turns the completion into a typed Completed event. The delegate fields and
' events belong to the proxy instance, so every call of one operation on that instance shares
' them. The string given to Invoke or InvokeAsync must match the proxy method name, and the
' argument array must follow parameter order.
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
        Public Overloads Sub GetDocumentosPendienteRetencionIVA_AllAsync(ByVal Id_Proveedor As String, ByVal userState As Object)
            ' The delegate is built only on the first asynchronous call of this operation; later
            ' calls reuse the stored field, so every pending call of this operation completes
            ' through the same handler.
            If (Me.GetDocumentosPendienteRetencionIVA_AllOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance, so the completed event is raised
                ' by the same proxy object that started the call.
                Me.GetDocumentosPendienteRetencionIVA_AllOperationCompleted = AddressOf Me.OnGetDocumentosPendienteRetencionIVA_AllOperationCompleted
            End If
            ' InvokeAsync returns at once and later calls the delegate with the outcome. The first
            ' argument must equal the name of the operation's proxy method, because the base class
            ' looks up the SOAP metadata by that name. The one-element array carries Id_Proveedor
            ' as the only request part; userState comes back unchanged in the event arguments.
            Me.InvokeAsync("GetDocumentosPendienteRetencionIVA_All", New Object() {Id_Proveedor}, Me.GetDocumentosPendienteRetencionIVA_AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the SOAP exchange for this operation finishes, whether it succeeded, failed or
        ''' was cancelled, and forwards the outcome as a typed event.
        ''' </summary>
        Private Sub OnGetDocumentosPendienteRetencionIVA_AllOperationCompleted(ByVal arg As Object)
            ' Me.…CompletedEvent is the backing field Visual Basic creates for the event; it is
            ' Nothing when no handler is attached, and then the outcome, including any error, is
            ' discarded without notice.
            If (Not (Me.GetDocumentosPendienteRetencionIVA_AllCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast matches
                ' what the base class supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures are not thrown here; the exception travels in Error, alongside Results,
                ' the Cancelled flag and the caller's UserState, so subscribers must inspect Error
                ' and Cancelled themselves.
                RaiseEvent GetDocumentosPendienteRetencionIVA_AllCompleted(Me, New GetDocumentosPendienteRetencionIVA_AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetComprobanteRetencionIVA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComprobanteRetencionIVA(ByVal NroComprobante As String) As System.Data.DataSet
            ' Invoke blocks the calling thread until the response arrives and throws on a SOAP
            ' fault or a transport failure. With the wrapped, literal style, the request body is
            ' an element named after the operation, holding one child element per parameter. A
            ' call with "0001" therefore sends a single NroComprobante element containing 0001.
            Dim results() As Object = Me.Invoke("GetComprobanteRetencionIVA", New Object() {NroComprobante})
            ' The returned array holds the return value at index 0. CType yields Nothing if the
            ' response carried no DataSet, and raises InvalidCastException if the element is of
            ' another type.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetComprobanteRetencionIVAAsync(ByVal NroComprobante As String)
            ' Shortcut overload that passes Nothing as userState, so the completed event reports
            ' no state and overlapping calls cannot be told apart by it.
            Me.GetComprobanteRetencionIVAAsync(NroComprobante, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetComprobanteRetencionIVAAsync(ByVal NroComprobante As String, ByVal userState As Object)
            ' Same lazy creation as the other Async overloads; the check keeps one delegate per
            ' operation instead of allocating one on every call.
            If (Me.GetComprobanteRetencionIVAOperationCompleted Is Nothing) Then
                Me.GetComprobanteRetencionIVAOperationCompleted = AddressOf Me.OnGetComprobanteRetencionIVAOperationCompleted
            End If
            ' Only the receipt number is sent. The result DataSet reaches the caller through
            ' GetComprobanteRetencionIVACompleted, not through a return value.
            Me.InvokeAsync("GetComprobanteRetencionIVA", New Object() {NroComprobante}, Me.GetComprobanteRetencionIVAOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for GetComprobanteRetencionIVA. It runs only through the delegate stored
        ''' on the lines above.
        ''' </summary>
        Private Sub OnGetComprobanteRetencionIVAOperationCompleted(ByVal arg As Object)
            ' Without a subscriber nothing is raised, so callers must attach a handler before
            ' starting the call, or they never see the result.
            If (Not (Me.GetComprobanteRetencionIVACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as they are into the typed
                ' arguments; this handler reads none of them.
                RaiseEvent GetComprobanteRetencionIVACompleted(Me, New GetComprobanteRetencionIVACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDesgloseComprobanteRetencionIVAByDocNum", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDesgloseComprobanteRetencionIVAByDocNum(ByVal NumDoc As String, ByVal TipoDoc As String) As System.Data.DataSet
            ' Argument order matters: NumDoc goes first and TipoDoc second. Swapping them still
            ' type-checks, because both are String, but sends each value under the other element
            ' name.
            Dim results() As Object = Me.Invoke("GetDesgloseComprobanteRetencionIVAByDocNum", New Object() {NumDoc, TipoDoc})
            ' Index 0 is the response's return value; any missing value becomes Nothing instead of
            ' an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDesgloseComprobanteRetencionIVAByDocNumAsync(ByVal NumDoc As String, ByVal TipoDoc As String)
            ' Passes Nothing for userState, leaving both document arguments unchanged.
            Me.GetDesgloseComprobanteRetencionIVAByDocNumAsync(NumDoc, TipoDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDesgloseComprobanteRetencionIVAByDocNumAsync(ByVal NumDoc As String, ByVal TipoDoc As String, ByVal userState As Object)
            ' Lazily creates the shared completion delegate for this operation, as the other
            ' operations do.
            If (Me.GetDesgloseComprobanteRetencionIVAByDocNumOperationCompleted Is Nothing) Then
                Me.GetDesgloseComprobanteRetencionIVAByDocNumOperationCompleted = AddressOf Me.OnGetDesgloseComprobanteRetencionIVAByDocNumOperationCompleted
            End If
            ' The two-element array mirrors the synchronous call, so both paths send the same
            ' request for the same arguments.
            Me.InvokeAsync("GetDesgloseComprobanteRetencionIVAByDocNum", New Object() {NumDoc, TipoDoc}, Me.GetDesgloseComprobanteRetencionIVAByDocNumOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the finished asynchronous breakdown request into
        ''' GetDesgloseComprobanteRetencionIVAByDocNumCompleted.
        ''' </summary>
        Private Sub OnGetDesgloseComprobanteRetencionIVAByDocNumOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing when nobody listens, and the outcome is then
            ' ignored.
            If (Not (Me.GetDesgloseComprobanteRetencionIVAByDocNumCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments receive the raw results array; this handler does not
                ' unpack the DataSet.
                RaiseEvent GetDesgloseComprobanteRetencionIVAByDocNumCompleted(Me, New GetDesgloseComprobanteRetencionIVAByDocNumCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateComprobantesRetencionIVA_Trans", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateComprobantesRetencionIVA_Trans(ByVal DatosComprobante As System.Data.DataSet) As String
            ' The whole DataSet is sent as one parameter and serialized to XML by the SOAP layer.
            ' A null DatosComprobante is passed along as Nothing rather than rejected here.
            Dim results() As Object = Me.Invoke("CreateComprobantesRetencionIVA_Trans", New Object() {DatosComprobante})
            ' The service's answer comes back as a String at index 0; this method does not
            ' interpret it, so callers must read it to learn the outcome.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateComprobantesRetencionIVA_TransAsync(ByVal DatosComprobante As System.Data.DataSet)
            ' Overload without userState. It forwards Nothing.
            Me.CreateComprobantesRetencionIVA_TransAsync(DatosComprobante, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateComprobantesRetencionIVA_TransAsync(ByVal DatosComprobante As System.Data.DataSet, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it in the field for later create
            ' calls.
            If (Me.CreateComprobantesRetencionIVA_TransOperationCompleted Is Nothing) Then
                Me.CreateComprobantesRetencionIVA_TransOperationCompleted = AddressOf Me.OnCreateComprobantesRetencionIVA_TransOperationCompleted
            End If
            ' The DataSet is passed by reference into the argument array. Changing it before the
            ' request is serialized on the background call could alter what is sent, so callers
            ' should leave it untouched until completion.
            Me.InvokeAsync("CreateComprobantesRetencionIVA_Trans", New Object() {DatosComprobante}, Me.CreateComprobantesRetencionIVA_TransOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the asynchronous create call.
        ''' </summary>
        Private Sub OnCreateComprobantesRetencionIVA_TransOperationCompleted(ByVal arg As Object)
            ' A missing subscriber means the String answer and any error from the create call are
            ' lost.
            If (Not (Me.CreateComprobantesRetencionIVA_TransCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the four fields unchanged; a SOAP fault appears in Error, not as a
                ' thrown exception.
                RaiseEvent CreateComprobantesRetencionIVA_TransCompleted(Me, New CreateComprobantesRetencionIVA_TransCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateComprobantesRetencionIVA_AnuladoById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateComprobantesRetencionIVA_AnuladoById(ByVal NroComprobante As String, ByVal Comentario As String, ByVal MotivoAnulacion As String, ByVal Usuario As String) As String
            ' Four strings are sent in the order NroComprobante, Comentario, MotivoAnulacion,
            ' Usuario. Because all four share one type, a reordered call compiles but sends the
            ' values under the wrong element names.
            Dim results() As Object = Me.Invoke("UpdateComprobantesRetencionIVA_AnuladoById", New Object() {NroComprobante, Comentario, MotivoAnulacion, Usuario})
            ' The String reply is returned as is; Nothing comes back when the response has no
            ' value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateComprobantesRetencionIVA_AnuladoByIdAsync(ByVal NroComprobante As String, ByVal Comentario As String, ByVal MotivoAnulacion As String, ByVal Usuario As String)
            ' Forwards all four values with Nothing as userState.
            Me.UpdateComprobantesRetencionIVA_AnuladoByIdAsync(NroComprobante, Comentario, MotivoAnulacion, Usuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateComprobantesRetencionIVA_AnuladoByIdAsync(ByVal NroComprobante As String, ByVal Comentario As String, ByVal MotivoAnulacion As String, ByVal Usuario As String, ByVal userState As Object)
            ' The delegate field is created once per proxy instance for this operation.
            If (Me.UpdateComprobantesRetencionIVA_AnuladoByIdOperationCompleted Is Nothing) Then
                Me.UpdateComprobantesRetencionIVA_AnuladoByIdOperationCompleted = AddressOf Me.OnUpdateComprobantesRetencionIVA_AnuladoByIdOperationCompleted
            End If
            ' The argument array must keep the same order as in the synchronous method above.
            Me.InvokeAsync("UpdateComprobantesRetencionIVA_AnuladoById", New Object() {NroComprobante, Comentario, MotivoAnulacion, Usuario}, Me.UpdateComprobantesRetencionIVA_AnuladoByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateComprobantesRetencionIVA_AnuladoByIdCompleted when the asynchronous update
        ''' ends.
        ''' </summary>
        Private Sub OnUpdateComprobantesRetencionIVA_AnuladoByIdOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.UpdateComprobantesRetencionIVA_AnuladoByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancellation is reported through the Cancelled flag that InvokeAsync supplies.
                RaiseEvent UpdateComprobantesRetencionIVA_AnuladoByIdCompleted(Me, New UpdateComprobantesRetencionIVA_AnuladoByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSUBGRUPO_SelectAllByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSUBGRUPO_SelectAllByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' Sends Codigo as the only request element and blocks until the reply arrives.
            Dim results() As Object = Me.Invoke("GetSUBGRUPO_SelectAllByCodigo", New Object() {Codigo})
            ' A reply without a DataSet yields Nothing, so callers should check for it before
            ' reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSUBGRUPO_SelectAllByCodigoAsync(ByVal Codigo As String)
            ' Forwards with Nothing as userState.
            Me.GetSUBGRUPO_SelectAllByCodigoAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSUBGRUPO_SelectAllByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Lazy delegate creation, as for the other operations in this class.
            If (Me.GetSUBGRUPO_SelectAllByCodigoOperationCompleted Is Nothing) Then
                Me.GetSUBGRUPO_SelectAllByCodigoOperationCompleted = AddressOf Me.OnGetSUBGRUPO_SelectAllByCodigoOperationCompleted
            End If
            ' The operation name string is the lookup key for this call's SOAP metadata and must
            ' stay in step with the method name.
            Me.InvokeAsync("GetSUBGRUPO_SelectAllByCodigo", New Object() {Codigo}, Me.GetSUBGRUPO_SelectAllByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the asynchronous subgroup-by-code query.
        ''' </summary>
        Private Sub OnGetSUBGRUPO_SelectAllByCodigoOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the query result is dropped.
            If (Not (Me.GetSUBGRUPO_SelectAllByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results and status to GetSUBGRUPO_SelectAllByCodigoCompleted.
                RaiseEvent GetSUBGRUPO_SelectAllByCodigoCompleted(Me, New GetSUBGRUPO_SelectAllByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSubgrupo_SelectAllByGrupoArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubgrupo_SelectAllByGrupoArticulo(ByVal CodGrpArt As String) As System.Data.DataSet
            ' The single argument is sent under the element name CodGrpArt, taken from the
            ' parameter name, so renaming the parameter changes the request.
            Dim results() As Object = Me.Invoke("GetSubgrupo_SelectAllByGrupoArticulo", New Object() {CodGrpArt})
            ' Casts index 0 of the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSubgrupo_SelectAllByGrupoArticuloAsync(ByVal CodGrpArt As String)
            ' Forwards with no userState.
            Me.GetSubgrupo_SelectAllByGrupoArticuloAsync(CodGrpArt, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSubgrupo_SelectAllByGrupoArticuloAsync(ByVal CodGrpArt As String, ByVal userState As Object)
            ' Creates the completion delegate on first use only.
            If (Me.GetSubgrupo_SelectAllByGrupoArticuloOperationCompleted Is Nothing) Then
                Me.GetSubgrupo_SelectAllByGrupoArticuloOperationCompleted = AddressOf Me.OnGetSubgrupo_SelectAllByGrupoArticuloOperationCompleted
            End If
            ' Queues the request and returns without waiting for the reply.
            Me.InvokeAsync("GetSubgrupo_SelectAllByGrupoArticulo", New Object() {CodGrpArt}, Me.GetSubgrupo_SelectAllByGrupoArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetSubgrupo_SelectAllByGrupoArticuloCompleted after the call ends.
        ''' </summary>
        Private Sub OnGetSubgrupo_SelectAllByGrupoArticuloOperationCompleted(ByVal arg As Object)
            ' No event is raised when no handler is attached.
            If (Not (Me.GetSubgrupo_SelectAllByGrupoArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded alongside the results.
                RaiseEvent GetSubgrupo_SelectAllByGrupoArticuloCompleted(Me, New GetSubgrupo_SelectAllByGrupoArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSubGrupoAsignado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubGrupoAsignado(ByVal Grupo As String) As System.Data.DataSet
            ' Blocks for one request carrying Grupo and returns the DataSet at index 0.
            Dim results() As Object = Me.Invoke("GetSubGrupoAsignado", New Object() {Grupo})
            ' CType converts Nothing to Nothing, so an empty reply does not throw here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSubGrupoAsignadoAsync(ByVal Grupo As String)
            ' Forwards with Nothing as userState.
            Me.GetSubGrupoAsignadoAsync(Grupo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSubGrupoAsignadoAsync(ByVal Grupo As String, ByVal userState As Object)
            ' Reuses the stored delegate after the first asynchronous call.
            If (Me.GetSubGrupoAsignadoOperationCompleted Is Nothing) Then
                Me.GetSubGrupoAsignadoOperationCompleted = AddressOf Me.OnGetSubGrupoAsignadoOperationCompleted
            End If
            ' Sends Grupo asynchronously and reports back through the completion delegate.
            Me.InvokeAsync("GetSubGrupoAsignado", New Object() {Grupo}, Me.GetSubGrupoAsignadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetSubGrupoAsignadoAsync.
        ''' </summary>
        Private Sub OnGetSubGrupoAsignadoOperationCompleted(ByVal arg As Object)
            ' A missing subscriber silences both the results and any error.
            If (Not (Me.GetSubGrupoAsignadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed arguments from the base class's completion data.
                RaiseEvent GetSubGrupoAsignadoCompleted(Me, New GetSubGrupoAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteSUBGRUPO", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSUBGRUPO(ByVal CodServicio As String) As String
            ' Deletion request carrying CodServicio; a fault from the service surfaces here as an
            ' exception thrown by Invoke.
            Dim results() As Object = Me.Invoke("DeleteSUBGRUPO", New Object() {CodServicio})
            ' The String answer is returned without checks, so callers decide what it means.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteSUBGRUPOAsync(ByVal CodServicio As String)
            ' Forwards with Nothing as userState.
            Me.DeleteSUBGRUPOAsync(CodServicio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteSUBGRUPOAsync(ByVal CodServicio As String, ByVal userState As Object)
            ' Creates the completion delegate once for the delete operation.
            If (Me.DeleteSUBGRUPOOperationCompleted Is Nothing) Then
                Me.DeleteSUBGRUPOOperationCompleted = AddressOf Me.OnDeleteSUBGRUPOOperationCompleted
            End If
            ' Queues the delete; an error surfaces later in the event's Error property, not here.
            Me.InvokeAsync("DeleteSUBGRUPO", New Object() {CodServicio}, Me.DeleteSUBGRUPOOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteSUBGRUPOCompleted when the delete finishes.
        ''' </summary>
        Private Sub OnDeleteSUBGRUPOOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without a subscriber, so a failed delete then goes unnoticed.
            If (Not (Me.DeleteSUBGRUPOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the raw outcome to subscribers.
                RaiseEvent DeleteSUBGRUPOCompleted(Me, New DeleteSUBGRUPOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateSubgrupo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateSubgrupo(ByVal CodSubGrupo As String, ByVal Descripcion As String, ByVal CodGrpArt As String) As String
            ' The three values are sent in the order CodSubGrupo, Descripcion, CodGrpArt; all are
            ' strings, so the order is not checked at compile time.
            Dim results() As Object = Me.Invoke("CreateUpdateSubgrupo", New Object() {CodSubGrupo, Descripcion, CodGrpArt})
            ' Returns the String reply from index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateSubgrupoAsync(ByVal CodSubGrupo As String, ByVal Descripcion As String, ByVal CodGrpArt As String)
            ' Forwards the three values with Nothing as userState.
            Me.CreateUpdateSubgrupoAsync(CodSubGrupo, Descripcion, CodGrpArt, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateSubgrupoAsync(ByVal CodSubGrupo As String, ByVal Descripcion As String, ByVal CodGrpArt As String, ByVal userState As Object)
            ' Lazy, once-only creation of the completion delegate.
            If (Me.CreateUpdateSubgrupoOperationCompleted Is Nothing) Then
                Me.CreateUpdateSubgrupoOperationCompleted = AddressOf Me.OnCreateUpdateSubgrupoOperationCompleted
            End If
            ' Keeps the same argument order as the synchronous CreateUpdateSubgrupo.
            Me.InvokeAsync("CreateUpdateSubgrupo", New Object() {CodSubGrupo, Descripcion, CodGrpArt}, Me.CreateUpdateSubgrupoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the asynchronous create-or-update call.
        ''' </summary>
        Private Sub OnCreateUpdateSubgrupoOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.CreateUpdateSubgrupoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancellation flag and userState as they are.
                RaiseEvent CreateUpdateSubgrupoCompleted(Me, New CreateUpdateSubgrupoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaArticuloByMarca", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaArticuloByMarca(ByVal Marca As String) As System.Data.DataSet
            ' Sends Marca as the only request element and returns the DataSet from index 0.
            Dim results() As Object = Me.Invoke("GetListaArticuloByMarca", New Object() {Marca})
            ' A reply of another type raises InvalidCastException here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListaArticuloByMarcaAsync(ByVal Marca As String)
            ' Forwards with Nothing as userState.
            Me.GetListaArticuloByMarcaAsync(Marca, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListaArticuloByMarcaAsync(ByVal Marca As String, ByVal userState As Object)
            ' Creates the shared completion delegate on first use.
            If (Me.GetListaArticuloByMarcaOperationCompleted Is Nothing) Then
                Me.GetListaArticuloByMarcaOperationCompleted = AddressOf Me.OnGetListaArticuloByMarcaOperationCompleted
            End If
            ' Queues the brand article query without blocking.
            Me.InvokeAsync("GetListaArticuloByMarca", New Object() {Marca}, Me.GetListaArticuloByMarcaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetListaArticuloByMarcaCompleted when the query ends.
        ''' </summary>
        Private Sub OnGetListaArticuloByMarcaOperationCompleted(ByVal arg As Object)
            ' A missing subscriber means the result is discarded.
            If (Not (Me.GetListaArticuloByMarcaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed completion arguments from the base class data.
                RaiseEvent GetListaArticuloByMarcaCompleted(Me, New GetListaArticuloByMarcaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMarcaByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMarcaByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' Blocks for a single request carrying Codigo.
            Dim results() As Object = Me.Invoke("GetMarcaByCodigo", New Object() {Codigo})
            ' Casts the first result to DataSet; Nothing stays Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMarcaByCodigoAsync(ByVal Codigo As String)
            ' Forwards with Nothing as userState.
            Me.GetMarcaByCodigoAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMarcaByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Lazily creates the completion delegate for this operation.
            If (Me.GetMarcaByCodigoOperationCompleted Is Nothing) Then
                Me.GetMarcaByCodigoOperationCompleted = AddressOf Me.OnGetMarcaByCodigoOperationCompleted
            End If
            ' Queues the lookup and returns immediately.
            Me.InvokeAsync("GetMarcaByCodigo", New Object() {Codigo}, Me.GetMarcaByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetMarcaByCodigoAsync.
        ''' </summary>
        Private Sub OnGetMarcaByCodigoOperationCompleted(ByVal arg As Object)
            ' Without a subscriber nothing is raised.
            If (Not (Me.GetMarcaByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome unchanged.
                RaiseEvent GetMarcaByCodigoCompleted(Me, New GetMarcaByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateMarca", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateMarca(ByVal Codigo As String, ByVal Nombre As String, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String) As String
            ' Five values are sent in parameter order. The two Date values are boxed into the
            ' Object array and written by the XML serializer as dateTime elements, so the value's
            ' Kind can affect how time-zone information appears in the request.
            Dim results() As Object = Me.Invoke("CreateMarca", New Object() {Codigo, Nombre, FechaCreacion, FechaModificacion, Usuario})
            ' Returns the String reply without interpreting it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateMarcaAsync(ByVal Codigo As String, ByVal Nombre As String, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String)
            ' Forwards all five values with Nothing as userState.
            Me.CreateMarcaAsync(Codigo, Nombre, FechaCreacion, FechaModificacion, Usuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateMarcaAsync(ByVal Codigo As String, ByVal Nombre As String, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal userState As Object)
            ' Creates the completion delegate only on the first asynchronous create.
            If (Me.CreateMarcaOperationCompleted Is Nothing) Then
                Me.CreateMarcaOperationCompleted = AddressOf Me.OnCreateMarcaOperationCompleted
            End If
            ' Boxes the two Date arguments the same way as the synchronous call, so both paths
            ' send the same request.
            Me.InvokeAsync("CreateMarca", New Object() {Codigo, Nombre, FechaCreacion, FechaModificacion, Usuario}, Me.CreateMarcaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CreateMarcaCompleted when the asynchronous create ends.
        ''' </summary>
        Private Sub OnCreateMarcaOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.CreateMarcaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four completion fields through unchanged.
                RaiseEvent CreateMarcaCompleted(Me, New CreateMarcaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteMarcaByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteMarcaByCodigo(ByVal Codigo As String) As String
            ' Deletion request carrying Codigo; a service fault is thrown by Invoke.
            Dim results() As Object = Me.Invoke("DeleteMarcaByCodigo", New Object() {Codigo})
            ' Returns the String reply from index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteMarcaByCodigoAsync(ByVal Codigo As String)
            ' Forwards with Nothing as userState.
            Me.DeleteMarcaByCodigoAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteMarcaByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Creates the completion delegate for the delete operation once.
            If (Me.DeleteMarcaByCodigoOperationCompleted Is Nothing) Then
                Me.DeleteMarcaByCodigoOperationCompleted = AddressOf Me.OnDeleteMarcaByCodigoOperationCompleted
            End If
            ' Queues the delete without blocking.
            Me.InvokeAsync("DeleteMarcaByCodigo", New Object() {Codigo}, Me.DeleteMarcaByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteMarcaByCodigoCompleted when the delete finishes.
        ''' </summary>
        Private Sub OnDeleteMarcaByCodigoOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, errors from the delete are lost.
            If (Not (Me.DeleteMarcaByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results and status to subscribers.
                RaiseEvent DeleteMarcaByCodigoCompleted(Me, New DeleteMarcaByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextMarcaNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextMarcaNumber() As String
            ' New Object(-1) {} declares an array whose upper bound is -1, which means zero
            ' elements, so the request wrapper has no child elements. The reply's String is still
            ' read from index 0.
            Dim results() As Object = Me.Invoke("GetNextMarcaNumber", New Object(-1) {})
            ' Returns the String reply; any parsing or numbering of it is left to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextMarcaNumberAsync()
            ' Forwards with Nothing as userState.
            Me.GetNextMarcaNumberAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNextMarcaNumberAsync(ByVal userState As Object)
            ' Creates the completion delegate once for this parameterless operation.
            If (Me.GetNextMarcaNumberOperationCompleted Is Nothing) Then
                Me.GetNextMarcaNumberOperationCompleted = AddressOf Me.OnGetNextMarcaNumberOperationCompleted
            End If
            ' Sends the same empty argument array as the synchronous call, since the operation
            ' takes no parameters.
            Me.InvokeAsync("GetNextMarcaNumber", New Object(-1) {}, Me.GetNextMarcaNumberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetNextMarcaNumberCompleted when the call ends.
        ''' </summary>
        Private Sub OnGetNextMarcaNumberOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without a subscriber.
            If (Not (Me.GetNextMarcaNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the raw results, error, cancellation flag and userState to subscribers.
                RaiseEvent GetNextMarcaNumberCompleted(Me, New GetNextMarcaNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
