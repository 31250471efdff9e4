' Exposes a SOAP web service's notification, user and mobile-app-user operations as methods of a
' client proxy, each in a blocking form and an event-based asynchronous form. Each blocking
' function puts its arguments into an object array in signature order and passes them to the base
' class's Invoke, which sends the request and returns the response values with the return value at
' index 0, cast here to DataSet or String. Each asynchronous operation has three parts: a short
' overload that forwards Nothing as userState, a long overload that creates its completion
' delegate on first use and calls InvokeAsync, and a private callback that turns the base class's
' completion arguments into the operation's own event. The delegate fields and events used here
' belong to this partial class and are shared by all calls made on one instance.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCierresSinEjecutar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCierresSinEjecutar() As System.Data.DataSet
            ' Invoke finds the SOAP metadata by reflecting on this class for a method with the
            ' given name, so the string must stay identical to the function name or the call fails
            ' at run time. New Object(-1) {} is an empty array (upper bound -1 means zero
            ' elements), because this operation takes no arguments. The call blocks until the
            ' response arrives and throws a SoapException if the service answers with a fault.
            Dim results() As Object = Me.Invoke("GetCierresSinEjecutar", New Object(-1) {})
            ' Element 0 of the response array holds the return value. CType only casts it, so a
            ' response with no result element comes back as Nothing rather than as an empty
            ' DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCierresSinEjecutarAsync()
            ' With Nothing as userState, the completed event has no token to tell this call apart
            ' from others started the same way.
            Me.GetCierresSinEjecutarAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCierresSinEjecutarAsync(ByVal userState As Object)
            ' The delegate is created only on the first asynchronous call and kept in the instance
            ' field, so later calls reuse the same delegate instead of allocating a new one each
            ' time.
            If (Me.GetCierresSinEjecutarOperationCompleted Is Nothing) Then
                Me.GetCierresSinEjecutarOperationCompleted = AddressOf Me.OnGetCierresSinEjecutarOperationCompleted
            End If
            ' InvokeAsync returns at once. The response, an error or a cancellation reaches the
            ' delegate later, and userState is handed back unchanged so a handler can match the
            ' result to its request or pass the token to CancelAsync.
            Me.InvokeAsync("GetCierresSinEjecutar", New Object(-1) {}, Me.GetCierresSinEjecutarOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call ends; it is the only path from the base class's
        ''' completion back to the public event.
        ''' </summary>
        Private Sub OnGetCierresSinEjecutarOperationCompleted(ByVal arg As Object)
            ' GetCierresSinEjecutarCompletedEvent is the hidden field Visual Basic creates to back
            ' the event. While no handler is subscribed it is Nothing, and the outcome, including
            ' any error, is dropped without notice.
            If (Not (Me.GetCierresSinEjecutarCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs as the Object argument, which
                ' is why the cast is made without a type test.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is forwarded together with Error, Cancelled and
                ' UserState. A failed call does not throw here; the failure arrives in Error, so
                ' handlers must check it before they read the DataSet.
                RaiseEvent GetCierresSinEjecutarCompleted(Me, New GetCierresSinEjecutarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCorreoNotificacion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCorreoNotificacion(ByVal Caso As String) As System.Data.DataSet
            ' One argument is sent, so the array has a single element; Caso is passed as given,
            ' and a Nothing value is sent as-is without any local check.
            Dim results() As Object = Me.Invoke("GetCorreoNotificacion", New Object() {Caso})
            ' As with the other DataSet queries, the result is only cast, so a missing result
            ' element yields Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCorreoNotificacionAsync(ByVal Caso As String)
            ' Forwards to the two-argument overload so both entry points share one delegate setup
            ' and one InvokeAsync path.
            Me.GetCorreoNotificacionAsync(Caso, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCorreoNotificacionAsync(ByVal Caso As String, ByVal userState As Object)
            ' Same lazy setup as the other operations: the field stays set for the life of the
            ' instance once assigned.
            If (Me.GetCorreoNotificacionOperationCompleted Is Nothing) Then
                Me.GetCorreoNotificacionOperationCompleted = AddressOf Me.OnGetCorreoNotificacionOperationCompleted
            End If
            ' The argument array must match the parameter order of GetCorreoNotificacion, because
            ' values are serialized by position.
            Me.InvokeAsync("GetCorreoNotificacion", New Object() {Caso}, Me.GetCorreoNotificacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for GetCorreoNotificacionAsync; it does nothing unless a handler is attached to
        ''' GetCorreoNotificacionCompleted.
        ''' </summary>
        Private Sub OnGetCorreoNotificacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCorreoNotificacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Caso is not echoed back; only the user state identifies which request a result
                ' belongs to, so callers that run several lookups at once should pass distinct
                ' states.
                RaiseEvent GetCorreoNotificacionCompleted(Me, New GetCorreoNotificacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCorreoNotificacionAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCorreoNotificacionAll() As System.Data.DataSet
            ' Takes no arguments, hence the empty array, unlike GetCorreoNotificacion, which sends
            ' one Caso value.
            Dim results() As Object = Me.Invoke("GetCorreoNotificacionAll", New Object(-1) {})
            ' The DataSet arrives already filled from the response XML. A call that faults throws
            ' before this cast is reached.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCorreoNotificacionAllAsync()
            ' Delegates to the userState overload with Nothing.
            Me.GetCorreoNotificacionAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCorreoNotificacionAllAsync(ByVal userState As Object)
            ' Assigns the delegate only when the field is still Nothing, so an existing delegate
            ' is kept.
            If (Me.GetCorreoNotificacionAllOperationCompleted Is Nothing) Then
                Me.GetCorreoNotificacionAllOperationCompleted = AddressOf Me.OnGetCorreoNotificacionAllOperationCompleted
            End If
            ' The operation name passed here must match the one used by the blocking
            ' GetCorreoNotificacionAll; both resolve their SOAP metadata through the same method.
            Me.InvokeAsync("GetCorreoNotificacionAll", New Object(-1) {}, Me.GetCorreoNotificacionAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCorreoNotificacionAllOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the response is discarded silently, so attach the handler
            ' before starting the call.
            If (Not (Me.GetCorreoNotificacionAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied over unchanged from the base class's
                ' arguments.
                RaiseEvent GetCorreoNotificacionAllCompleted(Me, New GetCorreoNotificacionAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateParametrizacionNotificacionesEmail", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateParametrizacionNotificacionesEmail(ByVal DatosNotificacion As System.Data.DataSet, ByVal IdUsuario As String) As String
            ' The DataSet is serialized as XML with its schema and row data, so the changes it
            ' carries go to the service in one request, followed by IdUsuario in the second
            ' position.
            Dim results() As Object = Me.Invoke("CreateUpdateParametrizacionNotificacionesEmail", New Object() {DatosNotificacion, IdUsuario})
            ' The result is cast to String. Any meaning of its content is decided by the service;
            ' this method neither inspects nor converts it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateParametrizacionNotificacionesEmailAsync(ByVal DatosNotificacion As System.Data.DataSet, ByVal IdUsuario As String)
            ' Adds Nothing as the third argument so the call joins the common asynchronous path.
            Me.CreateUpdateParametrizacionNotificacionesEmailAsync(DatosNotificacion, IdUsuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateParametrizacionNotificacionesEmailAsync(ByVal DatosNotificacion As System.Data.DataSet, ByVal IdUsuario As String, ByVal userState As Object)
            ' Creates the shared completion delegate once per proxy instance.
            If (Me.CreateUpdateParametrizacionNotificacionesEmailOperationCompleted Is Nothing) Then
                Me.CreateUpdateParametrizacionNotificacionesEmailOperationCompleted = AddressOf Me.OnCreateUpdateParametrizacionNotificacionesEmailOperationCompleted
            End If
            ' DatosNotificacion is captured in the argument array at this point and serialized
            ' when the request is sent, so changing the DataSet from another thread before
            ' completion can affect what is sent.
            Me.InvokeAsync("CreateUpdateParametrizacionNotificacionesEmail", New Object() {DatosNotificacion, IdUsuario}, Me.CreateUpdateParametrizacionNotificacionesEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateParametrizacionNotificacionesEmailOperationCompleted(ByVal arg As Object)
            ' The completion is forwarded only when a handler exists; otherwise a returned message
            ' or error is lost.
            If (Not (Me.CreateUpdateParametrizacionNotificacionesEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the returned String from the event arguments and must first check
                ' Error and Cancelled.
                RaiseEvent CreateUpdateParametrizacionNotificacionesEmailCompleted(Me, New CreateUpdateParametrizacionNotificacionesEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNumerosNotificacionSMS", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNumerosNotificacionSMS(ByVal Caso As String) As System.Data.DataSet
            ' Same shape as GetCorreoNotificacion: a single Caso string sent positionally and a
            ' DataSet returned.
            Dim results() As Object = Me.Invoke("GetNumerosNotificacionSMS", New Object() {Caso})
            ' Casts the first response element; a missing result gives Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNumerosNotificacionSMSAsync(ByVal Caso As String)
            ' Short overload; calls made through it cannot be targeted individually with
            ' CancelAsync, since they carry no token.
            Me.GetNumerosNotificacionSMSAsync(Caso, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNumerosNotificacionSMSAsync(ByVal Caso As String, ByVal userState As Object)
            ' Lazily binds the private callback to the shared field.
            If (Me.GetNumerosNotificacionSMSOperationCompleted Is Nothing) Then
                Me.GetNumerosNotificacionSMSOperationCompleted = AddressOf Me.OnGetNumerosNotificacionSMSOperationCompleted
            End If
            ' Queues the request and returns without waiting; the outcome arrives through
            ' OnGetNumerosNotificacionSMSOperationCompleted.
            Me.InvokeAsync("GetNumerosNotificacionSMS", New Object() {Caso}, Me.GetNumerosNotificacionSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNumerosNotificacionSMSOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field, which stays Nothing until a handler is added with
            ' AddHandler or Handles.
            If (Not (Me.GetNumerosNotificacionSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the operation-specific event arguments from the generic completion data
                ' and raises the event on the proxy.
                RaiseEvent GetNumerosNotificacionSMSCompleted(Me, New GetNumerosNotificacionSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNumerosNotificacionSMSAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNumerosNotificacionSMSAll() As System.Data.DataSet
            ' No parameters, so the empty array is sent; the response is the full set rather than
            ' a filtered one.
            Dim results() As Object = Me.Invoke("GetNumerosNotificacionSMSAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNumerosNotificacionSMSAllAsync()
            ' Forwards with no user state.
            Me.GetNumerosNotificacionSMSAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNumerosNotificacionSMSAllAsync(ByVal userState As Object)
            ' Reuses the delegate created on the first call.
            If (Me.GetNumerosNotificacionSMSAllOperationCompleted Is Nothing) Then
                Me.GetNumerosNotificacionSMSAllOperationCompleted = AddressOf Me.OnGetNumerosNotificacionSMSAllOperationCompleted
            End If
            ' The empty argument array matches the parameterless signature, and the name must
            ' equal the method name for the lookup to succeed.
            Me.InvokeAsync("GetNumerosNotificacionSMSAll", New Object(-1) {}, Me.GetNumerosNotificacionSMSAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNumerosNotificacionSMSAllOperationCompleted(ByVal arg As Object)
            ' No subscriber means no notification and no visible error.
            If (Not (Me.GetNumerosNotificacionSMSAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes along the base arguments unchanged.
                RaiseEvent GetNumerosNotificacionSMSAllCompleted(Me, New GetNumerosNotificacionSMSAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateParametrizacionNotificacionesSMS", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateParametrizacionNotificacionesSMS(ByVal DatosNotificacion As System.Data.DataSet, ByVal IdUsuario As String) As String
            ' Sends the DataSet first and IdUsuario second; swapping them would send each value
            ' under the wrong parameter element.
            Dim results() As Object = Me.Invoke("CreateUpdateParametrizacionNotificacionesSMS", New Object() {DatosNotificacion, IdUsuario})
            ' Returns the service's String as-is.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateParametrizacionNotificacionesSMSAsync(ByVal DatosNotificacion As System.Data.DataSet, ByVal IdUsuario As String)
            ' Supplies Nothing for userState.
            Me.CreateUpdateParametrizacionNotificacionesSMSAsync(DatosNotificacion, IdUsuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateParametrizacionNotificacionesSMSAsync(ByVal DatosNotificacion As System.Data.DataSet, ByVal IdUsuario As String, ByVal userState As Object)
            ' Creates the callback delegate only once.
            If (Me.CreateUpdateParametrizacionNotificacionesSMSOperationCompleted Is Nothing) Then
                Me.CreateUpdateParametrizacionNotificacionesSMSOperationCompleted = AddressOf Me.OnCreateUpdateParametrizacionNotificacionesSMSOperationCompleted
            End If
            ' The request runs in the background and this method returns immediately, so the
            ' caller must not assume the data has been saved when it returns.
            Me.InvokeAsync("CreateUpdateParametrizacionNotificacionesSMS", New Object() {DatosNotificacion, IdUsuario}, Me.CreateUpdateParametrizacionNotificacionesSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateParametrizacionNotificacionesSMSOperationCompleted(ByVal arg As Object)
            ' A missing handler leaves save failures unreported.
            If (Not (Me.CreateUpdateParametrizacionNotificacionesSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the String result, or the error, through the event arguments.
                RaiseEvent CreateUpdateParametrizacionNotificacionesSMSCompleted(Me, New CreateUpdateParametrizacionNotificacionesSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUsuariosSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsuariosSelect(ByVal Id_Usuario As String) As System.Data.DataSet
            ' Id_Usuario is the only value sent; its element name in the request comes from the
            ' parameter name in the signature.
            Dim results() As Object = Me.Invoke("GetUsuariosSelect", New Object() {Id_Usuario})
            ' A DataSet is returned even for a single-user lookup; an empty response yields
            ' Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUsuariosSelectAsync(ByVal Id_Usuario As String)
            ' Short asynchronous overload without a user state.
            Me.GetUsuariosSelectAsync(Id_Usuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUsuariosSelectAsync(ByVal Id_Usuario As String, ByVal userState As Object)
            ' Sets up the delegate once for all later GetUsuariosSelectAsync calls.
            If (Me.GetUsuariosSelectOperationCompleted Is Nothing) Then
                Me.GetUsuariosSelectOperationCompleted = AddressOf Me.OnGetUsuariosSelectOperationCompleted
            End If
            ' Sends the same argument array as the blocking version.
            Me.InvokeAsync("GetUsuariosSelect", New Object() {Id_Usuario}, Me.GetUsuariosSelectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUsuariosSelectOperationCompleted(ByVal arg As Object)
            ' Proceeds only when a handler is attached.
            If (Not (Me.GetUsuariosSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in the operation's own event arguments.
                RaiseEvent GetUsuariosSelectCompleted(Me, New GetUsuariosSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateUsuarios", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateUsuarios(ByVal Id_usuario As String, ByVal Nombre As String, ByVal Telefono As String, ByVal Correo_Electronico As String, ByVal Password1 As String, ByVal Bloqueado As Boolean, ByVal Nivel As String, ByVal NomVenSap As String, ByVal CodVenSap As String, ByVal AutorizaTrans As Boolean, ByVal ModificaPermiso As Boolean) As String
            ' The eleven values must stay in exactly the order of the parameter list, because the
            ' array is matched to parameters by position. The Boolean flags are boxed into the
            ' Object array and sent as XML booleans, and Password1 goes out in the request body
            ' like the other strings.
            Dim results() As Object = Me.Invoke("CreateUpdateUsuarios", New Object() {Id_usuario, Nombre, Telefono, Correo_Electronico, Password1, Bloqueado, Nivel, NomVenSap, CodVenSap, AutorizaTrans, ModificaPermiso})
            ' Returns the first response element cast to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateUsuariosAsync(ByVal Id_usuario As String, ByVal Nombre As String, ByVal Telefono As String, ByVal Correo_Electronico As String, ByVal Password1 As String, ByVal Bloqueado As Boolean, ByVal Nivel As String, ByVal NomVenSap As String, ByVal CodVenSap As String, ByVal AutorizaTrans As Boolean, ByVal ModificaPermiso As Boolean)
            ' Passes all eleven values through unchanged and adds Nothing as the user state.
            Me.CreateUpdateUsuariosAsync(Id_usuario, Nombre, Telefono, Correo_Electronico, Password1, Bloqueado, Nivel, NomVenSap, CodVenSap, AutorizaTrans, ModificaPermiso, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateUsuariosAsync(ByVal Id_usuario As String, ByVal Nombre As String, ByVal Telefono As String, ByVal Correo_Electronico As String, ByVal Password1 As String, ByVal Bloqueado As Boolean, ByVal Nivel As String, ByVal NomVenSap As String, ByVal CodVenSap As String, ByVal AutorizaTrans As Boolean, ByVal ModificaPermiso As Boolean, ByVal userState As Object)
            ' Creates the delegate on first use only.
            If (Me.CreateUpdateUsuariosOperationCompleted Is Nothing) Then
                Me.CreateUpdateUsuariosOperationCompleted = AddressOf Me.OnCreateUpdateUsuariosOperationCompleted
            End If
            ' This array must mirror the one in the blocking CreateUpdateUsuarios; adding a
            ' parameter means updating both, plus the short overload.
            Me.InvokeAsync("CreateUpdateUsuarios", New Object() {Id_usuario, Nombre, Telefono, Correo_Electronico, Password1, Bloqueado, Nivel, NomVenSap, CodVenSap, AutorizaTrans, ModificaPermiso}, Me.CreateUpdateUsuariosOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateUsuariosOperationCompleted(ByVal arg As Object)
            ' Without a handler, success or failure of the save cannot be observed.
            If (Not (Me.CreateUpdateUsuariosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the completion data for the user save.
                RaiseEvent CreateUpdateUsuariosCompleted(Me, New CreateUpdateUsuariosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteUsuarios", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteUsuarios(ByVal Id_Usuario As String) As String
            ' Sends only the identifier of the user to remove.
            Dim results() As Object = Me.Invoke("DeleteUsuarios", New Object() {Id_Usuario})
            ' The String reply is returned without checking; a fault throws before this line.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteUsuariosAsync(ByVal Id_Usuario As String)
            ' Short form that passes no user state.
            Me.DeleteUsuariosAsync(Id_Usuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteUsuariosAsync(ByVal Id_Usuario As String, ByVal userState As Object)
            ' Lazy delegate creation, as for every other operation here.
            If (Me.DeleteUsuariosOperationCompleted Is Nothing) Then
                Me.DeleteUsuariosOperationCompleted = AddressOf Me.OnDeleteUsuariosOperationCompleted
            End If
            ' Returns immediately; whether the delete succeeded is known only in the completed
            ' event.
            Me.InvokeAsync("DeleteUsuarios", New Object() {Id_Usuario}, Me.DeleteUsuariosOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteUsuariosOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nobody listens.
            If (Not (Me.DeleteUsuariosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies results, error, cancelled flag and user state into the event.
                RaiseEvent DeleteUsuariosCompleted(Me, New DeleteUsuariosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUsuariosAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsuariosAll() As System.Data.DataSet
            ' Parameterless call; the request body carries only the wrapper element.
            Dim results() As Object = Me.Invoke("GetUsuariosAll", New Object(-1) {})
            ' Returns the complete user list as a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUsuariosAllAsync()
            ' No user state is passed.
            Me.GetUsuariosAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUsuariosAllAsync(ByVal userState As Object)
            ' Ensures the completion delegate exists before InvokeAsync needs it.
            If (Me.GetUsuariosAllOperationCompleted Is Nothing) Then
                Me.GetUsuariosAllOperationCompleted = AddressOf Me.OnGetUsuariosAllOperationCompleted
            End If
            ' InvokeAsync requires a non-Nothing callback here for the completion to be forwarded,
            ' which the preceding check guarantees.
            Me.InvokeAsync("GetUsuariosAll", New Object(-1) {}, Me.GetUsuariosAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUsuariosAllOperationCompleted(ByVal arg As Object)
            ' Discards the completion if there are no handlers.
            If (Not (Me.GetUsuariosAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with the full completion information.
                RaiseEvent GetUsuariosAllCompleted(Me, New GetUsuariosAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEncargadoSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEncargadoSelectAll() As System.Data.DataSet
            ' Parameterless query returning a DataSet.
            Dim results() As Object = Me.Invoke("GetEncargadoSelectAll", New Object(-1) {})
            ' A missing result element comes back as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEncargadoSelectAllAsync()
            ' Forwards with Nothing.
            Me.GetEncargadoSelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEncargadoSelectAllAsync(ByVal userState As Object)
            ' Creates the delegate on first use.
            If (Me.GetEncargadoSelectAllOperationCompleted Is Nothing) Then
                Me.GetEncargadoSelectAllOperationCompleted = AddressOf Me.OnGetEncargadoSelectAllOperationCompleted
            End If
            ' Starts the asynchronous request with no arguments.
            Me.InvokeAsync("GetEncargadoSelectAll", New Object(-1) {}, Me.GetEncargadoSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEncargadoSelectAllOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before building event arguments.
            If (Not (Me.GetEncargadoSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the completion to GetEncargadoSelectAllCompleted handlers.
                RaiseEvent GetEncargadoSelectAllCompleted(Me, New GetEncargadoSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUsuariosAppMovilAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsuariosAppMovilAll() As System.Data.DataSet
            ' Reads all mobile-app users; it takes no arguments.
            Dim results() As Object = Me.Invoke("GetUsuariosAppMovilAll", New Object(-1) {})
            ' Cast of the first response element to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUsuariosAppMovilAllAsync()
            ' Short overload with no user state.
            Me.GetUsuariosAppMovilAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUsuariosAppMovilAllAsync(ByVal userState As Object)
            ' Reuses or creates the shared callback delegate.
            If (Me.GetUsuariosAppMovilAllOperationCompleted Is Nothing) Then
                Me.GetUsuariosAppMovilAllOperationCompleted = AddressOf Me.OnGetUsuariosAppMovilAllOperationCompleted
            End If
            ' Queues the request and returns.
            Me.InvokeAsync("GetUsuariosAppMovilAll", New Object(-1) {}, Me.GetUsuariosAppMovilAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUsuariosAppMovilAllOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is subscribed.
            If (Not (Me.GetUsuariosAppMovilAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the event arguments from the base completion data.
                RaiseEvent GetUsuariosAppMovilAllCompleted(Me, New GetUsuariosAppMovilAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUsuariosAppMovilByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsuariosAppMovilByCodigo(ByVal CodigoUsuario As String) As System.Data.DataSet
            ' Looks up mobile-app users by the code given; the result is still a DataSet, which
            ' may hold no rows.
            Dim results() As Object = Me.Invoke("GetUsuariosAppMovilByCodigo", New Object() {CodigoUsuario})
            ' Returns Nothing if the response carries no result element.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUsuariosAppMovilByCodigoAsync(ByVal CodigoUsuario As String)
            ' Passes no user state to the full overload.
            Me.GetUsuariosAppMovilByCodigoAsync(CodigoUsuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUsuariosAppMovilByCodigoAsync(ByVal CodigoUsuario As String, ByVal userState As Object)
            ' Delegate creation happens once per instance.
            If (Me.GetUsuariosAppMovilByCodigoOperationCompleted Is Nothing) Then
                Me.GetUsuariosAppMovilByCodigoOperationCompleted = AddressOf Me.OnGetUsuariosAppMovilByCodigoOperationCompleted
            End If
            ' Sends CodigoUsuario as the single positional argument.
            Me.InvokeAsync("GetUsuariosAppMovilByCodigo", New Object() {CodigoUsuario}, Me.GetUsuariosAppMovilByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUsuariosAppMovilByCodigoOperationCompleted(ByVal arg As Object)
            ' The completion is lost if no handler is attached.
            If (Not (Me.GetUsuariosAppMovilByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the lookup's completed event.
                RaiseEvent GetUsuariosAppMovilByCodigoCompleted(Me, New GetUsuariosAppMovilByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateUsuariosAppMovil", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateUsuariosAppMovil(ByVal DatosUsuario As System.Data.DataSet) As String
            ' The whole user record travels as a DataSet, serialized with its schema, instead of
            ' as separate parameters as in CreateUpdateUsuarios.
            Dim results() As Object = Me.Invoke("CreateUpdateUsuariosAppMovil", New Object() {DatosUsuario})
            ' The service's String reply is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateUsuariosAppMovilAsync(ByVal DatosUsuario As System.Data.DataSet)
            ' Adds Nothing as the user state.
            Me.CreateUpdateUsuariosAppMovilAsync(DatosUsuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateUsuariosAppMovilAsync(ByVal DatosUsuario As System.Data.DataSet, ByVal userState As Object)
            ' Creates the completion delegate on the first asynchronous save only.
            If (Me.CreateUpdateUsuariosAppMovilOperationCompleted Is Nothing) Then
                Me.CreateUpdateUsuariosAppMovilOperationCompleted = AddressOf Me.OnCreateUpdateUsuariosAppMovilOperationCompleted
            End If
            ' The DataSet reference is placed in the argument array and serialized when the
            ' request is sent.
            Me.InvokeAsync("CreateUpdateUsuariosAppMovil", New Object() {DatosUsuario}, Me.CreateUpdateUsuariosAppMovilOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateUsuariosAppMovilOperationCompleted(ByVal arg As Object)
            ' No subscriber means the save outcome is not reported.
            If (Not (Me.CreateUpdateUsuariosAppMovilCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the save result, or its error, to CreateUpdateUsuariosAppMovilCompleted
                ' handlers.
                RaiseEvent CreateUpdateUsuariosAppMovilCompleted(Me, New CreateUpdateUsuariosAppMovilCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
