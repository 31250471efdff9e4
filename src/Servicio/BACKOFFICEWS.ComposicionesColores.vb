' Wraps SOAP calls to a remote service that keeps four code-and-description catalogs, named here
' Textura, Composicion, FormaGeometrica and Colores. For each operation a blocking function passes
' its arguments to the base class's Invoke and casts the first element of the returned array. Each
' also has two Async subs: the short overload forwards Nothing as user state, and the long one
' caches a callback delegate in a per-operation field and calls InvokeAsync. When a response
' arrives, that private callback unwraps the InvokeCompletedEventArgs and raises the matching
' Completed event, but only if a handler is attached.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateTextura", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateTextura(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String) As String
            ' Invoke looks up the method whose name matches this string, reads its SOAP attribute
            ' and parameter list, and serializes the array by position. So the string must equal
            ' the function name, and the array order must follow the parameters. With Wrapped
            ' Literal style, the parameter names Codigo, Descripcion and IDUsuario become the
            ' element names in the request, so renaming a parameter changes the message. A SOAP
            ' fault returned by the service is thrown here as a SoapException.
            Dim results() As Object = Me.Invoke("CreateUpdateTextura", New Object() {Codigo, Descripcion, IDUsuario})
            ' results(0) holds the decoded return value, since the operation has no out
            ' parameters. If the response carries no value, CType of Nothing to String yields
            ' Nothing rather than an exception, so callers should test the string before using it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateTexturaAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String)
            ' Passing Nothing as userState means completions of overlapping calls cannot be told
            ' apart by UserState. Use the four-argument overload when several saves may be pending
            ' at once.
            Me.CreateUpdateTexturaAsync(Codigo, Descripcion, IDUsuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateTexturaAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String, ByVal userState As Object)
            ' The callback delegate is built once per proxy instance and reused by every later
            ' call through this overload, so repeated calls do not allocate a new delegate each
            ' time.
            If (Me.CreateUpdateTexturaOperationCompleted Is Nothing) Then
                ' AddressOf binds to Me, so completion is handled by the same proxy instance that
                ' started the call.
                Me.CreateUpdateTexturaOperationCompleted = AddressOf Me.OnCreateUpdateTexturaOperationCompleted
            End If
            ' InvokeAsync returns at once and runs the request in the background. The callback is
            ' posted through the synchronization context captured at this call, so in a UI
            ' application the Completed event fires on the thread that called this sub.
            Me.InvokeAsync("CreateUpdateTextura", New Object() {Codigo, Descripcion, IDUsuario}, Me.CreateUpdateTexturaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called once per finished CreateUpdateTextura async call, whether it succeeded, failed or
        ''' was cancelled, and turns the generic completion object into the operation-specific
        ''' event.
        ''' </summary>
        Private Sub OnCreateUpdateTexturaOperationCompleted(ByVal arg As Object)
            ' CreateUpdateTexturaCompletedEvent is the hidden backing field Visual Basic creates
            ' for the CreateUpdateTexturaCompleted event. Is binds tighter than Not, so the test
            ' means a handler is attached. With no handler, the result and any error are dropped.
            If (Not (Me.CreateUpdateTexturaCompletedEvent) Is Nothing) Then
                ' The base class posts an InvokeCompletedEventArgs here. The parameter is typed
                ' Object only to fit the callback delegate signature.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged. A handler must check
                ' Error and Cancelled before reading the result, because Results carries no usable
                ' value after a failure.
                RaiseEvent CreateUpdateTexturaCompleted(Me, New CreateUpdateTexturaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteTextura", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteTextura(ByVal Codigo As String) As String
            ' Only the code is sent. Whatever the service reports, including the case of an
            ' unknown code, comes back in the returned string rather than as an exception, unless
            ' the service raises a SOAP fault.
            Dim results() As Object = Me.Invoke("DeleteTextura", New Object() {Codigo})
            ' Same one-element result array as the other String operations; a response without a
            ' value gives Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteTexturaAsync(ByVal Codigo As String)
            ' Forwards Nothing as user state, like the other short overloads.
            Me.DeleteTexturaAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteTexturaAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Each operation keeps its own callback field. That way DeleteTextura completions
            ' reach OnDeleteTexturaOperationCompleted and never the save handler, even when both
            ' are pending.
            If (Me.DeleteTexturaOperationCompleted Is Nothing) Then
                Me.DeleteTexturaOperationCompleted = AddressOf Me.OnDeleteTexturaOperationCompleted
            End If
            ' The one-element array matches the single Codigo parameter of DeleteTextura, which
            ' Invoke uses to lay out the request.
            Me.InvokeAsync("DeleteTextura", New Object() {Codigo}, Me.DeleteTexturaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when a call started through DeleteTexturaAsync finishes.
        ''' </summary>
        Private Sub OnDeleteTexturaOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to DeleteTexturaCompleted, the returned string is discarded.
            If (Not (Me.DeleteTexturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is the object given to the four-argument overload, or Nothing when the
                ' short overload was used.
                RaiseEvent DeleteTexturaCompleted(Me, New DeleteTexturaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetComposicionByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComposicionByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' The service returns a serialized DataSet, which the base class rebuilds from the XML
            ' response. What an unmatched code produces is decided by the service.
            Dim results() As Object = Me.Invoke("GetComposicionByCodigo", New Object() {Codigo})
            ' This is a cast, not a conversion. A response holding another type throws
            ' InvalidCastException here, while an absent value yields Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetComposicionByCodigoAsync(ByVal Codigo As String)
            ' Starts the lookup without a user state. Handlers then get Nothing in UserState.
            Me.GetComposicionByCodigoAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetComposicionByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Lazy initialization as in the other operations. The field stays set for the life of
            ' the proxy.
            If (Me.GetComposicionByCodigoOperationCompleted Is Nothing) Then
                Me.GetComposicionByCodigoOperationCompleted = AddressOf Me.OnGetComposicionByCodigoOperationCompleted
            End If
            ' The code is the only argument, in the same position as in GetComposicionByCodigo.
            Me.InvokeAsync("GetComposicionByCodigo", New Object() {Codigo}, Me.GetComposicionByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the DataSet lookup result to GetComposicionByCodigoCompleted subscribers.
        ''' </summary>
        Private Sub OnGetComposicionByCodigoOperationCompleted(ByVal arg As Object)
            ' Skips event construction entirely when nothing is subscribed.
            If (Not (Me.GetComposicionByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result array is handed to the event-args constructor as is. Reading the
                ' DataSet from it is left to that class.
                RaiseEvent GetComposicionByCodigoCompleted(Me, New GetComposicionByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetComposicionAsignado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComposicionAsignado(ByVal Codigo As String) As Boolean
            ' Sends a single code and receives a Boolean flag from the service.
            Dim results() As Object = Me.Invoke("GetComposicionAsignado", New Object() {Codigo})
            ' Converting an Object that holds Nothing to Boolean gives False under Visual Basic
            ' conversion rules, so a missing value reads the same as a False answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetComposicionAsignadoAsync(ByVal Codigo As String)
            ' Forwards Nothing as user state.
            Me.GetComposicionAsignadoAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetComposicionAsignadoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Creates the callback on the first async call only.
            If (Me.GetComposicionAsignadoOperationCompleted Is Nothing) Then
                Me.GetComposicionAsignadoOperationCompleted = AddressOf Me.OnGetComposicionAsignadoOperationCompleted
            End If
            ' The Boolean answer arrives later through GetComposicionAsignadoCompleted, not as a
            ' return value.
            Me.InvokeAsync("GetComposicionAsignado", New Object() {Codigo}, Me.GetComposicionAsignadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetComposicionAsignadoAsync.
        ''' </summary>
        Private Sub OnGetComposicionAsignadoOperationCompleted(ByVal arg As Object)
            ' No subscriber means the flag is never surfaced.
            If (Not (Me.GetComposicionAsignadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled and Error should be checked before the Boolean in Results is trusted.
                RaiseEvent GetComposicionAsignadoCompleted(Me, New GetComposicionAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetComposicionAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComposicionAll() As System.Data.DataSet
            ' New Object(-1) {} declares an array with upper bound -1, so it has zero elements.
            ' That matches GetComposicionAll having no parameters, giving a request with an empty
            ' wrapper element.
            Dim results() As Object = Me.Invoke("GetComposicionAll", New Object(-1) {})
            ' The whole catalog comes back as one DataSet; its size depends entirely on the
            ' service.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetComposicionAllAsync()
            ' Parameterless shortcut that forwards Nothing as user state.
            Me.GetComposicionAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetComposicionAllAsync(ByVal userState As Object)
            ' Reuses the delegate once it has been created.
            If (Me.GetComposicionAllOperationCompleted Is Nothing) Then
                Me.GetComposicionAllOperationCompleted = AddressOf Me.OnGetComposicionAllOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking call. Adding an element here
            ' without a matching parameter on GetComposicionAll would break serialization.
            Me.InvokeAsync("GetComposicionAll", New Object(-1) {}, Me.GetComposicionAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetComposicionAllAsync.
        ''' </summary>
        Private Sub OnGetComposicionAllOperationCompleted(ByVal arg As Object)
            ' Tests the hidden backing field of GetComposicionAllCompleted.
            If (Not (Me.GetComposicionAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event carries the full catalog result together with error and cancellation
                ' state.
                RaiseEvent GetComposicionAllCompleted(Me, New GetComposicionAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateComposicion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateComposicion(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String) As String
            ' Codigo, Descripcion and IDUsuario are serialized in this order. Swapping the array
            ' entries would send values under the wrong element names, not raise an error.
            Dim results() As Object = Me.Invoke("CreateUpdateComposicion", New Object() {Codigo, Descripcion, IDUsuario})
            ' The service's reply string, or Nothing if the reply has no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateComposicionAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String)
            ' Short overload that forwards Nothing.
            Me.CreateUpdateComposicionAsync(Codigo, Descripcion, IDUsuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateComposicionAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String, ByVal userState As Object)
            ' Lazy per-operation callback field, separate from the Textura one.
            If (Me.CreateUpdateComposicionOperationCompleted Is Nothing) Then
                Me.CreateUpdateComposicionOperationCompleted = AddressOf Me.OnCreateUpdateComposicionOperationCompleted
            End If
            ' Arguments mirror CreateUpdateComposicion exactly, so the blocking and async paths
            ' build identical requests.
            Me.InvokeAsync("CreateUpdateComposicion", New Object() {Codigo, Descripcion, IDUsuario}, Me.CreateUpdateComposicionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for CreateUpdateComposicionAsync.
        ''' </summary>
        Private Sub OnCreateUpdateComposicionOperationCompleted(ByVal arg As Object)
            ' Drops the completion when nothing listens.
            If (Not (Me.CreateUpdateComposicionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results array into CreateUpdateComposicionCompletedEventArgs.
                RaiseEvent CreateUpdateComposicionCompleted(Me, New CreateUpdateComposicionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteComposicion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteComposicion(ByVal Codigo As String) As String
            ' Sends only the code. The service's outcome is reported in the returned string.
            Dim results() As Object = Me.Invoke("DeleteComposicion", New Object() {Codigo})
            ' Nothing when the response carries no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteComposicionAsync(ByVal Codigo As String)
            ' Forwards Nothing as user state.
            Me.DeleteComposicionAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteComposicionAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Callback created on first use only.
            If (Me.DeleteComposicionOperationCompleted Is Nothing) Then
                Me.DeleteComposicionOperationCompleted = AddressOf Me.OnDeleteComposicionOperationCompleted
            End If
            ' One-element array matching DeleteComposicion's single parameter.
            Me.InvokeAsync("DeleteComposicion", New Object() {Codigo}, Me.DeleteComposicionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for DeleteComposicionAsync.
        ''' </summary>
        Private Sub OnDeleteComposicionOperationCompleted(ByVal arg As Object)
            ' Raising is skipped unless DeleteComposicionCompleted has a handler.
            If (Not (Me.DeleteComposicionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is passed through, so a failed delete appears to the handler as a non-null
                ' Error rather than as an exception.
                RaiseEvent DeleteComposicionCompleted(Me, New DeleteComposicionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFormaGeometricaByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFormaGeometricaByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' Same request shape as GetComposicionByCodigo, aimed at the FormaGeometrica catalog.
            Dim results() As Object = Me.Invoke("GetFormaGeometricaByCodigo", New Object() {Codigo})
            ' InvalidCastException if the response is not a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFormaGeometricaByCodigoAsync(ByVal Codigo As String)
            ' Short overload with Nothing user state.
            Me.GetFormaGeometricaByCodigoAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFormaGeometricaByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Per-operation callback, initialized lazily.
            If (Me.GetFormaGeometricaByCodigoOperationCompleted Is Nothing) Then
                Me.GetFormaGeometricaByCodigoOperationCompleted = AddressOf Me.OnGetFormaGeometricaByCodigoOperationCompleted
            End If
            ' The Codigo value is the only payload.
            Me.InvokeAsync("GetFormaGeometricaByCodigo", New Object() {Codigo}, Me.GetFormaGeometricaByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetFormaGeometricaByCodigoAsync.
        ''' </summary>
        Private Sub OnGetFormaGeometricaByCodigoOperationCompleted(ByVal arg As Object)
            ' No handler means the DataSet is discarded.
            If (Not (Me.GetFormaGeometricaByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Constructs GetFormaGeometricaByCodigoCompletedEventArgs from the posted
                ' completion data.
                RaiseEvent GetFormaGeometricaByCodigoCompleted(Me, New GetFormaGeometricaByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFormaGeometricaAsignado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFormaGeometricaAsignado(ByVal Codigo As String) As Boolean
            ' The Boolean flag for a FormaGeometrica code.
            Dim results() As Object = Me.Invoke("GetFormaGeometricaAsignado", New Object() {Codigo})
            ' As with the other Boolean lookups, a missing value converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFormaGeometricaAsignadoAsync(ByVal Codigo As String)
            ' Forwards Nothing as user state.
            Me.GetFormaGeometricaAsignadoAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFormaGeometricaAsignadoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Creates the delegate once.
            If (Me.GetFormaGeometricaAsignadoOperationCompleted Is Nothing) Then
                Me.GetFormaGeometricaAsignadoOperationCompleted = AddressOf Me.OnGetFormaGeometricaAsignadoOperationCompleted
            End If
            ' Result arrives via GetFormaGeometricaAsignadoCompleted.
            Me.InvokeAsync("GetFormaGeometricaAsignado", New Object() {Codigo}, Me.GetFormaGeometricaAsignadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetFormaGeometricaAsignadoAsync.
        ''' </summary>
        Private Sub OnGetFormaGeometricaAsignadoOperationCompleted(ByVal arg As Object)
            ' Raised only when subscribed.
            If (Not (Me.GetFormaGeometricaAsignadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler must check Error before reading the Boolean.
                RaiseEvent GetFormaGeometricaAsignadoCompleted(Me, New GetFormaGeometricaAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFormaGeometricaAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFormaGeometricaAll() As System.Data.DataSet
            ' The zero-length array again reflects the absence of parameters.
            Dim results() As Object = Me.Invoke("GetFormaGeometricaAll", New Object(-1) {})
            ' The whole FormaGeometrica catalog as one DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFormaGeometricaAllAsync()
            ' Parameterless shortcut.
            Me.GetFormaGeometricaAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFormaGeometricaAllAsync(ByVal userState As Object)
            ' Lazy callback creation.
            If (Me.GetFormaGeometricaAllOperationCompleted Is Nothing) Then
                Me.GetFormaGeometricaAllOperationCompleted = AddressOf Me.OnGetFormaGeometricaAllOperationCompleted
            End If
            ' Keeps the same empty argument list as the blocking function.
            Me.InvokeAsync("GetFormaGeometricaAll", New Object(-1) {}, Me.GetFormaGeometricaAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetFormaGeometricaAllAsync.
        ''' </summary>
        Private Sub OnGetFormaGeometricaAllOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers first.
            If (Not (Me.GetFormaGeometricaAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the results, error, cancellation flag and user state into the event args.
                RaiseEvent GetFormaGeometricaAllCompleted(Me, New GetFormaGeometricaAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateFormaGeometrica", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateFormaGeometrica(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String) As String
            ' Three strings in parameter order, as in the other CreateUpdate operations. Swapping
            ' them would mislabel the values in the request.
            Dim results() As Object = Me.Invoke("CreateUpdateFormaGeometrica", New Object() {Codigo, Descripcion, IDUsuario})
            ' Returns the service's reply string as is.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateFormaGeometricaAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String)
            ' Forwards Nothing.
            Me.CreateUpdateFormaGeometricaAsync(Codigo, Descripcion, IDUsuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateFormaGeometricaAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String, ByVal userState As Object)
            ' Delegate cached per proxy instance.
            If (Me.CreateUpdateFormaGeometricaOperationCompleted Is Nothing) Then
                Me.CreateUpdateFormaGeometricaOperationCompleted = AddressOf Me.OnCreateUpdateFormaGeometricaOperationCompleted
            End If
            ' Same argument array as the blocking CreateUpdateFormaGeometrica.
            Me.InvokeAsync("CreateUpdateFormaGeometrica", New Object() {Codigo, Descripcion, IDUsuario}, Me.CreateUpdateFormaGeometricaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for CreateUpdateFormaGeometricaAsync.
        ''' </summary>
        Private Sub OnCreateUpdateFormaGeometricaOperationCompleted(ByVal arg As Object)
            ' Skips raising when unsubscribed.
            If (Not (Me.CreateUpdateFormaGeometricaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Delivers the reply string inside CreateUpdateFormaGeometricaCompletedEventArgs.
                RaiseEvent CreateUpdateFormaGeometricaCompleted(Me, New CreateUpdateFormaGeometricaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteFormaGeometrica", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteFormaGeometrica(ByVal Codigo As String) As String
            ' Code-only request. The service reports the outcome in the returned string.
            Dim results() As Object = Me.Invoke("DeleteFormaGeometrica", New Object() {Codigo})
            ' Single-element result cast to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteFormaGeometricaAsync(ByVal Codigo As String)
            ' Short overload with Nothing user state.
            Me.DeleteFormaGeometricaAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteFormaGeometricaAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Lazy callback field for this operation.
            If (Me.DeleteFormaGeometricaOperationCompleted Is Nothing) Then
                Me.DeleteFormaGeometricaOperationCompleted = AddressOf Me.OnDeleteFormaGeometricaOperationCompleted
            End If
            ' One argument, matching DeleteFormaGeometrica.
            Me.InvokeAsync("DeleteFormaGeometrica", New Object() {Codigo}, Me.DeleteFormaGeometricaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for DeleteFormaGeometricaAsync.
        ''' </summary>
        Private Sub OnDeleteFormaGeometricaOperationCompleted(ByVal arg As Object)
            ' No subscriber, no event.
            If (Not (Me.DeleteFormaGeometricaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled pass through unchanged.
                RaiseEvent DeleteFormaGeometricaCompleted(Me, New DeleteFormaGeometricaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetColoresByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetColoresByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' Colores lookup by code, returned as a DataSet.
            Dim results() As Object = Me.Invoke("GetColoresByCodigo", New Object() {Codigo})
            ' A mismatched response type throws here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetColoresByCodigoAsync(ByVal Codigo As String)
            ' Forwards Nothing.
            Me.GetColoresByCodigoAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetColoresByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Delegate created on first async lookup.
            If (Me.GetColoresByCodigoOperationCompleted Is Nothing) Then
                Me.GetColoresByCodigoOperationCompleted = AddressOf Me.OnGetColoresByCodigoOperationCompleted
            End If
            ' The code is the sole argument.
            Me.InvokeAsync("GetColoresByCodigo", New Object() {Codigo}, Me.GetColoresByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetColoresByCodigoAsync.
        ''' </summary>
        Private Sub OnGetColoresByCodigoOperationCompleted(ByVal arg As Object)
            ' Tests the hidden event field before doing any work.
            If (Not (Me.GetColoresByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the results array to GetColoresByCodigoCompletedEventArgs.
                RaiseEvent GetColoresByCodigoCompleted(Me, New GetColoresByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetColorAsignado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetColorAsignado(ByVal Codigo As String) As Boolean
            ' The Boolean flag for a Colores code.
            Dim results() As Object = Me.Invoke("GetColorAsignado", New Object() {Codigo})
            ' Nothing converts to False here, like the other Boolean lookups.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetColorAsignadoAsync(ByVal Codigo As String)
            ' Forwards Nothing as user state.
            Me.GetColorAsignadoAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetColorAsignadoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.GetColorAsignadoOperationCompleted Is Nothing) Then
                Me.GetColorAsignadoOperationCompleted = AddressOf Me.OnGetColorAsignadoOperationCompleted
            End If
            ' The answer is delivered through GetColorAsignadoCompleted.
            Me.InvokeAsync("GetColorAsignado", New Object() {Codigo}, Me.GetColorAsignadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetColorAsignadoAsync.
        ''' </summary>
        Private Sub OnGetColorAsignadoOperationCompleted(ByVal arg As Object)
            ' Raised only with a subscriber.
            If (Not (Me.GetColorAsignadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler should check Error before trusting the flag.
                RaiseEvent GetColorAsignadoCompleted(Me, New GetColorAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetColoresAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetColoresAll() As System.Data.DataSet
            ' Empty argument array for a parameterless call.
            Dim results() As Object = Me.Invoke("GetColoresAll", New Object(-1) {})
            ' The full Colores catalog as one DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetColoresAllAsync()
            ' Parameterless async shortcut.
            Me.GetColoresAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetColoresAllAsync(ByVal userState As Object)
            ' Delegate cached after the first call.
            If (Me.GetColoresAllOperationCompleted Is Nothing) Then
                Me.GetColoresAllOperationCompleted = AddressOf Me.OnGetColoresAllOperationCompleted
            End If
            ' Same empty argument list as the blocking GetColoresAll.
            Me.InvokeAsync("GetColoresAll", New Object(-1) {}, Me.GetColoresAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetColoresAllAsync.
        ''' </summary>
        Private Sub OnGetColoresAllOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers first.
            If (Not (Me.GetColoresAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data into GetColoresAllCompletedEventArgs.
                RaiseEvent GetColoresAllCompleted(Me, New GetColoresAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateColores", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateColores(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String) As String
            ' Codigo, Descripcion and IDUsuario are sent in parameter order.
            Dim results() As Object = Me.Invoke("CreateUpdateColores", New Object() {Codigo, Descripcion, IDUsuario})
            ' The service's reply string, or Nothing when empty of value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateColoresAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String)
            ' Forwards Nothing as user state.
            Me.CreateUpdateColoresAsync(Codigo, Descripcion, IDUsuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateColoresAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String, ByVal userState As Object)
            ' Per-operation callback created once.
            If (Me.CreateUpdateColoresOperationCompleted Is Nothing) Then
                Me.CreateUpdateColoresOperationCompleted = AddressOf Me.OnCreateUpdateColoresOperationCompleted
            End If
            ' Same arguments as the blocking CreateUpdateColores.
            Me.InvokeAsync("CreateUpdateColores", New Object() {Codigo, Descripcion, IDUsuario}, Me.CreateUpdateColoresOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for CreateUpdateColoresAsync.
        ''' </summary>
        Private Sub OnCreateUpdateColoresOperationCompleted(ByVal arg As Object)
            ' Does nothing when CreateUpdateColoresCompleted has no handler.
            If (Not (Me.CreateUpdateColoresCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancellation and user state through.
                RaiseEvent CreateUpdateColoresCompleted(Me, New CreateUpdateColoresCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteColores", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteColores(ByVal Codigo As String) As String
            ' Code-only request whose outcome is the returned string.
            Dim results() As Object = Me.Invoke("DeleteColores", New Object() {Codigo})
            ' Single-element result cast to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteColoresAsync(ByVal Codigo As String)
            ' Forwards Nothing as user state to the two-argument overload, like every other short
            ' overload here.
            Me.DeleteColoresAsync(Codigo, Nothing)
        End Sub
        
    End Class
    
End Namespace
