' Client-side SOAP proxy methods that send order, entry, stock audit and related-payment requests
' to a remote web service through the SoapHttpClientProtocol base class. Most operations have two
' forms. One is a blocking function that calls Invoke and casts the first result element. The
' other is a pair of Async overloads that call InvokeAsync and report back through a per-operation
' Completed event. On the asynchronous path, the Async overload stores a callback delegate in a
' per-operation field once, and InvokeAsync sends the request. When the call ends, the base class
' calls the private On...OperationCompleted handler, which wraps the InvokeCompletedEventArgs in
' typed event args and raises the event. Operation name strings and argument order must match the
' SOAP-attributed methods of this class, because the base class serializes the argument array by
' position.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the call without blocking. The userState given here comes back unchanged in the
        ''' completed event args and is also the key that the base class's CancelAsync takes, so
        ''' concurrent calls that must be told apart or cancelled one by one need distinct state
        ''' objects.
        ''' </summary>
        Public Overloads Sub GetPagosRelacionadosByNroDocumentosAsync(ByVal NroDoc As String, ByVal userState As Object)
            ' The callback delegate is created only on the first asynchronous call of this
            ' operation; every later call reuses the same stored instance.
            If (Me.GetPagosRelacionadosByNroDocumentosOperationCompleted Is Nothing) Then
                Me.GetPagosRelacionadosByNroDocumentosOperationCompleted = AddressOf Me.OnGetPagosRelacionadosByNroDocumentosOperationCompleted
            End If
            ' InvokeAsync returns at once. When the response, a fault or a cancellation arrives,
            ' the stored callback runs on the synchronization context captured at this call, so on
            ' a UI thread the event handler can touch controls directly. NroDoc is the only SOAP
            ' parameter.
            Me.InvokeAsync("GetPagosRelacionadosByNroDocumentos", New Object() {NroDoc}, Me.GetPagosRelacionadosByNroDocumentosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the base class's untyped completion callback to this operation's typed public
        ''' event.
        ''' </summary>
        Private Sub OnGetPagosRelacionadosByNroDocumentosOperationCompleted(ByVal arg As Object)
            ' The hidden event backing field is Nothing while no handler is attached, so with no
            ' subscribers the outcome of the call is dropped without building event args.
            If (Not (Me.GetPagosRelacionadosByNroDocumentosCompletedEvent) Is Nothing) Then
                ' The base class passes its InvokeCompletedEventArgs here as a plain Object, so it
                ' is cast back to read results, error, cancel flag and user state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A server fault or transport failure arrives in Error rather than as an exception
                ' thrown on this path, so handlers should check Error and Cancelled before reading
                ' the returned value.
                RaiseEvent GetPagosRelacionadosByNroDocumentosCompleted(Me, New GetPagosRelacionadosByNroDocumentosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking stock audit call. The attribute sets the SOAP action and namespaces, and the
        ''' wrapped literal style makes the request body one element named after the operation, with
        ''' one child per parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/InsertarAuditoriaStockKLKPOS", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertarAuditoriaStockKLKPOS(ByVal ObjectType As String, ByVal NDocumento As String, ByVal CodArticulo As String, ByVal NomArticulo As String, ByVal InQty As Decimal, ByVal OuQty As Decimal, ByVal CodAlmacen As String, ByVal CodSucursal As String, ByVal Sucursal As String, ByVal GrupoArticulo As String, ByVal TipoDoc As String, ByVal NumLine As Integer, ByVal WhsCodeHome As String, ByVal WhsCodeDest As String) As String
            ' The fourteen values must stay in parameter order, because the base class maps array
            ' positions to the method's parameters when serializing. For example, index 4 is InQty
            ' and index 5 is OuQty; swapping them would send each quantity under the other's
            ' element name. A SOAP fault surfaces here as a thrown exception.
            Dim results() As Object = Me.Invoke("InsertarAuditoriaStockKLKPOS", New Object() {ObjectType, NDocumento, CodArticulo, NomArticulo, InQty, OuQty, CodAlmacen, CodSucursal, Sucursal, GrupoArticulo, TipoDoc, NumLine, WhsCodeHome, WhsCodeDest})
            ' Invoke returns the return value at index 0, followed by any out parameters. CType of
            ' a Nothing element yields Nothing, so an absent string reaches the caller as Nothing
            ' rather than as an error.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state, so the completed event's UserState is Nothing and this
        ''' call cannot be singled out for cancellation.
        ''' </summary>
        Public Overloads Sub InsertarAuditoriaStockKLKPOSAsync(ByVal ObjectType As String, ByVal NDocumento As String, ByVal CodArticulo As String, ByVal NomArticulo As String, ByVal InQty As Decimal, ByVal OuQty As Decimal, ByVal CodAlmacen As String, ByVal CodSucursal As String, ByVal Sucursal As String, ByVal GrupoArticulo As String, ByVal TipoDoc As String, ByVal NumLine As Integer, ByVal WhsCodeHome As String, ByVal WhsCodeDest As String)
            Me.InsertarAuditoriaStockKLKPOSAsync(ObjectType, NDocumento, CodArticulo, NomArticulo, InQty, OuQty, CodAlmacen, CodSucursal, Sucursal, GrupoArticulo, TipoDoc, NumLine, WhsCodeHome, WhsCodeDest, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array built below must list the values in the same positions as in the
        ''' blocking function; otherwise the two forms would send different requests for the same
        ''' inputs.
        ''' </summary>
        Public Overloads Sub InsertarAuditoriaStockKLKPOSAsync(ByVal ObjectType As String, ByVal NDocumento As String, ByVal CodArticulo As String, ByVal NomArticulo As String, ByVal InQty As Decimal, ByVal OuQty As Decimal, ByVal CodAlmacen As String, ByVal CodSucursal As String, ByVal Sucursal As String, ByVal GrupoArticulo As String, ByVal TipoDoc As String, ByVal NumLine As Integer, ByVal WhsCodeHome As String, ByVal WhsCodeDest As String, ByVal userState As Object)
            If (Me.InsertarAuditoriaStockKLKPOSOperationCompleted Is Nothing) Then
                ' Wiring the handler lazily means the delegate field stays Nothing until this
                ' operation is first called asynchronously.
                Me.InsertarAuditoriaStockKLKPOSOperationCompleted = AddressOf Me.OnInsertarAuditoriaStockKLKPOSOperationCompleted
            End If
            ' The Decimal quantities and the Integer line number are boxed into the Object array
            ' at this moment, so later changes to the caller's variables do not alter the queued
            ' request.
            Me.InvokeAsync("InsertarAuditoriaStockKLKPOS", New Object() {ObjectType, NDocumento, CodArticulo, NomArticulo, InQty, OuQty, CodAlmacen, CodSucursal, Sucursal, GrupoArticulo, TipoDoc, NumLine, WhsCodeHome, WhsCodeDest}, Me.InsertarAuditoriaStockKLKPOSOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertarAuditoriaStockKLKPOSOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached, so fire-and-forget calls discard the
            ' returned string and any error.
            If (Not (Me.InsertarAuditoriaStockKLKPOSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same object array a blocking Invoke would return, so the returned
                ' string sits in its first element.
                RaiseEvent InsertarAuditoriaStockKLKPOSCompleted(Me, New InsertarAuditoriaStockKLKPOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches one order by NumDoc; the whole result is a DataSet built by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetOrdenById", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrdenById(ByVal NumDoc As String) As System.Data.DataSet
            ' NumDoc is the only parameter. A fault from the server throws here instead of
            ' returning an empty DataSet.
            Dim results() As Object = Me.Invoke("GetOrdenById", New Object() {NumDoc})
            ' The DataSet is deserialized from the response, so edits to it stay local unless sent
            ' back through another operation.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetOrdenByIdAsync(ByVal NumDoc As String)
            ' Forwards with a Nothing user state to the full overload, which does the wiring and
            ' sending.
            Me.GetOrdenByIdAsync(NumDoc, Nothing)
        End Sub
        
        Public Overloads Sub GetOrdenByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' Storing the delegate once avoids allocating a new callback for every asynchronous
            ' lookup.
            If (Me.GetOrdenByIdOperationCompleted Is Nothing) Then
                Me.GetOrdenByIdOperationCompleted = AddressOf Me.OnGetOrdenByIdOperationCompleted
            End If
            ' The operation name string must equal the name of the SOAP-attributed method above,
            ' because the base class finds the method metadata by this name.
            Me.InvokeAsync("GetOrdenById", New Object() {NumDoc}, Me.GetOrdenByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrdenByIdOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is subscribed.
            If (Not (Me.GetOrdenByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive Results, Error, Cancelled and UserState exactly as the base
                ' class reported them; no result is read here, so a failed call does not throw at
                ' this point.
                RaiseEvent GetOrdenByIdCompleted(Me, New GetOrdenByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns every order row the server chooses to send, with no filter parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetBuscarOrdenSelectAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBuscarOrdenSelectAll() As System.Data.DataSet
            ' New Object(-1) {} declares an array whose upper bound is -1, which gives zero
            ' elements: the request carries no parameters.
            Dim results() As Object = Me.Invoke("GetBuscarOrdenSelectAll", New Object(-1) {})
            ' The first result element is cast to DataSet; a Nothing element yields Nothing, so
            ' callers should check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetBuscarOrdenSelectAllAsync()
            ' Shorthand overload with no user state.
            Me.GetBuscarOrdenSelectAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetBuscarOrdenSelectAllAsync(ByVal userState As Object)
            If (Me.GetBuscarOrdenSelectAllOperationCompleted Is Nothing) Then
                Me.GetBuscarOrdenSelectAllOperationCompleted = AddressOf Me.OnGetBuscarOrdenSelectAllOperationCompleted
            End If
            ' The same empty array is used here so the asynchronous request matches the blocking
            ' one.
            Me.InvokeAsync("GetBuscarOrdenSelectAll", New Object(-1) {}, Me.GetBuscarOrdenSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBuscarOrdenSelectAllOperationCompleted(ByVal arg As Object)
            ' Skips event creation when no handler is attached.
            If (Not (Me.GetBuscarOrdenSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the DataSet inside Results along with any error from the
                ' call.
                RaiseEvent GetBuscarOrdenSelectAllCompleted(Me, New GetBuscarOrdenSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole order as one DataSet; its tables, rows and schema are serialized into a
        ''' single request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/CreateOrdenDeCompra", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateOrdenDeCompra(ByVal DatosOrden As System.Data.DataSet) As String
            ' The size of the request grows with the DataSet contents, since the whole DataSet is
            ' written into the message.
            Dim results() As Object = Me.Invoke("CreateOrdenDeCompra", New Object() {DatosOrden})
            ' Returns whatever string the server produces for the creation; this client does not
            ' interpret it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateOrdenDeCompraAsync(ByVal DatosOrden As System.Data.DataSet)
            ' Forwards with a Nothing user state.
            Me.CreateOrdenDeCompraAsync(DatosOrden, Nothing)
        End Sub
        
        Public Overloads Sub CreateOrdenDeCompraAsync(ByVal DatosOrden As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateOrdenDeCompraOperationCompleted Is Nothing) Then
                Me.CreateOrdenDeCompraOperationCompleted = AddressOf Me.OnCreateOrdenDeCompraOperationCompleted
            End If
            ' The DataSet reference is placed in the array, and it is serialized when the request
            ' is sent, so it should not be modified until the completed event fires.
            Me.InvokeAsync("CreateOrdenDeCompra", New Object() {DatosOrden}, Me.CreateOrdenDeCompraOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateOrdenDeCompraOperationCompleted(ByVal arg As Object)
            ' Completion is ignored when no handler is attached.
            If (Not (Me.CreateOrdenDeCompraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors from the creation reach the handler only through the event args' Error.
                RaiseEvent CreateOrdenDeCompraCompleted(Me, New CreateOrdenDeCompraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Gets the next order number from the server; no local counter is kept, so each call is a
        ''' network round trip.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetNextOrdenNumber", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextOrdenNumber() As String
            ' Parameterless operation, hence the zero-length argument array.
            Dim results() As Object = Me.Invoke("GetNextOrdenNumber", New Object(-1) {})
            ' The number is returned as a string, so any numeric handling is up to the caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNextOrdenNumberAsync()
            ' Uses a Nothing user state.
            Me.GetNextOrdenNumberAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextOrdenNumberAsync(ByVal userState As Object)
            If (Me.GetNextOrdenNumberOperationCompleted Is Nothing) Then
                Me.GetNextOrdenNumberOperationCompleted = AddressOf Me.OnGetNextOrdenNumberOperationCompleted
            End If
            ' The callback fires once, when the response arrives or the call fails or is
            ' cancelled.
            Me.InvokeAsync("GetNextOrdenNumber", New Object(-1) {}, Me.GetNextOrdenNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextOrdenNumberOperationCompleted(ByVal arg As Object)
            ' Without subscribers the returned number is dropped.
            If (Not (Me.GetNextOrdenNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The next number travels in Results of the event args.
                RaiseEvent GetNextOrdenNumberCompleted(Me, New GetNextOrdenNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the void of an order together with a comment and user identification.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/UpdateOrdenDeCompraAnuladoById", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOrdenDeCompraAnuladoById(ByVal NumDoc As String, ByVal Comentario As String, ByVal Usuario As String, ByVal NomUsuario As String) As String
            ' The four strings go in the order NumDoc, Comentario, Usuario, NomUsuario; reordering
            ' them would swap their SOAP element values.
            Dim results() As Object = Me.Invoke("UpdateOrdenDeCompraAnuladoById", New Object() {NumDoc, Comentario, Usuario, NomUsuario})
            ' The server's reply string is passed back uncast beyond String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateOrdenDeCompraAnuladoByIdAsync(ByVal NumDoc As String, ByVal Comentario As String, ByVal Usuario As String, ByVal NomUsuario As String)
            ' Forwards with a Nothing user state.
            Me.UpdateOrdenDeCompraAnuladoByIdAsync(NumDoc, Comentario, Usuario, NomUsuario, Nothing)
        End Sub
        
        Public Overloads Sub UpdateOrdenDeCompraAnuladoByIdAsync(ByVal NumDoc As String, ByVal Comentario As String, ByVal Usuario As String, ByVal NomUsuario As String, ByVal userState As Object)
            If (Me.UpdateOrdenDeCompraAnuladoByIdOperationCompleted Is Nothing) Then
                Me.UpdateOrdenDeCompraAnuladoByIdOperationCompleted = AddressOf Me.OnUpdateOrdenDeCompraAnuladoByIdOperationCompleted
            End If
            ' Must keep the same four-argument order as the blocking form.
            Me.InvokeAsync("UpdateOrdenDeCompraAnuladoById", New Object() {NumDoc, Comentario, Usuario, NomUsuario}, Me.UpdateOrdenDeCompraAnuladoByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateOrdenDeCompraAnuladoByIdOperationCompleted(ByVal arg As Object)
            ' Handlers see the outcome only if subscribed before the response arrives.
            If (Not (Me.UpdateOrdenDeCompraAnuladoByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed void shows up in Error rather than as an exception.
                RaiseEvent UpdateOrdenDeCompraAnuladoByIdCompleted(Me, New UpdateOrdenDeCompraAnuladoByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks the server about an order identified by NumDoc and returns its string answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetVerificaEntradaEnlazadaOrdenDeCompraById", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificaEntradaEnlazadaOrdenDeCompraById(ByVal NumDoc As String) As String
            ' NumDoc is the single parameter of this request.
            Dim results() As Object = Me.Invoke("GetVerificaEntradaEnlazadaOrdenDeCompraById", New Object() {NumDoc})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetVerificaEntradaEnlazadaOrdenDeCompraByIdAsync(ByVal NumDoc As String)
            ' Forwards with a Nothing user state.
            Me.GetVerificaEntradaEnlazadaOrdenDeCompraByIdAsync(NumDoc, Nothing)
        End Sub
        
        Public Overloads Sub GetVerificaEntradaEnlazadaOrdenDeCompraByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            If (Me.GetVerificaEntradaEnlazadaOrdenDeCompraByIdOperationCompleted Is Nothing) Then
                Me.GetVerificaEntradaEnlazadaOrdenDeCompraByIdOperationCompleted = AddressOf Me.OnGetVerificaEntradaEnlazadaOrdenDeCompraByIdOperationCompleted
            End If
            ' The operation name here must match the attributed method's name exactly.
            Me.InvokeAsync("GetVerificaEntradaEnlazadaOrdenDeCompraById", New Object() {NumDoc}, Me.GetVerificaEntradaEnlazadaOrdenDeCompraByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVerificaEntradaEnlazadaOrdenDeCompraByIdOperationCompleted(ByVal arg As Object)
            ' No event args are built without a subscriber.
            If (Not (Me.GetVerificaEntradaEnlazadaOrdenDeCompraByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The server's string answer is carried in Results.
                RaiseEvent GetVerificaEntradaEnlazadaOrdenDeCompraByIdCompleted(Me, New GetVerificaEntradaEnlazadaOrdenDeCompraByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a new status value for one order; DocStatus is passed through as given, with no
        ''' check on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/UpdateDocStatusOrdenDeCompra", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDocStatusOrdenDeCompra(ByVal NumDoc As String, ByVal DocStatus As String) As String
            ' NumDoc goes first and DocStatus second, matching the parameter order.
            Dim results() As Object = Me.Invoke("UpdateDocStatusOrdenDeCompra", New Object() {NumDoc, DocStatus})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateDocStatusOrdenDeCompraAsync(ByVal NumDoc As String, ByVal DocStatus As String)
            ' Forwards with a Nothing user state.
            Me.UpdateDocStatusOrdenDeCompraAsync(NumDoc, DocStatus, Nothing)
        End Sub
        
        Public Overloads Sub UpdateDocStatusOrdenDeCompraAsync(ByVal NumDoc As String, ByVal DocStatus As String, ByVal userState As Object)
            If (Me.UpdateDocStatusOrdenDeCompraOperationCompleted Is Nothing) Then
                Me.UpdateDocStatusOrdenDeCompraOperationCompleted = AddressOf Me.OnUpdateDocStatusOrdenDeCompraOperationCompleted
            End If
            ' The request is built from the same two values in the same order as the blocking
            ' form.
            Me.InvokeAsync("UpdateDocStatusOrdenDeCompra", New Object() {NumDoc, DocStatus}, Me.UpdateDocStatusOrdenDeCompraOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDocStatusOrdenDeCompraOperationCompleted(ByVal arg As Object)
            ' The update result is discarded when no handler is attached.
            If (Not (Me.UpdateDocStatusOrdenDeCompraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation reach the handler through the typed args.
                RaiseEvent UpdateDocStatusOrdenDeCompraCompleted(Me, New UpdateDocStatusOrdenDeCompraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches one entry by NumDoc and returns the server's DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetEntradaById", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntradaById(ByVal NumDoc As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetEntradaById", New Object() {NumDoc})
            ' A Nothing element yields Nothing rather than an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetEntradaByIdAsync(ByVal NumDoc As String)
            ' Forwards with a Nothing user state.
            Me.GetEntradaByIdAsync(NumDoc, Nothing)
        End Sub
        
        Public Overloads Sub GetEntradaByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            If (Me.GetEntradaByIdOperationCompleted Is Nothing) Then
                Me.GetEntradaByIdOperationCompleted = AddressOf Me.OnGetEntradaByIdOperationCompleted
            End If
            ' NumDoc is the only parameter.
            Me.InvokeAsync("GetEntradaById", New Object() {NumDoc}, Me.GetEntradaByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntradaByIdOperationCompleted(ByVal arg As Object)
            ' Completion is silent without subscribers.
            If (Not (Me.GetEntradaByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet arrives inside Results of the event args.
                RaiseEvent GetEntradaByIdCompleted(Me, New GetEntradaByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Gets entry data keyed by an order's NumDoc, returned as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetEntradaFromOrdenById", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntradaFromOrdenById(ByVal NumDoc As String) As System.Data.DataSet
            ' NumDoc names the order, not an entry, as the operation name states.
            Dim results() As Object = Me.Invoke("GetEntradaFromOrdenById", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetEntradaFromOrdenByIdAsync(ByVal NumDoc As String)
            ' Forwards with a Nothing user state.
            Me.GetEntradaFromOrdenByIdAsync(NumDoc, Nothing)
        End Sub
        
        Public Overloads Sub GetEntradaFromOrdenByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            If (Me.GetEntradaFromOrdenByIdOperationCompleted Is Nothing) Then
                Me.GetEntradaFromOrdenByIdOperationCompleted = AddressOf Me.OnGetEntradaFromOrdenByIdOperationCompleted
            End If
            ' Uses the same operation name string as the blocking function, so both forms send the
            ' same request.
            Me.InvokeAsync("GetEntradaFromOrdenById", New Object() {NumDoc}, Me.GetEntradaFromOrdenByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntradaFromOrdenByIdOperationCompleted(ByVal arg As Object)
            ' Skips raising when unsubscribed.
            If (Not (Me.GetEntradaFromOrdenByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result DataSet is passed through untouched in Results.
                RaiseEvent GetEntradaFromOrdenByIdCompleted(Me, New GetEntradaFromOrdenByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates an entry from a DataSet plus NumDocPreliminar and returns a string array rather
        ''' than a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/CreateEntradaMercancia", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateEntradaMercancia(ByVal DatosEntrada As System.Data.DataSet, ByVal NumDocPreliminar As String) As String()
            ' The DataSet goes first and NumDocPreliminar second; both are serialized into one
            ' request.
            Dim results() As Object = Me.Invoke("CreateEntradaMercancia", New Object() {DatosEntrada, NumDocPreliminar})
            ' The cast expects results(0) to be a String(); a Nothing element yields Nothing, so
            ' callers should check before indexing into it.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub CreateEntradaMercanciaAsync(ByVal DatosEntrada As System.Data.DataSet, ByVal NumDocPreliminar As String)
            ' Forwards with a Nothing user state.
            Me.CreateEntradaMercanciaAsync(DatosEntrada, NumDocPreliminar, Nothing)
        End Sub
        
        Public Overloads Sub CreateEntradaMercanciaAsync(ByVal DatosEntrada As System.Data.DataSet, ByVal NumDocPreliminar As String, ByVal userState As Object)
            If (Me.CreateEntradaMercanciaOperationCompleted Is Nothing) Then
                Me.CreateEntradaMercanciaOperationCompleted = AddressOf Me.OnCreateEntradaMercanciaOperationCompleted
            End If
            ' The DataSet should stay unchanged until completion, because it is serialized when
            ' the request is sent.
            Me.InvokeAsync("CreateEntradaMercancia", New Object() {DatosEntrada, NumDocPreliminar}, Me.CreateEntradaMercanciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateEntradaMercanciaOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the returned array and any error are discarded.
            If (Not (Me.CreateEntradaMercanciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string array travels inside Results.
                RaiseEvent CreateEntradaMercanciaCompleted(Me, New CreateEntradaMercanciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Gets the next entry number from the server; as with orders, no number is cached locally.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetNextEntradaNumber", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextEntradaNumber() As String
            ' No parameters are sent, hence the zero-length array.
            Dim results() As Object = Me.Invoke("GetNextEntradaNumber", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNextEntradaNumberAsync()
            ' Forwards with a Nothing user state.
            Me.GetNextEntradaNumberAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextEntradaNumberAsync(ByVal userState As Object)
            If (Me.GetNextEntradaNumberOperationCompleted Is Nothing) Then
                Me.GetNextEntradaNumberOperationCompleted = AddressOf Me.OnGetNextEntradaNumberOperationCompleted
            End If
            ' One callback fires per call, on the captured synchronization context.
            Me.InvokeAsync("GetNextEntradaNumber", New Object(-1) {}, Me.GetNextEntradaNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextEntradaNumberOperationCompleted(ByVal arg As Object)
            ' The number is dropped without subscribers.
            If (Not (Me.GetNextEntradaNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The returned number is carried in Results.
                RaiseEvent GetNextEntradaNumberCompleted(Me, New GetNextEntradaNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Voids an entry with a comment and ID_TransTargetAnulacion, and returns the server's
        ''' string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/UpdateNORVALOREntradaHDRAnuladoById", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNORVALOREntradaHDRAnuladoById(ByVal NumDoc As String, ByVal Comentario As String, ByVal ID_TransTargetAnulacion As String) As String
            ' The order NumDoc, Comentario, ID_TransTargetAnulacion must match the parameters.
            Dim results() As Object = Me.Invoke("UpdateNORVALOREntradaHDRAnuladoById", New Object() {NumDoc, Comentario, ID_TransTargetAnulacion})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateNORVALOREntradaHDRAnuladoByIdAsync(ByVal NumDoc As String, ByVal Comentario As String, ByVal ID_TransTargetAnulacion As String)
            ' Forwards with a Nothing user state.
            Me.UpdateNORVALOREntradaHDRAnuladoByIdAsync(NumDoc, Comentario, ID_TransTargetAnulacion, Nothing)
        End Sub
        
        Public Overloads Sub UpdateNORVALOREntradaHDRAnuladoByIdAsync(ByVal NumDoc As String, ByVal Comentario As String, ByVal ID_TransTargetAnulacion As String, ByVal userState As Object)
            If (Me.UpdateNORVALOREntradaHDRAnuladoByIdOperationCompleted Is Nothing) Then
                Me.UpdateNORVALOREntradaHDRAnuladoByIdOperationCompleted = AddressOf Me.OnUpdateNORVALOREntradaHDRAnuladoByIdOperationCompleted
            End If
            ' The three values keep the same order as in the blocking form.
            Me.InvokeAsync("UpdateNORVALOREntradaHDRAnuladoById", New Object() {NumDoc, Comentario, ID_TransTargetAnulacion}, Me.UpdateNORVALOREntradaHDRAnuladoByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateNORVALOREntradaHDRAnuladoByIdOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without subscribers.
            If (Not (Me.UpdateNORVALOREntradaHDRAnuladoByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures arrive in Error rather than as thrown exceptions.
                RaiseEvent UpdateNORVALOREntradaHDRAnuladoByIdCompleted(Me, New UpdateNORVALOREntradaHDRAnuladoByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns all entry rows the server sends, with no filter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetBuscarEntradaSelectAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBuscarEntradaSelectAll() As System.Data.DataSet
            ' Uses the zero-length array because the operation takes no parameters.
            Dim results() As Object = Me.Invoke("GetBuscarEntradaSelectAll", New Object(-1) {})
            ' A Nothing element yields Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetBuscarEntradaSelectAllAsync()
            ' Forwards with a Nothing user state.
            Me.GetBuscarEntradaSelectAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetBuscarEntradaSelectAllAsync(ByVal userState As Object)
            ' The delegate is stored on first use, as in the other operations.
            If (Me.GetBuscarEntradaSelectAllOperationCompleted Is Nothing) Then
                Me.GetBuscarEntradaSelectAllOperationCompleted = AddressOf Me.OnGetBuscarEntradaSelectAllOperationCompleted
            End If
            ' The completion goes to the delegate stored in
            ' GetBuscarEntradaSelectAllOperationCompleted, which the base class calls when the
            ' call ends.
            Me.InvokeAsync("GetBuscarEntradaSelectAll", New Object(-1) {}, Me.GetBuscarEntradaSelectAllOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
