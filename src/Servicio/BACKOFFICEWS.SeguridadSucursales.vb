' Client-side members of a SoapHttpClientProtocol subclass that call remote SOAP operations to
' read and save per-user security DataSets, check Boolean access flags, and fetch Sucursal records
' and codes. Operations follow one pattern. A blocking function passes its arguments to Invoke and
' casts element 0 of the returned array. Two Async overloads hand the same arguments to
' InvokeAsync with a completion callback, and a private handler turns that callback's
' InvokeCompletedEventArgs into the operation's own Completed event. Each callback delegate is
' created on first use and kept in a field. A handler must be attached to the Completed event
' before an Async overload is called, or the result is dropped.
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
        ''' Runs when InvokeAsync finishes a HasAccess call. The argument is typed Object because it
        ''' arrives through the SendOrPostCallback delegate that InvokeAsync accepts, so it has to
        ''' be cast back to InvokeCompletedEventArgs before any field can be read.
        ''' </summary>
        Private Sub OnHasAccessOperationCompleted(ByVal arg As Object)
            ' HasAccessCompletedEvent is the hidden delegate field behind the HasAccessCompleted
            ' event. With no handler attached it is Nothing, and the method returns without
            ' casting or allocating event args, so the call's results are silently discarded.
            If (Not (Me.HasAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed unchanged into the
                ' operation's own args type. Subscribers therefore see the server's return values,
                ' any exception the call produced, and the userState they supplied when starting
                ' the call.
                RaiseEvent HasAccessCompleted(Me, New HasAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With the document/literal wrapped binding, the request body is one element named after
        ''' the operation, in the request namespace, with one child element per parameter named
        ''' after it. The first attribute argument is sent as the SOAPAction. Renaming the parameter
        ''' UserID would change the XML element name the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUserSecurityBackOffice", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserSecurityBackOffice(ByVal UserID As String) As System.Data.DataSet
            ' Invoke serializes the arguments, sends the request, and blocks until the response is
            ' parsed. A SOAP fault or a transport failure surfaces here as an exception, not as a
            ' return value.
            Dim results() As Object = Me.Invoke("GetUserSecurityBackOffice", New Object() {UserID})
            ' Element 0 of the results holds the return value. CType leaves Nothing as Nothing
            ' when the server sent no DataSet, and throws InvalidCastException if the value
            ' deserialized to some other type.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState. Several calls made through this overload all
        ''' complete with UserState Nothing, so a handler cannot tell which response belongs to
        ''' which request.
        ''' </summary>
        Public Overloads Sub GetUserSecurityBackOfficeAsync(ByVal UserID As String)
            Me.GetUserSecurityBackOfficeAsync(UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is not sent to the server. It travels with the pending operation and comes
        ''' back as UserState in GetUserSecurityBackOfficeCompleted, which lets a handler match a
        ''' response to its request.
        ''' </summary>
        Public Overloads Sub GetUserSecurityBackOfficeAsync(ByVal UserID As String, ByVal userState As Object)
            ' The callback delegate is built once per client instance and cached in this field.
            ' The Is Nothing check means later Async calls reuse the same delegate instead of
            ' creating a new one each time.
            If (Me.GetUserSecurityBackOfficeOperationCompleted Is Nothing) Then
                Me.GetUserSecurityBackOfficeOperationCompleted = AddressOf Me.OnGetUserSecurityBackOfficeOperationCompleted
            End If
            ' Returns at once, while the request proceeds in the background. The completion
            ' handler is later posted through the synchronization context captured here, so in a
            ' UI application it runs on the thread that started the call.
            Me.InvokeAsync("GetUserSecurityBackOffice", New Object() {UserID}, Me.GetUserSecurityBackOfficeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserSecurityBackOfficeOperationCompleted(ByVal arg As Object)
            ' Uses the same no-subscriber short-circuit as the other handlers. Without a
            ' GetUserSecurityBackOfficeCompleted handler, the DataSet that came back is never read
            ' by anyone.
            If (Not (Me.GetUserSecurityBackOfficeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserSecurityBackOfficeCompleted(Me, New GetUserSecurityBackOfficeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action string and the wrapped element both carry the operation name exactly as
        ''' spelled, with lowercase "levelbool". XML names are case-sensitive, so this spelling, the
        ''' AppMovil variant's "LevelBool", and the lowercase userid parameter must each stay as
        ''' they are.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUserlevelboolBackOffice", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserlevelboolBackOffice(ByVal userid As String) As Boolean
            ' The single userid argument becomes the only child of the wrapped request element.
            Dim results() As Object = Me.Invoke("GetUserlevelboolBackOffice", New Object() {userid})
            ' Boolean is a value type, unlike the DataSet and String results. If element 0 came
            ' back as Nothing, CType yields False, so a missing value reads the same as a negative
            ' answer.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetUserlevelboolBackOfficeAsync(ByVal userid As String)
            Me.GetUserlevelboolBackOfficeAsync(userid, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same shape as the other two-argument Async overloads. The Boolean answer is available
        ''' only through GetUserlevelboolBackOfficeCompleted, never from this Sub.
        ''' </summary>
        Public Overloads Sub GetUserlevelboolBackOfficeAsync(ByVal userid As String, ByVal userState As Object)
            If (Me.GetUserlevelboolBackOfficeOperationCompleted Is Nothing) Then
                Me.GetUserlevelboolBackOfficeOperationCompleted = AddressOf Me.OnGetUserlevelboolBackOfficeOperationCompleted
            End If
            ' InvokeAsync reads the same SOAP metadata from the blocking
            ' GetUserlevelboolBackOffice function by method name, so the string passed here must
            ' match that function's name.
            Me.InvokeAsync("GetUserlevelboolBackOffice", New Object() {userid}, Me.GetUserlevelboolBackOfficeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserlevelboolBackOfficeOperationCompleted(ByVal arg As Object)
            ' Checking the event field first also skips the cast of arg whenever nobody is
            ' listening.
            If (Not (Me.GetUserlevelboolBackOfficeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserlevelboolBackOfficeCompleted(Me, New GetUserlevelboolBackOfficeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole DataSet as the single parameter. The serializer writes its tables and rows
        ''' into the request body, so the payload grows with the contents of Cambios. The reply is a
        ''' single String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SaveUserSecurityBACKOFFICE", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveUserSecurityBACKOFFICE(ByVal Cambios As System.Data.DataSet) As String
            ' A failure on the server or on the network throws here. Callers of the blocking form
            ' need their own exception handling around the save.
            Dim results() As Object = Me.Invoke("SaveUserSecurityBACKOFFICE", New Object() {Cambios})
            ' CType leaves a missing reply as Nothing rather than an empty string, so code that
            ' reads the returned text should allow for Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveUserSecurityBACKOFFICEAsync(ByVal Cambios As System.Data.DataSet)
            Me.SaveUserSecurityBACKOFFICEAsync(Cambios, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataSet reference is packed into the argument array. The caller should leave Cambios
        ''' alone until SaveUserSecurityBACKOFFICECompleted fires.
        ''' </summary>
        Public Overloads Sub SaveUserSecurityBACKOFFICEAsync(ByVal Cambios As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveUserSecurityBACKOFFICEOperationCompleted Is Nothing) Then
                Me.SaveUserSecurityBACKOFFICEOperationCompleted = AddressOf Me.OnSaveUserSecurityBACKOFFICEOperationCompleted
            End If
            ' The BackOffice and AppMovil save operations use separate cached callbacks and
            ' separate events. Completing one never raises the other's event, even when both are
            ' pending on the same client.
            Me.InvokeAsync("SaveUserSecurityBACKOFFICE", New Object() {Cambios}, Me.SaveUserSecurityBACKOFFICEOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveUserSecurityBACKOFFICEOperationCompleted(ByVal arg As Object)
            ' The String reply reaches subscribers through the Results array carried into
            ' SaveUserSecurityBACKOFFICECompletedEventArgs.
            If (Not (Me.SaveUserSecurityBACKOFFICECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveUserSecurityBACKOFFICECompleted(Me, New SaveUserSecurityBACKOFFICECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation in this part of the class that takes two parameters. They are written
        ''' as two child elements, UserID then Window, inside the wrapped request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/HasAccessAppMovil", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HasAccessAppMovil(ByVal UserID As String, ByVal Window As String) As Boolean
            ' Invoke matches the array to the parameters of this method by position. For example,
            ' {UserID, Window} fills UserID from element 0 and Window from element 1, so swapping
            ' them would send each value under the other's name.
            Dim results() As Object = Me.Invoke("HasAccessAppMovil", New Object() {UserID, Window})
            ' As with the other Boolean results, a Nothing in element 0 becomes False, so a
            ' missing answer reads the same as access denied.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub HasAccessAppMovilAsync(ByVal UserID As String, ByVal Window As String)
            Me.HasAccessAppMovilAsync(UserID, Window, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps the UserID-then-Window order of the blocking version. Changing the order in only
        ''' one of the two methods would make sync and async calls disagree.
        ''' </summary>
        Public Overloads Sub HasAccessAppMovilAsync(ByVal UserID As String, ByVal Window As String, ByVal userState As Object)
            If (Me.HasAccessAppMovilOperationCompleted Is Nothing) Then
                Me.HasAccessAppMovilOperationCompleted = AddressOf Me.OnHasAccessAppMovilOperationCompleted
            End If
            ' The array passed here must match the blocking HasAccessAppMovil signature, since
            ' that function's metadata drives how the request is serialized.
            Me.InvokeAsync("HasAccessAppMovil", New Object() {UserID, Window}, Me.HasAccessAppMovilOperationCompleted, userState)
        End Sub
        
        Private Sub OnHasAccessAppMovilOperationCompleted(ByVal arg As Object)
            ' With no HasAccessAppMovilCompleted handler, the Boolean result is dropped.
            If (Not (Me.HasAccessAppMovilCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HasAccessAppMovilCompleted(Me, New HasAccessAppMovilCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors GetUserSecurityBackOffice with a different action and element name. The same
        ''' UserID is answered by a separate server operation, each returning its own DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUserSecurityAppMovil", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserSecurityAppMovil(ByVal UserID As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetUserSecurityAppMovil", New Object() {UserID})
            ' Returns Nothing rather than an empty DataSet when the response carried no value.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetUserSecurityAppMovilAsync(ByVal UserID As String)
            Me.GetUserSecurityAppMovilAsync(UserID, Nothing)
        End Sub
        
        Public Overloads Sub GetUserSecurityAppMovilAsync(ByVal UserID As String, ByVal userState As Object)
            ' This cached callback is independent of the BackOffice one. Each operation keeps its
            ' own field, so starting one kind of call never replaces the delegate used by another.
            If (Me.GetUserSecurityAppMovilOperationCompleted Is Nothing) Then
                Me.GetUserSecurityAppMovilOperationCompleted = AddressOf Me.OnGetUserSecurityAppMovilOperationCompleted
            End If
            Me.InvokeAsync("GetUserSecurityAppMovil", New Object() {UserID}, Me.GetUserSecurityAppMovilOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserSecurityAppMovilOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserSecurityAppMovilCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserSecurityAppMovilCompleted(Me, New GetUserSecurityAppMovilCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares the parameter as lowercase userid, unlike UserID in GetUserSecurityAppMovil.
        ''' The element name sent for each call follows its own declaration.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUserLevelBoolAppMovil", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserLevelBoolAppMovil(ByVal userid As String) As Boolean
            Dim results() As Object = Me.Invoke("GetUserLevelBoolAppMovil", New Object() {userid})
            ' A missing value converts to False here too.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetUserLevelBoolAppMovilAsync(ByVal userid As String)
            Me.GetUserLevelBoolAppMovilAsync(userid, Nothing)
        End Sub
        
        Public Overloads Sub GetUserLevelBoolAppMovilAsync(ByVal userid As String, ByVal userState As Object)
            If (Me.GetUserLevelBoolAppMovilOperationCompleted Is Nothing) Then
                Me.GetUserLevelBoolAppMovilOperationCompleted = AddressOf Me.OnGetUserLevelBoolAppMovilOperationCompleted
            End If
            Me.InvokeAsync("GetUserLevelBoolAppMovil", New Object() {userid}, Me.GetUserLevelBoolAppMovilOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserLevelBoolAppMovilOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserLevelBoolAppMovilCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserLevelBoolAppMovilCompleted(Me, New GetUserLevelBoolAppMovilCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request and reply shape as SaveUserSecurityBACKOFFICE: one DataSet in, one String
        ''' back, under its own action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SaveUserSecurityAppMovil", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveUserSecurityAppMovil(ByVal Cambios As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SaveUserSecurityAppMovil", New Object() {Cambios})
            ' A Nothing reply is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveUserSecurityAppMovilAsync(ByVal Cambios As System.Data.DataSet)
            Me.SaveUserSecurityAppMovilAsync(Cambios, Nothing)
        End Sub
        
        Public Overloads Sub SaveUserSecurityAppMovilAsync(ByVal Cambios As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveUserSecurityAppMovilOperationCompleted Is Nothing) Then
                Me.SaveUserSecurityAppMovilOperationCompleted = AddressOf Me.OnSaveUserSecurityAppMovilOperationCompleted
            End If
            ' Uses the same arguments and metadata lookup as the blocking
            ' SaveUserSecurityAppMovil.
            Me.InvokeAsync("SaveUserSecurityAppMovil", New Object() {Cambios}, Me.SaveUserSecurityAppMovilOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveUserSecurityAppMovilOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveUserSecurityAppMovilCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveUserSecurityAppMovilCompleted(Me, New SaveUserSecurityAppMovilCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters, so the wrapped request element has no children. The DataSet
        ''' returned depends only on what the server holds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDatosSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatosSucursal() As System.Data.DataSet
            ' New Object(-1) {} is an array with upper bound -1, which means zero elements. Invoke
            ' still needs an array, and a length of 0 matches the zero parameters declared on
            ' GetDatosSucursal.
            Dim results() As Object = Me.Invoke("GetDatosSucursal", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetDatosSucursalAsync()
            ' Forwards with Nothing as userState, like the parameterless overloads that follow.
            Me.GetDatosSucursalAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetDatosSucursalAsync(ByVal userState As Object)
            If (Me.GetDatosSucursalOperationCompleted Is Nothing) Then
                Me.GetDatosSucursalOperationCompleted = AddressOf Me.OnGetDatosSucursalOperationCompleted
            End If
            ' Sends the same empty array as the blocking call. With no inputs, userState is the
            ' only thing that tells two pending calls apart in the handler.
            Me.InvokeAsync("GetDatosSucursal", New Object(-1) {}, Me.GetDatosSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDatosSucursalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDatosSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDatosSucursalCompleted(Me, New GetDatosSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSucursalesDestino", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSucursalesDestino() As System.Data.DataSet
            ' Uses the same zero-element argument array as GetDatosSucursal. Only the operation
            ' name differs.
            Dim results() As Object = Me.Invoke("GetSucursalesDestino", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSucursalesDestinoAsync()
            Me.GetSucursalesDestinoAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetSucursalesDestinoAsync(ByVal userState As Object)
            If (Me.GetSucursalesDestinoOperationCompleted Is Nothing) Then
                Me.GetSucursalesDestinoOperationCompleted = AddressOf Me.OnGetSucursalesDestinoOperationCompleted
            End If
            ' The callback is cached and reused exactly as for the other operations.
            Me.InvokeAsync("GetSucursalesDestino", New Object(-1) {}, Me.GetSucursalesDestinoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSucursalesDestinoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSucursalesDestinoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSucursalesDestinoCompleted(Me, New GetSucursalesDestinoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSucursalesAlmacen", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSucursalesAlmacen() As System.Data.DataSet
            ' A missing DataSet comes back as Nothing, so callers should test for it before
            ' reading tables.
            Dim results() As Object = Me.Invoke("GetSucursalesAlmacen", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSucursalesAlmacenAsync()
            Me.GetSucursalesAlmacenAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetSucursalesAlmacenAsync(ByVal userState As Object)
            If (Me.GetSucursalesAlmacenOperationCompleted Is Nothing) Then
                Me.GetSucursalesAlmacenOperationCompleted = AddressOf Me.OnGetSucursalesAlmacenOperationCompleted
            End If
            ' Starts the background call. The result arrives only through
            ' GetSucursalesAlmacenCompleted.
            Me.InvokeAsync("GetSucursalesAlmacen", New Object(-1) {}, Me.GetSucursalesAlmacenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSucursalesAlmacenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSucursalesAlmacenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSucursalesAlmacenCompleted(Me, New GetSucursalesAlmacenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a single String rather than a DataSet, with no arguments sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCodSucursalEmpresa", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCodSucursalEmpresa() As String
            Dim results() As Object = Me.Invoke("GetCodSucursalEmpresa", New Object(-1) {})
            ' CType keeps Nothing as Nothing. Only a non-String value in element 0 would throw.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetCodSucursalEmpresaAsync()
            Me.GetCodSucursalEmpresaAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetCodSucursalEmpresaAsync(ByVal userState As Object)
            If (Me.GetCodSucursalEmpresaOperationCompleted Is Nothing) Then
                Me.GetCodSucursalEmpresaOperationCompleted = AddressOf Me.OnGetCodSucursalEmpresaOperationCompleted
            End If
            ' The empty argument array must match the zero-parameter blocking
            ' GetCodSucursalEmpresa, whose metadata InvokeAsync looks up by name.
            Me.InvokeAsync("GetCodSucursalEmpresa", New Object(-1) {}, Me.GetCodSucursalEmpresaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCodSucursalEmpresaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCodSucursalEmpresaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCodSucursalEmpresaCompleted(Me, New GetCodSucursalEmpresaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDatosEmpresaSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatosEmpresaSucursal() As System.Data.DataSet
            ' Parameterless like GetDatosSucursal but a distinct operation, so the two may return
            ' different DataSets.
            Dim results() As Object = Me.Invoke("GetDatosEmpresaSucursal", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetDatosEmpresaSucursalAsync()
            Me.GetDatosEmpresaSucursalAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetDatosEmpresaSucursalAsync(ByVal userState As Object)
            If (Me.GetDatosEmpresaSucursalOperationCompleted Is Nothing) Then
                Me.GetDatosEmpresaSucursalOperationCompleted = AddressOf Me.OnGetDatosEmpresaSucursalOperationCompleted
            End If
            Me.InvokeAsync("GetDatosEmpresaSucursal", New Object(-1) {}, Me.GetDatosEmpresaSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDatosEmpresaSucursalOperationCompleted(ByVal arg As Object)
            ' With no subscriber to GetDatosEmpresaSucursalCompleted, the DataSet is never
            ' surfaced to the caller.
            If (Not (Me.GetDatosEmpresaSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDatosEmpresaSucursalCompleted(Me, New GetDatosEmpresaSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless String lookup with the same conversion rules as GetCodSucursalEmpresa.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCodSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCodSucursal() As String
            Dim results() As Object = Me.Invoke("GetCodSucursal", New Object(-1) {})
            ' Nothing in element 0 is returned to the caller as Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetCodSucursalAsync()
            Me.GetCodSucursalAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetCodSucursalAsync(ByVal userState As Object)
            If (Me.GetCodSucursalOperationCompleted Is Nothing) Then
                Me.GetCodSucursalOperationCompleted = AddressOf Me.OnGetCodSucursalOperationCompleted
            End If
            Me.InvokeAsync("GetCodSucursal", New Object(-1) {}, Me.GetCodSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCodSucursalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCodSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCodSucursalCompleted(Me, New GetCodSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only Sucursal lookup here that takes an argument. CodSucursal is sent as the single
        ''' child element under exactly that name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSucursalByCod", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSucursalByCod(ByVal CodSucursal As String) As System.Data.DataSet
            ' The one-element array maps positionally onto CodSucursal.
            Dim results() As Object = Me.Invoke("GetSucursalByCod", New Object() {CodSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSucursalByCodAsync(ByVal CodSucursal As String)
            Me.GetSucursalByCodAsync(CodSucursal, Nothing)
        End Sub
        
        Public Overloads Sub GetSucursalByCodAsync(ByVal CodSucursal As String, ByVal userState As Object)
            If (Me.GetSucursalByCodOperationCompleted Is Nothing) Then
                Me.GetSucursalByCodOperationCompleted = AddressOf Me.OnGetSucursalByCodOperationCompleted
            End If
            ' Passes CodSucursal in the same one-element array form as the blocking call, with
            ' userState kept locally so the handler can match the reply.
            Me.InvokeAsync("GetSucursalByCod", New Object() {CodSucursal}, Me.GetSucursalByCodOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSucursalByCodOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSucursalByCodCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSucursalByCodCompleted(Me, New GetSucursalByCodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSucursalOrigenNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSucursalOrigenNumber() As System.Data.DataSet
            ' Returns a DataSet even though the operation name ends in Number. Callers read the
            ' value out of its tables.
            Dim results() As Object = Me.Invoke("GetSucursalOrigenNumber", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSucursalOrigenNumberAsync()
            Me.GetSucursalOrigenNumberAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetSucursalOrigenNumberAsync(ByVal userState As Object)
            If (Me.GetSucursalOrigenNumberOperationCompleted Is Nothing) Then
                Me.GetSucursalOrigenNumberOperationCompleted = AddressOf Me.OnGetSucursalOrigenNumberOperationCompleted
            End If
            ' Empty argument array with the cached callback, the same as the other parameterless
            ' calls.
            Me.InvokeAsync("GetSucursalOrigenNumber", New Object(-1) {}, Me.GetSucursalOrigenNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSucursalOrigenNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSucursalOrigenNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSucursalOrigenNumberCompleted(Me, New GetSucursalOrigenNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSucursalesAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSucursalesAll() As System.Data.DataSet
            ' Parameterless, returning a DataSet. The same casting rule applies: Nothing passes
            ' through, and any other type throws.
            Dim results() As Object = Me.Invoke("GetSucursalesAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSucursalesAllAsync()
            Me.GetSucursalesAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetSucursalesAllAsync(ByVal userState As Object)
            If (Me.GetSucursalesAllOperationCompleted Is Nothing) Then
                Me.GetSucursalesAllOperationCompleted = AddressOf Me.OnGetSucursalesAllOperationCompleted
            End If
            ' The result is reported only through GetSucursalesAllCompleted.
            Me.InvokeAsync("GetSucursalesAll", New Object(-1) {}, Me.GetSucursalesAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSucursalesAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSucursalesAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSucursalesAllCompleted(Me, New GetSucursalesAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another parameterless operation whose DataSet reply is cast from element 0 of the
        ''' results array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetConfiguracionSucursalesIntegracion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConfiguracionSucursalesIntegracion() As System.Data.DataSet
            ' The zero-element array matches the empty parameter list declared on this function.
            Dim results() As Object = Me.Invoke("GetConfiguracionSucursalesIntegracion", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState to the two-argument overload, like every
        ''' parameterless Async overload above it.
        ''' </summary>
        Public Overloads Sub GetConfiguracionSucursalesIntegracionAsync()
            Me.GetConfiguracionSucursalesIntegracionAsync(Nothing)
        End Sub
        
    End Class
    
End Namespace
