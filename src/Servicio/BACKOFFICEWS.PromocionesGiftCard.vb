' Client-side calls to a SOAP service for promotions, promotion groups, price lists and gift
' cards, exposed through the inherited SoapHttpClientProtocol. A blocking function packs its
' arguments into an Object array in parameter order. It passes them to the base class Invoke and
' casts the first returned element to the declared type. The Async overloads start the same
' request through InvokeAsync, and the overload without userState forwards Nothing. When the
' request ends, the base class calls a private completion handler stored lazily in a per-operation
' delegate field. That handler wraps the outcome in typed event args and raises the matching
' Completed event only when a handler is attached. The endpoint and connection settings are
' inherited state shared by every call made on one instance.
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
        ''' Completion callback for the GetPromocionListaPreciosSelect operation. The base class
        ''' runs it with the InvokeCompletedEventArgs it built when the request ended.
        ''' </summary>
        Private Sub OnGetPromocionListaPreciosSelectOperationCompleted(ByVal arg As Object)
            ' GetPromocionListaPreciosSelectCompletedEvent is the backing delegate VB creates for
            ' the event. It is Nothing while no handler is attached, so a call that ends with no
            ' listener is dropped without building any event args.
            If (Not (Me.GetPromocionListaPreciosSelectCompletedEvent) Is Nothing) Then
                ' The cast assumes arg is the InvokeCompletedEventArgs that InvokeAsync hands to
                ' its callback. Any other object passed here would throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged, so a failed or
                ' cancelled call still raises the event. The handler must check Error and
                ' Cancelled to tell such a call from one that returned data.
                RaiseEvent GetPromocionListaPreciosSelectCompleted(Me, New GetPromocionListaPreciosSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking search call that sends an empty request under the SOAP action named in the
        ''' attribute and waits for a DataSet reply. Literal use with Wrapped style serializes the
        ''' parameters, here none, as children of an element named after the method in the given
        ''' namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetArticuloPromocionBusqueda", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloPromocionBusqueda() As System.Data.DataSet
            ' New Object(-1) {} has upper bound -1, so it is an array of length 0, matching a web
            ' method with no parameters. Invoke blocks until the reply arrives, and a SOAP fault
            ' from the service surfaces as an exception at this line.
            Dim results() As Object = Me.Invoke("GetArticuloPromocionBusqueda", New Object(-1) {})
            ' Element 0 of the results holds the return value. A null reply stays Nothing through
            ' this reference cast, so callers should test the DataSet before reading its tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload that forwards Nothing as userState, so the Completed event reports
        ''' UserState as Nothing for calls started here.
        ''' </summary>
        Public Overloads Sub GetArticuloPromocionBusquedaAsync()
            Me.GetArticuloPromocionBusquedaAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetArticuloPromocionBusquedaAsync(ByVal userState As Object)
            ' The delegate is created on the first async call and kept in the field, so every
            ' later call reuses the same callback instance instead of allocating a new one.
            If (Me.GetArticuloPromocionBusquedaOperationCompleted Is Nothing) Then
                Me.GetArticuloPromocionBusquedaOperationCompleted = AddressOf Me.OnGetArticuloPromocionBusquedaOperationCompleted
            End If
            ' InvokeAsync returns at once, and the outcome arrives later through the cached
            ' callback, which raises GetArticuloPromocionBusquedaCompleted. The userState object
            ' comes back untouched in the event args, and the same object can be passed to the
            ' inherited CancelAsync to cancel this call.
            Me.InvokeAsync("GetArticuloPromocionBusqueda", New Object(-1) {}, Me.GetArticuloPromocionBusquedaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as the handler above: with no handler attached to
        ''' GetArticuloPromocionBusquedaCompleted, the result is discarded.
        ''' </summary>
        Private Sub OnGetArticuloPromocionBusquedaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticuloPromocionBusquedaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloPromocionBusquedaCompleted(Me, New GetArticuloPromocionBusquedaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking request for promotion types with the same empty-argument shape as the search
        ''' call. It differs only in the SOAP action and method name, both of which must match the
        ''' service because they travel with the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetTipoPromocion", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTipoPromocion() As System.Data.DataSet
            ' Invoke looks up this client method's SOAP metadata by the string given here, so the
            ' string must stay equal to the function's own name.
            Dim results() As Object = Me.Invoke("GetTipoPromocion", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState to the full overload below.
        ''' </summary>
        Public Overloads Sub GetTipoPromocionAsync()
            Me.GetTipoPromocionAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the promotion-type request without blocking; the result is delivered through
        ''' GetTipoPromocionCompleted.
        ''' </summary>
        Public Overloads Sub GetTipoPromocionAsync(ByVal userState As Object)
            ' Lazy creation of the callback delegate, done once per instance for this operation.
            If (Me.GetTipoPromocionOperationCompleted Is Nothing) Then
                Me.GetTipoPromocionOperationCompleted = AddressOf Me.OnGetTipoPromocionOperationCompleted
            End If
            ' The empty argument array matches the blocking call, and userState is sent as a
            ' separate InvokeAsync argument, never as part of the SOAP body.
            Me.InvokeAsync("GetTipoPromocion", New Object(-1) {}, Me.GetTipoPromocionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTipoPromocionOperationCompleted(ByVal arg As Object)
            ' The event fires only when at least one handler is attached to
            ' GetTipoPromocionCompleted.
            If (Not (Me.GetTipoPromocionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTipoPromocionCompleted(Me, New GetTipoPromocionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two DataSets, the promotion data and its price-list data, in a single request and
        ''' returns the service's String reply. Both DataSets are serialized as XML in the request
        ''' body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/CreateUpdatePromocion", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdatePromocion(ByVal DatosPromocion As System.Data.DataSet, ByVal DatosListaPreciosPromo As System.Data.DataSet) As String
            ' The base class pairs array elements with parameters by position. Element 0 must be
            ' DatosPromocion and element 1 DatosListaPreciosPromo; swapping them would compile but
            ' send each DataSet under the other's element.
            Dim results() As Object = Me.Invoke("CreateUpdatePromocion", New Object() {DatosPromocion, DatosListaPreciosPromo})
            ' With Option Strict Off, this CType uses VB run-time conversion from Object. A
            ' Nothing reply yields Nothing, and what the text means is decided by the service, not
            ' checked here.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards both DataSets plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateUpdatePromocionAsync(ByVal DatosPromocion As System.Data.DataSet, ByVal DatosListaPreciosPromo As System.Data.DataSet)
            Me.CreateUpdatePromocionAsync(DatosPromocion, DatosListaPreciosPromo, Nothing)
        End Sub
        
        Public Overloads Sub CreateUpdatePromocionAsync(ByVal DatosPromocion As System.Data.DataSet, ByVal DatosListaPreciosPromo As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate for this operation is created on the first async call only.
            If (Me.CreateUpdatePromocionOperationCompleted Is Nothing) Then
                Me.CreateUpdatePromocionOperationCompleted = AddressOf Me.OnCreateUpdatePromocionOperationCompleted
            End If
            ' Both DataSets sit in the same positions as in the blocking call, and userState is
            ' passed on as the fourth InvokeAsync argument.
            Me.InvokeAsync("CreateUpdatePromocion", New Object() {DatosPromocion, DatosListaPreciosPromo}, Me.CreateUpdatePromocionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdatePromocionOperationCompleted(ByVal arg As Object)
            ' The save result reaches callers only through CreateUpdatePromocionCompleted, and
            ' only when a handler is attached.
            If (Not (Me.CreateUpdatePromocionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdatePromocionCompleted(Me, New CreateUpdatePromocionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the next promotion number as text produced by the service. The client does no
        ''' parsing or formatting of the value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetNextPromocionNumber", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextPromocionNumber() As String
            ' No parameters are sent, so the request body carries only the wrapper element.
            Dim results() As Object = Me.Invoke("GetNextPromocionNumber", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetNextPromocionNumberAsync()
            Me.GetNextPromocionNumberAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextPromocionNumberAsync(ByVal userState As Object)
            ' Caches the completion delegate the first time this async method runs.
            If (Me.GetNextPromocionNumberOperationCompleted Is Nothing) Then
                Me.GetNextPromocionNumberOperationCompleted = AddressOf Me.OnGetNextPromocionNumberOperationCompleted
            End If
            ' Starts the request without blocking; the number arrives in
            ' GetNextPromocionNumberCompleted.
            Me.InvokeAsync("GetNextPromocionNumber", New Object(-1) {}, Me.GetNextPromocionNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextPromocionNumberOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler listens to GetNextPromocionNumberCompleted.
            If (Not (Me.GetNextPromocionNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextPromocionNumberCompleted(Me, New GetNextPromocionNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches rows for a promotion group identified by CodGrupoPromo, together with a
        ''' TipoAccion string. Neither argument is checked on the client, so empty or Nothing values
        ''' are passed on to the service as they are.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetPromocionGrupoLineSelect", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPromocionGrupoLineSelect(ByVal CodGrupoPromo As String, ByVal TipoAccion As String) As System.Data.DataSet
            ' Element order must follow the parameter list: element 0 is CodGrupoPromo and element
            ' 1 is TipoAccion.
            Dim results() As Object = Me.Invoke("GetPromocionGrupoLineSelect", New Object() {CodGrupoPromo, TipoAccion})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards both codes and Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetPromocionGrupoLineSelectAsync(ByVal CodGrupoPromo As String, ByVal TipoAccion As String)
            Me.GetPromocionGrupoLineSelectAsync(CodGrupoPromo, TipoAccion, Nothing)
        End Sub
        
        Public Overloads Sub GetPromocionGrupoLineSelectAsync(ByVal CodGrupoPromo As String, ByVal TipoAccion As String, ByVal userState As Object)
            ' The completion delegate is created once and then reused for every later call.
            If (Me.GetPromocionGrupoLineSelectOperationCompleted Is Nothing) Then
                Me.GetPromocionGrupoLineSelectOperationCompleted = AddressOf Me.OnGetPromocionGrupoLineSelectOperationCompleted
            End If
            ' Uses the same two-element argument array as the blocking call, with userState kept
            ' outside the SOAP body.
            Me.InvokeAsync("GetPromocionGrupoLineSelect", New Object() {CodGrupoPromo, TipoAccion}, Me.GetPromocionGrupoLineSelectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPromocionGrupoLineSelectOperationCompleted(ByVal arg As Object)
            ' The typed event args are built only when GetPromocionGrupoLineSelectCompleted has a
            ' handler.
            If (Not (Me.GetPromocionGrupoLineSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPromocionGrupoLineSelectCompleted(Me, New GetPromocionGrupoLineSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking request for the price lists offered in the promotion search. It takes no
        ''' arguments and returns the DataSet reply cast from element 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetListasPrecioBuscadorPromocion", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListasPrecioBuscadorPromocion() As System.Data.DataSet
            ' Sends an empty argument array because the web method declares no parameters.
            Dim results() As Object = Me.Invoke("GetListasPrecioBuscadorPromocion", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetListasPrecioBuscadorPromocionAsync()
            Me.GetListasPrecioBuscadorPromocionAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetListasPrecioBuscadorPromocionAsync(ByVal userState As Object)
            ' Lazy creation of the callback delegate for this operation.
            If (Me.GetListasPrecioBuscadorPromocionOperationCompleted Is Nothing) Then
                Me.GetListasPrecioBuscadorPromocionOperationCompleted = AddressOf Me.OnGetListasPrecioBuscadorPromocionOperationCompleted
            End If
            ' The result is delivered through GetListasPrecioBuscadorPromocionCompleted once the
            ' request ends.
            Me.InvokeAsync("GetListasPrecioBuscadorPromocion", New Object(-1) {}, Me.GetListasPrecioBuscadorPromocionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListasPrecioBuscadorPromocionOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the finished call is dropped.
            If (Not (Me.GetListasPrecioBuscadorPromocionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListasPrecioBuscadorPromocionCompleted(Me, New GetListasPrecioBuscadorPromocionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the next promotion-group number as the service's String reply, with no
        ''' client-side processing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetNextGrupoPromocionNumber", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextGrupoPromocionNumber() As String
            ' Sends an empty request under the GetNextGrupoPromocionNumber action.
            Dim results() As Object = Me.Invoke("GetNextGrupoPromocionNumber", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetNextGrupoPromocionNumberAsync()
            Me.GetNextGrupoPromocionNumberAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextGrupoPromocionNumberAsync(ByVal userState As Object)
            ' The callback delegate is stored on the first async call and reused afterwards.
            If (Me.GetNextGrupoPromocionNumberOperationCompleted Is Nothing) Then
                Me.GetNextGrupoPromocionNumberOperationCompleted = AddressOf Me.OnGetNextGrupoPromocionNumberOperationCompleted
            End If
            ' Starts the request without blocking; the number arrives in
            ' GetNextGrupoPromocionNumberCompleted.
            Me.InvokeAsync("GetNextGrupoPromocionNumber", New Object(-1) {}, Me.GetNextGrupoPromocionNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextGrupoPromocionNumberOperationCompleted(ByVal arg As Object)
            ' Raising is skipped when nobody listens to GetNextGrupoPromocionNumberCompleted.
            If (Not (Me.GetNextGrupoPromocionNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextGrupoPromocionNumberCompleted(Me, New GetNextGrupoPromocionNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking request for the promotion groups listed in the search. It returns a DataSet,
        ''' and a null reply reaches the caller as Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetGruposPromocionBuscador", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGruposPromocionBuscador() As System.Data.DataSet
            ' Sends an empty argument array, matching the parameterless web method.
            Dim results() As Object = Me.Invoke("GetGruposPromocionBuscador", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetGruposPromocionBuscadorAsync()
            Me.GetGruposPromocionBuscadorAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetGruposPromocionBuscadorAsync(ByVal userState As Object)
            ' Creates the callback delegate once per instance.
            If (Me.GetGruposPromocionBuscadorOperationCompleted Is Nothing) Then
                Me.GetGruposPromocionBuscadorOperationCompleted = AddressOf Me.OnGetGruposPromocionBuscadorOperationCompleted
            End If
            ' The DataSet arrives later through GetGruposPromocionBuscadorCompleted.
            Me.InvokeAsync("GetGruposPromocionBuscador", New Object(-1) {}, Me.GetGruposPromocionBuscadorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGruposPromocionBuscadorOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without an attached handler.
            If (Not (Me.GetGruposPromocionBuscadorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGruposPromocionBuscadorCompleted(Me, New GetGruposPromocionBuscadorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up one promotion group by Codigo and returns its data as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetGrupoPromocionSelectInfoByCodigo", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoPromocionSelectInfoByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' The one-element array carries Codigo as the only wrapped parameter.
            Dim results() As Object = Me.Invoke("GetGrupoPromocionSelectInfoByCodigo", New Object() {Codigo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Codigo and Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetGrupoPromocionSelectInfoByCodigoAsync(ByVal Codigo As String)
            Me.GetGrupoPromocionSelectInfoByCodigoAsync(Codigo, Nothing)
        End Sub
        
        Public Overloads Sub GetGrupoPromocionSelectInfoByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Lazy creation of the completion delegate.
            If (Me.GetGrupoPromocionSelectInfoByCodigoOperationCompleted Is Nothing) Then
                Me.GetGrupoPromocionSelectInfoByCodigoOperationCompleted = AddressOf Me.OnGetGrupoPromocionSelectInfoByCodigoOperationCompleted
            End If
            ' The argument array matches the blocking call, and the result comes through
            ' GetGrupoPromocionSelectInfoByCodigoCompleted.
            Me.InvokeAsync("GetGrupoPromocionSelectInfoByCodigo", New Object() {Codigo}, Me.GetGrupoPromocionSelectInfoByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGrupoPromocionSelectInfoByCodigoOperationCompleted(ByVal arg As Object)
            ' The event fires only when a handler is attached.
            If (Not (Me.GetGrupoPromocionSelectInfoByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGrupoPromocionSelectInfoByCodigoCompleted(Me, New GetGrupoPromocionSelectInfoByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates or updates a promotion group in one request. It sends eight String values, a
        ''' Boolean flag and a DataSet of articles, and returns the service's String reply
        ''' unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/CreateUpdateGrupoPromocion", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateGrupoPromocion(ByVal CodGrupoPromo As String, ByVal Descripcion As String, ByVal CodGrupoArticulo As String, ByVal CodSubGrupo As String, ByVal CodMarca As String, ByVal CodDepartamento As String, ByVal CodCategoria As String, ByVal CodComposicion As String, ByVal SoloArticuloSelecionados As Boolean, ByVal DatosArtc As System.Data.DataSet) As String
            ' The array must mirror the parameter list exactly. Swapping CodMarca and
            ' CodDepartamento, for example, would still compile because both are String, yet each
            ' value would be sent under the other's element name.
            Dim results() As Object = Me.Invoke("CreateUpdateGrupoPromocion", New Object() {CodGrupoPromo, Descripcion, CodGrupoArticulo, CodSubGrupo, CodMarca, CodDepartamento, CodCategoria, CodComposicion, SoloArticuloSelecionados, DatosArtc})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all ten arguments plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateUpdateGrupoPromocionAsync(ByVal CodGrupoPromo As String, ByVal Descripcion As String, ByVal CodGrupoArticulo As String, ByVal CodSubGrupo As String, ByVal CodMarca As String, ByVal CodDepartamento As String, ByVal CodCategoria As String, ByVal CodComposicion As String, ByVal SoloArticuloSelecionados As Boolean, ByVal DatosArtc As System.Data.DataSet)
            Me.CreateUpdateGrupoPromocionAsync(CodGrupoPromo, Descripcion, CodGrupoArticulo, CodSubGrupo, CodMarca, CodDepartamento, CodCategoria, CodComposicion, SoloArticuloSelecionados, DatosArtc, Nothing)
        End Sub
        
        Public Overloads Sub CreateUpdateGrupoPromocionAsync(ByVal CodGrupoPromo As String, ByVal Descripcion As String, ByVal CodGrupoArticulo As String, ByVal CodSubGrupo As String, ByVal CodMarca As String, ByVal CodDepartamento As String, ByVal CodCategoria As String, ByVal CodComposicion As String, ByVal SoloArticuloSelecionados As Boolean, ByVal DatosArtc As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is created on the first async call only.
            If (Me.CreateUpdateGrupoPromocionOperationCompleted Is Nothing) Then
                Me.CreateUpdateGrupoPromocionOperationCompleted = AddressOf Me.OnCreateUpdateGrupoPromocionOperationCompleted
            End If
            ' The ten values keep the same positions as in the blocking call, and userState
            ' follows as a separate InvokeAsync argument.
            Me.InvokeAsync("CreateUpdateGrupoPromocion", New Object() {CodGrupoPromo, Descripcion, CodGrupoArticulo, CodSubGrupo, CodMarca, CodDepartamento, CodCategoria, CodComposicion, SoloArticuloSelecionados, DatosArtc}, Me.CreateUpdateGrupoPromocionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateGrupoPromocionOperationCompleted(ByVal arg As Object)
            ' The save result is raised through CreateUpdateGrupoPromocionCompleted only when a
            ' handler is attached.
            If (Not (Me.CreateUpdateGrupoPromocionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateGrupoPromocionCompleted(Me, New CreateUpdateGrupoPromocionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks the service whether a promotion group is assigned to a promotion, sending both
        ''' codes, and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetGrupoPromocionVerificaAsignacionByCodigo", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoPromocionVerificaAsignacionByCodigo(ByVal CodigoPromo As String, ByVal CodigoGrpPromo As String) As Boolean
            ' Element 0 is CodigoPromo and element 1 is CodigoGrpPromo, matching the parameter
            ' order.
            Dim results() As Object = Me.Invoke("GetGrupoPromocionVerificaAsignacionByCodigo", New Object() {CodigoPromo, CodigoGrpPromo})
            ' Under Option Strict Off, CType uses VB conversion rules, so a Nothing element
            ' becomes False instead of throwing. A missing reply therefore reads the same as a
            ' negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards both codes and Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetGrupoPromocionVerificaAsignacionByCodigoAsync(ByVal CodigoPromo As String, ByVal CodigoGrpPromo As String)
            Me.GetGrupoPromocionVerificaAsignacionByCodigoAsync(CodigoPromo, CodigoGrpPromo, Nothing)
        End Sub
        
        Public Overloads Sub GetGrupoPromocionVerificaAsignacionByCodigoAsync(ByVal CodigoPromo As String, ByVal CodigoGrpPromo As String, ByVal userState As Object)
            ' Caches the callback delegate the first time it is needed.
            If (Me.GetGrupoPromocionVerificaAsignacionByCodigoOperationCompleted Is Nothing) Then
                Me.GetGrupoPromocionVerificaAsignacionByCodigoOperationCompleted = AddressOf Me.OnGetGrupoPromocionVerificaAsignacionByCodigoOperationCompleted
            End If
            ' The Boolean answer arrives later in
            ' GetGrupoPromocionVerificaAsignacionByCodigoCompleted.
            Me.InvokeAsync("GetGrupoPromocionVerificaAsignacionByCodigo", New Object() {CodigoPromo, CodigoGrpPromo}, Me.GetGrupoPromocionVerificaAsignacionByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGrupoPromocionVerificaAsignacionByCodigoOperationCompleted(ByVal arg As Object)
            ' Without a handler attached, the result is discarded.
            If (Not (Me.GetGrupoPromocionVerificaAsignacionByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGrupoPromocionVerificaAsignacionByCodigoCompleted(Me, New GetGrupoPromocionVerificaAsignacionByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking request for every gift card the service returns. It sends no arguments and
        ''' casts element 0 to a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetGiftCardAll", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGiftCardAll() As System.Data.DataSet
            ' Sends an empty argument array for the parameterless web method.
            Dim results() As Object = Me.Invoke("GetGiftCardAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetGiftCardAllAsync()
            Me.GetGiftCardAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetGiftCardAllAsync(ByVal userState As Object)
            ' Lazy creation of the callback delegate.
            If (Me.GetGiftCardAllOperationCompleted Is Nothing) Then
                Me.GetGiftCardAllOperationCompleted = AddressOf Me.OnGetGiftCardAllOperationCompleted
            End If
            ' The DataSet arrives through GetGiftCardAllCompleted once the request ends.
            Me.InvokeAsync("GetGiftCardAll", New Object(-1) {}, Me.GetGiftCardAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGiftCardAllOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler listens.
            If (Not (Me.GetGiftCardAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGiftCardAllCompleted(Me, New GetGiftCardAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up one gift card by CodTarjeta. The action string and method name must keep this
        ''' exact spelling to match the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetGitfCardSelect", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGitfCardSelect(ByVal CodTarjeta As String) As System.Data.DataSet
            ' CodTarjeta is the only element of the argument array.
            Dim results() As Object = Me.Invoke("GetGitfCardSelect", New Object() {CodTarjeta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards CodTarjeta and Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetGitfCardSelectAsync(ByVal CodTarjeta As String)
            Me.GetGitfCardSelectAsync(CodTarjeta, Nothing)
        End Sub
        
        Public Overloads Sub GetGitfCardSelectAsync(ByVal CodTarjeta As String, ByVal userState As Object)
            ' Creates the callback delegate once and reuses it on later calls.
            If (Me.GetGitfCardSelectOperationCompleted Is Nothing) Then
                Me.GetGitfCardSelectOperationCompleted = AddressOf Me.OnGetGitfCardSelectOperationCompleted
            End If
            ' The card data arrives later through GetGitfCardSelectCompleted.
            Me.InvokeAsync("GetGitfCardSelect", New Object() {CodTarjeta}, Me.GetGitfCardSelectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGitfCardSelectOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without an attached handler.
            If (Not (Me.GetGitfCardSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGitfCardSelectCompleted(Me, New GetGitfCardSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Updates a gift card's assignment by sending the card code, customer code, two Boolean
        ''' flags and an activation Date. The Date is written by the XML serializer in xs:dateTime
        ''' form.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/UpdateAsignacionGiftCard", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAsignacionGiftCard(ByVal Codigo As String, ByVal CodigoCliente As String, ByVal Asignada As Boolean, ByVal Estado As Boolean, ByVal FechaActivacion As Date) As String
            ' The order is Codigo, CodigoCliente, Asignada, Estado, FechaActivacion. Swapping the
            ' two Boolean values would compile but store each flag in the other's place.
            Dim results() As Object = Me.Invoke("UpdateAsignacionGiftCard", New Object() {Codigo, CodigoCliente, Asignada, Estado, FechaActivacion})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all five values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateAsignacionGiftCardAsync(ByVal Codigo As String, ByVal CodigoCliente As String, ByVal Asignada As Boolean, ByVal Estado As Boolean, ByVal FechaActivacion As Date)
            Me.UpdateAsignacionGiftCardAsync(Codigo, CodigoCliente, Asignada, Estado, FechaActivacion, Nothing)
        End Sub
        
        Public Overloads Sub UpdateAsignacionGiftCardAsync(ByVal Codigo As String, ByVal CodigoCliente As String, ByVal Asignada As Boolean, ByVal Estado As Boolean, ByVal FechaActivacion As Date, ByVal userState As Object)
            ' The completion delegate is created on the first async call.
            If (Me.UpdateAsignacionGiftCardOperationCompleted Is Nothing) Then
                Me.UpdateAsignacionGiftCardOperationCompleted = AddressOf Me.OnUpdateAsignacionGiftCardOperationCompleted
            End If
            ' Uses the same five-element argument array as the blocking call, with userState kept
            ' outside the SOAP body.
            Me.InvokeAsync("UpdateAsignacionGiftCard", New Object() {Codigo, CodigoCliente, Asignada, Estado, FechaActivacion}, Me.UpdateAsignacionGiftCardOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateAsignacionGiftCardOperationCompleted(ByVal arg As Object)
            ' The String reply reaches callers only when UpdateAsignacionGiftCardCompleted has a
            ' handler.
            If (Not (Me.UpdateAsignacionGiftCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateAsignacionGiftCardCompleted(Me, New UpdateAsignacionGiftCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
