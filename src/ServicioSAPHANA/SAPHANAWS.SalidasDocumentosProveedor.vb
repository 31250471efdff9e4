' Client-side SOAP proxy calls on a SoapHttpClientProtocol subclass, one remote operation per
' group, each taking a DataSet or one to three strings and replying with a single string. Each
' group follows one chain: a blocking function passes its arguments to Invoke and casts reply
' element 0 to String. A short Async overload forwards with a Nothing userState to a full Async
' overload, which lazily stores a callback delegate in a per-operation field and starts
' InvokeAsync. The base class later hands that callback an InvokeCompletedEventArgs, and a private
' handler rewraps it as a typed Completed event. The remote service decides what the returned
' string means; this code only carries it.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPHANA
    
    Partial Public Class SAPHANAWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the call and returns at once; the outcome arrives only through the matching
        ''' Completed event. userState is handed back unchanged in that event's arguments, which is
        ''' how a caller that starts several calls on one proxy tells the replies apart.
        ''' </summary>
        Public Overloads Sub SincronizarEntradaMercanciaSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is built only on the first asynchronous call and then reused by every
            ' later call on this proxy instance. InvokeAsync needs a non-null callback, so this
            ' step must come before it.
            If (Me.SincronizarEntradaMercanciaSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarEntradaMercanciaSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarEntradaMercanciaSAPB1AllOperationCompleted
            End If
            ' InvokeAsync uses the string to locate this class's method of that name and read its
            ' SOAP metadata. The string must therefore match that method name exactly, and the
            ' array must list arguments in that method's parameter order.
            Me.InvokeAsync("SincronizarEntradaMercanciaSAPB1All", New Object() {Datos}, Me.SincronizarEntradaMercanciaSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion posted by InvokeAsync, which runs through the synchronization
        ''' context captured when the call started. In a UI application, that puts this handler back
        ''' on the starting thread.
        ''' </summary>
        Private Sub OnSincronizarEntradaMercanciaSAPB1AllOperationCompleted(ByVal arg As Object)
            ' Not binds more loosely than Is, so the test reads as "the event's hidden backing
            ' field is not Nothing", meaning at least one handler is attached. With no handlers,
            ' the reply and any error it carries are dropped silently.
            If (Not (Me.SincronizarEntradaMercanciaSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed through unchanged. When Error is set
                ' or the call was cancelled, Results holds no usable reply, so handlers should
                ' check those flags before reading the result.
                RaiseEvent SincronizarEntradaMercanciaSAPB1AllCompleted(Me, New SincronizarEntradaMercanciaSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute supplies the SOAPAction header and the XML namespaces. Literal use with
        ''' Wrapped style puts a single body element named after the operation, holding one child
        ''' element per parameter named after that parameter. Renaming Datos therefore changes the
        ''' XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarEntradaMercanciaINVSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarEntradaMercanciaINVSAPHANA(ByVal Datos As System.Data.DataSet) As String
            ' Invoke blocks this thread until the reply arrives or the proxy's Timeout runs out. A
            ' SOAP fault returned by the server surfaces here as a SoapException. The returned
            ' array puts the method's return value at index 0.
            Dim results() As Object = Me.Invoke("SincronizarEntradaMercanciaINVSAPHANA", New Object() {Datos})
            ' The reply element has already been deserialized as String because of this function's
            ' declared return type, so the cast only changes the static type; it does no
            ' conversion.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Every call through this overload uses the same Nothing userState, so handlers cannot
        ''' tell such calls apart when several overlap.
        ''' </summary>
        Public Overloads Sub SincronizarEntradaMercanciaINVSAPHANAAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarEntradaMercanciaINVSAPHANAAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-delegate pattern as the other operations. Each operation has its own field, so
        ''' a call to one operation never fires another operation's event.
        ''' </summary>
        Public Overloads Sub SincronizarEntradaMercanciaINVSAPHANAAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarEntradaMercanciaINVSAPHANAOperationCompleted Is Nothing) Then
                Me.SincronizarEntradaMercanciaINVSAPHANAOperationCompleted = AddressOf Me.OnSincronizarEntradaMercanciaINVSAPHANAOperationCompleted
            End If
            ' Datos is passed by reference to InvokeAsync. Changing the DataSet before the request
            ' has been written could change what is sent, so leave it untouched until the event
            ' fires.
            Me.InvokeAsync("SincronizarEntradaMercanciaINVSAPHANA", New Object() {Datos}, Me.SincronizarEntradaMercanciaINVSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarEntradaMercanciaINVSAPHANAOperationCompleted(ByVal arg As Object)
            ' If no handler is attached when the reply lands, this operation's result is lost.
            ' Subscribe before calling the Async overload.
            If (Not (Me.SincronizarEntradaMercanciaINVSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Cancelled flag is true when the caller used the base class's CancelAsync
                ' with the same userState before the reply arrived.
                RaiseEvent SincronizarEntradaMercanciaINVSAPHANACompleted(Me, New SincronizarEntradaMercanciaINVSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole DataSet as the wrapped Datos element. A DataSet serializes itself as XML
        ''' through IXmlSerializable, writing its schema alongside its rows, so table and column
        ''' names reach the server as written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarSalidaMercanciaHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarSalidaMercanciaHANA(ByVal Datos As System.Data.DataSet) As String
            ' The argument array holds one element because this method has one parameter. Adding a
            ' parameter means updating both the signature and this array in the same order.
            Dim results() As Object = Me.Invoke("SincronizarSalidaMercanciaHANA", New Object() {Datos})
            ' If the server sends an empty or nil return element, the cast gives Nothing rather
            ' than an empty string, so callers should test for Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no caller token; it just forwards with Nothing.
        ''' </summary>
        Public Overloads Sub SincronizarSalidaMercanciaHANAAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarSalidaMercanciaHANAAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the shared callback delegate on first use, then starts the non-blocking request
        ''' carrying the same DataSet.
        ''' </summary>
        Public Overloads Sub SincronizarSalidaMercanciaHANAAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarSalidaMercanciaHANAOperationCompleted Is Nothing) Then
                Me.SincronizarSalidaMercanciaHANAOperationCompleted = AddressOf Me.OnSincronizarSalidaMercanciaHANAOperationCompleted
            End If
            ' The operation name passed here is the same string used by the blocking function, so
            ' both paths send an identical SOAP request.
            Me.InvokeAsync("SincronizarSalidaMercanciaHANA", New Object() {Datos}, Me.SincronizarSalidaMercanciaHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarSalidaMercanciaHANAOperationCompleted(ByVal arg As Object)
            ' Same guard as the other handlers: an event with no subscribers leaves its backing
            ' field Nothing, and the reply is then discarded.
            If (Not (Me.SincronizarSalidaMercanciaHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarSalidaMercanciaHANACompleted(Me, New SincronizarSalidaMercanciaHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Read-style operation that takes one string code and returns the server's string reply.
        ''' This client never inspects CodAlm; any checking happens on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDevolucionesCompraSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDevolucionesCompraSAPHANA(ByVal CodAlm As String) As String
            ' CodAlm travels as a child element named CodAlm inside the wrapped request, so the
            ' parameter name must stay as the server expects.
            Dim results() As Object = Me.Invoke("GetDevolucionesCompraSAPHANA", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState; useful when only one call at a time is outstanding on this
        ''' proxy.
        ''' </summary>
        Public Overloads Sub GetDevolucionesCompraSAPHANAAsync(ByVal CodAlm As String)
            Me.GetDevolucionesCompraSAPHANAAsync(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate in its per-operation field on first use, then starts the
        ''' asynchronous request with the one string argument.
        ''' </summary>
        Public Overloads Sub GetDevolucionesCompraSAPHANAAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetDevolucionesCompraSAPHANAOperationCompleted Is Nothing) Then
                Me.GetDevolucionesCompraSAPHANAOperationCompleted = AddressOf Me.OnGetDevolucionesCompraSAPHANAOperationCompleted
            End If
            Me.InvokeAsync("GetDevolucionesCompraSAPHANA", New Object() {CodAlm}, Me.GetDevolucionesCompraSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDevolucionesCompraSAPHANAOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDevolucionesCompraSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments take the raw Results array; reading the reply from
                ' index 0 is left to that type.
                RaiseEvent GetDevolucionesCompraSAPHANACompleted(Me, New GetDevolucionesCompraSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a code plus two date bounds sent as plain strings. No date parsing happens on this
        ''' side, so the strings reach the server in whatever text form the caller supplies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSalidasInventarioSAPHANAFecha", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSalidasInventarioSAPHANAFecha(ByVal CodAlm As String, ByVal FechaDesde As String, ByVal FechaHasta As String) As String
            ' The array order CodAlm, FechaDesde, FechaHasta must match the parameter order of
            ' this function, because the base class pairs values with parameters by position.
            ' Swapping the two dates here would silently reverse the range sent.
            Dim results() As Object = Me.Invoke("GetSalidasInventarioSAPHANAFecha", New Object() {CodAlm, FechaDesde, FechaHasta})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Three-argument form forwards to the four-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetSalidasInventarioSAPHANAFechaAsync(ByVal CodAlm As String, ByVal FechaDesde As String, ByVal FechaHasta As String)
            Me.GetSalidasInventarioSAPHANAFechaAsync(CodAlm, FechaDesde, FechaHasta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same argument order as the blocking call; the delegate field for this operation is
        ''' created on the first asynchronous call only.
        ''' </summary>
        Public Overloads Sub GetSalidasInventarioSAPHANAFechaAsync(ByVal CodAlm As String, ByVal FechaDesde As String, ByVal FechaHasta As String, ByVal userState As Object)
            If (Me.GetSalidasInventarioSAPHANAFechaOperationCompleted Is Nothing) Then
                Me.GetSalidasInventarioSAPHANAFechaOperationCompleted = AddressOf Me.OnGetSalidasInventarioSAPHANAFechaOperationCompleted
            End If
            Me.InvokeAsync("GetSalidasInventarioSAPHANAFecha", New Object() {CodAlm, FechaDesde, FechaHasta}, Me.GetSalidasInventarioSAPHANAFechaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSalidasInventarioSAPHANAFechaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSalidasInventarioSAPHANAFechaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raised event carries the reply for this date-range query; Error is set if
                ' the request or the server failed.
                RaiseEvent GetSalidasInventarioSAPHANAFechaCompleted(Me, New GetSalidasInventarioSAPHANAFechaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet for the server to process and returns its string reply. Because Invoke
        ''' blocks, a slow server holds the calling thread for up to the proxy's Timeout.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CrearSalidaDeInventarioSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CrearSalidaDeInventarioSAPHANA(ByVal Datos As System.Data.DataSet) As String
            ' A network timeout surfaces here as a WebException, not as a reply string, so callers
            ' must catch it to tell it apart from a server answer.
            Dim results() As Object = Me.Invoke("CrearSalidaDeInventarioSAPHANA", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CrearSalidaDeInventarioSAPHANAAsync(ByVal Datos As System.Data.DataSet)
            Me.CrearSalidaDeInventarioSAPHANAAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking variant of the same request. Any failure is reported through the event's
        ''' Error property instead of being thrown.
        ''' </summary>
        Public Overloads Sub CrearSalidaDeInventarioSAPHANAAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.CrearSalidaDeInventarioSAPHANAOperationCompleted Is Nothing) Then
                Me.CrearSalidaDeInventarioSAPHANAOperationCompleted = AddressOf Me.OnCrearSalidaDeInventarioSAPHANAOperationCompleted
            End If
            Me.InvokeAsync("CrearSalidaDeInventarioSAPHANA", New Object() {Datos}, Me.CrearSalidaDeInventarioSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnCrearSalidaDeInventarioSAPHANAOperationCompleted(ByVal arg As Object)
            If (Not (Me.CrearSalidaDeInventarioSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers run on the captured synchronization context, so UI code may update
                ' controls directly inside them.
                RaiseEvent CrearSalidaDeInventarioSAPHANACompleted(Me, New CrearSalidaDeInventarioSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-code query with no date range; it targets a separate remote operation from the
        ''' date-bounded variant above, so the two are not interchangeable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSalidasInventarioSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSalidasInventarioSAPHANA(ByVal CodAlm As String) As String
            ' Same single-element argument layout as the other one-code operations.
            Dim results() As Object = Me.Invoke("GetSalidasInventarioSAPHANA", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetSalidasInventarioSAPHANAAsync(ByVal CodAlm As String)
            Me.GetSalidasInventarioSAPHANAAsync(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds the completion handler, then queues the request.
        ''' </summary>
        Public Overloads Sub GetSalidasInventarioSAPHANAAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetSalidasInventarioSAPHANAOperationCompleted Is Nothing) Then
                Me.GetSalidasInventarioSAPHANAOperationCompleted = AddressOf Me.OnGetSalidasInventarioSAPHANAOperationCompleted
            End If
            Me.InvokeAsync("GetSalidasInventarioSAPHANA", New Object() {CodAlm}, Me.GetSalidasInventarioSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSalidasInventarioSAPHANAOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSalidasInventarioSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSalidasInventarioSAPHANACompleted(Me, New GetSalidasInventarioSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another one-code query; its SOAPAction and wrapper element are both taken from the
        ''' operation name in the attribute and this method's name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturaProveedorPorCompraIntegradorAllHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturaProveedorPorCompraIntegradorAllHANA(ByVal CodAlm As String) As String
            Dim results() As Object = Me.Invoke("GetFacturaProveedorPorCompraIntegradorAllHANA", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetFacturaProveedorPorCompraIntegradorAllHANAAsync(ByVal CodAlm As String)
            Me.GetFacturaProveedorPorCompraIntegradorAllHANAAsync(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the shared asynchronous pattern; the per-operation field keeps this operation's
        ''' callback separate from the others.
        ''' </summary>
        Public Overloads Sub GetFacturaProveedorPorCompraIntegradorAllHANAAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetFacturaProveedorPorCompraIntegradorAllHANAOperationCompleted Is Nothing) Then
                Me.GetFacturaProveedorPorCompraIntegradorAllHANAOperationCompleted = AddressOf Me.OnGetFacturaProveedorPorCompraIntegradorAllHANAOperationCompleted
            End If
            Me.InvokeAsync("GetFacturaProveedorPorCompraIntegradorAllHANA", New Object() {CodAlm}, Me.GetFacturaProveedorPorCompraIntegradorAllHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFacturaProveedorPorCompraIntegradorAllHANAOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFacturaProveedorPorCompraIntegradorAllHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturaProveedorPorCompraIntegradorAllHANACompleted(Me, New GetFacturaProveedorPorCompraIntegradorAllHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One-code query whose reply string is returned to the caller unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaCreditoProveedorSAPB1HANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaCreditoProveedorSAPB1HANA(ByVal CodAlm As String) As String
            Dim results() As Object = Me.Invoke("GetNotaCreditoProveedorSAPB1HANA", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNotaCreditoProveedorSAPB1HANAAsync(ByVal CodAlm As String)
            Me.GetNotaCreditoProveedorSAPB1HANAAsync(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request without blocking; the string reply arrives later through this
        ''' operation's Completed event.
        ''' </summary>
        Public Overloads Sub GetNotaCreditoProveedorSAPB1HANAAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetNotaCreditoProveedorSAPB1HANAOperationCompleted Is Nothing) Then
                Me.GetNotaCreditoProveedorSAPB1HANAOperationCompleted = AddressOf Me.OnGetNotaCreditoProveedorSAPB1HANAOperationCompleted
            End If
            Me.InvokeAsync("GetNotaCreditoProveedorSAPB1HANA", New Object() {CodAlm}, Me.GetNotaCreditoProveedorSAPB1HANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNotaCreditoProveedorSAPB1HANAOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaCreditoProveedorSAPB1HANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaCreditoProveedorSAPB1HANACompleted(Me, New GetNotaCreditoProveedorSAPB1HANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One-code query; a SOAP fault raises SoapException here instead of returning a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaDebitoProveedorPorCompraIntegradorHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaDebitoProveedorPorCompraIntegradorHANA(ByVal CodAlm As String) As String
            Dim results() As Object = Me.Invoke("GetNotaDebitoProveedorPorCompraIntegradorHANA", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNotaDebitoProveedorPorCompraIntegradorHANAAsync(ByVal CodAlm As String)
            Me.GetNotaDebitoProveedorPorCompraIntegradorHANAAsync(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is created once and reused for every later call to this operation on the
        ''' same proxy.
        ''' </summary>
        Public Overloads Sub GetNotaDebitoProveedorPorCompraIntegradorHANAAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetNotaDebitoProveedorPorCompraIntegradorHANAOperationCompleted Is Nothing) Then
                Me.GetNotaDebitoProveedorPorCompraIntegradorHANAOperationCompleted = AddressOf Me.OnGetNotaDebitoProveedorPorCompraIntegradorHANAOperationCompleted
            End If
            Me.InvokeAsync("GetNotaDebitoProveedorPorCompraIntegradorHANA", New Object() {CodAlm}, Me.GetNotaDebitoProveedorPorCompraIntegradorHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNotaDebitoProveedorPorCompraIntegradorHANAOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaDebitoProveedorPorCompraIntegradorHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaDebitoProveedorPorCompraIntegradorHANACompleted(Me, New GetNotaDebitoProveedorPorCompraIntegradorHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One-code query routed to its own remote operation through the action named in the
        ''' attribute.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetContabilizacionIntegradorTodosHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContabilizacionIntegradorTodosHANA(ByVal CodAlm As String) As String
            Dim results() As Object = Me.Invoke("GetContabilizacionIntegradorTodosHANA", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetContabilizacionIntegradorTodosHANAAsync(ByVal CodAlm As String)
            Me.GetContabilizacionIntegradorTodosHANAAsync(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passing the same non-Nothing userState to overlapping calls would make their events
        ''' indistinguishable to the handler.
        ''' </summary>
        Public Overloads Sub GetContabilizacionIntegradorTodosHANAAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetContabilizacionIntegradorTodosHANAOperationCompleted Is Nothing) Then
                Me.GetContabilizacionIntegradorTodosHANAOperationCompleted = AddressOf Me.OnGetContabilizacionIntegradorTodosHANAOperationCompleted
            End If
            Me.InvokeAsync("GetContabilizacionIntegradorTodosHANA", New Object() {CodAlm}, Me.GetContabilizacionIntegradorTodosHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetContabilizacionIntegradorTodosHANAOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetContabilizacionIntegradorTodosHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetContabilizacionIntegradorTodosHANACompleted(Me, New GetContabilizacionIntegradorTodosHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One-code query; the SOAPAction, the wrapper element and the operation name passed to
        ''' Invoke must all agree for the server to route the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTransferenciaSumaOrigenTodosHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransferenciaSumaOrigenTodosHANA(ByVal CodAlm As String) As String
            Dim results() As Object = Me.Invoke("GetTransferenciaSumaOrigenTodosHANA", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetTransferenciaSumaOrigenTodosHANAAsync(ByVal CodAlm As String)
            Me.GetTransferenciaSumaOrigenTodosHANAAsync(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the request on the base class's asynchronous machinery after binding the
        ''' per-operation callback once.
        ''' </summary>
        Public Overloads Sub GetTransferenciaSumaOrigenTodosHANAAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetTransferenciaSumaOrigenTodosHANAOperationCompleted Is Nothing) Then
                Me.GetTransferenciaSumaOrigenTodosHANAOperationCompleted = AddressOf Me.OnGetTransferenciaSumaOrigenTodosHANAOperationCompleted
            End If
            Me.InvokeAsync("GetTransferenciaSumaOrigenTodosHANA", New Object() {CodAlm}, Me.GetTransferenciaSumaOrigenTodosHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTransferenciaSumaOrigenTodosHANAOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTransferenciaSumaOrigenTodosHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTransferenciaSumaOrigenTodosHANACompleted(Me, New GetTransferenciaSumaOrigenTodosHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Companion one-code query with the same request and reply shape, sent to a different
        ''' remote operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTransferenciaRestaOrigenTodosHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransferenciaRestaOrigenTodosHANA(ByVal CodAlm As String) As String
            Dim results() As Object = Me.Invoke("GetTransferenciaRestaOrigenTodosHANA", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetTransferenciaRestaOrigenTodosHANAAsync(ByVal CodAlm As String)
            Me.GetTransferenciaRestaOrigenTodosHANAAsync(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy binding; each operation keeps its own callback field.
        ''' </summary>
        Public Overloads Sub GetTransferenciaRestaOrigenTodosHANAAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetTransferenciaRestaOrigenTodosHANAOperationCompleted Is Nothing) Then
                Me.GetTransferenciaRestaOrigenTodosHANAOperationCompleted = AddressOf Me.OnGetTransferenciaRestaOrigenTodosHANAOperationCompleted
            End If
            Me.InvokeAsync("GetTransferenciaRestaOrigenTodosHANA", New Object() {CodAlm}, Me.GetTransferenciaRestaOrigenTodosHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTransferenciaRestaOrigenTodosHANAOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTransferenciaRestaOrigenTodosHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTransferenciaRestaOrigenTodosHANACompleted(Me, New GetTransferenciaRestaOrigenTodosHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a branch code and two date strings in that order. The server receives them exactly
        ''' as given, with no checking on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetContabilizacionStockTransaccional", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetContabilizacionStockTransaccional(ByVal CodSucursal As String, ByVal FechaDesde As String, ByVal FechaHasta As String) As String
            ' The argument positions must follow the parameter order CodSucursal, FechaDesde,
            ' FechaHasta.
            Dim results() As Object = Me.Invoke("GetContabilizacionStockTransaccional", New Object() {CodSucursal, FechaDesde, FechaHasta})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the three strings with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetContabilizacionStockTransaccionalAsync(ByVal CodSucursal As String, ByVal FechaDesde As String, ByVal FechaHasta As String)
            Me.GetContabilizacionStockTransaccionalAsync(CodSucursal, FechaDesde, FechaHasta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the completion callback on first use, then starts the date-bounded request
        ''' asynchronously.
        ''' </summary>
        Public Overloads Sub GetContabilizacionStockTransaccionalAsync(ByVal CodSucursal As String, ByVal FechaDesde As String, ByVal FechaHasta As String, ByVal userState As Object)
            If (Me.GetContabilizacionStockTransaccionalOperationCompleted Is Nothing) Then
                Me.GetContabilizacionStockTransaccionalOperationCompleted = AddressOf Me.OnGetContabilizacionStockTransaccionalOperationCompleted
            End If
            Me.InvokeAsync("GetContabilizacionStockTransaccional", New Object() {CodSucursal, FechaDesde, FechaHasta}, Me.GetContabilizacionStockTransaccionalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetContabilizacionStockTransaccionalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetContabilizacionStockTransaccionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState come straight from the base class. A
                ' handler should read the result only when Error is Nothing and Cancelled is
                ' False.
                RaiseEvent GetContabilizacionStockTransaccionalCompleted(Me, New GetContabilizacionStockTransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
    End Class
    
End Namespace
