' Wraps a remote SOAP web service that handles stock, prices and barcodes, with one client method
' family per remote operation, all sent over HTTP by the SoapHttpClientProtocol base class. Each
' operation has a blocking function that packs its arguments into an object array, passes them to
' Invoke, and casts the first returned element. Most of these functions return a String, and three
' return a DataSet. Each operation also has two Async subs: the shorter one forwards a Nothing
' userState to the longer one, which creates the operation's completion callback on first use and
' hands it to InvokeAsync. When the call finishes, that callback rewraps the base class's
' InvokeCompletedEventArgs as the operation's own event arguments and raises the matching
' Completed event, but only if something has subscribed to it.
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
        ''' The attribute sets the SOAPAction header and the namespace of the request and response
        ''' wrappers. In Wrapped, Literal style the body is a single element named after the
        ''' operation, with one child element per parameter named after that parameter, so renaming
        ''' a parameter changes what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/SincronizarExistenciaSAPB1All", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarExistenciaSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' match the function name exactly. Arguments are serialized by their position in the
            ' array. The call blocks until the response arrives and throws SoapException on a
            ' server fault or WebException on a transport failure.
            Dim results() As Object = Me.Invoke("SincronizarExistenciaSAPB1All", New Object() {Datos})
            ' Index 0 of the results holds the operation's return value. If the response carries
            ' no value, the element is Nothing, and so is the returned string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards a Nothing userState, so the completion event's UserState is Nothing and the
        ''' handler cannot tell two such calls apart.
        ''' </summary>
        Public Overloads Sub SincronizarExistenciaSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarExistenciaSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Pass a distinct userState for each call that may overlap with another: the base class
        ''' tracks pending calls by that object, and it must also be unique to be accepted while
        ''' another call with it is still running.
        ''' </summary>
        Public Overloads Sub SincronizarExistenciaSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is built only once and then reused, so every asynchronous call of this
            ' operation reports to the same private handler. If this step were skipped,
            ' InvokeAsync would get no callback and the Completed event would never be raised.
            If (Me.SincronizarExistenciaSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarExistenciaSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarExistenciaSAPB1AllOperationCompleted
            End If
            ' Returns at once. The base class sends the request in the background and posts the
            ' callback through the synchronization context captured here, so in a UI application
            ' the handler and the event run on the thread that started the call.
            Me.InvokeAsync("SincronizarExistenciaSAPB1All", New Object() {Datos}, Me.SincronizarExistenciaSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is always the InvokeCompletedEventArgs that the base class builds for this call, so
        ''' the cast below depends on InvokeAsync being the only caller of this handler.
        ''' </summary>
        Private Sub OnSincronizarExistenciaSAPB1AllOperationCompleted(ByVal arg As Object)
            ' SincronizarExistenciaSAPB1AllCompletedEvent is the hidden delegate field Visual
            ' Basic keeps for the event. It is Nothing while no handler is attached, and then the
            ' cast and the argument object are skipped.
            If (Not (Me.SincronizarExistenciaSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across as they are. A failed
                ' call arrives here with Error set instead of throwing, so subscribers must check
                ' Error before using the result.
                RaiseEvent SincronizarExistenciaSAPB1AllCompleted(Me, New SincronizarExistenciaSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two parameters, which become the child elements CodListaPrecio and IntervaloFecha
        ''' inside the request wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetPreciosArticulosSAPAllNew", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPreciosArticulosSAPAllNew(ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer) As String
            ' IntervaloFecha is boxed into the array and serialized as an integer element.
            ' CodListaPrecio must stay first to match the parameter order, because Invoke pairs
            ' values with parameters by position.
            Dim results() As Object = Me.Invoke("GetPreciosArticulosSAPAllNew", New Object() {CodListaPrecio, IntervaloFecha})
            ' The string result is passed back unparsed, so any structure inside it is for the
            ' caller to interpret.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the price query without a state object, which suits only callers that never have
        ''' two of these queries running at once.
        ''' </summary>
        Public Overloads Sub GetPreciosArticulosSAPAllNewAsync(ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer)
            Me.GetPreciosArticulosSAPAllNewAsync(CodListaPrecio, IntervaloFecha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own callback field, separate from the other operations, so completions of this
        ''' query never reach another operation's event.
        ''' </summary>
        Public Overloads Sub GetPreciosArticulosSAPAllNewAsync(ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer, ByVal userState As Object)
            If (Me.GetPreciosArticulosSAPAllNewOperationCompleted Is Nothing) Then
                Me.GetPreciosArticulosSAPAllNewOperationCompleted = AddressOf Me.OnGetPreciosArticulosSAPAllNewOperationCompleted
            End If
            ' The array order here must match the blocking version above, so that both paths send
            ' the same request body.
            Me.InvokeAsync("GetPreciosArticulosSAPAllNew", New Object() {CodListaPrecio, IntervaloFecha}, Me.GetPreciosArticulosSAPAllNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the context captured when the call started. Subscribers to
        ''' GetPreciosArticulosSAPAllNewCompleted therefore need no thread marshalling of their own
        ''' in a UI application.
        ''' </summary>
        Private Sub OnGetPreciosArticulosSAPAllNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPreciosArticulosSAPAllNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments carry this operation's type, so one subscriber cannot
                ' accidentally receive the completion of a different query.
                RaiseEvent GetPreciosArticulosSAPAllNewCompleted(Me, New GetPreciosArticulosSAPAllNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Receives a whole DataSet as its single parameter, serialized into the request body, and
        ''' returns a string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/SincronizarPreciosArticulosSAPB1AllNew", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarPreciosArticulosSAPB1AllNew(ByVal Datos As System.Data.DataSet) As String
            ' The whole DataSet goes out as one request, so large tables produce one large body.
            ' The base class Timeout, 100000 ms (100 seconds) unless changed, limits how long this
            ' blocking call waits.
            Dim results() As Object = Me.Invoke("SincronizarPreciosArticulosSAPB1AllNew", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends the same DataSet asynchronously. Changing the DataSet before completion is risky,
        ''' because serialization happens in the background after this call returns.
        ''' </summary>
        Public Overloads Sub SincronizarPreciosArticulosSAPB1AllNewAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarPreciosArticulosSAPB1AllNewAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The first asynchronous call sets the callback field, and later calls reuse it as it
        ''' stands.
        ''' </summary>
        Public Overloads Sub SincronizarPreciosArticulosSAPB1AllNewAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarPreciosArticulosSAPB1AllNewOperationCompleted Is Nothing) Then
                Me.SincronizarPreciosArticulosSAPB1AllNewOperationCompleted = AddressOf Me.OnSincronizarPreciosArticulosSAPB1AllNewOperationCompleted
            End If
            ' The single-element array mirrors the one-parameter signature. Adding a parameter to
            ' the operation means extending both this array and the one in the blocking function.
            Me.InvokeAsync("SincronizarPreciosArticulosSAPB1AllNew", New Object() {Datos}, Me.SincronizarPreciosArticulosSAPB1AllNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Takes no action unless SincronizarPreciosArticulosSAPB1AllNewCompleted has subscribers,
        ''' so an unobserved asynchronous call finishes silently, even when it fails.
        ''' </summary>
        Private Sub OnSincronizarPreciosArticulosSAPB1AllNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarPreciosArticulosSAPB1AllNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarPreciosArticulosSAPB1AllNewCompleted(Me, New SincronizarPreciosArticulosSAPB1AllNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as the other DataSet uploads, but sent under its own SOAPAction and wrapper
        ''' element, so the server treats it as a separate operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/SincronizarPreciosArticulosSAPB1AllPorConfirmacion", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarPreciosArticulosSAPB1AllPorConfirmacion(ByVal Datos As System.Data.DataSet) As String
            ' Blocks like the other synchronous calls. Exceptions from the service reach the
            ' caller directly rather than through an event.
            Dim results() As Object = Me.Invoke("SincronizarPreciosArticulosSAPB1AllPorConfirmacion", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience form with no state object, forwarding to the full overload below.
        ''' </summary>
        Public Overloads Sub SincronizarPreciosArticulosSAPB1AllPorConfirmacionAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarPreciosArticulosSAPB1AllPorConfirmacionAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps the usual two-step pattern of creating the delegate once and then invoking.
        ''' </summary>
        Public Overloads Sub SincronizarPreciosArticulosSAPB1AllPorConfirmacionAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarPreciosArticulosSAPB1AllPorConfirmacionOperationCompleted Is Nothing) Then
                Me.SincronizarPreciosArticulosSAPB1AllPorConfirmacionOperationCompleted = AddressOf Me.OnSincronizarPreciosArticulosSAPB1AllPorConfirmacionOperationCompleted
            End If
            ' The operation name string must match the blocking function's name exactly, since the
            ' base class resolves the metadata by that name for asynchronous calls as well.
            Me.InvokeAsync("SincronizarPreciosArticulosSAPB1AllPorConfirmacion", New Object() {Datos}, Me.SincronizarPreciosArticulosSAPB1AllPorConfirmacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class completion arguments into this operation's event arguments
        ''' before raising the event.
        ''' </summary>
        Private Sub OnSincronizarPreciosArticulosSAPB1AllPorConfirmacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarPreciosArticulosSAPB1AllPorConfirmacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarPreciosArticulosSAPB1AllPorConfirmacionCompleted(Me, New SincronizarPreciosArticulosSAPB1AllPorConfirmacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two string parameters, CodArticulo and then CodListaPrecio.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetPreciosArticulosSAPB1integrador", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPreciosArticulosSAPB1integrador(ByVal CodArticulo As String, ByVal CodListaPrecio As String) As String
            ' Both parameters are strings, so swapping the arguments at a call site still compiles
            ' but sends each value under the wrong element name.
            Dim results() As Object = Me.Invoke("GetPreciosArticulosSAPB1integrador", New Object() {CodArticulo, CodListaPrecio})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The position rule applies here too: the item code comes first, then the price list code.
        ''' </summary>
        Public Overloads Sub GetPreciosArticulosSAPB1integradorAsync(ByVal CodArticulo As String, ByVal CodListaPrecio As String)
            Me.GetPreciosArticulosSAPB1integradorAsync(CodArticulo, CodListaPrecio, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps a separate callback field for this price lookup.
        ''' </summary>
        Public Overloads Sub GetPreciosArticulosSAPB1integradorAsync(ByVal CodArticulo As String, ByVal CodListaPrecio As String, ByVal userState As Object)
            If (Me.GetPreciosArticulosSAPB1integradorOperationCompleted Is Nothing) Then
                Me.GetPreciosArticulosSAPB1integradorOperationCompleted = AddressOf Me.OnGetPreciosArticulosSAPB1integradorOperationCompleted
            End If
            ' The array order must match the parameter order of the blocking function.
            Me.InvokeAsync("GetPreciosArticulosSAPB1integrador", New Object() {CodArticulo, CodListaPrecio}, Me.GetPreciosArticulosSAPB1integradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetPreciosArticulosSAPB1integradorCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnGetPreciosArticulosSAPB1integradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPreciosArticulosSAPB1integradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPreciosArticulosSAPB1integradorCompleted(Me, New GetPreciosArticulosSAPB1integradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments, so the request wrapper element has no children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetCodBarrasSAPB1", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCodBarrasSAPB1() As String
            ' New Object(-1) {} is a zero-length array, because an upper bound of -1 means no
            ' elements. Invoke still expects an array for an operation without parameters.
            Dim results() As Object = Me.Invoke("GetCodBarrasSAPB1", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload that takes only a userState, since there are no operation
        ''' arguments.
        ''' </summary>
        Public Overloads Sub GetCodBarrasSAPB1Async()
            Me.GetCodBarrasSAPB1Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' With no operation arguments, userState is the only thing that distinguishes overlapping
        ''' calls.
        ''' </summary>
        Public Overloads Sub GetCodBarrasSAPB1Async(ByVal userState As Object)
            If (Me.GetCodBarrasSAPB1OperationCompleted Is Nothing) Then
                Me.GetCodBarrasSAPB1OperationCompleted = AddressOf Me.OnGetCodBarrasSAPB1OperationCompleted
            End If
            ' Uses the same zero-length array as the blocking version, so both paths send the same
            ' empty request.
            Me.InvokeAsync("GetCodBarrasSAPB1", New Object(-1) {}, Me.GetCodBarrasSAPB1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The result string is reached through the event arguments wrapping invokeArgs.Results,
        ''' just as the blocking function reads index 0.
        ''' </summary>
        Private Sub OnGetCodBarrasSAPB1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCodBarrasSAPB1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCodBarrasSAPB1Completed(Me, New GetCodBarrasSAPB1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one string parameter, CodArticulo, and returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetCodBarrasSAPB1Articulo", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCodBarrasSAPB1Articulo(ByVal CodArticulo As String) As String
            ' A one-element array carries the item code.
            Dim results() As Object = Me.Invoke("GetCodBarrasSAPB1Articulo", New Object() {CodArticulo})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous item barcode query with no state object.
        ''' </summary>
        Public Overloads Sub GetCodBarrasSAPB1ArticuloAsync(ByVal CodArticulo As String)
            Me.GetCodBarrasSAPB1ArticuloAsync(CodArticulo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field for this operation is set here on first use.
        ''' </summary>
        Public Overloads Sub GetCodBarrasSAPB1ArticuloAsync(ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.GetCodBarrasSAPB1ArticuloOperationCompleted Is Nothing) Then
                Me.GetCodBarrasSAPB1ArticuloOperationCompleted = AddressOf Me.OnGetCodBarrasSAPB1ArticuloOperationCompleted
            End If
            ' Sends the same one-element argument array as the blocking version.
            Me.InvokeAsync("GetCodBarrasSAPB1Articulo", New Object() {CodArticulo}, Me.GetCodBarrasSAPB1ArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event fires on the captured context after the response, or an error, arrives.
        ''' </summary>
        Private Sub OnGetCodBarrasSAPB1ArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCodBarrasSAPB1ArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCodBarrasSAPB1ArticuloCompleted(Me, New GetCodBarrasSAPB1ArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another DataSet upload, this one for barcodes, returning a string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/SincronizarBarrasSAPB1All", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarBarrasSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' The DataSet is serialized in full into the request, so its size drives both the
            ' request size and the time spent within the Timeout.
            Dim results() As Object = Me.Invoke("SincronizarBarrasSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SincronizarBarrasSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarBarrasSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same lazily created callback as the other operations.
        ''' </summary>
        Public Overloads Sub SincronizarBarrasSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarBarrasSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarBarrasSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarBarrasSAPB1AllOperationCompleted
            End If
            ' Sends Datos under the element name taken from the parameter name, so renaming Datos
            ' changes the request.
            Me.InvokeAsync("SincronizarBarrasSAPB1All", New Object() {Datos}, Me.SincronizarBarrasSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Follows the usual rule of raising the event only when there are subscribers.
        ''' </summary>
        Private Sub OnSincronizarBarrasSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarBarrasSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarBarrasSAPB1AllCompleted(Me, New SincronizarBarrasSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One of the three operations that return a DataSet instead of a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetItemCodeByCodeBar", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemCodeByCodeBar(ByVal BarCode As String) As System.Data.DataSet
            ' The request carries one element named BarCode, taken from this parameter's name.
            Dim results() As Object = Me.Invoke("GetItemCodeByCodeBar", New Object() {BarCode})
            ' The response is deserialized into a DataSet. Its tables and columns are whatever the
            ' service sends, so callers must check for the tables they need before reading rows.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous barcode-to-item lookup with no state object.
        ''' </summary>
        Public Overloads Sub GetItemCodeByCodeBarAsync(ByVal BarCode As String)
            Me.GetItemCodeByCodeBarAsync(BarCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps this lookup's callback separate from the point-of-sale variant below.
        ''' </summary>
        Public Overloads Sub GetItemCodeByCodeBarAsync(ByVal BarCode As String, ByVal userState As Object)
            If (Me.GetItemCodeByCodeBarOperationCompleted Is Nothing) Then
                Me.GetItemCodeByCodeBarOperationCompleted = AddressOf Me.OnGetItemCodeByCodeBarOperationCompleted
            End If
            ' Sends the same one-element array as the blocking call.
            Me.InvokeAsync("GetItemCodeByCodeBar", New Object() {BarCode}, Me.GetItemCodeByCodeBarOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the deserialized DataSet result, or the error, into this operation's event
        ''' arguments.
        ''' </summary>
        Private Sub OnGetItemCodeByCodeBarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemCodeByCodeBarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemCodeByCodeBarCompleted(Me, New GetItemCodeByCodeBarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter here is named CodBarra, not BarCode, so the request element differs from
        ''' GetItemCodeByCodeBar even though both take a single barcode string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetItemCodeByCodeBarPOS", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemCodeByCodeBarPOS(ByVal CodBarra As String) As System.Data.DataSet
            ' The single CodBarra value is serialized as the only child of the wrapper element.
            Dim results() As Object = Me.Invoke("GetItemCodeByCodeBarPOS", New Object() {CodBarra})
            ' Same DataSet cast as the other lookup. A response of a different type would make
            ' CType throw InvalidCastException here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes a Nothing userState on to the full overload.
        ''' </summary>
        Public Overloads Sub GetItemCodeByCodeBarPOSAsync(ByVal CodBarra As String)
            Me.GetItemCodeByCodeBarPOSAsync(CodBarra, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates this operation's callback once and reuses it.
        ''' </summary>
        Public Overloads Sub GetItemCodeByCodeBarPOSAsync(ByVal CodBarra As String, ByVal userState As Object)
            If (Me.GetItemCodeByCodeBarPOSOperationCompleted Is Nothing) Then
                Me.GetItemCodeByCodeBarPOSOperationCompleted = AddressOf Me.OnGetItemCodeByCodeBarPOSOperationCompleted
            End If
            ' InvokeAsync returns at once, and the DataSet result is delivered only through the
            ' Completed event.
            Me.InvokeAsync("GetItemCodeByCodeBarPOS", New Object() {CodBarra}, Me.GetItemCodeByCodeBarPOSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetItemCodeByCodeBarPOSCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnGetItemCodeByCodeBarPOSOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemCodeByCodeBarPOSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemCodeByCodeBarPOSCompleted(Me, New GetItemCodeByCodeBarPOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an item code and returns its barcodes as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/GetCodBarrasByCodArticulo", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCodBarrasByCodArticulo(ByVal CodArticulo As String) As System.Data.DataSet
            ' The one-element array holds CodArticulo in the position of the method's only
            ' parameter.
            Dim results() As Object = Me.Invoke("GetCodBarrasByCodArticulo", New Object() {CodArticulo})
            ' The returned DataSet is used as it is, so an empty result arrives as whatever tables
            ' the server sent, possibly with no rows.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with no state object.
        ''' </summary>
        Public Overloads Sub GetCodBarrasByCodArticuloAsync(ByVal CodArticulo As String)
            Me.GetCodBarrasByCodArticuloAsync(CodArticulo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily sets the callback field before the first asynchronous request.
        ''' </summary>
        Public Overloads Sub GetCodBarrasByCodArticuloAsync(ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.GetCodBarrasByCodArticuloOperationCompleted Is Nothing) Then
                Me.GetCodBarrasByCodArticuloOperationCompleted = AddressOf Me.OnGetCodBarrasByCodArticuloOperationCompleted
            End If
            ' The argument array matches the synchronous version.
            Me.InvokeAsync("GetCodBarrasByCodArticulo", New Object() {CodArticulo}, Me.GetCodBarrasByCodArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Rewraps the completion data for GetCodBarrasByCodArticuloCompleted subscribers.
        ''' </summary>
        Private Sub OnGetCodBarrasByCodArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCodBarrasByCodArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCodBarrasByCodArticuloCompleted(Me, New GetCodBarrasByCodArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The last DataSet upload in this class, returning a string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/SincronizarBarrasSAPB1AllIntegrador", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarBarrasSAPB1AllIntegrador(ByVal Datos As System.Data.DataSet) As String
            ' Blocks for the full upload and reply, throwing on a fault or transport error.
            Dim results() As Object = Me.Invoke("SincronizarBarrasSAPB1AllIntegrador", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SincronizarBarrasSAPB1AllIntegradorAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarBarrasSAPB1AllIntegradorAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The usual lazy delegate setup for this operation.
        ''' </summary>
        Public Overloads Sub SincronizarBarrasSAPB1AllIntegradorAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarBarrasSAPB1AllIntegradorOperationCompleted Is Nothing) Then
                Me.SincronizarBarrasSAPB1AllIntegradorOperationCompleted = AddressOf Me.OnSincronizarBarrasSAPB1AllIntegradorOperationCompleted
            End If
            ' Sends the single DataSet argument in the background.
            Me.InvokeAsync("SincronizarBarrasSAPB1AllIntegrador", New Object() {Datos}, Me.SincronizarBarrasSAPB1AllIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips all work when no subscriber is attached.
        ''' </summary>
        Private Sub OnSincronizarBarrasSAPB1AllIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarBarrasSAPB1AllIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarBarrasSAPB1AllIntegradorCompleted(Me, New SincronizarBarrasSAPB1AllIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three string parameters: CodArticulo, CodBarra and UoMCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/UpdateBarCodeSapArticuloIntegrador", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateBarCodeSapArticuloIntegrador(ByVal CodArticulo As String, ByVal CodBarra As String, ByVal UoMCode As String) As String
            ' All three arguments are strings, so the order CodArticulo, CodBarra, UoMCode is the
            ' only thing tying each value to its element. For example, passing the barcode first
            ' would send it as CodArticulo.
            Dim results() As Object = Me.Invoke("UpdateBarCodeSapArticuloIntegrador", New Object() {CodArticulo, CodBarra, UoMCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The four-argument overload receives the same three strings plus a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdateBarCodeSapArticuloIntegradorAsync(ByVal CodArticulo As String, ByVal CodBarra As String, ByVal UoMCode As String)
            Me.UpdateBarCodeSapArticuloIntegradorAsync(CodArticulo, CodBarra, UoMCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the three operation arguments plus a userState, with the same position rule as the
        ''' blocking call.
        ''' </summary>
        Public Overloads Sub UpdateBarCodeSapArticuloIntegradorAsync(ByVal CodArticulo As String, ByVal CodBarra As String, ByVal UoMCode As String, ByVal userState As Object)
            If (Me.UpdateBarCodeSapArticuloIntegradorOperationCompleted Is Nothing) Then
                Me.UpdateBarCodeSapArticuloIntegradorOperationCompleted = AddressOf Me.OnUpdateBarCodeSapArticuloIntegradorOperationCompleted
            End If
            ' Keeps the three-value array in the same order as the synchronous call.
            Me.InvokeAsync("UpdateBarCodeSapArticuloIntegrador", New Object() {CodArticulo, CodBarra, UoMCode}, Me.UpdateBarCodeSapArticuloIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reports the string reply, or the error, through
        ''' UpdateBarCodeSapArticuloIntegradorCompleted.
        ''' </summary>
        Private Sub OnUpdateBarCodeSapArticuloIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateBarCodeSapArticuloIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateBarCodeSapArticuloIntegradorCompleted(Me, New UpdateBarCodeSapArticuloIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two string parameters, CodArticulo and CodBarra, and returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servicios.example/UpdateBarraArticulosBloqueados", RequestNamespace:="http://www.servicios.example/", ResponseNamespace:="http://www.servicios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateBarraArticulosBloqueados(ByVal CodArticulo As String, ByVal CodBarra As String) As String
            ' Item code first, then barcode. Swapping them compiles but sends each value under the
            ' other element name.
            Dim results() As Object = Me.Invoke("UpdateBarraArticulosBloqueados", New Object() {CodArticulo, CodBarra})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdateBarraArticulosBloqueadosAsync(ByVal CodArticulo As String, ByVal CodBarra As String)
            Me.UpdateBarraArticulosBloqueadosAsync(CodArticulo, CodBarra, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates this operation's callback on first use.
        ''' </summary>
        Public Overloads Sub UpdateBarraArticulosBloqueadosAsync(ByVal CodArticulo As String, ByVal CodBarra As String, ByVal userState As Object)
            If (Me.UpdateBarraArticulosBloqueadosOperationCompleted Is Nothing) Then
                Me.UpdateBarraArticulosBloqueadosOperationCompleted = AddressOf Me.OnUpdateBarraArticulosBloqueadosOperationCompleted
            End If
            ' Starts the request in the background with the same two-element array as the blocking
            ' call.
            Me.InvokeAsync("UpdateBarraArticulosBloqueados", New Object() {CodArticulo, CodBarra}, Me.UpdateBarraArticulosBloqueadosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the base class completion data and raises the event only when there are
        ''' subscribers.
        ''' </summary>
        Private Sub OnUpdateBarraArticulosBloqueadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateBarraArticulosBloqueadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateBarraArticulosBloqueadosCompleted(Me, New UpdateBarraArticulosBloqueadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
