' Calls a remote SOAP web service for the rest of the program, giving each remote operation a
' blocking call and an event-based asynchronous call. Most operations share one shape: a function
' passes the operation name and an argument array to Invoke and casts the first result to String.
' Two Async overloads start the same exchange through InvokeAsync, the shorter one supplying
' Nothing as user state. A private handler then turns the framework's completion data into an
' operation-specific event. The Async overloads keep per-operation delegate fields that are
' created on first use and reused afterwards. Get operations send an empty argument array, except
' GetImpuestosSAPHANA, which sends one String; every Sincronizar and CrearContabilizacion
' operation sends one DataSet.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPHANA
    
    Partial Public Class SAPHANAWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CrearContabilizacionDeStockSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CrearContabilizacionDeStockSAPHANA(ByVal Datos As System.Data.DataSet) As String
            ' Invoke finds this method in the proxy type by the name string, so the string must
            ' match the function name exactly. It then serializes the DataSet, schema and rows,
            ' into a wrapped literal SOAP body built from the attribute above. The calling thread
            ' blocks until a reply arrives. A SOAP fault is thrown as a SoapException instead of
            ' being returned.
            Dim results() As Object = Me.Invoke("CrearContabilizacionDeStockSAPHANA", New Object() {Datos})
            ' Invoke returns one array slot per return value and out parameter. This operation has
            ' only a String return, so slot 0 holds it. A nil reply converts to Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CrearContabilizacionDeStockSAPHANAAsync(ByVal Datos As System.Data.DataSet)
            ' Supplies Nothing as user state. The completion event then carries Nothing, so
            ' overlapping calls made through this overload cannot be told apart by their state.
            Me.CrearContabilizacionDeStockSAPHANAAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CrearContabilizacionDeStockSAPHANAAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' The callback delegate is built once per proxy instance and then reused, so repeated
            ' calls do not allocate a new delegate each time.
            If (Me.CrearContabilizacionDeStockSAPHANAOperationCompleted Is Nothing) Then
                Me.CrearContabilizacionDeStockSAPHANAOperationCompleted = AddressOf Me.OnCrearContabilizacionDeStockSAPHANAOperationCompleted
            End If
            ' InvokeAsync returns at once. When the exchange ends, the framework calls the stored
            ' delegate with an InvokeCompletedEventArgs, normally on the synchronization context
            ' that was current when this line ran. userState travels unchanged into that callback.
            Me.InvokeAsync("CrearContabilizacionDeStockSAPHANA", New Object() {Datos}, Me.CrearContabilizacionDeStockSAPHANAOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the framework's untyped callback to the typed completion event for the
        ''' stock-posting operation.
        ''' </summary>
        Private Sub OnCrearContabilizacionDeStockSAPHANAOperationCompleted(ByVal arg As Object)
            ' The field ending in Event is the backing delegate that Visual Basic creates for the
            ' event. It is Nothing while no handler is subscribed, and then the result, including
            ' any error, reaches no code.
            If (Not (Me.CrearContabilizacionDeStockSAPHANACompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs. If any other object
                ' arrived here, CType would throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same kind of array the blocking call reads at index 0. Error
                ' holds a fault or transport exception, Cancelled reports cancellation, and
                ' UserState echoes the value passed to the Async overload.
                RaiseEvent CrearContabilizacionDeStockSAPHANACompleted(Me, New CrearContabilizacionDeStockSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAlmacenSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlmacenSAPHANA() As String
            ' New Object(-1) {} has upper bound -1, which gives an array of zero elements. That
            ' matches a remote operation that takes no parameters.
            Dim results() As Object = Me.Invoke("GetAlmacenSAPHANA", New Object(-1) {})
            ' With no out parameters, the reply array has one element, the String return value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAlmacenSAPHANAAsync()
            ' Forwards to the user-state overload with Nothing, so completion handlers get no
            ' caller-supplied marker.
            Me.GetAlmacenSAPHANAAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAlmacenSAPHANAAsync(ByVal userState As Object)
            ' The delegate is created lazily on the first asynchronous request and reused by all
            ' later ones on this instance.
            If (Me.GetAlmacenSAPHANAOperationCompleted Is Nothing) Then
                Me.GetAlmacenSAPHANAOperationCompleted = AddressOf Me.OnGetAlmacenSAPHANAOperationCompleted
            End If
            ' Sends the same empty argument array as the blocking call, then returns before the
            ' reply; the result arrives only through the completion event.
            Me.InvokeAsync("GetAlmacenSAPHANA", New Object(-1) {}, Me.GetAlmacenSAPHANAOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the framework callback for the parameterless GetAlmacenSAPHANA exchange and
        ''' republishes it as a typed event.
        ''' </summary>
        Private Sub OnGetAlmacenSAPHANAOperationCompleted(ByVal arg As Object)
            ' Raising the event is skipped when no handler is attached, because the backing field
            ' is then Nothing.
            If (Not (Me.GetAlmacenSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies all four completion fields into the operation-specific argument type, so
                ' subscribers see errors and cancellation as well as results.
                RaiseEvent GetAlmacenSAPHANACompleted(Me, New GetAlmacenSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarAlmacenSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarAlmacenSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' The DataSet is the only argument. The returned String is passed back to the caller
            ' without being inspected here.
            Dim results() As Object = Me.Invoke("SincronizarAlmacenSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SincronizarAlmacenSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            ' Uses Nothing as the state object, so the event arguments carry no caller marker.
            Me.SincronizarAlmacenSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SincronizarAlmacenSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Lazily sets the per-operation callback delegate; the same instance serves every
            ' later SincronizarAlmacenSAPB1AllAsync call.
            If (Me.SincronizarAlmacenSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarAlmacenSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarAlmacenSAPB1AllOperationCompleted
            End If
            ' The operation name here must match the one the blocking function uses, because the
            ' framework looks up the SOAP mapping by this string.
            Me.InvokeAsync("SincronizarAlmacenSAPB1All", New Object() {Datos}, Me.SincronizarAlmacenSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarAlmacenSAPB1AllOperationCompleted(ByVal arg As Object)
            ' Nothing means no subscriber, so the completion is not forwarded anywhere.
            If (Not (Me.SincronizarAlmacenSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps Results, Error, Cancelled and UserState in the event argument type
                ' specific to this operation.
                RaiseEvent SincronizarAlmacenSAPB1AllCompleted(Me, New SincronizarAlmacenSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBancosSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBancosSAPHANA() As String
            ' Sends a request with no parameters, since the zero-length array matches the
            ' parameterless signature, and blocks until the reply.
            Dim results() As Object = Me.Invoke("GetBancosSAPHANA", New Object(-1) {})
            ' Takes element 0 of the reply array, the only return value, as a String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBancosSAPHANAAsync()
            ' Delegates with Nothing as state, so this call is indistinguishable from others by
            ' state.
            Me.GetBancosSAPHANAAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBancosSAPHANAAsync(ByVal userState As Object)
            ' Builds the completion delegate once; after the first call the field already holds it
            ' and this branch is skipped.
            If (Me.GetBancosSAPHANAOperationCompleted Is Nothing) Then
                Me.GetBancosSAPHANAOperationCompleted = AddressOf Me.OnGetBancosSAPHANAOperationCompleted
            End If
            ' Starts the exchange without blocking. The outcome is reported later through
            ' OnGetBancosSAPHANAOperationCompleted.
            Me.InvokeAsync("GetBancosSAPHANA", New Object(-1) {}, Me.GetBancosSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBancosSAPHANAOperationCompleted(ByVal arg As Object)
            ' Skips the event when nothing subscribes, since the backing field is Nothing in that
            ' case.
            If (Not (Me.GetBancosSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments keep Error separately, so a failed request still raises the
                ' event instead of throwing on this path.
                RaiseEvent GetBancosSAPHANACompleted(Me, New GetBancosSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarBancosSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarBancosSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' One DataSet is serialized into the request body; the String reply comes back after
            ' the blocking wait.
            Dim results() As Object = Me.Invoke("SincronizarBancosSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SincronizarBancosSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            ' Supplies Nothing for userState and relies on the two-argument overload for the
            ' actual work.
            Me.SincronizarBancosSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SincronizarBancosSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' The delegate field starts as Nothing and is filled on first use.
            If (Me.SincronizarBancosSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarBancosSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarBancosSAPB1AllOperationCompleted
            End If
            ' Returns right away. The DataSet is serialized as part of starting the asynchronous
            ' request.
            Me.InvokeAsync("SincronizarBancosSAPB1All", New Object() {Datos}, Me.SincronizarBancosSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarBancosSAPB1AllOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the completion is ignored.
            If (Not (Me.SincronizarBancosSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Republishes the framework completion data as the typed
                ' SincronizarBancosSAPB1AllCompleted event.
                RaiseEvent SincronizarBancosSAPB1AllCompleted(Me, New SincronizarBancosSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetImpuestosSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetImpuestosSAPHANA(ByVal pais As String) As String
            ' This is the only Get operation in this class with a parameter. The String is placed
            ' as the single array element, so the array has length 1.
            Dim results() As Object = Me.Invoke("GetImpuestosSAPHANA", New Object() {pais})
            ' As with the other operations, index 0 of the reply array holds the String result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetImpuestosSAPHANAAsync(ByVal pais As String)
            ' Forwards the same String argument and adds Nothing as user state.
            Me.GetImpuestosSAPHANAAsync(pais, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetImpuestosSAPHANAAsync(ByVal pais As String, ByVal userState As Object)
            ' The callback is created on the first call and reused by later calls.
            If (Me.GetImpuestosSAPHANAOperationCompleted Is Nothing) Then
                Me.GetImpuestosSAPHANAOperationCompleted = AddressOf Me.OnGetImpuestosSAPHANAOperationCompleted
            End If
            ' The argument array passed here must have the same shape as in the blocking call,
            ' with one String, for the request to match the operation.
            Me.InvokeAsync("GetImpuestosSAPHANA", New Object() {pais}, Me.GetImpuestosSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetImpuestosSAPHANAOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is subscribed.
            If (Not (Me.GetImpuestosSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the framework results through unchanged; reading the typed result stays
                ' the job of the event argument class.
                RaiseEvent GetImpuestosSAPHANACompleted(Me, New GetImpuestosSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarImpuestosSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarImpuestosSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' Posts a DataSet and blocks for the String reply; a server fault is thrown, not
            ' returned.
            Dim results() As Object = Me.Invoke("SincronizarImpuestosSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SincronizarImpuestosSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            ' Uses Nothing as state, so completion arguments give no way to tell which request
            ' finished.
            Me.SincronizarImpuestosSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SincronizarImpuestosSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Creates the delegate once, on the first call.
            If (Me.SincronizarImpuestosSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarImpuestosSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarImpuestosSAPB1AllOperationCompleted
            End If
            ' The request runs in the background, and its completion calls
            ' OnSincronizarImpuestosSAPB1AllOperationCompleted.
            Me.InvokeAsync("SincronizarImpuestosSAPB1All", New Object() {Datos}, Me.SincronizarImpuestosSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarImpuestosSAPB1AllOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, nothing happens on completion.
            If (Not (Me.SincronizarImpuestosSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Maps the completion data onto SincronizarImpuestosSAPB1AllCompletedEventArgs.
                RaiseEvent SincronizarImpuestosSAPB1AllCompleted(Me, New SincronizarImpuestosSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaPreciosSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaPreciosSAPHANA() As String
            ' The zero-element array matches the parameterless operation; the call blocks until
            ' the service replies.
            Dim results() As Object = Me.Invoke("GetListaPreciosSAPHANA", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListaPreciosSAPHANAAsync()
            ' Forwards with Nothing as user state.
            Me.GetListaPreciosSAPHANAAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListaPreciosSAPHANAAsync(ByVal userState As Object)
            ' Lazily sets the delegate used for every asynchronous GetListaPreciosSAPHANA request
            ' on this proxy.
            If (Me.GetListaPreciosSAPHANAOperationCompleted Is Nothing) Then
                Me.GetListaPreciosSAPHANAOperationCompleted = AddressOf Me.OnGetListaPreciosSAPHANAOperationCompleted
            End If
            ' Starts the parameterless request and returns before any reply.
            Me.InvokeAsync("GetListaPreciosSAPHANA", New Object(-1) {}, Me.GetListaPreciosSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListaPreciosSAPHANAOperationCompleted(ByVal arg As Object)
            ' Raises the event only when a handler is subscribed.
            If (Not (Me.GetListaPreciosSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListaPreciosSAPHANACompleted(Me, New GetListaPreciosSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarListaPrecioSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarListaPrecioSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' Note that the remote operation name uses the singular
            ' SincronizarListaPrecioSAPB1All, unlike GetListaPreciosSAPHANA; both the string and
            ' the attribute must keep that spelling.
            Dim results() As Object = Me.Invoke("SincronizarListaPrecioSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SincronizarListaPrecioSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            ' Adds Nothing as state and delegates to the full overload.
            Me.SincronizarListaPrecioSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SincronizarListaPrecioSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarListaPrecioSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarListaPrecioSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarListaPrecioSAPB1AllOperationCompleted
            End If
            ' Uses the same operation name as the blocking call; a mismatch would break the
            ' lookup.
            Me.InvokeAsync("SincronizarListaPrecioSAPB1All", New Object() {Datos}, Me.SincronizarListaPrecioSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarListaPrecioSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarListaPrecioSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Turns the untyped completion into the typed event for this operation.
                RaiseEvent SincronizarListaPrecioSAPB1AllCompleted(Me, New SincronizarListaPrecioSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVendedorSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVendedorSAPHANA() As String
            ' Parameterless request sent as an empty array; the caller waits for the String reply.
            Dim results() As Object = Me.Invoke("GetVendedorSAPHANA", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVendedorSAPHANAAsync()
            Me.GetVendedorSAPHANAAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVendedorSAPHANAAsync(ByVal userState As Object)
            ' The delegate is created on first use and reused afterwards.
            If (Me.GetVendedorSAPHANAOperationCompleted Is Nothing) Then
                Me.GetVendedorSAPHANAOperationCompleted = AddressOf Me.OnGetVendedorSAPHANAOperationCompleted
            End If
            ' Asynchronous counterpart of GetVendedorSAPHANA; its result is delivered only through
            ' the event.
            Me.InvokeAsync("GetVendedorSAPHANA", New Object(-1) {}, Me.GetVendedorSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVendedorSAPHANAOperationCompleted(ByVal arg As Object)
            ' No subscribers means the completion is not forwarded.
            If (Not (Me.GetVendedorSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVendedorSAPHANACompleted(Me, New GetVendedorSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarVendedorSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarVendedorSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' Sends a single DataSet and returns the service's String reply unchanged.
            Dim results() As Object = Me.Invoke("SincronizarVendedorSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SincronizarVendedorSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarVendedorSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SincronizarVendedorSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Assigns the callback only when the field is still Nothing.
            If (Me.SincronizarVendedorSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarVendedorSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarVendedorSAPB1AllOperationCompleted
            End If
            ' Starts the DataSet upload in the background; userState comes back in the event
            ' arguments.
            Me.InvokeAsync("SincronizarVendedorSAPB1All", New Object() {Datos}, Me.SincronizarVendedorSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarVendedorSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarVendedorSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Error and Cancelled as well as Results, so a handler can check them
                ' before using the result.
                RaiseEvent SincronizarVendedorSAPB1AllCompleted(Me, New SincronizarVendedorSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPlandeCuentasSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPlandeCuentasSAPHANA() As String
            ' The operation name uses PlandeCuentas, plural. The matching Sincronizar operation
            ' uses PlandeCuenta, singular.
            Dim results() As Object = Me.Invoke("GetPlandeCuentasSAPHANA", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPlandeCuentasSAPHANAAsync()
            ' Forwards with Nothing as user state.
            Me.GetPlandeCuentasSAPHANAAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPlandeCuentasSAPHANAAsync(ByVal userState As Object)
            ' Creates the callback once per proxy instance.
            If (Me.GetPlandeCuentasSAPHANAOperationCompleted Is Nothing) Then
                Me.GetPlandeCuentasSAPHANAOperationCompleted = AddressOf Me.OnGetPlandeCuentasSAPHANAOperationCompleted
            End If
            ' Sends the zero-length argument array without blocking.
            Me.InvokeAsync("GetPlandeCuentasSAPHANA", New Object(-1) {}, Me.GetPlandeCuentasSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPlandeCuentasSAPHANAOperationCompleted(ByVal arg As Object)
            ' Raising the event is skipped without subscribers.
            If (Not (Me.GetPlandeCuentasSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPlandeCuentasSAPHANACompleted(Me, New GetPlandeCuentasSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarPlandeCuentaSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarPlandeCuentaSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' Sends one DataSet to the singular-named operation and blocks until the reply
            ' arrives.
            Dim results() As Object = Me.Invoke("SincronizarPlandeCuentaSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SincronizarPlandeCuentaSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarPlandeCuentaSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SincronizarPlandeCuentaSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Lazily creates the callback delegate for this operation.
            If (Me.SincronizarPlandeCuentaSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarPlandeCuentaSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarPlandeCuentaSAPB1AllOperationCompleted
            End If
            ' Begins the asynchronous DataSet request; completion goes to
            ' OnSincronizarPlandeCuentaSAPB1AllOperationCompleted.
            Me.InvokeAsync("SincronizarPlandeCuentaSAPB1All", New Object() {Datos}, Me.SincronizarPlandeCuentaSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarPlandeCuentaSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarPlandeCuentaSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Packs the framework completion data into this operation's event arguments.
                RaiseEvent SincronizarPlandeCuentaSAPB1AllCompleted(Me, New SincronizarPlandeCuentaSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMonedasSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMonedasSAPHANA() As String
            ' No parameters are sent, so the array is empty; the reply holds one String.
            Dim results() As Object = Me.Invoke("GetMonedasSAPHANA", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMonedasSAPHANAAsync()
            Me.GetMonedasSAPHANAAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMonedasSAPHANAAsync(ByVal userState As Object)
            ' Fills the delegate field on the first asynchronous request.
            If (Me.GetMonedasSAPHANAOperationCompleted Is Nothing) Then
                Me.GetMonedasSAPHANAOperationCompleted = AddressOf Me.OnGetMonedasSAPHANAOperationCompleted
            End If
            ' Returns before the reply; the result arrives through GetMonedasSAPHANACompleted.
            Me.InvokeAsync("GetMonedasSAPHANA", New Object(-1) {}, Me.GetMonedasSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMonedasSAPHANAOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is subscribed.
            If (Not (Me.GetMonedasSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMonedasSAPHANACompleted(Me, New GetMonedasSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarMonedasSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarMonedasSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' Sends the DataSet and blocks; the String reply is returned without being interpreted
            ' here.
            Dim results() As Object = Me.Invoke("SincronizarMonedasSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SincronizarMonedasSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarMonedasSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SincronizarMonedasSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Creates the callback only once per instance.
            If (Me.SincronizarMonedasSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarMonedasSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarMonedasSAPB1AllOperationCompleted
            End If
            ' Starts the background request with the DataSet and the caller's state object.
            Me.InvokeAsync("SincronizarMonedasSAPB1All", New Object() {Datos}, Me.SincronizarMonedasSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarMonedasSAPB1AllOperationCompleted(ByVal arg As Object)
            ' A missing subscriber means the completion is not forwarded.
            If (Not (Me.SincronizarMonedasSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event with the four completion fields copied across.
                RaiseEvent SincronizarMonedasSAPB1AllCompleted(Me, New SincronizarMonedasSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSeriesSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSeriesSAPHANA() As String
            ' Parameterless like the other Get operations: an empty argument array and a String
            ' reply read from index 0.
            Dim results() As Object = Me.Invoke("GetSeriesSAPHANA", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSeriesSAPHANAAsync()
            ' Forwards to the user-state overload with Nothing, following the same pattern as the
            ' other operations.
            Me.GetSeriesSAPHANAAsync(Nothing)
        End Sub
        
    End Class
    
End Namespace
