' Exposes remote SOAP operations as methods of a client proxy class built on
' SoapHttpClientProtocol. Some operations are blocking calls, some are event-based asynchronous
' calls, and most are both. A blocking method hands its arguments, in signature order, to the base
' class Invoke. Invoke serializes them into a wrapped, literal SOAP request and returns the reply
' values as an object array, and the first element is cast to the declared return type. An
' asynchronous method creates its completion delegate on first use, keeps it in a per-operation
' field and starts InvokeAsync with it; when the call ends, a private handler turns the generic
' completion arguments into an operation-specific event. Marca, Departamento and Articulo each
' have a fetch that returns a DataSet, an integration call and an update call, but this class does
' not enforce any order among them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K8
    
    Partial Public Class P2K8WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the fetch without blocking and sends no request parameters. The result reaches
        ''' handlers of GetSubGrupoArticuloPorIntegrarProfitCompleted, not the caller. userState
        ''' comes back unchanged in the event arguments, so a caller with several calls in flight
        ''' can tell them apart.
        ''' </summary>
        Public Overloads Sub GetSubGrupoArticuloPorIntegrarProfitAsync(ByVal userState As Object)
            ' The delegate is created only when its field is still Nothing, so the first call
            ' allocates it and every later call on this proxy instance reuses the same callback.
            If (Me.GetSubGrupoArticuloPorIntegrarProfitOperationCompleted Is Nothing) Then
                Me.GetSubGrupoArticuloPorIntegrarProfitOperationCompleted = AddressOf Me.OnGetSubGrupoArticuloPorIntegrarProfitOperationCompleted
            End If
            ' New Object(-1) {} is a zero-length array, because a VB array bound gives the last
            ' index and -1 means no elements; it matches an operation with no parameters. The name
            ' string must equal the name of a method of this class that carries the SOAP
            ' attribute, because the base class looks up the message layout by that name.
            Me.InvokeAsync("GetSubGrupoArticuloPorIntegrarProfit", New Object(-1) {}, Me.GetSubGrupoArticuloPorIntegrarProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when the call finishes. arg carries the result values, any
        ''' exception, the cancel flag and the caller's userState.
        ''' </summary>
        Private Sub OnGetSubGrupoArticuloPorIntegrarProfitOperationCompleted(ByVal arg As Object)
            ' GetSubGrupoArticuloPorIntegrarProfitCompletedEvent is the backing field VB creates
            ' for the event. It is Nothing while no handler is attached, and in that case the
            ' result is dropped without building event arguments.
            If (Not (Me.GetSubGrupoArticuloPorIntegrarProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures are not thrown on this path. A failed or cancelled call still raises
                ' the event, with Error or Cancelled carried over from invokeArgs, so handlers
                ' should check those before reading any result.
                RaiseEvent GetSubGrupoArticuloPorIntegrarProfitCompleted(Me, New GetSubGrupoArticuloPorIntegrarProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first attribute argument is sent as the SOAPAction header. Literal use with the
        ''' Wrapped style puts both DataSets, in order, as child elements of a single element named
        ''' after the operation in the request namespace. The reply is read from the matching
        ''' response namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/ProfitIntegrarSubGrupoArticulo", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarSubGrupoArticulo(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' Invoke blocks until the reply arrives. A SOAP fault comes back as a SoapException
            ' and a transport failure as a WebException, so no line after this one runs when the
            ' call fails.
            Dim results() As Object = Me.Invoke("ProfitIntegrarSubGrupoArticulo", New Object() {Datos, DatosConfiguracion})
            ' The reply carries one return value, at index 0. A value of another type makes CType
            ' throw InvalidCastException instead of returning Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Event handlers then cannot tell this call apart from other
        ''' pending calls of the same operation by its state object.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarSubGrupoArticuloAsync(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            Me.ProfitIntegrarSubGrupoArticuloAsync(Datos, DatosConfiguracion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the integration without blocking. The String result goes to handlers of
        ''' ProfitIntegrarSubGrupoArticuloCompleted and is not returned here.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarSubGrupoArticuloAsync(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            ' The delegate points back to this instance's handler, so the completion event is
            ' raised on the same proxy that started the call.
            If (Me.ProfitIntegrarSubGrupoArticuloOperationCompleted Is Nothing) Then
                Me.ProfitIntegrarSubGrupoArticuloOperationCompleted = AddressOf Me.OnProfitIntegrarSubGrupoArticuloOperationCompleted
            End If
            ' The array order must match the parameter order of ProfitIntegrarSubGrupoArticulo,
            ' because values are paired with that method's parameters by position when the request
            ' is serialized.
            Me.InvokeAsync("ProfitIntegrarSubGrupoArticulo", New Object() {Datos, DatosConfiguracion}, Me.ProfitIntegrarSubGrupoArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the untyped callback into the typed event. The CType cast depends on arg being the
        ''' InvokeCompletedEventArgs that the base class supplies.
        ''' </summary>
        Private Sub OnProfitIntegrarSubGrupoArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitIntegrarSubGrupoArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are passed through unchanged. The event-args type receives the
                ' raw results array, not a value already cast to String.
                RaiseEvent ProfitIntegrarSubGrupoArticuloCompleted(Me, New ProfitIntegrarSubGrupoArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same binding as the integration operations, but the request carries a single
        ''' DataSet and the reply is a single String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/UpdateSubGrupoArticuloIntegrado", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSubGrupoArticuloIntegrado(ByVal Datos As System.Data.DataSet) As String
            ' A one-element array, because the operation declares one parameter. Adding a
            ' parameter to the signature means adding it here in the same position.
            Dim results() As Object = Me.Invoke("UpdateSubGrupoArticuloIntegrado", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateSubGrupoArticuloIntegradoAsync(ByVal Datos As System.Data.DataSet)
            Me.UpdateSubGrupoArticuloIntegradoAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the update and returns at once. Its outcome, including any exception, is reported
        ''' only through UpdateSubGrupoArticuloIntegradoCompleted.
        ''' </summary>
        Public Overloads Sub UpdateSubGrupoArticuloIntegradoAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.UpdateSubGrupoArticuloIntegradoOperationCompleted Is Nothing) Then
                Me.UpdateSubGrupoArticuloIntegradoOperationCompleted = AddressOf Me.OnUpdateSubGrupoArticuloIntegradoOperationCompleted
            End If
            Me.InvokeAsync("UpdateSubGrupoArticuloIntegrado", New Object() {Datos}, Me.UpdateSubGrupoArticuloIntegradoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the update's completion event only when a handler is attached, and passes the
        ''' result, error, cancel flag and userState on unchanged.
        ''' </summary>
        Private Sub OnUpdateSubGrupoArticuloIntegradoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateSubGrupoArticuloIntegradoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateSubGrupoArticuloIntegradoCompleted(Me, New UpdateSubGrupoArticuloIntegradoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A fetch operation: it has no request parameters, and the body of the reply is
        ''' deserialized into a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/GetMarcaArticuloPorIntegrarProfit", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMarcaArticuloPorIntegrarProfit() As System.Data.DataSet
            ' Invoke gets an empty parameter array, so the wrapped request element has no child
            ' elements.
            Dim results() As Object = Me.Invoke("GetMarcaArticuloPorIntegrarProfit", New Object(-1) {})
            ' results(0) holds the deserialized DataSet. A reply of another type makes the cast
            ' throw instead of returning Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Parameterless overload that forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetMarcaArticuloPorIntegrarProfitAsync()
            Me.GetMarcaArticuloPorIntegrarProfitAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the blocking fetch, but the DataSet is delivered later through
        ''' GetMarcaArticuloPorIntegrarProfitCompleted.
        ''' </summary>
        Public Overloads Sub GetMarcaArticuloPorIntegrarProfitAsync(ByVal userState As Object)
            If (Me.GetMarcaArticuloPorIntegrarProfitOperationCompleted Is Nothing) Then
                Me.GetMarcaArticuloPorIntegrarProfitOperationCompleted = AddressOf Me.OnGetMarcaArticuloPorIntegrarProfitOperationCompleted
            End If
            ' The empty array matches the operation's empty signature. The delegate passed here is
            ' the one stored on the first call.
            Me.InvokeAsync("GetMarcaArticuloPorIntegrarProfit", New Object(-1) {}, Me.GetMarcaArticuloPorIntegrarProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handlers get the fetched DataSet from the event arguments built here from
        ''' invokeArgs.Results.
        ''' </summary>
        Private Sub OnGetMarcaArticuloPorIntegrarProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMarcaArticuloPorIntegrarProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMarcaArticuloPorIntegrarProfitCompleted(Me, New GetMarcaArticuloPorIntegrarProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The integration for this entity takes the data to integrate and a separate configuration
        ''' DataSet, both sent as wrapped literal parameters, and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/ProfitIntegrarMarcaArticulo", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarMarcaArticulo(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' Datos comes before DatosConfiguracion, as in the signature. Swapping them in the
            ' array would send each DataSet under the other parameter's element name.
            Dim results() As Object = Me.Invoke("ProfitIntegrarMarcaArticulo", New Object() {Datos, DatosConfiguracion})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards both DataSets to the three-argument overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarMarcaArticuloAsync(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            Me.ProfitIntegrarMarcaArticuloAsync(Datos, DatosConfiguracion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the integration asynchronously. The result and any error appear only in
        ''' ProfitIntegrarMarcaArticuloCompleted.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarMarcaArticuloAsync(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitIntegrarMarcaArticuloOperationCompleted Is Nothing) Then
                Me.ProfitIntegrarMarcaArticuloOperationCompleted = AddressOf Me.OnProfitIntegrarMarcaArticuloOperationCompleted
            End If
            ' The argument order here must match the blocking method's array, because both go
            ' through the same method description.
            Me.InvokeAsync("ProfitIntegrarMarcaArticulo", New Object() {Datos, DatosConfiguracion}, Me.ProfitIntegrarMarcaArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips the cast and the allocation when nothing listens, since the event would have no
        ''' receiver anyway.
        ''' </summary>
        Private Sub OnProfitIntegrarMarcaArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitIntegrarMarcaArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitIntegrarMarcaArticuloCompleted(Me, New ProfitIntegrarMarcaArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update call that takes one DataSet and returns the service's String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/UpdateMarcaArticuloIntegrado", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateMarcaArticuloIntegrado(ByVal Datos As System.Data.DataSet) As String
            ' The single DataSet is the only wrapped parameter. Its position must stay at index 0
            ' to match the signature.
            Dim results() As Object = Me.Invoke("UpdateMarcaArticuloIntegrado", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload that supplies Nothing for userState.
        ''' </summary>
        Public Overloads Sub UpdateMarcaArticuloIntegradoAsync(ByVal Datos As System.Data.DataSet)
            Me.UpdateMarcaArticuloIntegradoAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking update. The String reply and any exception come back in
        ''' UpdateMarcaArticuloIntegradoCompleted.
        ''' </summary>
        Public Overloads Sub UpdateMarcaArticuloIntegradoAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.UpdateMarcaArticuloIntegradoOperationCompleted Is Nothing) Then
                Me.UpdateMarcaArticuloIntegradoOperationCompleted = AddressOf Me.OnUpdateMarcaArticuloIntegradoOperationCompleted
            End If
            Me.InvokeAsync("UpdateMarcaArticuloIntegrado", New Object() {Datos}, Me.UpdateMarcaArticuloIntegradoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the update-completed event with the base class's completion data when a handler
        ''' is attached.
        ''' </summary>
        Private Sub OnUpdateMarcaArticuloIntegradoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateMarcaArticuloIntegradoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateMarcaArticuloIntegradoCompleted(Me, New UpdateMarcaArticuloIntegradoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetch with no parameters whose reply is deserialized into a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/GetDepartamentoArticuloPorIntegrarProfit", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDepartamentoArticuloPorIntegrarProfit() As System.Data.DataSet
            ' Empty argument array, so the wrapped request element is empty.
            Dim results() As Object = Me.Invoke("GetDepartamentoArticuloPorIntegrarProfit", New Object(-1) {})
            ' A reply of the wrong type makes CType throw InvalidCastException here instead of
            ' reaching the caller as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Parameterless overload that passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetDepartamentoArticuloPorIntegrarProfitAsync()
            Me.GetDepartamentoArticuloPorIntegrarProfitAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the fetch without blocking. The DataSet reaches handlers of
        ''' GetDepartamentoArticuloPorIntegrarProfitCompleted.
        ''' </summary>
        Public Overloads Sub GetDepartamentoArticuloPorIntegrarProfitAsync(ByVal userState As Object)
            If (Me.GetDepartamentoArticuloPorIntegrarProfitOperationCompleted Is Nothing) Then
                Me.GetDepartamentoArticuloPorIntegrarProfitOperationCompleted = AddressOf Me.OnGetDepartamentoArticuloPorIntegrarProfitOperationCompleted
            End If
            Me.InvokeAsync("GetDepartamentoArticuloPorIntegrarProfit", New Object(-1) {}, Me.GetDepartamentoArticuloPorIntegrarProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for the fetch; it fires only when the event has at least one handler.
        ''' </summary>
        Private Sub OnGetDepartamentoArticuloPorIntegrarProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDepartamentoArticuloPorIntegrarProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDepartamentoArticuloPorIntegrarProfitCompleted(Me, New GetDepartamentoArticuloPorIntegrarProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the data and configuration DataSets and returns the String the service replies
        ''' with.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/ProfitIntegrarDepartamentoArticulo", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarDepartamentoArticulo(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' The two DataSets are placed in signature order so each one is serialized under its
            ' own parameter element.
            Dim results() As Object = Me.Invoke("ProfitIntegrarDepartamentoArticulo", New Object() {Datos, DatosConfiguracion})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that uses Nothing as userState.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarDepartamentoArticuloAsync(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            Me.ProfitIntegrarDepartamentoArticuloAsync(Datos, DatosConfiguracion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous integration. The caller gets the String result from
        ''' ProfitIntegrarDepartamentoArticuloCompleted, not as a return value.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarDepartamentoArticuloAsync(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitIntegrarDepartamentoArticuloOperationCompleted Is Nothing) Then
                Me.ProfitIntegrarDepartamentoArticuloOperationCompleted = AddressOf Me.OnProfitIntegrarDepartamentoArticuloOperationCompleted
            End If
            Me.InvokeAsync("ProfitIntegrarDepartamentoArticulo", New Object() {Datos, DatosConfiguracion}, Me.ProfitIntegrarDepartamentoArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the raw completion data to the typed event when a handler exists; otherwise it
        ''' does nothing.
        ''' </summary>
        Private Sub OnProfitIntegrarDepartamentoArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitIntegrarDepartamentoArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitIntegrarDepartamentoArticuloCompleted(Me, New ProfitIntegrarDepartamentoArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update call with one DataSet in and one String out, using the same wrapped literal
        ''' binding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/UpdateDepartamentoArticuloIntegrado", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDepartamentoArticuloIntegrado(ByVal Datos As System.Data.DataSet) As String
            ' A one-element array that matches the single declared parameter.
            Dim results() As Object = Me.Invoke("UpdateDepartamentoArticuloIntegrado", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the DataSet with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateDepartamentoArticuloIntegradoAsync(ByVal Datos As System.Data.DataSet)
            Me.UpdateDepartamentoArticuloIntegradoAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the update and returns immediately. The result and any exception arrive in
        ''' UpdateDepartamentoArticuloIntegradoCompleted.
        ''' </summary>
        Public Overloads Sub UpdateDepartamentoArticuloIntegradoAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.UpdateDepartamentoArticuloIntegradoOperationCompleted Is Nothing) Then
                Me.UpdateDepartamentoArticuloIntegradoOperationCompleted = AddressOf Me.OnUpdateDepartamentoArticuloIntegradoOperationCompleted
            End If
            Me.InvokeAsync("UpdateDepartamentoArticuloIntegrado", New Object() {Datos}, Me.UpdateDepartamentoArticuloIntegradoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the completion event for the update when a handler is attached.
        ''' </summary>
        Private Sub OnUpdateDepartamentoArticuloIntegradoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDepartamentoArticuloIntegradoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDepartamentoArticuloIntegradoCompleted(Me, New UpdateDepartamentoArticuloIntegradoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetch with no request parameters that returns a DataSet deserialized from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/GetArticuloPorIntegrarProfit", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloPorIntegrarProfit() As System.Data.DataSet
            ' The empty array matches the parameterless operation.
            Dim results() As Object = Me.Invoke("GetArticuloPorIntegrarProfit", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Parameterless overload that forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetArticuloPorIntegrarProfitAsync()
            Me.GetArticuloPorIntegrarProfitAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the fetch asynchronously. The DataSet is delivered through
        ''' GetArticuloPorIntegrarProfitCompleted.
        ''' </summary>
        Public Overloads Sub GetArticuloPorIntegrarProfitAsync(ByVal userState As Object)
            If (Me.GetArticuloPorIntegrarProfitOperationCompleted Is Nothing) Then
                Me.GetArticuloPorIntegrarProfitOperationCompleted = AddressOf Me.OnGetArticuloPorIntegrarProfitOperationCompleted
            End If
            Me.InvokeAsync("GetArticuloPorIntegrarProfit", New Object(-1) {}, Me.GetArticuloPorIntegrarProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds the typed event arguments from invokeArgs and raises the event only when
        ''' something listens.
        ''' </summary>
        Private Sub OnGetArticuloPorIntegrarProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticuloPorIntegrarProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloPorIntegrarProfitCompleted(Me, New GetArticuloPorIntegrarProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other integration calls, the item data is a String named jsonDatos while the
        ''' configuration is still a DataSet. The string is sent as element text, and this proxy
        ''' does not check or parse its content.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/ProfitIntegrarArticulo", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarArticulo(ByVal jsonDatos As String, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' jsonDatos comes before DatosConfiguracion in the array, matching the signature. The
            ' two values have different types, so a swap would fail at serialization instead of
            ' sending mislabelled data.
            Dim results() As Object = Me.Invoke("ProfitIntegrarArticulo", New Object() {jsonDatos, DatosConfiguracion})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the String and the configuration DataSet with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarArticuloAsync(ByVal jsonDatos As String, ByVal DatosConfiguracion As System.Data.DataSet)
            Me.ProfitIntegrarArticuloAsync(jsonDatos, DatosConfiguracion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of the item integration. The String reply is delivered in
        ''' ProfitIntegrarArticuloCompleted.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarArticuloAsync(ByVal jsonDatos As String, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitIntegrarArticuloOperationCompleted Is Nothing) Then
                Me.ProfitIntegrarArticuloOperationCompleted = AddressOf Me.OnProfitIntegrarArticuloOperationCompleted
            End If
            Me.InvokeAsync("ProfitIntegrarArticulo", New Object() {jsonDatos, DatosConfiguracion}, Me.ProfitIntegrarArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the item-integration completion event with the result, error, cancel flag and
        ''' userState from the base class.
        ''' </summary>
        Private Sub OnProfitIntegrarArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitIntegrarArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitIntegrarArticuloCompleted(Me, New ProfitIntegrarArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The item update also takes a String in place of a DataSet and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/UpdateArticuloIntegrado", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateArticuloIntegrado(ByVal jsonDatos As String) As String
            ' The single string is the only wrapped parameter, at index 0.
            Dim results() As Object = Me.Invoke("UpdateArticuloIntegrado", New Object() {jsonDatos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload that supplies Nothing for userState.
        ''' </summary>
        Public Overloads Sub UpdateArticuloIntegradoAsync(ByVal jsonDatos As String)
            Me.UpdateArticuloIntegradoAsync(jsonDatos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the item update without blocking. The outcome is reported by
        ''' UpdateArticuloIntegradoCompleted.
        ''' </summary>
        Public Overloads Sub UpdateArticuloIntegradoAsync(ByVal jsonDatos As String, ByVal userState As Object)
            If (Me.UpdateArticuloIntegradoOperationCompleted Is Nothing) Then
                Me.UpdateArticuloIntegradoOperationCompleted = AddressOf Me.OnUpdateArticuloIntegradoOperationCompleted
            End If
            Me.InvokeAsync("UpdateArticuloIntegrado", New Object() {jsonDatos}, Me.UpdateArticuloIntegradoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the update-completed event for items only when at least one handler is attached.
        ''' </summary>
        Private Sub OnUpdateArticuloIntegradoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateArticuloIntegradoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateArticuloIntegradoCompleted(Me, New UpdateArticuloIntegradoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetch with no parameters that returns a DataSet from the reply body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/GetFacturasProveedorHDRConsolidadoIntegrar", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturasProveedorHDRConsolidadoIntegrar() As System.Data.DataSet
            ' The empty array means the request element carries no child values.
            Dim results() As Object = Me.Invoke("GetFacturasProveedorHDRConsolidadoIntegrar", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Parameterless overload that passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetFacturasProveedorHDRConsolidadoIntegrarAsync()
            Me.GetFacturasProveedorHDRConsolidadoIntegrarAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the fetch asynchronously. The DataSet arrives in
        ''' GetFacturasProveedorHDRConsolidadoIntegrarCompleted.
        ''' </summary>
        Public Overloads Sub GetFacturasProveedorHDRConsolidadoIntegrarAsync(ByVal userState As Object)
            If (Me.GetFacturasProveedorHDRConsolidadoIntegrarOperationCompleted Is Nothing) Then
                Me.GetFacturasProveedorHDRConsolidadoIntegrarOperationCompleted = AddressOf Me.OnGetFacturasProveedorHDRConsolidadoIntegrarOperationCompleted
            End If
            Me.InvokeAsync("GetFacturasProveedorHDRConsolidadoIntegrar", New Object(-1) {}, Me.GetFacturasProveedorHDRConsolidadoIntegrarOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Typed completion bridge for the fetch, skipped when no handler is attached.
        ''' </summary>
        Private Sub OnGetFacturasProveedorHDRConsolidadoIntegrarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFacturasProveedorHDRConsolidadoIntegrarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturasProveedorHDRConsolidadoIntegrarCompleted(Me, New GetFacturasProveedorHDRConsolidadoIntegrarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a DataSet for one document, chosen by two String parameters sent in order:
        ''' NDocumento, then IdSucursal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/GetTablasFacturasProveedorByCodigoConsolidadoIntegrar", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablasFacturasProveedorByCodigoConsolidadoIntegrar(ByVal NDocumento As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' Both keys travel as strings, so a caller holding numeric codes must format them
            ' before the call. The array order decides which value fills which parameter element.
            Dim results() As Object = Me.Invoke("GetTablasFacturasProveedorByCodigoConsolidadoIntegrar", New Object() {NDocumento, IdSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards both keys with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetTablasFacturasProveedorByCodigoConsolidadoIntegrarAsync(ByVal NDocumento As String, ByVal IdSucursal As String)
            Me.GetTablasFacturasProveedorByCodigoConsolidadoIntegrarAsync(NDocumento, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the keyed fetch without blocking. A caller running several lookups at once can
        ''' pass a distinct userState for each one and match results in the completion event.
        ''' </summary>
        Public Overloads Sub GetTablasFacturasProveedorByCodigoConsolidadoIntegrarAsync(ByVal NDocumento As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.GetTablasFacturasProveedorByCodigoConsolidadoIntegrarOperationCompleted Is Nothing) Then
                Me.GetTablasFacturasProveedorByCodigoConsolidadoIntegrarOperationCompleted = AddressOf Me.OnGetTablasFacturasProveedorByCodigoConsolidadoIntegrarOperationCompleted
            End If
            Me.InvokeAsync("GetTablasFacturasProveedorByCodigoConsolidadoIntegrar", New Object() {NDocumento, IdSucursal}, Me.GetTablasFacturasProveedorByCodigoConsolidadoIntegrarOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the keyed fetch's completion data to its typed event when a handler is attached.
        ''' </summary>
        Private Sub OnGetTablasFacturasProveedorByCodigoConsolidadoIntegrarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTablasFacturasProveedorByCodigoConsolidadoIntegrarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTablasFacturasProveedorByCodigoConsolidadoIntegrarCompleted(Me, New GetTablasFacturasProveedorByCodigoConsolidadoIntegrarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends invoice data and configuration as two DataSets and returns the service's String
        ''' reply. The call blocks until the service answers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/ProfitIntegrarFacturaProveedor2K8", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarFacturaProveedor2K8(ByVal DatosFactura As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' DatosFactura must come before DatosConfiguracion in the array, as in the signature.
            ' A SOAP fault raised by the service surfaces here as a SoapException.
            Dim results() As Object = Me.Invoke("ProfitIntegrarFacturaProveedor2K8", New Object() {DatosFactura, DatosConfiguracion})
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
