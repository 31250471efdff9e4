' Acts as a SOAP client proxy: each remote operation is reached through a blocking function and a
' pair of asynchronous overloads that send the same document/literal wrapped request. The blocking
' function packs its arguments, in parameter order, into an object array and hands it to Invoke,
' which serializes the request, waits for the reply and returns the decoded values. The function
' then casts the first value to DataSet or String. The asynchronous overloads start the request
' through InvokeAsync with a completion delegate that each operation caches in its own field. The
' private handler then turns the library's InvokeCompletedEventArgs into a typed event, which
' reaches only callers who subscribed before the reply arrived.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The first argument is sent as the SOAPAction header. Literal use with Wrapped style puts
        ''' the parameters inside an element named after the operation, in the request namespace.
        ''' Renaming this function or its parameters therefore changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBuscarNotaCreditoProveedorSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBuscarNotaCreditoProveedorSelectAll() As System.Data.DataSet
            ' New Object(-1) {} has an upper bound of -1, so it is an empty array, because this
            ' operation takes no parameters. Invoke finds this function by the name string through
            ' reflection, so the string must equal the function's own name.
            Dim results() As Object = Me.Invoke("GetBuscarNotaCreditoProveedorSelectAll", New Object(-1) {})
            ' Invoke returns the return value at index 0. A SOAP fault from the server is thrown
            ' from Invoke as a SoapException and never reaches this cast, and a reply with no data
            ' set yields Nothing here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state, so the completed event carries no token that would
        ''' tell one overlapping call from another.
        ''' </summary>
        Public Overloads Sub GetBuscarNotaCreditoProveedorSelectAllAsync()
            Me.GetBuscarNotaCreditoProveedorSelectAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the same request as the blocking function but returns at once. The result arrives
        ''' later through the completed event, not as a return value.
        ''' </summary>
        Public Overloads Sub GetBuscarNotaCreditoProveedorSelectAllAsync(ByVal userState As Object)
            ' The delegate is created only on the first asynchronous call and kept in the field,
            ' so each later call reuses the same instance pointing at the private handler below.
            If (Me.GetBuscarNotaCreditoProveedorSelectAllOperationCompleted Is Nothing) Then
                Me.GetBuscarNotaCreditoProveedorSelectAllOperationCompleted = AddressOf Me.OnGetBuscarNotaCreditoProveedorSelectAllOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context and posts the callback
            ' through it, so in a UI application the handler runs on the thread that started the
            ' call. A userState that is not Nothing must differ from that of every call still
            ' pending, or InvokeAsync throws. That same object is what CancelAsync takes to cancel
            ' the call.
            Me.InvokeAsync("GetBuscarNotaCreditoProveedorSelectAll", New Object(-1) {}, Me.GetBuscarNotaCreditoProveedorSelectAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous request finishes, fails or is cancelled, and receives the
        ''' library's completion data as a plain Object.
        ''' </summary>
        Private Sub OnGetBuscarNotaCreditoProveedorSelectAllOperationCompleted(ByVal arg As Object)
            ' The name ending in Event is the hidden backing field Visual Basic creates for the
            ' event. With no handler attached it is Nothing, and the reply, including any error,
            ' is dropped without notice.
            If (Not (Me.GetBuscarNotaCreditoProveedorSelectAllCompletedEvent) Is Nothing) Then
                ' The cast is to the type InvokeAsync hands its callback. Its Results array holds
                ' the decoded return value at index 0, Error is set on failure and Cancelled after
                ' CancelAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the results, error, cancel flag and caller's user state unchanged into
                ' the operation's own event args, so handlers receive exactly what the library
                ' reported.
                RaiseEvent GetBuscarNotaCreditoProveedorSelectAllCompleted(Me, New GetBuscarNotaCreditoProveedorSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding settings as the other operations; only the action and operation name
        ''' differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedor() As System.Data.DataSet
            ' Also a parameterless operation, hence another empty array. It differs from the query
            ' above only in the operation name sent, so the server alone decides what each
            ' returns.
            Dim results() As Object = Me.Invoke("GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedor", New Object(-1) {})
            ' As above, index 0 is the returned data set, and Nothing if the reply carried none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload that supplies Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorAsync()
            Me.GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches its own completion delegate, separate from every other operation's, so handlers
        ''' of one operation's event never see another operation's replies.
        ''' </summary>
        Public Overloads Sub GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorAsync(ByVal userState As Object)
            If (Me.GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorOperationCompleted Is Nothing) Then
                Me.GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorOperationCompleted = AddressOf Me.OnGetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorOperationCompleted
            End If
            ' Sends the same empty parameter array as the blocking function; the reply arrives
            ' through the completed event only.
            Me.InvokeAsync("GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedor", New Object(-1) {}, Me.GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorOperationCompleted(ByVal arg As Object)
            ' If nobody is subscribed when the reply arrives, the result is discarded; subscribing
            ' after the call has completed does not replay it.
            If (Not (Me.GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The user state passed to the asynchronous overload comes back here, letting a
                ' handler match the reply to its request.
                RaiseEvent GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorCompleted(Me, New GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The wrapper element carries one child named after the NumDoc parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteNotaCreditoProveedorPreliminarById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteNotaCreditoProveedorPreliminarById(ByVal NumDoc As String) As String
            ' The single NumDoc string becomes a one-element array. Whatever string the server
            ' returns, possibly Nothing, is passed back unchanged, so callers must interpret its
            ' text themselves.
            Dim results() As Object = Me.Invoke("DeleteNotaCreditoProveedorPreliminarById", New Object() {NumDoc})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards NumDoc with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub DeleteNotaCreditoProveedorPreliminarByIdAsync(ByVal NumDoc As String)
            Me.DeleteNotaCreditoProveedorPreliminarByIdAsync(NumDoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the same one-element request. A second call with the same non-Nothing userState
        ''' while the first is pending makes InvokeAsync throw instead of sending.
        ''' </summary>
        Public Overloads Sub DeleteNotaCreditoProveedorPreliminarByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            If (Me.DeleteNotaCreditoProveedorPreliminarByIdOperationCompleted Is Nothing) Then
                Me.DeleteNotaCreditoProveedorPreliminarByIdOperationCompleted = AddressOf Me.OnDeleteNotaCreditoProveedorPreliminarByIdOperationCompleted
            End If
            ' The array built here must hold the same values, in the same order, as the one the
            ' blocking function builds, because the server sees no difference between the two
            ' paths.
            Me.InvokeAsync("DeleteNotaCreditoProveedorPreliminarById", New Object() {NumDoc}, Me.DeleteNotaCreditoProveedorPreliminarByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteNotaCreditoProveedorPreliminarByIdOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the outcome of this request is lost, including any error.
            If (Not (Me.DeleteNotaCreditoProveedorPreliminarByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteNotaCreditoProveedorPreliminarByIdCompleted(Me, New DeleteNotaCreditoProveedorPreliminarByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The three parameters are serialized as child elements named CodArticulo, NumDoc and
        ''' NroLineaDoc.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaSeriales_FacturaProveedorByNumDoc", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaSeriales_FacturaProveedorByNumDoc(ByVal CodArticulo As String, ByVal NumDoc As String, ByVal NroLineaDoc As Integer) As System.Data.DataSet
            ' Invoke maps array elements to parameters by position, so the order must be
            ' CodArticulo, NumDoc, then NroLineaDoc, the Integer being boxed into the Object
            ' array. Swapping the two strings compiles and sends the wrong values without error.
            Dim results() As Object = Me.Invoke("GetListaSeriales_FacturaProveedorByNumDoc", New Object() {CodArticulo, NumDoc, NroLineaDoc})
            ' The cast trusts that the server answers this operation with a data set. Any other
            ' reply type throws an InvalidCastException here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes the three values through unchanged, adding Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetListaSeriales_FacturaProveedorByNumDocAsync(ByVal CodArticulo As String, ByVal NumDoc As String, ByVal NroLineaDoc As Integer)
            Me.GetListaSeriales_FacturaProveedorByNumDocAsync(CodArticulo, NumDoc, NroLineaDoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same argument order as the blocking function; the user state is not sent to the server,
        ''' only returned in the completion data.
        ''' </summary>
        Public Overloads Sub GetListaSeriales_FacturaProveedorByNumDocAsync(ByVal CodArticulo As String, ByVal NumDoc As String, ByVal NroLineaDoc As Integer, ByVal userState As Object)
            If (Me.GetListaSeriales_FacturaProveedorByNumDocOperationCompleted Is Nothing) Then
                Me.GetListaSeriales_FacturaProveedorByNumDocOperationCompleted = AddressOf Me.OnGetListaSeriales_FacturaProveedorByNumDocOperationCompleted
            End If
            ' Boxes NroLineaDoc as the blocking path does, so both paths produce the same request
            ' body.
            Me.InvokeAsync("GetListaSeriales_FacturaProveedorByNumDoc", New Object() {CodArticulo, NumDoc, NroLineaDoc}, Me.GetListaSeriales_FacturaProveedorByNumDocOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListaSeriales_FacturaProveedorByNumDocOperationCompleted(ByVal arg As Object)
            ' Handlers must be attached before calling, or the reply is discarded here.
            If (Not (Me.GetListaSeriales_FacturaProveedorByNumDocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error from the completion data should be checked before the result is used,
                ' because a failed call still raises this event.
                RaiseEvent GetListaSeriales_FacturaProveedorByNumDocCompleted(Me, New GetListaSeriales_FacturaProveedorByNumDocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes exactly the same parameters as the serials query; only the operation name changes
        ''' what the server returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetLotesFacturaProveedorByNumDoc", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLotesFacturaProveedorByNumDoc(ByVal CodArticulo As String, ByVal NumDoc As String, ByVal NroLineaDoc As Integer) As System.Data.DataSet
            ' Same positional order as the serials query: article code, document number, line
            ' number. For example, values of an article code, a document number and 3 are sent as
            ' those three elements in that order.
            Dim results() As Object = Me.Invoke("GetLotesFacturaProveedorByNumDoc", New Object() {CodArticulo, NumDoc, NroLineaDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Adds Nothing as the user state and forwards the three values.
        ''' </summary>
        Public Overloads Sub GetLotesFacturaProveedorByNumDocAsync(ByVal CodArticulo As String, ByVal NumDoc As String, ByVal NroLineaDoc As Integer)
            Me.GetLotesFacturaProveedorByNumDocAsync(CodArticulo, NumDoc, NroLineaDoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps its own cached delegate, so this operation's completions never reach the serials
        ''' or locations handlers.
        ''' </summary>
        Public Overloads Sub GetLotesFacturaProveedorByNumDocAsync(ByVal CodArticulo As String, ByVal NumDoc As String, ByVal NroLineaDoc As Integer, ByVal userState As Object)
            If (Me.GetLotesFacturaProveedorByNumDocOperationCompleted Is Nothing) Then
                Me.GetLotesFacturaProveedorByNumDocOperationCompleted = AddressOf Me.OnGetLotesFacturaProveedorByNumDocOperationCompleted
            End If
            ' Sends the same three values, in the same order, as the blocking call.
            Me.InvokeAsync("GetLotesFacturaProveedorByNumDoc", New Object() {CodArticulo, NumDoc, NroLineaDoc}, Me.GetLotesFacturaProveedorByNumDocOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLotesFacturaProveedorByNumDocOperationCompleted(ByVal arg As Object)
            ' No subscribers means the result is silently dropped.
            If (Not (Me.GetLotesFacturaProveedorByNumDocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLotesFacturaProveedorByNumDocCompleted(Me, New GetLotesFacturaProveedorByNumDocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Third query sharing the same three-parameter shape; the operation name is the only thing
        ''' that distinguishes it on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUbicacionesFacturaProveedorByNumDoc", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUbicacionesFacturaProveedorByNumDoc(ByVal CodArticulo As String, ByVal NumDoc As String, ByVal NroLineaDoc As Integer) As System.Data.DataSet
            ' The position of each element in the array decides which parameter it fills, so this
            ' order must follow the function signature.
            Dim results() As Object = Me.Invoke("GetUbicacionesFacturaProveedorByNumDoc", New Object() {CodArticulo, NumDoc, NroLineaDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetUbicacionesFacturaProveedorByNumDocAsync(ByVal CodArticulo As String, ByVal NumDoc As String, ByVal NroLineaDoc As Integer)
            Me.GetUbicacionesFacturaProveedorByNumDocAsync(CodArticulo, NumDoc, NroLineaDoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds the completion delegate the first time, then reuses it.
        ''' </summary>
        Public Overloads Sub GetUbicacionesFacturaProveedorByNumDocAsync(ByVal CodArticulo As String, ByVal NumDoc As String, ByVal NroLineaDoc As Integer, ByVal userState As Object)
            If (Me.GetUbicacionesFacturaProveedorByNumDocOperationCompleted Is Nothing) Then
                Me.GetUbicacionesFacturaProveedorByNumDocOperationCompleted = AddressOf Me.OnGetUbicacionesFacturaProveedorByNumDocOperationCompleted
            End If
            ' Queues the request; the reply is delivered through the completed event on the
            ' captured context.
            Me.InvokeAsync("GetUbicacionesFacturaProveedorByNumDoc", New Object() {CodArticulo, NumDoc, NroLineaDoc}, Me.GetUbicacionesFacturaProveedorByNumDocOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUbicacionesFacturaProveedorByNumDocOperationCompleted(ByVal arg As Object)
            ' As with the other handlers, an unsubscribed event means the reply and any error are
            ' ignored.
            If (Not (Me.GetUbicacionesFacturaProveedorByNumDocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUbicacionesFacturaProveedorByNumDocCompleted(Me, New GetUbicacionesFacturaProveedorByNumDocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the document number; the wrapper element carries a single NumDoc child.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloFacturaProveedorAllBusquedaTo_NCP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloFacturaProveedorAllBusquedaTo_NCP(ByVal NumDoc As String) As System.Data.DataSet
            ' One-element array; the returned data set is whatever the server chose to return for
            ' that document, or Nothing.
            Dim results() As Object = Me.Invoke("GetArticuloFacturaProveedorAllBusquedaTo_NCP", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards NumDoc with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetArticuloFacturaProveedorAllBusquedaTo_NCPAsync(ByVal NumDoc As String)
            Me.GetArticuloFacturaProveedorAllBusquedaTo_NCPAsync(NumDoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches this operation's completion delegate on first use.
        ''' </summary>
        Public Overloads Sub GetArticuloFacturaProveedorAllBusquedaTo_NCPAsync(ByVal NumDoc As String, ByVal userState As Object)
            If (Me.GetArticuloFacturaProveedorAllBusquedaTo_NCPOperationCompleted Is Nothing) Then
                Me.GetArticuloFacturaProveedorAllBusquedaTo_NCPOperationCompleted = AddressOf Me.OnGetArticuloFacturaProveedorAllBusquedaTo_NCPOperationCompleted
            End If
            ' Same single-value request as the blocking function.
            Me.InvokeAsync("GetArticuloFacturaProveedorAllBusquedaTo_NCP", New Object() {NumDoc}, Me.GetArticuloFacturaProveedorAllBusquedaTo_NCPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticuloFacturaProveedorAllBusquedaTo_NCPOperationCompleted(ByVal arg As Object)
            ' Replies are dropped when no handler is attached.
            If (Not (Me.GetArticuloFacturaProveedorAllBusquedaTo_NCPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloFacturaProveedorAllBusquedaTo_NCPCompleted(Me, New GetArticuloFacturaProveedorAllBusquedaTo_NCPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameter names here are NumDoc, CodArticulo and NroLinea, which become the element
        ''' names in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloFacturaProveedorTo_NCP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloFacturaProveedorTo_NCP(ByVal NumDoc As String, ByVal CodArticulo As String, ByVal NroLinea As Integer) As System.Data.DataSet
            ' Here NumDoc comes before CodArticulo, the reverse of the serials, lots and locations
            ' queries. Because both are strings, passing them in the other order compiles and
            ' sends swapped values without error.
            Dim results() As Object = Me.Invoke("GetArticuloFacturaProveedorTo_NCP", New Object() {NumDoc, CodArticulo, NroLinea})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Keeps the document-first order while adding Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetArticuloFacturaProveedorTo_NCPAsync(ByVal NumDoc As String, ByVal CodArticulo As String, ByVal NroLinea As Integer)
            Me.GetArticuloFacturaProveedorTo_NCPAsync(NumDoc, CodArticulo, NroLinea, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same document-first order must be kept in the array below.
        ''' </summary>
        Public Overloads Sub GetArticuloFacturaProveedorTo_NCPAsync(ByVal NumDoc As String, ByVal CodArticulo As String, ByVal NroLinea As Integer, ByVal userState As Object)
            If (Me.GetArticuloFacturaProveedorTo_NCPOperationCompleted Is Nothing) Then
                Me.GetArticuloFacturaProveedorTo_NCPOperationCompleted = AddressOf Me.OnGetArticuloFacturaProveedorTo_NCPOperationCompleted
            End If
            ' The argument order matches the blocking function, so both paths send identical
            ' bodies for the same inputs.
            Me.InvokeAsync("GetArticuloFacturaProveedorTo_NCP", New Object() {NumDoc, CodArticulo, NroLinea}, Me.GetArticuloFacturaProveedorTo_NCPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticuloFacturaProveedorTo_NCPOperationCompleted(ByVal arg As Object)
            ' The event fires only if at least one handler is attached.
            If (Not (Me.GetArticuloFacturaProveedorTo_NCPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloFacturaProveedorTo_NCPCompleted(Me, New GetArticuloFacturaProveedorTo_NCPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two string parameters, sent as NumReferencia and CodProveedor elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificarReferenciaNotaCreditoProveedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificarReferenciaNotaCreditoProveedor(ByVal NumReferencia As String, ByVal CodProveedor As String) As String
            ' The reference comes first and the supplier code second. The service's string answer
            ' is returned unchanged, with its meaning left to the caller.
            Dim results() As Object = Me.Invoke("GetVerificarReferenciaNotaCreditoProveedor", New Object() {NumReferencia, CodProveedor})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards both strings and Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetVerificarReferenciaNotaCreditoProveedorAsync(ByVal NumReferencia As String, ByVal CodProveedor As String)
            Me.GetVerificarReferenciaNotaCreditoProveedorAsync(NumReferencia, CodProveedor, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the completion delegate once, then starts the request.
        ''' </summary>
        Public Overloads Sub GetVerificarReferenciaNotaCreditoProveedorAsync(ByVal NumReferencia As String, ByVal CodProveedor As String, ByVal userState As Object)
            If (Me.GetVerificarReferenciaNotaCreditoProveedorOperationCompleted Is Nothing) Then
                Me.GetVerificarReferenciaNotaCreditoProveedorOperationCompleted = AddressOf Me.OnGetVerificarReferenciaNotaCreditoProveedorOperationCompleted
            End If
            ' Sends the same two values, in the same order, as the blocking call.
            Me.InvokeAsync("GetVerificarReferenciaNotaCreditoProveedor", New Object() {NumReferencia, CodProveedor}, Me.GetVerificarReferenciaNotaCreditoProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVerificarReferenciaNotaCreditoProveedorOperationCompleted(ByVal arg As Object)
            ' An unsubscribed event leaves the check result unseen.
            If (Not (Me.GetVerificarReferenciaNotaCreditoProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVerificarReferenciaNotaCreditoProveedorCompleted(Me, New GetVerificarReferenciaNotaCreditoProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The single NDocumento parameter names the document to update on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateRecibidoEntregaSap", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateRecibidoEntregaSap(ByVal NDocumento As String) As String
            ' The update runs entirely on the server. The returned string is its reply, passed
            ' back without inspection, so a failure reported in that text is not turned into an
            ' exception here.
            Dim results() As Object = Me.Invoke("UpdateRecibidoEntregaSap", New Object() {NDocumento})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the document number with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub UpdateRecibidoEntregaSapAsync(ByVal NDocumento As String)
            Me.UpdateRecibidoEntregaSapAsync(NDocumento, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate before starting the update.
        ''' </summary>
        Public Overloads Sub UpdateRecibidoEntregaSapAsync(ByVal NDocumento As String, ByVal userState As Object)
            If (Me.UpdateRecibidoEntregaSapOperationCompleted Is Nothing) Then
                Me.UpdateRecibidoEntregaSapOperationCompleted = AddressOf Me.OnUpdateRecibidoEntregaSapOperationCompleted
            End If
            ' The update is only requested here; its outcome is known only when the completed
            ' event fires.
            Me.InvokeAsync("UpdateRecibidoEntregaSap", New Object() {NDocumento}, Me.UpdateRecibidoEntregaSapOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateRecibidoEntregaSapOperationCompleted(ByVal arg As Object)
            ' Without a handler, the caller never learns whether the asynchronous update
            ' succeeded.
            If (Not (Me.UpdateRecibidoEntregaSapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateRecibidoEntregaSapCompleted(Me, New UpdateRecibidoEntregaSapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same one-string shape as the previous update; the operation name decides which change
        ''' the server makes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateRechazadoEntregaSap", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateRechazadoEntregaSap(ByVal NDocumento As String) As String
            ' Returns the server's reply text as is; exceptions arise only from transport errors
            ' or SOAP faults thrown by Invoke.
            Dim results() As Object = Me.Invoke("UpdateRechazadoEntregaSap", New Object() {NDocumento})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Adds Nothing as the user state.
        ''' </summary>
        Public Overloads Sub UpdateRechazadoEntregaSapAsync(ByVal NDocumento As String)
            Me.UpdateRechazadoEntregaSapAsync(NDocumento, Nothing)
        End Sub
        
        ''' <summary>
        ''' Separate cached delegate, so this update's completions are never mixed with the other
        ''' update's.
        ''' </summary>
        Public Overloads Sub UpdateRechazadoEntregaSapAsync(ByVal NDocumento As String, ByVal userState As Object)
            If (Me.UpdateRechazadoEntregaSapOperationCompleted Is Nothing) Then
                Me.UpdateRechazadoEntregaSapOperationCompleted = AddressOf Me.OnUpdateRechazadoEntregaSapOperationCompleted
            End If
            ' Queues the request and returns immediately.
            Me.InvokeAsync("UpdateRechazadoEntregaSap", New Object() {NDocumento}, Me.UpdateRechazadoEntregaSapOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateRechazadoEntregaSapOperationCompleted(ByVal arg As Object)
            ' No subscriber means the outcome, including any error, is dropped.
            If (Not (Me.UpdateRechazadoEntregaSapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateRechazadoEntregaSapCompleted(Me, New UpdateRechazadoEntregaSapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one Documento string and answers with a data set.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Get_EntregasSAPLine", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get_EntregasSAPLine(ByVal Documento As String) As System.Data.DataSet
            ' One-element parameter array; index 0 of the reply is the data set, or Nothing if the
            ' server sent none.
            Dim results() As Object = Me.Invoke("Get_EntregasSAPLine", New Object() {Documento})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub Get_EntregasSAPLineAsync(ByVal Documento As String)
            Me.Get_EntregasSAPLineAsync(Documento, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the completion delegate once for all later calls.
        ''' </summary>
        Public Overloads Sub Get_EntregasSAPLineAsync(ByVal Documento As String, ByVal userState As Object)
            If (Me.Get_EntregasSAPLineOperationCompleted Is Nothing) Then
                Me.Get_EntregasSAPLineOperationCompleted = AddressOf Me.OnGet_EntregasSAPLineOperationCompleted
            End If
            ' Same single-value request as the blocking path.
            Me.InvokeAsync("Get_EntregasSAPLine", New Object() {Documento}, Me.Get_EntregasSAPLineOperationCompleted, userState)
        End Sub
        
        Private Sub OnGet_EntregasSAPLineOperationCompleted(ByVal arg As Object)
            ' Replies are discarded when no handler is attached.
            If (Not (Me.Get_EntregasSAPLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Get_EntregasSAPLineCompleted(Me, New Get_EntregasSAPLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The two string parameters are serialized as CodigoArticulo and NroDoc.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Get_EntregasSapSerial", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get_EntregasSapSerial(ByVal CodigoArticulo As String, ByVal NroDoc As String) As System.Data.DataSet
            ' The article code goes first and the document number second. Both are strings, so the
            ' compiler cannot catch a swap.
            Dim results() As Object = Me.Invoke("Get_EntregasSapSerial", New Object() {CodigoArticulo, NroDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards both strings with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub Get_EntregasSapSerialAsync(ByVal CodigoArticulo As String, ByVal NroDoc As String)
            Me.Get_EntregasSapSerialAsync(CodigoArticulo, NroDoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches this operation's delegate and keeps the same argument order as the blocking call.
        ''' </summary>
        Public Overloads Sub Get_EntregasSapSerialAsync(ByVal CodigoArticulo As String, ByVal NroDoc As String, ByVal userState As Object)
            If (Me.Get_EntregasSapSerialOperationCompleted Is Nothing) Then
                Me.Get_EntregasSapSerialOperationCompleted = AddressOf Me.OnGet_EntregasSapSerialOperationCompleted
            End If
            ' Queues the request; the result comes back through the completed event.
            Me.InvokeAsync("Get_EntregasSapSerial", New Object() {CodigoArticulo, NroDoc}, Me.Get_EntregasSapSerialOperationCompleted, userState)
        End Sub
        
        Private Sub OnGet_EntregasSapSerialOperationCompleted(ByVal arg As Object)
            ' An unsubscribed event leaves this reply unused.
            If (Not (Me.Get_EntregasSapSerialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Get_EntregasSapSerialCompleted(Me, New Get_EntregasSapSerialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six parameters become six child elements in this order: document number, article code,
        ''' line number, counted quantity, difference and document type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateCantidadesContadasEntrega", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCantidadesContadasEntrega(ByVal NrodocumentoSap As String, ByVal CodArticulo As String, ByVal NumLineas As Integer, ByVal CantidadContada As Decimal, ByVal Diferencia As Decimal, ByVal TipoDocumento As String) As String
            ' Each value fills the parameter at its position, with the Integer and both Decimals
            ' boxed. For example, a counted quantity of 8 and a difference of 2 must stay in the
            ' fourth and fifth slots, or the server stores them the other way round. The reply
            ' string is returned unchanged.
            Dim results() As Object = Me.Invoke("UpdateCantidadesContadasEntrega", New Object() {NrodocumentoSap, CodArticulo, NumLineas, CantidadContada, Diferencia, TipoDocumento})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same six values as the blocking function, in the same order.
        ''' </summary>
        Public Overloads Sub UpdateCantidadesContadasEntregaAsync(ByVal NrodocumentoSap As String, ByVal CodArticulo As String, ByVal NumLineas As Integer, ByVal CantidadContada As Decimal, ByVal Diferencia As Decimal, ByVal TipoDocumento As String)
            ' Forwards all six values unchanged and appends Nothing as the user state, for the
            ' overload that also takes a user state.
            Me.UpdateCantidadesContadasEntregaAsync(NrodocumentoSap, CodArticulo, NumLineas, CantidadContada, Diferencia, TipoDocumento, Nothing)
        End Sub
        
    End Class
    
End Namespace
