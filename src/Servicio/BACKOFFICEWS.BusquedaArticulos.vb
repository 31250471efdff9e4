' Calls a remote SOAP service for price lists and article lookups, and returns its replies as
' DataSets or strings. For each remote operation there is a blocking function and, for most, a
' pair of Async subs. The blocking function passes its arguments to the inherited Invoke and casts
' element zero of the reply. The Async subs start the same operation through InvokeAsync, using
' one callback delegate per operation that is created on first use. That callback turns the
' framework's InvokeCompletedEventArgs into an event for that operation. The string given to
' Invoke and InvokeAsync must match the name of the function that carries the SOAP attribute,
' because the base class finds the operation's wire details through that name.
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
        
        ''' <summary>
        ''' The request is document/literal and wrapped: one element named after the operation in
        ''' the service namespace, with one child element per parameter, named after the parameter
        ''' and in declaration order. Renaming or reordering a parameter on any function here
        ''' changes the XML that is sent. The first attribute argument is the SOAPAction header
        ''' value the server dispatches on. The same settings repeat on every operation below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaPrecioBaseAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaPrecioBaseAll() As System.Data.DataSet
            ' New Object(-1) {} has upper bound -1, so it has zero elements, matching an operation
            ' with no parameters. Invoke blocks until the reply arrives and throws on a SOAP fault
            ' or a transport failure instead of returning.
            Dim results() As Object = Me.Invoke("GetListaPrecioBaseAll", New Object(-1) {})
            ' Invoke puts the return value first in its object array, so element zero is the
            ' reply. The DataSet is rebuilt from the schema and rows in the response, and nothing
            ' here checks which tables or columns it holds.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState, so completion handlers see Nothing in UserState and the
        ''' call has no state object by which CancelAsync could single it out.
        ''' </summary>
        Public Overloads Sub GetListaPrecioBaseAllAsync()
            Me.GetListaPrecioBaseAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetListaPrecioBaseAllAsync(ByVal userState As Object)
            ' The delegate is created only on the first async call and kept in the field, so every
            ' later call for this operation reuses the same instance.
            If (Me.GetListaPrecioBaseAllOperationCompleted Is Nothing) Then
                Me.GetListaPrecioBaseAllOperationCompleted = AddressOf Me.OnGetListaPrecioBaseAllOperationCompleted
            End If
            ' Returns at once; the request runs in the background and the cached delegate fires
            ' when it ends. A non-Nothing userState serves as the call's identity for the base
            ' class, so passing the same object for two calls that are both still outstanding
            ' makes InvokeAsync throw.
            Me.InvokeAsync("GetListaPrecioBaseAll", New Object(-1) {}, Me.GetListaPrecioBaseAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the callback handed to InvokeAsync. The base class runs it through the
        ''' synchronization context captured when the call started, so in a UI application the
        ''' handlers run on the thread that made the call.
        ''' </summary>
        Private Sub OnGetListaPrecioBaseAllOperationCompleted(ByVal arg As Object)
            ' GetListaPrecioBaseAllCompletedEvent is the hidden backing field Visual Basic creates
            ' for the event. Testing it skips building the event arguments when no handler is
            ' attached.
            If (Not (Me.GetListaPrecioBaseAllCompletedEvent) Is Nothing) Then
                ' InvokeAsync delivers its completion data as InvokeCompletedEventArgs boxed in
                ' arg, so the cast recovers the reply array, error, cancel flag and user state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged, so a failed or
                ' cancelled call still raises the event. Handlers have to check Error and
                ' Cancelled before using the reply.
                RaiseEvent GetListaPrecioBaseAllCompleted(Me, New GetListaPrecioBaseAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two list codes and Factor as three elements, in that order. Factor is written as
        ''' xsd:decimal text in invariant culture, so the client's regional decimal separator does
        ''' not change what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreatePreciosArticulosByListaBase", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreatePreciosArticulosByListaBase(ByVal CodListaPrecio As String, ByVal CodListaPrecioBase As String, ByVal Factor As Decimal) As String
            ' The array's order must match the attributed function's parameters, because the base
            ' class maps array slots onto those parameters by position. For example, swapping
            ' CodListaPrecio and CodListaPrecioBase here would send each code under the other's
            ' element.
            Dim results() As Object = Me.Invoke("CreatePreciosArticulosByListaBase", New Object() {CodListaPrecio, CodListaPrecioBase, Factor})
            ' The reply is a plain string whose meaning is set by the server; nothing here
            ' interprets it. CType of Nothing to String gives Nothing, so a missing reply value
            ' yields Nothing rather than an exception.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that forwards Nothing as userState, so calls started this way
        ''' cannot be told apart in the completed event.
        ''' </summary>
        Public Overloads Sub CreatePreciosArticulosByListaBaseAsync(ByVal CodListaPrecio As String, ByVal CodListaPrecioBase As String, ByVal Factor As Decimal)
            Me.CreatePreciosArticulosByListaBaseAsync(CodListaPrecio, CodListaPrecioBase, Factor, Nothing)
        End Sub
        
        Public Overloads Sub CreatePreciosArticulosByListaBaseAsync(ByVal CodListaPrecio As String, ByVal CodListaPrecioBase As String, ByVal Factor As Decimal, ByVal userState As Object)
            ' Each operation has its own delegate field, so this completion is routed only to the
            ' create event and never to another operation's event.
            If (Me.CreatePreciosArticulosByListaBaseOperationCompleted Is Nothing) Then
                Me.CreatePreciosArticulosByListaBaseOperationCompleted = AddressOf Me.OnCreatePreciosArticulosByListaBaseOperationCompleted
            End If
            ' The three arguments are captured in a new array at call time. Changing the caller's
            ' variables afterwards does not affect this request.
            Me.InvokeAsync("CreatePreciosArticulosByListaBase", New Object() {CodListaPrecio, CodListaPrecioBase, Factor}, Me.CreatePreciosArticulosByListaBaseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same relay pattern as the other completion callbacks, raising the create operation's
        ''' event.
        ''' </summary>
        Private Sub OnCreatePreciosArticulosByListaBaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreatePreciosArticulosByListaBaseCompletedEvent) Is Nothing) Then
                ' The cast recovers the framework's completion data from the untyped callback
                ' argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply string travels inside Results and is not checked here. An error from
                ' the server shows up in Error instead.
                RaiseEvent CreatePreciosArticulosByListaBaseCompleted(Me, New CreatePreciosArticulosByListaBaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same three parameters in the same order as the create operation, but under a
        ''' different SOAPAction, so the server treats the two as separate operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdatePreciosArticulosByListaBase", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePreciosArticulosByListaBase(ByVal CodListaPrecio As String, ByVal CodListaPrecioBase As String, ByVal Factor As Decimal) As String
            ' Argument order must follow the function signature: target list code, then base list
            ' code, then Factor.
            Dim results() As Object = Me.Invoke("UpdatePreciosArticulosByListaBase", New Object() {CodListaPrecio, CodListaPrecioBase, Factor})
            ' Element zero is the server's string reply; its content is not inspected, so any
            ' success or failure meaning has to be read by the caller.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState to the full overload.
        ''' </summary>
        Public Overloads Sub UpdatePreciosArticulosByListaBaseAsync(ByVal CodListaPrecio As String, ByVal CodListaPrecioBase As String, ByVal Factor As Decimal)
            Me.UpdatePreciosArticulosByListaBaseAsync(CodListaPrecio, CodListaPrecioBase, Factor, Nothing)
        End Sub
        
        Public Overloads Sub UpdatePreciosArticulosByListaBaseAsync(ByVal CodListaPrecio As String, ByVal CodListaPrecioBase As String, ByVal Factor As Decimal, ByVal userState As Object)
            ' The delegate is created lazily once per proxy instance and reused for every later
            ' update call.
            If (Me.UpdatePreciosArticulosByListaBaseOperationCompleted Is Nothing) Then
                Me.UpdatePreciosArticulosByListaBaseOperationCompleted = AddressOf Me.OnUpdatePreciosArticulosByListaBaseOperationCompleted
            End If
            ' Starts the update in the background; the outcome arrives only through the completed
            ' event.
            Me.InvokeAsync("UpdatePreciosArticulosByListaBase", New Object() {CodListaPrecio, CodListaPrecioBase, Factor}, Me.UpdatePreciosArticulosByListaBaseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the finished update call to subscribers of the update event.
        ''' </summary>
        Private Sub OnUpdatePreciosArticulosByListaBaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePreciosArticulosByListaBaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded unchanged, so handlers see faults that the
                ' synchronous version would have thrown.
                RaiseEvent UpdatePreciosArticulosByListaBaseCompleted(Me, New UpdatePreciosArticulosByListaBaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single list code. The result is a DataSet, not a Boolean, so any existence
        ''' answer has to be read from the tables and rows it contains.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOS", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOS(ByVal CodListaPrecio As String) As System.Data.DataSet
            ' One-element argument array carrying the list code; a Nothing code is still sent, and
            ' the server decides how to treat it.
            Dim results() As Object = Me.Invoke("VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOS", New Object() {CodListaPrecio})
            ' The DataSet is returned as received; an empty table and a missing table are
            ' different outcomes the caller must handle.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSAsync(ByVal CodListaPrecio As String)
            Me.VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSAsync(CodListaPrecio, Nothing)
        End Sub
        
        Public Overloads Sub VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSAsync(ByVal CodListaPrecio As String, ByVal userState As Object)
            ' Separate cached delegate for this operation, created on the first async call.
            If (Me.VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSOperationCompleted Is Nothing) Then
                Me.VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSOperationCompleted = AddressOf Me.OnVerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSOperationCompleted
            End If
            ' Runs the check in the background; the DataSet reaches handlers through the completed
            ' event's Results.
            Me.InvokeAsync("VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOS", New Object() {CodListaPrecio}, Me.VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSOperationCompleted(ByVal arg As Object)
            ' Skips building the event arguments when the backing field shows no subscribers.
            If (Not (Me.VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSCompleted(Me, New VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by barcode alone. The barcode is sent as text, so leading zeros are kept
        ''' exactly as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloConsultaPrecio", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloConsultaPrecio(ByVal CodigoBarra As String) As System.Data.DataSet
            ' Single-element argument array holding the barcode.
            Dim results() As Object = Me.Invoke("GetArticuloConsultaPrecio", New Object() {CodigoBarra})
            ' Whether a barcode has no match can only be seen from the returned rows; this method
            ' itself does not raise an error for an unknown code.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetArticuloConsultaPrecioAsync(ByVal CodigoBarra As String)
            Me.GetArticuloConsultaPrecioAsync(CodigoBarra, Nothing)
        End Sub
        
        Public Overloads Sub GetArticuloConsultaPrecioAsync(ByVal CodigoBarra As String, ByVal userState As Object)
            ' Lazily creates and caches this operation's callback delegate.
            If (Me.GetArticuloConsultaPrecioOperationCompleted Is Nothing) Then
                Me.GetArticuloConsultaPrecioOperationCompleted = AddressOf Me.OnGetArticuloConsultaPrecioOperationCompleted
            End If
            ' Starts the lookup in the background and returns immediately.
            Me.InvokeAsync("GetArticuloConsultaPrecio", New Object() {CodigoBarra}, Me.GetArticuloConsultaPrecioOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticuloConsultaPrecioOperationCompleted(ByVal arg As Object)
            ' Avoids wrapping the results when nothing is listening.
            If (Not (Me.GetArticuloConsultaPrecioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloConsultaPrecioCompleted(Me, New GetArticuloConsultaPrecioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same barcode lookup but with a price-list code as a second element; the barcode comes
        ''' first on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloConsultaPrecioByListaPrecio", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloConsultaPrecioByListaPrecio(ByVal CodigoBarra As String, ByVal CodListaPrecio As String) As System.Data.DataSet
            ' The argument order barcode then list code must match the signature.
            Dim results() As Object = Me.Invoke("GetArticuloConsultaPrecioByListaPrecio", New Object() {CodigoBarra, CodListaPrecio})
            ' Returns the reply DataSet without further checks.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetArticuloConsultaPrecioByListaPrecioAsync(ByVal CodigoBarra As String, ByVal CodListaPrecio As String)
            Me.GetArticuloConsultaPrecioByListaPrecioAsync(CodigoBarra, CodListaPrecio, Nothing)
        End Sub
        
        Public Overloads Sub GetArticuloConsultaPrecioByListaPrecioAsync(ByVal CodigoBarra As String, ByVal CodListaPrecio As String, ByVal userState As Object)
            ' This operation's own cached delegate, separate from the plain barcode lookup.
            If (Me.GetArticuloConsultaPrecioByListaPrecioOperationCompleted Is Nothing) Then
                Me.GetArticuloConsultaPrecioByListaPrecioOperationCompleted = AddressOf Me.OnGetArticuloConsultaPrecioByListaPrecioOperationCompleted
            End If
            ' Starts the lookup asynchronously with both codes captured at call time.
            Me.InvokeAsync("GetArticuloConsultaPrecioByListaPrecio", New Object() {CodigoBarra, CodListaPrecio}, Me.GetArticuloConsultaPrecioByListaPrecioOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticuloConsultaPrecioByListaPrecioOperationCompleted(ByVal arg As Object)
            ' Raises the event only when a handler exists.
            If (Not (Me.GetArticuloConsultaPrecioByListaPrecioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloConsultaPrecioByListaPrecioCompleted(Me, New GetArticuloConsultaPrecioByListaPrecioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataTable is written into the request with its schema and rows. The table needs a
        ''' TableName, because the framework refuses to serialize an unnamed DataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosConsultaFromList", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosConsultaFromList(ByVal DtArticulos As System.Data.DataTable) As System.Data.DataSet
            ' A large table makes a large request body, and the synchronous call blocks until the
            ' whole request and reply have been exchanged.
            Dim results() As Object = Me.Invoke("GetArticulosConsultaFromList", New Object() {DtArticulos})
            ' The reply DataSet may have a different shape from the table that was sent; nothing
            ' here relates the two.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetArticulosConsultaFromListAsync(ByVal DtArticulos As System.Data.DataTable)
            Me.GetArticulosConsultaFromListAsync(DtArticulos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataTable is serialized when the background request is sent. Changing its rows
        ''' before the call completes can therefore affect what is sent.
        ''' </summary>
        Public Overloads Sub GetArticulosConsultaFromListAsync(ByVal DtArticulos As System.Data.DataTable, ByVal userState As Object)
            If (Me.GetArticulosConsultaFromListOperationCompleted Is Nothing) Then
                Me.GetArticulosConsultaFromListOperationCompleted = AddressOf Me.OnGetArticulosConsultaFromListOperationCompleted
            End If
            ' Passes the table by reference inside the argument array; no copy is made here.
            Me.InvokeAsync("GetArticulosConsultaFromList", New Object() {DtArticulos}, Me.GetArticulosConsultaFromListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosConsultaFromListOperationCompleted(ByVal arg As Object)
            ' Relays completion only when the event has subscribers.
            If (Not (Me.GetArticulosConsultaFromListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticulosConsultaFromListCompleted(Me, New GetArticulosConsultaFromListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a warehouse code and a price-list code, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloTodosBusquedaAlmacen", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloTodosBusquedaAlmacen(ByVal CodAlmacen As String, ByVal CodListaPrecio As String) As System.Data.DataSet
            ' The argument order must match the signature: warehouse code first, then list code.
            Dim results() As Object = Me.Invoke("GetArticuloTodosBusquedaAlmacen", New Object() {CodAlmacen, CodListaPrecio})
            ' Element zero is the DataSet reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetArticuloTodosBusquedaAlmacenAsync(ByVal CodAlmacen As String, ByVal CodListaPrecio As String)
            Me.GetArticuloTodosBusquedaAlmacenAsync(CodAlmacen, CodListaPrecio, Nothing)
        End Sub
        
        Public Overloads Sub GetArticuloTodosBusquedaAlmacenAsync(ByVal CodAlmacen As String, ByVal CodListaPrecio As String, ByVal userState As Object)
            ' Lazily caches this operation's delegate.
            If (Me.GetArticuloTodosBusquedaAlmacenOperationCompleted Is Nothing) Then
                Me.GetArticuloTodosBusquedaAlmacenOperationCompleted = AddressOf Me.OnGetArticuloTodosBusquedaAlmacenOperationCompleted
            End If
            ' Asynchronous variant of the same two-code request.
            Me.InvokeAsync("GetArticuloTodosBusquedaAlmacen", New Object() {CodAlmacen, CodListaPrecio}, Me.GetArticuloTodosBusquedaAlmacenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticuloTodosBusquedaAlmacenOperationCompleted(ByVal arg As Object)
            ' Skips raising when there are no handlers.
            If (Not (Me.GetArticuloTodosBusquedaAlmacenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloTodosBusquedaAlmacenCompleted(Me, New GetArticuloTodosBusquedaAlmacenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the filter text with a warehouse code and a list code. The filter is passed as
        ''' plain text and its matching rules are applied by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloTodosBusquedaByFiltro", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloTodosBusquedaByFiltro(ByVal Filtro As String, ByVal CodAlmacen As String, ByVal CodListaPrecio As String) As System.Data.DataSet
            ' The three values go as elements in this order: filter, warehouse, list.
            Dim results() As Object = Me.Invoke("GetArticuloTodosBusquedaByFiltro", New Object() {Filtro, CodAlmacen, CodListaPrecio})
            ' Returns the server's DataSet without inspecting it.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetArticuloTodosBusquedaByFiltroAsync(ByVal Filtro As String, ByVal CodAlmacen As String, ByVal CodListaPrecio As String)
            Me.GetArticuloTodosBusquedaByFiltroAsync(Filtro, CodAlmacen, CodListaPrecio, Nothing)
        End Sub
        
        Public Overloads Sub GetArticuloTodosBusquedaByFiltroAsync(ByVal Filtro As String, ByVal CodAlmacen As String, ByVal CodListaPrecio As String, ByVal userState As Object)
            ' This operation's cached completion delegate.
            If (Me.GetArticuloTodosBusquedaByFiltroOperationCompleted Is Nothing) Then
                Me.GetArticuloTodosBusquedaByFiltroOperationCompleted = AddressOf Me.OnGetArticuloTodosBusquedaByFiltroOperationCompleted
            End If
            ' Starts the filtered search in the background.
            Me.InvokeAsync("GetArticuloTodosBusquedaByFiltro", New Object() {Filtro, CodAlmacen, CodListaPrecio}, Me.GetArticuloTodosBusquedaByFiltroOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticuloTodosBusquedaByFiltroOperationCompleted(ByVal arg As Object)
            ' Relays completion to subscribers if there are any.
            If (Not (Me.GetArticuloTodosBusquedaByFiltroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloTodosBusquedaByFiltroCompleted(Me, New GetArticuloTodosBusquedaByFiltroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Filter-only search, with no warehouse or list code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosBusquedaByFiltro", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosBusquedaByFiltro(ByVal Filtro As String) As System.Data.DataSet
            ' Single-element argument array holding the filter text.
            Dim results() As Object = Me.Invoke("GetArticulosBusquedaByFiltro", New Object() {Filtro})
            ' Returns the reply DataSet as received.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetArticulosBusquedaByFiltroAsync(ByVal Filtro As String)
            Me.GetArticulosBusquedaByFiltroAsync(Filtro, Nothing)
        End Sub
        
        Public Overloads Sub GetArticulosBusquedaByFiltroAsync(ByVal Filtro As String, ByVal userState As Object)
            ' Lazily caches the delegate for this search.
            If (Me.GetArticulosBusquedaByFiltroOperationCompleted Is Nothing) Then
                Me.GetArticulosBusquedaByFiltroOperationCompleted = AddressOf Me.OnGetArticulosBusquedaByFiltroOperationCompleted
            End If
            ' Asynchronous start of the filter-only search.
            Me.InvokeAsync("GetArticulosBusquedaByFiltro", New Object() {Filtro}, Me.GetArticulosBusquedaByFiltroOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosBusquedaByFiltroOperationCompleted(ByVal arg As Object)
            ' Skips building the event arguments when no handler is attached.
            If (Not (Me.GetArticulosBusquedaByFiltroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticulosBusquedaByFiltroCompleted(Me, New GetArticulosBusquedaByFiltroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters, so the request element is empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloTodosBusquedaGeneral", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloTodosBusquedaGeneral() As System.Data.DataSet
            ' Empty argument array, as in the other parameterless operation.
            Dim results() As Object = Me.Invoke("GetArticuloTodosBusquedaGeneral", New Object(-1) {})
            ' Whatever the server returns for the unfiltered request arrives in a single blocking
            ' reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetArticuloTodosBusquedaGeneralAsync()
            Me.GetArticuloTodosBusquedaGeneralAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetArticuloTodosBusquedaGeneralAsync(ByVal userState As Object)
            ' Lazily caches this operation's callback delegate.
            If (Me.GetArticuloTodosBusquedaGeneralOperationCompleted Is Nothing) Then
                Me.GetArticuloTodosBusquedaGeneralOperationCompleted = AddressOf Me.OnGetArticuloTodosBusquedaGeneralOperationCompleted
            End If
            ' Sends the empty request asynchronously.
            Me.InvokeAsync("GetArticuloTodosBusquedaGeneral", New Object(-1) {}, Me.GetArticuloTodosBusquedaGeneralOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticuloTodosBusquedaGeneralOperationCompleted(ByVal arg As Object)
            ' Relays completion only when there are subscribers.
            If (Not (Me.GetArticuloTodosBusquedaGeneralCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloTodosBusquedaGeneralCompleted(Me, New GetArticuloTodosBusquedaGeneralCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by article code and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloAByCodBusqueda", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloAByCodBusqueda(ByVal CodArticulo As String) As System.Data.DataSet
            ' Single-element argument array holding the article code.
            Dim results() As Object = Me.Invoke("GetArticuloAByCodBusqueda", New Object() {CodArticulo})
            ' Element zero is the DataSet reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetArticuloAByCodBusquedaAsync(ByVal CodArticulo As String)
            Me.GetArticuloAByCodBusquedaAsync(CodArticulo, Nothing)
        End Sub
        
        Public Overloads Sub GetArticuloAByCodBusquedaAsync(ByVal CodArticulo As String, ByVal userState As Object)
            ' This operation's own cached delegate.
            If (Me.GetArticuloAByCodBusquedaOperationCompleted Is Nothing) Then
                Me.GetArticuloAByCodBusquedaOperationCompleted = AddressOf Me.OnGetArticuloAByCodBusquedaOperationCompleted
            End If
            ' Asynchronous start of the article-code lookup.
            Me.InvokeAsync("GetArticuloAByCodBusqueda", New Object() {CodArticulo}, Me.GetArticuloAByCodBusquedaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticuloAByCodBusquedaOperationCompleted(ByVal arg As Object)
            ' Skips the event when nothing is subscribed.
            If (Not (Me.GetArticuloAByCodBusquedaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloAByCodBusquedaCompleted(Me, New GetArticuloAByCodBusquedaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single warehouse code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadeArtAlmacenOrigen", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadeArtAlmacenOrigen(ByVal CodAlmacen As String) As System.Data.DataSet
            ' Single-element argument array holding the warehouse code.
            Dim results() As Object = Me.Invoke("GetListadeArtAlmacenOrigen", New Object() {CodAlmacen})
            ' Returns the DataSet unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetListadeArtAlmacenOrigenAsync(ByVal CodAlmacen As String)
            Me.GetListadeArtAlmacenOrigenAsync(CodAlmacen, Nothing)
        End Sub
        
        Public Overloads Sub GetListadeArtAlmacenOrigenAsync(ByVal CodAlmacen As String, ByVal userState As Object)
            ' Lazily caches this operation's delegate.
            If (Me.GetListadeArtAlmacenOrigenOperationCompleted Is Nothing) Then
                Me.GetListadeArtAlmacenOrigenOperationCompleted = AddressOf Me.OnGetListadeArtAlmacenOrigenOperationCompleted
            End If
            ' Starts the warehouse list request in the background.
            Me.InvokeAsync("GetListadeArtAlmacenOrigen", New Object() {CodAlmacen}, Me.GetListadeArtAlmacenOrigenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadeArtAlmacenOrigenOperationCompleted(ByVal arg As Object)
            ' Relays completion to subscribers only.
            If (Not (Me.GetListadeArtAlmacenOrigenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadeArtAlmacenOrigenCompleted(Me, New GetListadeArtAlmacenOrigenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Also takes one warehouse code, but under its own SOAPAction, so the server handles it
        ''' separately from the warehouse list operation above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosPorAlmacen", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosPorAlmacen(ByVal CodAlmacen As String) As System.Data.DataSet
            ' Single-element argument array holding the warehouse code.
            Dim results() As Object = Me.Invoke("GetArticulosPorAlmacen", New Object() {CodAlmacen})
            ' Returns the reply DataSet as received.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetArticulosPorAlmacenAsync(ByVal CodAlmacen As String)
            Me.GetArticulosPorAlmacenAsync(CodAlmacen, Nothing)
        End Sub
        
        Public Overloads Sub GetArticulosPorAlmacenAsync(ByVal CodAlmacen As String, ByVal userState As Object)
            ' This operation's cached completion delegate.
            If (Me.GetArticulosPorAlmacenOperationCompleted Is Nothing) Then
                Me.GetArticulosPorAlmacenOperationCompleted = AddressOf Me.OnGetArticulosPorAlmacenOperationCompleted
            End If
            ' Asynchronous start of the per-warehouse article request.
            Me.InvokeAsync("GetArticulosPorAlmacen", New Object() {CodAlmacen}, Me.GetArticulosPorAlmacenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosPorAlmacenOperationCompleted(ByVal arg As Object)
            ' Raises the event only when there are handlers.
            If (Not (Me.GetArticulosPorAlmacenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticulosPorAlmacenCompleted(Me, New GetArticulosPorAlmacenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a warehouse code and a supplier code; this operation is called only through this
        ''' blocking function.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosPorProveedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosPorProveedor(ByVal CodAlmacen As String, ByVal CodProveedor As String) As System.Data.DataSet
            ' The argument order must match the signature: warehouse code first, then supplier
            ' code.
            Dim results() As Object = Me.Invoke("GetArticulosPorProveedor", New Object() {CodAlmacen, CodProveedor})
            ' Element zero of Invoke's reply array is the DataSet, cast without further checks.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
    End Class
    
End Namespace
