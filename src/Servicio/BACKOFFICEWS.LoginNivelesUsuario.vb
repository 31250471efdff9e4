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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteUsuariosAppMovil", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteUsuariosAppMovil(ByVal CodigoUsuario As String) As String
            ' Invoke finds the SOAP method by this exact name string among the class's attributed
            ' methods, and it serializes the array against that method's parameters by position.
            ' It posts the request to the proxy's Url and blocks the calling thread until a reply
            ' arrives or Timeout elapses. A SOAP fault from the server surfaces as a
            ' SoapException. Renaming the method without updating the string, or reordering the
            ' array, therefore breaks the call.
            Dim results() As Object = Me.Invoke("DeleteUsuariosAppMovil", New Object() {CodigoUsuario})
            ' With wrapped document/literal, only the method's return value comes back here, so it
            ' sits at index 0. CType converts at run time because Option Strict is Off.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteUsuariosAppMovilAsync(ByVal CodigoUsuario As String)
            ' Short overload that passes Nothing as userState. The completed event then carries
            ' Nothing in UserState, so handlers cannot tell apart overlapping calls made through
            ' this overload.
            Me.DeleteUsuariosAppMovilAsync(CodigoUsuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteUsuariosAppMovilAsync(ByVal CodigoUsuario As String, ByVal userState As Object)
            ' The SendOrPostCallback delegate is created once per proxy instance, on the first
            ' asynchronous call, and is reused for every later call of this operation.
            If (Me.DeleteUsuariosAppMovilOperationCompleted Is Nothing) Then
                Me.DeleteUsuariosAppMovilOperationCompleted = AddressOf Me.OnDeleteUsuariosAppMovilOperationCompleted
            End If
            ' InvokeAsync returns at once and runs the request in the background. When it
            ' finishes, it posts the callback through the synchronization context captured at this
            ' call, so on a UI thread the completion handler runs back on that thread. userState
            ' is handed back unchanged and also identifies the call for CancelAsync.
            Me.InvokeAsync("DeleteUsuariosAppMovil", New Object() {CodigoUsuario}, Me.DeleteUsuariosAppMovilOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Takes Object because that is the SendOrPostCallback signature. The argument is the
        ''' InvokeCompletedEventArgs that InvokeAsync builds when the call ends, successfully or
        ''' not.
        ''' </summary>
        Private Sub OnDeleteUsuariosAppMovilOperationCompleted(ByVal arg As Object)
            ' DeleteUsuariosAppMovilCompletedEvent is the backing delegate field VB creates for
            ' the event. When no handler is attached, no args are built and the outcome, including
            ' any error, is dropped silently.
            If (Not (Me.DeleteUsuariosAppMovilCompletedEvent) Is Nothing) Then
                ' The cast cannot fail here, because only InvokeAsync calls this method and it
                ' always passes InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures are not thrown on this path. The exception travels in Error, Cancelled
                ' is set after CancelAsync, and Results holds the reply in the same layout that
                ' Invoke returns synchronously.
                RaiseEvent DeleteUsuariosAppMovilCompleted(Me, New DeleteUsuariosAppMovilCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Login", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal Pass As String) As System.Data.DataSet
            ' Sends only the Pass value, with no user name, unlike ValidaClave below. The
            ' parameter name becomes the XML element name in the wrapped request, so renaming Pass
            ' changes the message the server receives.
            Dim results() As Object = Me.Invoke("Login", New Object() {Pass})
            ' The DataSet is rebuilt from the schema and data in the response. If the reply holds
            ' no DataSet, the cast yields Nothing, so callers should check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub LoginAsync(ByVal Pass As String)
            ' Delegates to the two-argument overload with Nothing as userState, so the Login
            ' delegate initialization lives in one place.
            Me.LoginAsync(Pass, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub LoginAsync(ByVal Pass As String, ByVal userState As Object)
            ' LoginOperationCompleted is only assigned here. A proxy instance that never calls
            ' LoginAsync never creates this delegate.
            If (Me.LoginOperationCompleted Is Nothing) Then
                Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
            End If
            ' The payload matches synchronous Login exactly, so both paths send the same request
            ' for the same Pass.
            Me.InvokeAsync("Login", New Object() {Pass}, Me.LoginOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs on the context captured by LoginAsync, not on the network thread.
        ''' </summary>
        Private Sub OnLoginOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed. Subscribers must attach before calling
            ' LoginAsync, or they may miss a call that finishes quickly.
            If (Not (Me.LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the generic args in the Login-specific type so handlers can read the
                ' DataSet result with a typed property.
                RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DataUserLogin", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DataUserLogin(ByVal Pass As String) As System.Data.DataSet
            ' Same single-string request shape as Login but a different SOAP method name, so the
            ' two calls reach different server operations with identical input.
            Dim results() As Object = Me.Invoke("DataUserLogin", New Object() {Pass})
            ' Returns whatever DataSet the server serialized, possibly with several tables. The
            ' cast adds no check on table names or column layout.
            Return CType(results(0),System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub DataUserLoginAsync(ByVal Pass As String)
            ' Convenience overload; its handlers receive Nothing as UserState.
            Me.DataUserLoginAsync(Pass, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub DataUserLoginAsync(ByVal Pass As String, ByVal userState As Object)
            ' First DataUserLoginAsync call on this instance creates the callback delegate; the
            ' Nothing check keeps later calls from replacing it.
            If (Me.DataUserLoginOperationCompleted Is Nothing) Then
                Me.DataUserLoginOperationCompleted = AddressOf Me.OnDataUserLoginOperationCompleted
            End If
            ' Runs concurrently with the caller. Starting a second DataUserLoginAsync before the
            ' first completes makes both completions raise the same event, distinguishable only by
            ' userState.
            Me.InvokeAsync("DataUserLogin", New Object() {Pass}, Me.DataUserLoginOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback that InvokeAsync posts back for DataUserLogin.
        ''' </summary>
        Private Sub OnDataUserLoginOperationCompleted(ByVal arg As Object)
            ' Test of the event's hidden backing field, which is Nothing until a handler is added
            ' with AddHandler or Handles.
            If (Not (Me.DataUserLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged from the framework args
                ' into the typed args.
                RaiseEvent DataUserLoginCompleted(Me, New DataUserLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ValidaClave", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidaClave(ByVal Pass As String, ByVal Usuario As String) As System.Data.DataSet
            ' Array order must follow the signature, Pass then Usuario. Swapping the two elements
            ' would send each value under the other parameter's element.
            Dim results() As Object = Me.Invoke("ValidaClave", New Object() {Pass, Usuario})
            ' Unlike HasAccess, validation is reported as a DataSet rather than a Boolean, so
            ' callers must inspect its contents to learn the outcome.
            Return CType(results(0),System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub ValidaClaveAsync(ByVal Pass As String, ByVal Usuario As String)
            ' Forwards both credentials plus Nothing as userState to the full overload.
            Me.ValidaClaveAsync(Pass, Usuario, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ValidaClaveAsync(ByVal Pass As String, ByVal Usuario As String, ByVal userState As Object)
            ' Delegate field initialization for ValidaClave, done once per proxy instance.
            If (Me.ValidaClaveOperationCompleted Is Nothing) Then
                Me.ValidaClaveOperationCompleted = AddressOf Me.OnValidaClaveOperationCompleted
            End If
            ' The same two-element array as the synchronous version, in the same order.
            Me.InvokeAsync("ValidaClave", New Object() {Pass, Usuario}, Me.ValidaClaveOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Receives the framework completion args for ValidaClave.
        ''' </summary>
        Private Sub OnValidaClaveOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the asynchronous ValidaClave result is discarded.
            If (Not (Me.ValidaClaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args expose the DataSet result. Any exception from the call is carried
                ' in Error rather than thrown.
                RaiseEvent ValidaClaveCompleted(Me, New ValidaClaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetModulosSecurity", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetModulosSecurity(ByVal ID_APP As String) As System.Data.DataSet
            ' ID_APP is sent as a string even if it holds a number, because the signature declares
            ' String.
            Dim results() As Object = Me.Invoke("GetModulosSecurity", New Object() {ID_APP})
            ' Returns the DataSet deserialized from the reply, cast without further checks.
            Return CType(results(0),System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub GetModulosSecurityAsync(ByVal ID_APP As String)
            ' Delegates with Nothing as userState.
            Me.GetModulosSecurityAsync(ID_APP, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetModulosSecurityAsync(ByVal ID_APP As String, ByVal userState As Object)
            ' The GetModulosSecurity callback delegate is created lazily and then reused.
            If (Me.GetModulosSecurityOperationCompleted Is Nothing) Then
                Me.GetModulosSecurityOperationCompleted = AddressOf Me.OnGetModulosSecurityOperationCompleted
            End If
            ' Background request; the result arrives through GetModulosSecurityCompleted.
            Me.InvokeAsync("GetModulosSecurity", New Object() {ID_APP}, Me.GetModulosSecurityOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for GetModulosSecurity.
        ''' </summary>
        Private Sub OnGetModulosSecurityOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.GetModulosSecurityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed args from the framework args and raises the event on the
                ' captured context.
                RaiseEvent GetModulosSecurityCompleted(Me, New GetModulosSecurityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNivelUsuariosAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNivelUsuariosAll() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, because the method takes no parameters.
            ' Adding a parameter to the signature later requires adding an element here.
            Dim results() As Object = Me.Invoke("GetNivelUsuariosAll", New Object(-1) {})
            ' Index 0 is still the return value even with no input parameters.
            Return CType(results(0),System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub GetNivelUsuariosAllAsync()
            ' Parameterless convenience overload; the event's UserState will be Nothing.
            Me.GetNivelUsuariosAllAsync(Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetNivelUsuariosAllAsync(ByVal userState As Object)
            ' Once-per-instance creation of the GetNivelUsuariosAll callback delegate.
            If (Me.GetNivelUsuariosAllOperationCompleted Is Nothing) Then
                Me.GetNivelUsuariosAllOperationCompleted = AddressOf Me.OnGetNivelUsuariosAllOperationCompleted
            End If
            ' Uses the same empty array as the synchronous call, so both send an empty wrapper
            ' element.
            Me.InvokeAsync("GetNivelUsuariosAll", New Object(-1) {}, Me.GetNivelUsuariosAllOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for GetNivelUsuariosAll.
        ''' </summary>
        Private Sub OnGetNivelUsuariosAllOperationCompleted(ByVal arg As Object)
            ' Checks the backing field of GetNivelUsuariosAllCompleted.
            If (Not (Me.GetNivelUsuariosAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the results through unchanged; callers read the DataSet from the typed
                ' args.
                RaiseEvent GetNivelUsuariosAllCompleted(Me, New GetNivelUsuariosAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNivelUsuariosSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNivelUsuariosSelect(ByVal Id_Usuario As String) As System.Data.DataSet
            ' Single-string request keyed by Id_Usuario.
            Dim results() As Object = Me.Invoke("GetNivelUsuariosSelect", New Object() {Id_Usuario})
            ' Cast of the reply to DataSet; Nothing if the response carries none.
            Return CType(results(0),System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub GetNivelUsuariosSelectAsync(ByVal Id_Usuario As String)
            ' Forwards Id_Usuario with Nothing as userState.
            Me.GetNivelUsuariosSelectAsync(Id_Usuario, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetNivelUsuariosSelectAsync(ByVal Id_Usuario As String, ByVal userState As Object)
            ' Delegate field for GetNivelUsuariosSelect, set up on first use.
            If (Me.GetNivelUsuariosSelectOperationCompleted Is Nothing) Then
                Me.GetNivelUsuariosSelectOperationCompleted = AddressOf Me.OnGetNivelUsuariosSelectOperationCompleted
            End If
            ' Same argument array as the synchronous form.
            Me.InvokeAsync("GetNivelUsuariosSelect", New Object() {Id_Usuario}, Me.GetNivelUsuariosSelectOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Callback posted back when GetNivelUsuariosSelect finishes.
        ''' </summary>
        Private Sub OnGetNivelUsuariosSelectOperationCompleted(ByVal arg As Object)
            ' No args are created when the event has no handlers.
            If (Not (Me.GetNivelUsuariosSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the DataSet result together with the error, cancel and
                ' state values.
                RaiseEvent GetNivelUsuariosSelectCompleted(Me, New GetNivelUsuariosSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNivelUsuariosAsignado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNivelUsuariosAsignado(ByVal Id_Usuario As String) As Boolean
            ' Same input as GetNivelUsuariosSelect but a Boolean reply, so callers can get a yes
            ' or no without loading a DataSet.
            Dim results() As Object = Me.Invoke("GetNivelUsuariosAsignado", New Object() {Id_Usuario})
            ' Unboxes the reply. Under Option Strict Off, a Nothing value would convert to False
            ' rather than throw, which would look like a negative answer.
            Return CType(results(0),Boolean)
        End Function

        '''<remarks/>
        Public Overloads Sub GetNivelUsuariosAsignadoAsync(ByVal Id_Usuario As String)
            ' Convenience overload with Nothing as userState.
            Me.GetNivelUsuariosAsignadoAsync(Id_Usuario, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetNivelUsuariosAsignadoAsync(ByVal Id_Usuario As String, ByVal userState As Object)
            ' Lazy creation of the GetNivelUsuariosAsignado callback delegate.
            If (Me.GetNivelUsuariosAsignadoOperationCompleted Is Nothing) Then
                Me.GetNivelUsuariosAsignadoOperationCompleted = AddressOf Me.OnGetNivelUsuariosAsignadoOperationCompleted
            End If
            ' Background call; the Boolean arrives in the typed completed args.
            Me.InvokeAsync("GetNivelUsuariosAsignado", New Object() {Id_Usuario}, Me.GetNivelUsuariosAsignadoOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for GetNivelUsuariosAsignado.
        ''' </summary>
        Private Sub OnGetNivelUsuariosAsignadoOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.GetNivelUsuariosAsignadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If Error is set, Results cannot be relied on, so handlers should check Error
                ' before reading the Boolean.
                RaiseEvent GetNivelUsuariosAsignadoCompleted(Me, New GetNivelUsuariosAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSystem_userlevels", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSystem_userlevels() As System.Data.DataSet
            ' Parameterless call, hence the zero-length argument array.
            Dim results() As Object = Me.Invoke("GetSystem_userlevels", New Object(-1) {})
            ' Cast of the deserialized reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub GetSystem_userlevelsAsync()
            ' Forwards Nothing as userState.
            Me.GetSystem_userlevelsAsync(Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetSystem_userlevelsAsync(ByVal userState As Object)
            ' GetSystem_userlevels callback delegate, created once per instance.
            If (Me.GetSystem_userlevelsOperationCompleted Is Nothing) Then
                Me.GetSystem_userlevelsOperationCompleted = AddressOf Me.OnGetSystem_userlevelsOperationCompleted
            End If
            ' Sends the same empty parameter array as the synchronous call.
            Me.InvokeAsync("GetSystem_userlevels", New Object(-1) {}, Me.GetSystem_userlevelsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for GetSystem_userlevels.
        ''' </summary>
        Private Sub OnGetSystem_userlevelsOperationCompleted(ByVal arg As Object)
            ' Checks for attached handlers before building args.
            If (Not (Me.GetSystem_userlevelsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed completion event with the framework values.
                RaiseEvent GetSystem_userlevelsCompleted(Me, New GetSystem_userlevelsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUserLevels", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserLevels() As System.Data.DataSet
            ' A separate server operation from GetSystem_userlevels, though both take no input and
            ' return a DataSet.
            Dim results() As Object = Me.Invoke("GetUserLevels", New Object(-1) {})
            ' Returns the DataSet or Nothing, with no check on its content.
            Return CType(results(0),System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub GetUserLevelsAsync()
            ' Convenience overload with Nothing as userState.
            Me.GetUserLevelsAsync(Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetUserLevelsAsync(ByVal userState As Object)
            ' Lazy initialization of the GetUserLevels callback delegate.
            If (Me.GetUserLevelsOperationCompleted Is Nothing) Then
                Me.GetUserLevelsOperationCompleted = AddressOf Me.OnGetUserLevelsOperationCompleted
            End If
            ' Zero-length argument array, matching the parameterless signature.
            Me.InvokeAsync("GetUserLevels", New Object(-1) {}, Me.GetUserLevelsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for GetUserLevels.
        ''' </summary>
        Private Sub OnGetUserLevelsOperationCompleted(ByVal arg As Object)
            ' Event backing-field check.
            If (Not (Me.GetUserLevelsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the results for GetUserLevelsCompleted handlers.
                RaiseEvent GetUserLevelsCompleted(Me, New GetUserLevelsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateNivelUsuarios", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateNivelUsuarios(ByVal Id_usuario As String, ByVal Jerarquia As Integer, ByVal ModificaPermiso As Boolean) As String
            ' Jerarquia and ModificaPermiso are boxed into the Object array. The serializer writes
            ' them as XML integer and boolean values, in signature order: id, hierarchy, then
            ' permission flag.
            Dim results() As Object = Me.Invoke("CreateUpdateNivelUsuarios", New Object() {Id_usuario, Jerarquia, ModificaPermiso})
            ' The outcome comes back as a string, not an exception, so callers must read its text
            ' to tell success from failure.
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        Public Overloads Sub CreateUpdateNivelUsuariosAsync(ByVal Id_usuario As String, ByVal Jerarquia As Integer, ByVal ModificaPermiso As Boolean)
            ' Forwards all three values plus Nothing as userState.
            Me.CreateUpdateNivelUsuariosAsync(Id_usuario, Jerarquia, ModificaPermiso, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub CreateUpdateNivelUsuariosAsync(ByVal Id_usuario As String, ByVal Jerarquia As Integer, ByVal ModificaPermiso As Boolean, ByVal userState As Object)
            ' CreateUpdateNivelUsuarios callback delegate, created on first use.
            If (Me.CreateUpdateNivelUsuariosOperationCompleted Is Nothing) Then
                Me.CreateUpdateNivelUsuariosOperationCompleted = AddressOf Me.OnCreateUpdateNivelUsuariosOperationCompleted
            End If
            ' Same three-element array and order as the synchronous version.
            Me.InvokeAsync("CreateUpdateNivelUsuarios", New Object() {Id_usuario, Jerarquia, ModificaPermiso}, Me.CreateUpdateNivelUsuariosOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for CreateUpdateNivelUsuarios.
        ''' </summary>
        Private Sub OnCreateUpdateNivelUsuariosOperationCompleted(ByVal arg As Object)
            ' No args are built without a subscriber.
            If (Not (Me.CreateUpdateNivelUsuariosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args expose the server's string reply along with error and cancel
                ' state.
                RaiseEvent CreateUpdateNivelUsuariosCompleted(Me, New CreateUpdateNivelUsuariosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteNivelUsuarios", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteNivelUsuarios(ByVal Id_Usuario As String) As String
            ' Deletion keyed only by Id_Usuario; the server's answer is returned as text.
            Dim results() As Object = Me.Invoke("DeleteNivelUsuarios", New Object() {Id_Usuario})
            ' Cast of the reply to String.
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        Public Overloads Sub DeleteNivelUsuariosAsync(ByVal Id_Usuario As String)
            ' Convenience overload with Nothing as userState.
            Me.DeleteNivelUsuariosAsync(Id_Usuario, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub DeleteNivelUsuariosAsync(ByVal Id_Usuario As String, ByVal userState As Object)
            ' DeleteNivelUsuarios callback delegate, set up once.
            If (Me.DeleteNivelUsuariosOperationCompleted Is Nothing) Then
                Me.DeleteNivelUsuariosOperationCompleted = AddressOf Me.OnDeleteNivelUsuariosOperationCompleted
            End If
            ' Background delete request.
            Me.InvokeAsync("DeleteNivelUsuarios", New Object() {Id_Usuario}, Me.DeleteNivelUsuariosOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for DeleteNivelUsuarios.
        ''' </summary>
        Private Sub OnDeleteNivelUsuariosOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field for handlers.
            If (Not (Me.DeleteNivelUsuariosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event with the string result.
                RaiseEvent DeleteNivelUsuariosCompleted(Me, New DeleteNivelUsuariosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/HasAccessFRONT", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HasAccessFRONT(ByVal UserID As String, ByVal Window As String) As Boolean
            ' The UserID and Window order must match the signature. This operation name is
            ' distinct from HasAccess even though the parameters are the same.
            Dim results() As Object = Me.Invoke("HasAccessFRONT", New Object() {UserID, Window})
            ' Unboxes the Boolean answer; a missing value would become False.
            Return CType(results(0),Boolean)
        End Function

        '''<remarks/>
        Public Overloads Sub HasAccessFRONTAsync(ByVal UserID As String, ByVal Window As String)
            ' Forwards both strings with Nothing as userState.
            Me.HasAccessFRONTAsync(UserID, Window, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub HasAccessFRONTAsync(ByVal UserID As String, ByVal Window As String, ByVal userState As Object)
            ' HasAccessFRONT callback delegate, created once per instance.
            If (Me.HasAccessFRONTOperationCompleted Is Nothing) Then
                Me.HasAccessFRONTOperationCompleted = AddressOf Me.OnHasAccessFRONTOperationCompleted
            End If
            ' Same two-element array as the synchronous call.
            Me.InvokeAsync("HasAccessFRONT", New Object() {UserID, Window}, Me.HasAccessFRONTOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for HasAccessFRONT.
        ''' </summary>
        Private Sub OnHasAccessFRONTOperationCompleted(ByVal arg As Object)
            ' No-op when no handler is subscribed.
            If (Not (Me.HasAccessFRONTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args carry the Boolean answer.
                RaiseEvent HasAccessFRONTCompleted(Me, New HasAccessFRONTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUserSecurityFront", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserSecurityFront(ByVal UserID As String) As System.Data.DataSet
            ' Single UserID input; the reply is a DataSet.
            Dim results() As Object = Me.Invoke("GetUserSecurityFront", New Object() {UserID})
            ' Cast without checking tables or columns.
            Return CType(results(0),System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub GetUserSecurityFrontAsync(ByVal UserID As String)
            ' Convenience overload with Nothing as userState.
            Me.GetUserSecurityFrontAsync(UserID, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetUserSecurityFrontAsync(ByVal UserID As String, ByVal userState As Object)
            ' GetUserSecurityFront callback delegate, created lazily.
            If (Me.GetUserSecurityFrontOperationCompleted Is Nothing) Then
                Me.GetUserSecurityFrontOperationCompleted = AddressOf Me.OnGetUserSecurityFrontOperationCompleted
            End If
            ' Background request with the same payload as the synchronous call.
            Me.InvokeAsync("GetUserSecurityFront", New Object() {UserID}, Me.GetUserSecurityFrontOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for GetUserSecurityFront.
        ''' </summary>
        Private Sub OnGetUserSecurityFrontOperationCompleted(ByVal arg As Object)
            ' Skips raising with no subscriber.
            If (Not (Me.GetUserSecurityFrontCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the DataSet result for handlers.
                RaiseEvent GetUserSecurityFrontCompleted(Me, New GetUserSecurityFrontCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUserLevelBoolFRONT", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserLevelBoolFRONT(ByVal userid As String) As Boolean
            ' The parameter is spelled userid here, and that spelling becomes the XML element
            ' name. Changing its case changes the request element.
            Dim results() As Object = Me.Invoke("GetUserLevelBoolFRONT", New Object() {userid})
            ' Boolean unboxing; Nothing would read as False.
            Return CType(results(0),Boolean)
        End Function

        '''<remarks/>
        Public Overloads Sub GetUserLevelBoolFRONTAsync(ByVal userid As String)
            ' Forwards userid with Nothing as userState.
            Me.GetUserLevelBoolFRONTAsync(userid, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetUserLevelBoolFRONTAsync(ByVal userid As String, ByVal userState As Object)
            ' GetUserLevelBoolFRONT callback delegate, set up once.
            If (Me.GetUserLevelBoolFRONTOperationCompleted Is Nothing) Then
                Me.GetUserLevelBoolFRONTOperationCompleted = AddressOf Me.OnGetUserLevelBoolFRONTOperationCompleted
            End If
            ' Background call carrying the single userid value.
            Me.InvokeAsync("GetUserLevelBoolFRONT", New Object() {userid}, Me.GetUserLevelBoolFRONTOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for GetUserLevelBoolFRONT.
        ''' </summary>
        Private Sub OnGetUserLevelBoolFRONTOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field.
            If (Not (Me.GetUserLevelBoolFRONTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event with the Boolean result.
                RaiseEvent GetUserLevelBoolFRONTCompleted(Me, New GetUserLevelBoolFRONTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SaveUserSecurityFRONT", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveUserSecurityFRONT(ByVal Cambios As System.Data.DataSet) As String
            ' A DataSet argument is serialized with its schema and as a diffgram, which carries
            ' row states and original values. Whether AcceptChanges was called on Cambios
            ' beforehand therefore changes what the server receives.
            Dim results() As Object = Me.Invoke("SaveUserSecurityFRONT", New Object() {Cambios})
            ' The server's reply comes back as a string, not an exception.
            Return CType(results(0),String)
        End Function

        '''<remarks/>
        Public Overloads Sub SaveUserSecurityFRONTAsync(ByVal Cambios As System.Data.DataSet)
            ' Forwards Cambios with Nothing as userState.
            Me.SaveUserSecurityFRONTAsync(Cambios, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub SaveUserSecurityFRONTAsync(ByVal Cambios As System.Data.DataSet, ByVal userState As Object)
            ' SaveUserSecurityFRONT callback delegate, created on first use.
            If (Me.SaveUserSecurityFRONTOperationCompleted Is Nothing) Then
                Me.SaveUserSecurityFRONTOperationCompleted = AddressOf Me.OnSaveUserSecurityFRONTOperationCompleted
            End If
            ' Cambios is serialized when the request is written, so changing the DataSet before
            ' the call completes may affect what is sent.
            Me.InvokeAsync("SaveUserSecurityFRONT", New Object() {Cambios}, Me.SaveUserSecurityFRONTOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for SaveUserSecurityFRONT.
        ''' </summary>
        Private Sub OnSaveUserSecurityFRONTOperationCompleted(ByVal arg As Object)
            ' No args are built without a handler.
            If (Not (Me.SaveUserSecurityFRONTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args carry the string reply and any error.
                RaiseEvent SaveUserSecurityFRONTCompleted(Me, New SaveUserSecurityFRONTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/HasAccess", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HasAccess(ByVal UserID As String, ByVal Window As String) As Boolean
            ' Same UserID and Window shape as HasAccessFRONT but a separate server operation.
            Dim results() As Object = Me.Invoke("HasAccess", New Object() {UserID, Window})
            ' Boolean unboxing of the reply.
            Return CType(results(0),Boolean)
        End Function

        '''<remarks/>
        Public Overloads Sub HasAccessAsync(ByVal UserID As String, ByVal Window As String)
            ' Forwards both strings with Nothing as userState.
            Me.HasAccessAsync(UserID, Window, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub HasAccessAsync(ByVal UserID As String, ByVal Window As String, ByVal userState As Object)
            ' HasAccess callback delegate, created once per instance.
            If (Me.HasAccessOperationCompleted Is Nothing) Then
                Me.HasAccessOperationCompleted = AddressOf Me.OnHasAccessOperationCompleted
            End If
            ' Background request; its completion is posted through the HasAccessOperationCompleted
            ' delegate.
            Me.InvokeAsync("HasAccess", New Object() {UserID, Window}, Me.HasAccessOperationCompleted, userState)
        End Sub

    End Class

End Namespace
