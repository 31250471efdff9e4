' Exposes operations of a remote SOAP service as ordinary methods of a partial proxy class, and
' leaves serialization and HTTP transport to SoapHttpClientProtocol. Each operation follows one
' shape: a blocking function packs its arguments into an object array, calls Invoke with the
' operation name and casts element 0 of the reply. Async overloads start the same call through
' InvokeAsync, and a private handler turns the framework's completion object into the operation's
' own event. The callback fields and events belong to each instance and are set on first async
' use. Lookups return a DataSet, while calls that take a Datos DataSet return a String.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K12
    
    Partial Public Class P2K12WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the call without blocking. userState comes back untouched in the completion
        ''' event, so a caller can tell overlapping calls apart. The framework rejects a second
        ''' pending call that reuses the same non-Nothing userState, so each concurrent call needs
        ''' its own state object.
        ''' </summary>
        Public Overloads Sub UpdateLogErrorIntegradorAnticipoAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String, ByVal userState As Object)
            ' The callback delegate is built once per proxy instance and reused by every later
            ' call of this operation. A Nothing field only means no async call of this operation
            ' has run on this instance yet.
            If (Me.UpdateLogErrorIntegradorAnticipoOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorIntegradorAnticipoOperationCompleted = AddressOf Me.OnUpdateLogErrorIntegradorAnticipoOperationCompleted
            End If
            ' Array positions map onto the parameters of the method that the name string refers
            ' to, so the order here must match. Swapping NroDoc and CodCaja would send each value
            ' under the other's element.
            Me.InvokeAsync("UpdateLogErrorIntegradorAnticipo", New Object() {NroDoc, CodCaja, CodApertura, LogErrorIntegrador}, Me.UpdateLogErrorIntegradorAnticipoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the framework finishes the request. arg is the InvokeCompletedEventArgs it
        ''' built, carrying the reply array, any error, the cancel flag and the caller's userState.
        ''' </summary>
        Private Sub OnUpdateLogErrorIntegradorAnticipoOperationCompleted(ByVal arg As Object)
            ' UpdateLogErrorIntegradorAnticipoCompletedEvent is the backing delegate that Visual
            ' Basic creates for the event. Not binds more loosely than Is, so the test reads Not
            ' (handler Is Nothing). With no subscriber the outcome, including any error, is
            ' dropped without notice.
            If (Not (Me.UpdateLogErrorIntegradorAnticipoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is handed on uncast, and reading a typed value is left to
                ' the event-args class. Error is passed through, so a failed call reaches the
                ' subscriber instead of throwing here.
                RaiseEvent UpdateLogErrorIntegradorAnticipoCompleted(Me, New UpdateLogErrorIntegradorAnticipoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fixes the SOAPAction header and the request and response namespaces. Because use is
        ''' Literal and style is Wrapped, the arguments go out as child elements of one element
        ''' named after the operation. Renaming the function or a parameter therefore changes the
        ''' message the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitIntegrarAdelanto2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarAdelanto2K12(ByVal Datos As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal Tipo As String, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' Invoke looks the operation up by this string among the class's methods, so the
            ' string must match the function name exactly. It blocks until the reply arrives, and
            ' a fault answer from the server surfaces as a SoapException.
            Dim results() As Object = Me.Invoke("ProfitIntegrarAdelanto2K12", New Object() {Datos, DatosCliente, Tipo, DatosConfiguracion})
            ' The reply array holds the return value at index 0, followed by any out parameters.
            ' This operation has none, so only element 0 is read. A null return stays Nothing
            ' rather than becoming an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Completion events for calls started here cannot be told
        ''' apart by state, but several may be pending at once without the duplicate-state check.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarAdelanto2K12Async(ByVal Datos As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal Tipo As String, ByVal DatosConfiguracion As System.Data.DataSet)
            Me.ProfitIntegrarAdelanto2K12Async(Datos, DatosCliente, Tipo, DatosConfiguracion, Nothing)
        End Sub
        
        ''' <summary>
        ''' The shared callback field is filled on first use. InvokeAsync then returns at once, and
        ''' the String result arrives later through ProfitIntegrarAdelanto2K12Completed.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarAdelanto2K12Async(ByVal Datos As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal Tipo As String, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitIntegrarAdelanto2K12OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarAdelanto2K12OperationCompleted = AddressOf Me.OnProfitIntegrarAdelanto2K12OperationCompleted
            End If
            ' Three DataSets and a String go out in this order. A DataSet is serialized together
            ' with its schema, so large tables make the request correspondingly large.
            Me.InvokeAsync("ProfitIntegrarAdelanto2K12", New Object() {Datos, DatosCliente, Tipo, DatosConfiguracion}, Me.ProfitIntegrarAdelanto2K12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished call, whether the call succeeded, failed or was cancelled.
        ''' It does nothing at all if no handler is attached at that moment.
        ''' </summary>
        Private Sub OnProfitIntegrarAdelanto2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitIntegrarAdelanto2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitIntegrarAdelanto2K12Completed(Me, New ProfitIntegrarAdelanto2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding as the other operations in this class. Only the SOAPAction and the wrapper
        ''' element name differ, and both follow the operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetAlmacenes2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetAlmacenes2K12(ByVal CodigoSucursal As String) As System.Data.DataSet
            ' The blocking call waits at most the proxy's Timeout, which defaults to 100,000 ms,
            ' that is 100 seconds. After that the framework throws a WebException instead of
            ' returning.
            Dim results() As Object = Me.Invoke("ProfitGetAlmacenes2K12", New Object() {CodigoSucursal})
            ' The CType throws InvalidCastException if element 0 holds another type. It returns
            ' Nothing when the reply carries no data set, so callers should test for Nothing
            ' before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the lookup without a state object. Use the two-argument overload when lookups for
        ''' different CodigoSucursal values may overlap and the handler must know which one
        ''' finished.
        ''' </summary>
        Public Overloads Sub ProfitGetAlmacenes2K12Async(ByVal CodigoSucursal As String)
            Me.ProfitGetAlmacenes2K12Async(CodigoSucursal, Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetAlmacenes2K12Async(ByVal CodigoSucursal As String, ByVal userState As Object)
            If (Me.ProfitGetAlmacenes2K12OperationCompleted Is Nothing) Then
                Me.ProfitGetAlmacenes2K12OperationCompleted = AddressOf Me.OnProfitGetAlmacenes2K12OperationCompleted
            End If
            ' Transport errors raised while starting or running the request are reported later in
            ' the event's Error property, not thrown from this call.
            Me.InvokeAsync("ProfitGetAlmacenes2K12", New Object() {CodigoSucursal}, Me.ProfitGetAlmacenes2K12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Subscribe to ProfitGetAlmacenes2K12Completed before calling the Async method. A handler
        ''' added after completion never sees that result, because the event is raised only once.
        ''' </summary>
        Private Sub OnProfitGetAlmacenes2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetAlmacenes2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetAlmacenes2K12Completed(Me, New ProfitGetAlmacenes2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Posts a whole Datos DataSet and receives a String. The server decides what that String
        ''' contains, and this proxy passes it through unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarAlmacen2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarAlmacen2K12(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("ProfitSincronizarAlmacen2K12", New Object() {Datos})
            ' A server fault surfaces as an exception from Invoke. A String reaching the caller
            ' therefore means the exchange itself completed, though the text may still report a
            ' failure.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarAlmacen2K12Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarAlmacen2K12Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' This operation's callback field is separate from every other operation's, so calls to
        ''' different operations never share a completion handler.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarAlmacen2K12Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarAlmacen2K12OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarAlmacen2K12OperationCompleted = AddressOf Me.OnProfitSincronizarAlmacen2K12OperationCompleted
            End If
            ' A call started with its own userState can be stopped by passing that object to
            ' CancelAsync. The event then reports Cancelled as True.
            Me.InvokeAsync("ProfitSincronizarAlmacen2K12", New Object() {Datos}, Me.ProfitSincronizarAlmacen2K12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The handler is reached through the delegate stored in
        ''' ProfitSincronizarAlmacen2K12OperationCompleted. Replacing that field would reroute every
        ''' later completion of this operation.
        ''' </summary>
        Private Sub OnProfitSincronizarAlmacen2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarAlmacen2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarAlmacen2K12Completed(Me, New ProfitSincronizarAlmacen2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameterless operation, so the wrapper element in the request has no children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetBancos2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetBancos2K12() As System.Data.DataSet
            ' New Object(-1) {} declares an array with upper bound -1, that is zero elements. This
            ' matches the function's empty parameter list.
            Dim results() As Object = Me.Invoke("ProfitGetBancos2K12", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The empty-argument overload simply forwards Nothing as the state object.
        ''' </summary>
        Public Overloads Sub ProfitGetBancos2K12Async()
            Me.ProfitGetBancos2K12Async(Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetBancos2K12Async(ByVal userState As Object)
            If (Me.ProfitGetBancos2K12OperationCompleted Is Nothing) Then
                Me.ProfitGetBancos2K12OperationCompleted = AddressOf Me.OnProfitGetBancos2K12OperationCompleted
            End If
            ' The same empty array is sent here as in the blocking call. Adding a parameter to one
            ' means adding it to both.
            Me.InvokeAsync("ProfitGetBancos2K12", New Object(-1) {}, Me.ProfitGetBancos2K12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the event with the raw Results array. Its single element is the DataSet that the
        ''' event-args class exposes.
        ''' </summary>
        Private Sub OnProfitGetBancos2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetBancos2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetBancos2K12Completed(Me, New ProfitGetBancos2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parallel to the lookup above: the read returns a DataSet, and this call sends one back
        ''' and gets a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarBancos2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarBancos2K12(ByVal Datos As System.Data.DataSet) As String
            ' Datos is sent as it stands, with any pending row changes included in its serialized
            ' form.
            Dim results() As Object = Me.Invoke("ProfitSincronizarBancos2K12", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarBancos2K12Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarBancos2K12Async(Datos, Nothing)
        End Sub
        
        Public Overloads Sub ProfitSincronizarBancos2K12Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarBancos2K12OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarBancos2K12OperationCompleted = AddressOf Me.OnProfitSincronizarBancos2K12OperationCompleted
            End If
            ' Uses the same lazily created callback field as every other start of this operation
            ' on this instance.
            Me.InvokeAsync("ProfitSincronizarBancos2K12", New Object() {Datos}, Me.ProfitSincronizarBancos2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitSincronizarBancos2K12OperationCompleted(ByVal arg As Object)
            ' As elsewhere, the event args are built only when a subscriber exists, which avoids
            ' work for callers using only the blocking method.
            If (Not (Me.ProfitSincronizarBancos2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarBancos2K12Completed(Me, New ProfitSincronizarBancos2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another argument-free lookup that returns its rows as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetCajas2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetCajas2K12() As System.Data.DataSet
            ' The operation name string and the function name must stay identical, because Invoke
            ' resolves the method by that string.
            Dim results() As Object = Me.Invoke("ProfitGetCajas2K12", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetCajas2K12Async()
            Me.ProfitGetCajas2K12Async(Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetCajas2K12Async(ByVal userState As Object)
            ' The first async call sets the field. Later calls find it set and reuse the same
            ' delegate.
            If (Me.ProfitGetCajas2K12OperationCompleted Is Nothing) Then
                Me.ProfitGetCajas2K12OperationCompleted = AddressOf Me.OnProfitGetCajas2K12OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetCajas2K12", New Object(-1) {}, Me.ProfitGetCajas2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetCajas2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetCajas2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded unchanged, so a subscriber must check them
                ' before reading the result.
                RaiseEvent ProfitGetCajas2K12Completed(Me, New ProfitGetCajas2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the edited DataSet and returns the server's text reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarCajas2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarCajas2K12(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("ProfitSincronizarCajas2K12", New Object() {Datos})
            ' The cast succeeds for a String or for Nothing. Any other type in element 0 throws
            ' InvalidCastException.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarCajas2K12Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarCajas2K12Async(Datos, Nothing)
        End Sub
        
        Public Overloads Sub ProfitSincronizarCajas2K12Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarCajas2K12OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarCajas2K12OperationCompleted = AddressOf Me.OnProfitSincronizarCajas2K12OperationCompleted
            End If
            ' Returns immediately. The outcome arrives through
            ' ProfitSincronizarCajas2K12Completed.
            Me.InvokeAsync("ProfitSincronizarCajas2K12", New Object() {Datos}, Me.ProfitSincronizarCajas2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitSincronizarCajas2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarCajas2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarCajas2K12Completed(Me, New ProfitSincronizarCajas2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Argument-free lookup using the same Literal, Wrapped binding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetTarjetas2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetTarjetas2K12() As System.Data.DataSet
            ' Blocks the calling thread for the whole round trip. On a UI thread the Async
            ' overload keeps the interface responsive.
            Dim results() As Object = Me.Invoke("ProfitGetTarjetas2K12", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetTarjetas2K12Async()
            Me.ProfitGetTarjetas2K12Async(Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetTarjetas2K12Async(ByVal userState As Object)
            ' The completion callback is created lazily, so an instance used only synchronously
            ' never allocates it.
            If (Me.ProfitGetTarjetas2K12OperationCompleted Is Nothing) Then
                Me.ProfitGetTarjetas2K12OperationCompleted = AddressOf Me.OnProfitGetTarjetas2K12OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetTarjetas2K12", New Object(-1) {}, Me.ProfitGetTarjetas2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetTarjetas2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetTarjetas2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completion is posted through the synchronization context captured when the
                ' call started. In a desktop application the handler therefore runs on the thread
                ' that made the call.
                RaiseEvent ProfitGetTarjetas2K12Completed(Me, New ProfitGetTarjetas2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet and returns a String, matching the other operations that take Datos.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarTarjetas2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarTarjetas2K12(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("ProfitSincronizarTarjetas2K12", New Object() {Datos})
            ' Only element 0 is used, because the operation declares no out parameters.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarTarjetas2K12Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarTarjetas2K12Async(Datos, Nothing)
        End Sub
        
        Public Overloads Sub ProfitSincronizarTarjetas2K12Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarTarjetas2K12OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarTarjetas2K12OperationCompleted = AddressOf Me.OnProfitSincronizarTarjetas2K12OperationCompleted
            End If
            ' A Nothing Datos is sent as a missing element; whether the server accepts that is its
            ' own concern.
            Me.InvokeAsync("ProfitSincronizarTarjetas2K12", New Object() {Datos}, Me.ProfitSincronizarTarjetas2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitSincronizarTarjetas2K12OperationCompleted(ByVal arg As Object)
            ' Skipped entirely when no handler is attached, so the result of an unobserved call is
            ' lost.
            If (Not (Me.ProfitSincronizarTarjetas2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarTarjetas2K12Completed(Me, New ProfitSincronizarTarjetas2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only lookup in this group that takes an argument besides CodigoSucursal; CodTarjeta
        ''' selects what the server returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetDatosTarjeta2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetDatosTarjeta2K12(ByVal CodTarjeta As String) As System.Data.DataSet
            ' CodTarjeta is the single array element and is sent under its parameter name.
            Dim results() As Object = Me.Invoke("ProfitGetDatosTarjeta2K12", New Object() {CodTarjeta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as the state object, so overlapping lookups for different CodTarjeta
        ''' values cannot be told apart in the handler.
        ''' </summary>
        Public Overloads Sub ProfitGetDatosTarjeta2K12Async(ByVal CodTarjeta As String)
            Me.ProfitGetDatosTarjeta2K12Async(CodTarjeta, Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetDatosTarjeta2K12Async(ByVal CodTarjeta As String, ByVal userState As Object)
            ' Lazy initialization of this operation's own callback field, independent of the
            ' others.
            If (Me.ProfitGetDatosTarjeta2K12OperationCompleted Is Nothing) Then
                Me.ProfitGetDatosTarjeta2K12OperationCompleted = AddressOf Me.OnProfitGetDatosTarjeta2K12OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetDatosTarjeta2K12", New Object() {CodTarjeta}, Me.ProfitGetDatosTarjeta2K12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the framework's completion object for a CodTarjeta lookup and rethrows nothing.
        ''' Errors reach subscribers only through the event args.
        ''' </summary>
        Private Sub OnProfitGetDatosTarjeta2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetDatosTarjeta2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetDatosTarjeta2K12Completed(Me, New ProfitGetDatosTarjeta2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Argument-free lookup returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetCuentasBancos2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetCuentasBancos2K12() As System.Data.DataSet
            ' An empty argument array, because the function declares no parameters.
            Dim results() As Object = Me.Invoke("ProfitGetCuentasBancos2K12", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetCuentasBancos2K12Async()
            Me.ProfitGetCuentasBancos2K12Async(Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetCuentasBancos2K12Async(ByVal userState As Object)
            ' The callback field is set only when still Nothing, so repeated calls keep the same
            ' delegate instance.
            If (Me.ProfitGetCuentasBancos2K12OperationCompleted Is Nothing) Then
                Me.ProfitGetCuentasBancos2K12OperationCompleted = AddressOf Me.OnProfitGetCuentasBancos2K12OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetCuentasBancos2K12", New Object(-1) {}, Me.ProfitGetCuentasBancos2K12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The delegate check keeps event-arg construction off the path when nobody listens.
        ''' </summary>
        Private Sub OnProfitGetCuentasBancos2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetCuentasBancos2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetCuentasBancos2K12Completed(Me, New ProfitGetCuentasBancos2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the DataSet read by the matching lookup back to the server, and returns its text
        ''' reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarCuentasBancos2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarCuentasBancos2K12(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("ProfitSincronizarCuentasBancos2K12", New Object() {Datos})
            ' A fault throws from Invoke before this line, so no error text is returned here in
            ' that case.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarCuentasBancos2K12Async(ByVal Datos As System.Data.DataSet)
            ' Single-argument form that forwards Nothing as userState.
            Me.ProfitSincronizarCuentasBancos2K12Async(Datos, Nothing)
        End Sub
        
        Public Overloads Sub ProfitSincronizarCuentasBancos2K12Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarCuentasBancos2K12OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarCuentasBancos2K12OperationCompleted = AddressOf Me.OnProfitSincronizarCuentasBancos2K12OperationCompleted
            End If
            ' Datos is the only argument, placed at index 0 to match the function's one parameter.
            Me.InvokeAsync("ProfitSincronizarCuentasBancos2K12", New Object() {Datos}, Me.ProfitSincronizarCuentasBancos2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitSincronizarCuentasBancos2K12OperationCompleted(ByVal arg As Object)
            ' Casts and forwards the completion data unchanged to
            ' ProfitSincronizarCuentasBancos2K12Completed subscribers.
            If (Not (Me.ProfitSincronizarCuentasBancos2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarCuentasBancos2K12Completed(Me, New ProfitSincronizarCuentasBancos2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Argument-free lookup returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetMonedas2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetMonedas2K12() As System.Data.DataSet
            ' Zero-element array, as for every parameterless operation in this class.
            Dim results() As Object = Me.Invoke("ProfitGetMonedas2K12", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetMonedas2K12Async()
            Me.ProfitGetMonedas2K12Async(Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetMonedas2K12Async(ByVal userState As Object)
            ' The first call on this instance sets the field, and every later call reuses it.
            If (Me.ProfitGetMonedas2K12OperationCompleted Is Nothing) Then
                Me.ProfitGetMonedas2K12OperationCompleted = AddressOf Me.OnProfitGetMonedas2K12OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetMonedas2K12", New Object(-1) {}, Me.ProfitGetMonedas2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetMonedas2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetMonedas2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results, Error, Cancelled and UserState exactly as the framework
                ' reported them.
                RaiseEvent ProfitGetMonedas2K12Completed(Me, New ProfitGetMonedas2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet and returns the server's String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarMonedas2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarMonedas2K12(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("ProfitSincronizarMonedas2K12", New Object() {Datos})
            ' Returns Nothing if the server's reply has a null return element.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarMonedas2K12Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarMonedas2K12Async(Datos, Nothing)
        End Sub
        
        Public Overloads Sub ProfitSincronizarMonedas2K12Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Each operation keeps its own callback field, so concurrent calls to different
            ' operations do not interfere here.
            If (Me.ProfitSincronizarMonedas2K12OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarMonedas2K12OperationCompleted = AddressOf Me.OnProfitSincronizarMonedas2K12OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarMonedas2K12", New Object() {Datos}, Me.ProfitSincronizarMonedas2K12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs only for calls started through ProfitSincronizarMonedas2K12Async, because only that
        ''' method installs this handler.
        ''' </summary>
        Private Sub OnProfitSincronizarMonedas2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarMonedas2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarMonedas2K12Completed(Me, New ProfitSincronizarMonedas2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Argument-free lookup returning a DataSet; the wrapper element name follows the operation
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetVendedores2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetVendedores2K12() As System.Data.DataSet
            ' Blocks until the reply or the Timeout, whichever comes first.
            Dim results() As Object = Me.Invoke("ProfitGetVendedores2K12", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the lookup with no state object.
        ''' </summary>
        Public Overloads Sub ProfitGetVendedores2K12Async()
            Me.ProfitGetVendedores2K12Async(Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetVendedores2K12Async(ByVal userState As Object)
            ' Lazily stores the delegate to OnProfitGetVendedores2K12OperationCompleted, which
            ' must exist on this class for AddressOf to compile.
            If (Me.ProfitGetVendedores2K12OperationCompleted Is Nothing) Then
                Me.ProfitGetVendedores2K12OperationCompleted = AddressOf Me.OnProfitGetVendedores2K12OperationCompleted
            End If
            ' Sends an empty argument array and returns at once; the DataSet arrives later through
            ' the completion path.
            Me.InvokeAsync("ProfitGetVendedores2K12", New Object(-1) {}, Me.ProfitGetVendedores2K12OperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
