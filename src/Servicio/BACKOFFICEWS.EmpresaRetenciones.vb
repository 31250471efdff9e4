' Calls a remote SOAP service for company data, geographic lookups (states by country, counties by
' state, districts by county), withholding codes and their configuration, and VAT withholding
' refund requests. Most operations come in three forms: a blocking function that calls Invoke and
' casts the first element of the returned array, an async overload without state that forwards
' Nothing as userState, and an async overload that caches a SendOrPostCallback in a per-operation
' field and hands it to InvokeAsync. When an async call finishes, the matching private handler
' unwraps the InvokeCompletedEventArgs and raises a typed Completed event, but only when that
' event has a subscriber. All calls share the Url, credentials and timeout held by the
' SoapHttpClientProtocol base instance.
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
        ''' Starts the state lookup for a country code without blocking the caller. The value given
        ''' as userState comes back untouched in the completed event's UserState, which lets a
        ''' caller with several requests in flight tell their results apart.
        ''' </summary>
        Public Overloads Sub GetEstadosByCodPiasAsync(ByVal CodPais As String, ByVal userState As Object)
            ' The delegate is built only on the first async call and then kept in the field, so
            ' every later call on this proxy instance reuses the same callback object.
            If (Me.GetEstadosByCodPiasOperationCompleted Is Nothing) Then
                Me.GetEstadosByCodPiasOperationCompleted = AddressOf Me.OnGetEstadosByCodPiasOperationCompleted
            End If
            ' The one-element array carries CodPais as the only SOAP parameter. Its position must
            ' match the parameter order of the operation, because the base class maps values to
            ' parameters by index.
            Me.InvokeAsync("GetEstadosByCodPias", New Object() {CodPais}, Me.GetEstadosByCodPiasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once the asynchronous request finishes. InvokeAsync posts it through the
        ''' synchronization context captured at the start of the call, so a caller that started on a
        ''' UI thread gets the event back on that thread.
        ''' </summary>
        Private Sub OnGetEstadosByCodPiasOperationCompleted(ByVal arg As Object)
            ' The CompletedEvent field behind the event is Nothing while no handler is attached.
            ' In that case the result, and any error it carries, is dropped without notice.
            If (Not (Me.GetEstadosByCodPiasCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs built by the base class. Results holds the
                ' return value at index 0 on success, Error holds the SoapException or
                ' WebException on failure, and Cancelled is set after CancelAsync with the same
                ' userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four pieces are copied into the operation-specific args type, so subscribers
                ' get a typed event instead of the generic base arguments.
                RaiseEvent GetEstadosByCodPiasCompleted(Me, New GetEstadosByCodPiasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute gives the SOAPAction value and the namespace of the request and response
        ''' wrappers. With Literal use and Wrapped style, CodEstado travels as a child element named
        ''' after the parameter, so renaming the parameter changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCondadosByCodEstado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCondadosByCodEstado(ByVal CodEstado As String) As System.Data.DataSet
            ' Invoke blocks until the response arrives. It throws SoapException when the server
            ' returns a fault and WebException on transport or HTTP failures, and on success it
            ' returns the deserialized values with the return value first.
            Dim results() As Object = Me.Invoke("GetCondadosByCodEstado", New Object() {CodEstado})
            ' If the response carries no DataSet, results(0) is Nothing and the cast passes
            ' Nothing through. Callers should test for that before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState. Two overlapping calls made through it both
        ''' report UserState as Nothing in their completed events.
        ''' </summary>
        Public Overloads Sub GetCondadosByCodEstadoAsync(ByVal CodEstado As String)
            Me.GetCondadosByCodEstadoAsync(CodEstado, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as the state lookup: the callback is cached once, the request
        ''' is queued, and completion arrives through GetCondadosByCodEstadoCompleted.
        ''' </summary>
        Public Overloads Sub GetCondadosByCodEstadoAsync(ByVal CodEstado As String, ByVal userState As Object)
            If (Me.GetCondadosByCodEstadoOperationCompleted Is Nothing) Then
                Me.GetCondadosByCodEstadoOperationCompleted = AddressOf Me.OnGetCondadosByCodEstadoOperationCompleted
            End If
            ' CodEstado is the only element of the parameter array. The cached callback and the
            ' caller's userState travel with the request until the handler below receives them.
            Me.InvokeAsync("GetCondadosByCodEstado", New Object() {CodEstado}, Me.GetCondadosByCodEstadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetCondadosByCodEstadoCompleted only when someone has subscribed. Attach the
        ''' handler before calling the async method, or a fast reply can complete with nobody
        ''' listening.
        ''' </summary>
        Private Sub OnGetCondadosByCodEstadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCondadosByCodEstadoCompletedEvent) Is Nothing) Then
                ' The cast assumes the base class always passes InvokeCompletedEventArgs. A
                ' different argument type would throw InvalidCastException here, on the thread the
                ' completion was posted to.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCondadosByCodEstadoCompleted(Me, New GetCondadosByCodEstadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the third level of the geographic chain. A county code, usually taken from a row
        ''' returned by GetCondadosByCodEstado, is sent and the districts under it come back as a
        ''' DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDistritosByCodCondado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDistritosByCodCondado(ByVal CodCondado As String) As System.Data.DataSet
            ' The call is synchronous and ties up the calling thread for the whole round trip. UI
            ' code should prefer the Async overloads below.
            Dim results() As Object = Me.Invoke("GetDistritosByCodCondado", New Object() {CodCondado})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the stateful overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetDistritosByCodCondadoAsync(ByVal CodCondado As String)
            Me.GetDistritosByCodCondadoAsync(CodCondado, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is per operation, so district calls and county calls never share a
        ''' completion handler even when they run at the same time.
        ''' </summary>
        Public Overloads Sub GetDistritosByCodCondadoAsync(ByVal CodCondado As String, ByVal userState As Object)
            If (Me.GetDistritosByCodCondadoOperationCompleted Is Nothing) Then
                Me.GetDistritosByCodCondadoOperationCompleted = AddressOf Me.OnGetDistritosByCodCondadoOperationCompleted
            End If
            Me.InvokeAsync("GetDistritosByCodCondado", New Object() {CodCondado}, Me.GetDistritosByCodCondadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion in GetDistritosByCodCondadoCompletedEventArgs. When Error is set,
        ''' the subscriber should check it before using the result.
        ''' </summary>
        Private Sub OnGetDistritosByCodCondadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDistritosByCodCondadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDistritosByCodCondadoCompleted(Me, New GetDistritosByCodCondadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments, so the request contains only the empty wrapper element named after
        ''' the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CargarEmpresa", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CargarEmpresa() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array (upper bound -1). That is the form Invoke
            ' expects for an operation without parameters.
            Dim results() As Object = Me.Invoke("CargarEmpresa", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Shortcut overload: it supplies Nothing as userState.
        ''' </summary>
        Public Overloads Sub CargarEmpresaAsync()
            Me.CargarEmpresaAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same lazy caching as the other operations. The delegate is created the first
        ''' time CargarEmpresaAsync runs on this instance.
        ''' </summary>
        Public Overloads Sub CargarEmpresaAsync(ByVal userState As Object)
            If (Me.CargarEmpresaOperationCompleted Is Nothing) Then
                Me.CargarEmpresaOperationCompleted = AddressOf Me.OnCargarEmpresaOperationCompleted
            End If
            ' An empty parameter array is sent here as well, matching the synchronous
            ' CargarEmpresa.
            Me.InvokeAsync("CargarEmpresa", New Object(-1) {}, Me.CargarEmpresaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Unsubscribed completions are discarded. A caller that needs the company DataSet must
        ''' subscribe to CargarEmpresaCompleted first.
        ''' </summary>
        Private Sub OnCargarEmpresaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CargarEmpresaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CargarEmpresaCompleted(Me, New CargarEmpresaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the nine company fields in one request and returns the String the server replies
        ''' with. This method does not interpret that String, so callers decide what counts as
        ''' success.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateEmpresa", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateEmpresa(ByVal Rif As String, ByVal RazonSocial As String, ByVal Direccion As String, ByVal Telefono As String, ByVal Telefono1 As String, ByVal Correo As String, ByVal PaginaWeb As String, ByVal IGTF As Boolean, ByVal CodRetencion As String) As String
            ' The array order must follow the signature, from Rif at index 0 to CodRetencion at
            ' index 8, with IGTF boxed as a Boolean at index 7. Swapping two String entries still
            ' compiles, yet sends each value under the other element's name.
            Dim results() As Object = Me.Invoke("CreateUpdateEmpresa", New Object() {Rif, RazonSocial, Direccion, Telefono, Telefono1, Correo, PaginaWeb, IGTF, CodRetencion})
            ' A response without a value gives Nothing here, not an empty String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all nine fields unchanged and adds Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateUpdateEmpresaAsync(ByVal Rif As String, ByVal RazonSocial As String, ByVal Direccion As String, ByVal Telefono As String, ByVal Telefono1 As String, ByVal Correo As String, ByVal PaginaWeb As String, ByVal IGTF As Boolean, ByVal CodRetencion As String)
            Me.CreateUpdateEmpresaAsync(Rif, RazonSocial, Direccion, Telefono, Telefono1, Correo, PaginaWeb, IGTF, CodRetencion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like the other async overloads, this returns as soon as the request is queued. Any fault
        ''' arrives later in the completed event's Error, not as an exception at this call.
        ''' </summary>
        Public Overloads Sub CreateUpdateEmpresaAsync(ByVal Rif As String, ByVal RazonSocial As String, ByVal Direccion As String, ByVal Telefono As String, ByVal Telefono1 As String, ByVal Correo As String, ByVal PaginaWeb As String, ByVal IGTF As Boolean, ByVal CodRetencion As String, ByVal userState As Object)
            If (Me.CreateUpdateEmpresaOperationCompleted Is Nothing) Then
                Me.CreateUpdateEmpresaOperationCompleted = AddressOf Me.OnCreateUpdateEmpresaOperationCompleted
            End If
            ' This array must keep the same order as the one in the synchronous
            ' CreateUpdateEmpresa, since both describe the same SOAP operation.
            Me.InvokeAsync("CreateUpdateEmpresa", New Object() {Rif, RazonSocial, Direccion, Telefono, Telefono1, Correo, PaginaWeb, IGTF, CodRetencion}, Me.CreateUpdateEmpresaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CreateUpdateEmpresaCompleted with the server's reply string inside the Results
        ''' array. Nothing is raised when no handler is attached.
        ''' </summary>
        Private Sub OnCreateUpdateEmpresaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateEmpresaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateEmpresaCompleted(Me, New CreateUpdateEmpresaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches every withholding definition in one DataSet, with no filter argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetRetencionesAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRetencionesAll() As System.Data.DataSet
            ' Zero-length parameter array, because the operation takes no inputs.
            Dim results() As Object = Me.Invoke("GetRetencionesAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing through as the state object.
        ''' </summary>
        Public Overloads Sub GetRetencionesAllAsync()
            Me.GetRetencionesAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the callback and queues the no-argument request.
        ''' </summary>
        Public Overloads Sub GetRetencionesAllAsync(ByVal userState As Object)
            If (Me.GetRetencionesAllOperationCompleted Is Nothing) Then
                Me.GetRetencionesAllOperationCompleted = AddressOf Me.OnGetRetencionesAllOperationCompleted
            End If
            Me.InvokeAsync("GetRetencionesAll", New Object(-1) {}, Me.GetRetencionesAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The typed args class receives the raw Results array. Index 0 holds the DataSet once the
        ''' call has succeeded.
        ''' </summary>
        Private Sub OnGetRetencionesAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRetencionesAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRetencionesAllCompleted(Me, New GetRetencionesAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the withholding configuration as a DataSet. Like GetRetencionesAll, it takes no
        ''' parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetConfiguracionRetencionesAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConfiguracionRetencionesAll() As System.Data.DataSet
            ' Blocks the calling thread and throws on any fault or transport error.
            Dim results() As Object = Me.Invoke("GetConfiguracionRetencionesAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Uses Nothing as userState, so the completion cannot be matched by state.
        ''' </summary>
        Public Overloads Sub GetConfiguracionRetencionesAllAsync()
            Me.GetConfiguracionRetencionesAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is created on first use only and then reused.
        ''' </summary>
        Public Overloads Sub GetConfiguracionRetencionesAllAsync(ByVal userState As Object)
            If (Me.GetConfiguracionRetencionesAllOperationCompleted Is Nothing) Then
                Me.GetConfiguracionRetencionesAllOperationCompleted = AddressOf Me.OnGetConfiguracionRetencionesAllOperationCompleted
            End If
            Me.InvokeAsync("GetConfiguracionRetencionesAll", New Object(-1) {}, Me.GetConfiguracionRetencionesAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' No subscriber means no event and no error report for this call.
        ''' </summary>
        Private Sub OnGetConfiguracionRetencionesAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetConfiguracionRetencionesAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetConfiguracionRetencionesAllCompleted(Me, New GetConfiguracionRetencionesAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up withholding data for a single code. An unknown code does not fail here; what
        ''' comes back is whatever DataSet the server returns, possibly Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetRetencionAllByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRetencionAllByCodigo(ByVal CodRetencion As String) As System.Data.DataSet
            ' CodRetencion is sent as the only wrapped parameter element.
            Dim results() As Object = Me.Invoke("GetRetencionAllByCodigo", New Object() {CodRetencion})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetRetencionAllByCodigoAsync(ByVal CodRetencion As String)
            Me.GetRetencionAllByCodigoAsync(CodRetencion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the request with the caller's state object; the cached delegate routes the
        ''' completion to OnGetRetencionAllByCodigoOperationCompleted.
        ''' </summary>
        Public Overloads Sub GetRetencionAllByCodigoAsync(ByVal CodRetencion As String, ByVal userState As Object)
            If (Me.GetRetencionAllByCodigoOperationCompleted Is Nothing) Then
                Me.GetRetencionAllByCodigoOperationCompleted = AddressOf Me.OnGetRetencionAllByCodigoOperationCompleted
            End If
            Me.InvokeAsync("GetRetencionAllByCodigo", New Object() {CodRetencion}, Me.GetRetencionAllByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base completion into GetRetencionAllByCodigoCompleted for subscribers.
        ''' </summary>
        Private Sub OnGetRetencionAllByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRetencionAllByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRetencionAllByCodigoCompleted(Me, New GetRetencionAllByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Filters withholdings by two strings, TipoRet and TipoContribuyente. The client does not
        ''' check their values; both are sent as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetRetencionAllByTipoRet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRetencionAllByTipoRet(ByVal TipoRet As String, ByVal TipoContribuyente As String) As System.Data.DataSet
            ' Index 0 is TipoRet and index 1 is TipoContribuyente. Both are Strings, so a reversed
            ' order would compile and send each value under the wrong element name.
            Dim results() As Object = Me.Invoke("GetRetencionAllByTipoRet", New Object() {TipoRet, TipoContribuyente})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards both filters and adds Nothing as state.
        ''' </summary>
        Public Overloads Sub GetRetencionAllByTipoRetAsync(ByVal TipoRet As String, ByVal TipoContribuyente As String)
            Me.GetRetencionAllByTipoRetAsync(TipoRet, TipoContribuyente, Nothing)
        End Sub
        
        ''' <summary>
        ''' The two-parameter array is built again on each call, while the callback delegate is
        ''' reused.
        ''' </summary>
        Public Overloads Sub GetRetencionAllByTipoRetAsync(ByVal TipoRet As String, ByVal TipoContribuyente As String, ByVal userState As Object)
            If (Me.GetRetencionAllByTipoRetOperationCompleted Is Nothing) Then
                Me.GetRetencionAllByTipoRetOperationCompleted = AddressOf Me.OnGetRetencionAllByTipoRetOperationCompleted
            End If
            ' Keep the element order the same as in the synchronous method above.
            Me.InvokeAsync("GetRetencionAllByTipoRet", New Object() {TipoRet, TipoContribuyente}, Me.GetRetencionAllByTipoRetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the filtered DataSet through GetRetencionAllByTipoRetCompleted.
        ''' </summary>
        Private Sub OnGetRetencionAllByTipoRetOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRetencionAllByTipoRetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRetencionAllByTipoRetCompleted(Me, New GetRetencionAllByTipoRetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Filters withholdings by customer code and withholding type. The customer code comes
        ''' first in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetRetencionAllByCodCliente", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRetencionAllByCodCliente(ByVal CodCliente As String, ByVal TipoRet As String) As System.Data.DataSet
            ' Index 0 is CodCliente and index 1 is TipoRet. The order differs from
            ' GetRetencionAllByTipoRet, where TipoRet comes first.
            Dim results() As Object = Me.Invoke("GetRetencionAllByCodCliente", New Object() {CodCliente, TipoRet})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetRetencionAllByCodClienteAsync(ByVal CodCliente As String, ByVal TipoRet As String)
            Me.GetRetencionAllByCodClienteAsync(CodCliente, TipoRet, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate for this operation on first use.
        ''' </summary>
        Public Overloads Sub GetRetencionAllByCodClienteAsync(ByVal CodCliente As String, ByVal TipoRet As String, ByVal userState As Object)
            If (Me.GetRetencionAllByCodClienteOperationCompleted Is Nothing) Then
                Me.GetRetencionAllByCodClienteOperationCompleted = AddressOf Me.OnGetRetencionAllByCodClienteOperationCompleted
            End If
            Me.InvokeAsync("GetRetencionAllByCodCliente", New Object() {CodCliente, TipoRet}, Me.GetRetencionAllByCodClienteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the customer-filtered result to subscribers, if there are any.
        ''' </summary>
        Private Sub OnGetRetencionAllByCodClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRetencionAllByCodClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRetencionAllByCodClienteCompleted(Me, New GetRetencionAllByCodClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The supplier filter takes Id_Proveedor even though the operation name says CodProveedor.
        ''' In wrapped style the element sent is named Id_Proveedor, after the parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetRetencionAllByCodProveedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRetencionAllByCodProveedor(ByVal Id_Proveedor As String, ByVal TipoRet As String) As System.Data.DataSet
            ' Index 0 is the supplier identifier and index 1 is TipoRet, the same layout as the
            ' customer variant.
            Dim results() As Object = Me.Invoke("GetRetencionAllByCodProveedor", New Object() {Id_Proveedor, TipoRet})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetRetencionAllByCodProveedorAsync(ByVal Id_Proveedor As String, ByVal TipoRet As String)
            Me.GetRetencionAllByCodProveedorAsync(Id_Proveedor, TipoRet, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback setup as the other operations.
        ''' </summary>
        Public Overloads Sub GetRetencionAllByCodProveedorAsync(ByVal Id_Proveedor As String, ByVal TipoRet As String, ByVal userState As Object)
            If (Me.GetRetencionAllByCodProveedorOperationCompleted Is Nothing) Then
                Me.GetRetencionAllByCodProveedorOperationCompleted = AddressOf Me.OnGetRetencionAllByCodProveedorOperationCompleted
            End If
            Me.InvokeAsync("GetRetencionAllByCodProveedor", New Object() {Id_Proveedor, TipoRet}, Me.GetRetencionAllByCodProveedorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion goes out as GetRetencionAllByCodProveedorCompleted.
        ''' </summary>
        Private Sub OnGetRetencionAllByCodProveedorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRetencionAllByCodProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRetencionAllByCodProveedorCompleted(Me, New GetRetencionAllByCodProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an entire DataSet of withholding rows to create or update them in one request and
        ''' returns the server's String reply. The DataSet is serialized as XML with its schema, so
        ''' request size grows with the row count.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CrearUpdateRetenciones", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CrearUpdateRetenciones(ByVal Datos As System.Data.DataSet) As String
            ' The DataSet object itself is the single element. Changes made to it after this call
            ' returns are not sent.
            Dim results() As Object = Me.Invoke("CrearUpdateRetenciones", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub CrearUpdateRetencionesAsync(ByVal Datos As System.Data.DataSet)
            Me.CrearUpdateRetencionesAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataSet is serialized when the request is sent. Changing it while the call is queued
        ''' can affect what the server receives.
        ''' </summary>
        Public Overloads Sub CrearUpdateRetencionesAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.CrearUpdateRetencionesOperationCompleted Is Nothing) Then
                Me.CrearUpdateRetencionesOperationCompleted = AddressOf Me.OnCrearUpdateRetencionesOperationCompleted
            End If
            Me.InvokeAsync("CrearUpdateRetenciones", New Object() {Datos}, Me.CrearUpdateRetencionesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The reply string arrives in Results(0) of the typed args.
        ''' </summary>
        Private Sub OnCrearUpdateRetencionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.CrearUpdateRetencionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CrearUpdateRetencionesCompleted(Me, New CrearUpdateRetencionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks whether a withholding code is assigned, answered as a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVericacionAsignasionCodRetencion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVericacionAsignasionCodRetencion(ByVal CodRetencion As String) As Boolean
            Dim results() As Object = Me.Invoke("GetVericacionAsignasionCodRetencion", New Object() {CodRetencion})
            ' CType(Nothing, Boolean) yields False in VB. An empty response therefore looks the
            ' same as a real negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetVericacionAsignasionCodRetencionAsync(ByVal CodRetencion As String)
            Me.GetVericacionAsignasionCodRetencionAsync(CodRetencion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the callback once and queues the check.
        ''' </summary>
        Public Overloads Sub GetVericacionAsignasionCodRetencionAsync(ByVal CodRetencion As String, ByVal userState As Object)
            If (Me.GetVericacionAsignasionCodRetencionOperationCompleted Is Nothing) Then
                Me.GetVericacionAsignasionCodRetencionOperationCompleted = AddressOf Me.OnGetVericacionAsignasionCodRetencionOperationCompleted
            End If
            Me.InvokeAsync("GetVericacionAsignasionCodRetencion", New Object() {CodRetencion}, Me.GetVericacionAsignasionCodRetencionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Unsubscribed completions, including failures, are dropped for this check too.
        ''' </summary>
        Private Sub OnGetVericacionAsignasionCodRetencionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVericacionAsignasionCodRetencionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVericacionAsignasionCodRetencionCompleted(Me, New GetVericacionAsignasionCodRetencionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lists withholding receipts available for refund. It takes no arguments and returns a
        ''' DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetComprobantesRetencionPorReintegro", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComprobantesRetencionPorReintegro() As System.Data.DataSet
            ' Zero-length argument array, as in the other no-parameter calls.
            Dim results() As Object = Me.Invoke("GetComprobantesRetencionPorReintegro", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetComprobantesRetencionPorReintegroAsync()
            Me.GetComprobantesRetencionPorReintegroAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate caching as the other operations.
        ''' </summary>
        Public Overloads Sub GetComprobantesRetencionPorReintegroAsync(ByVal userState As Object)
            If (Me.GetComprobantesRetencionPorReintegroOperationCompleted Is Nothing) Then
                Me.GetComprobantesRetencionPorReintegroOperationCompleted = AddressOf Me.OnGetComprobantesRetencionPorReintegroOperationCompleted
            End If
            Me.InvokeAsync("GetComprobantesRetencionPorReintegro", New Object(-1) {}, Me.GetComprobantesRetencionPorReintegroOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetComprobantesRetencionPorReintegroCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnGetComprobantesRetencionPorReintegroOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetComprobantesRetencionPorReintegroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetComprobantesRetencionPorReintegroCompleted(Me, New GetComprobantesRetencionPorReintegroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataTable of selected items plus the user name and returns the server's String
        ''' reply. XmlSerializer can only write a DataTable whose TableName is set, so an unnamed
        ''' table makes Invoke fail while building the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CrearSolicitudReintegroRetencionIVA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CrearSolicitudReintegroRetencionIVA(ByVal Datos As System.Data.DataTable, ByVal Usuario As String) As String
            ' Index 0 is the DataTable and index 1 is Usuario, matching the wrapped element order.
            Dim results() As Object = Me.Invoke("CrearSolicitudReintegroRetencionIVA", New Object() {Datos, Usuario})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub CrearSolicitudReintegroRetencionIVAAsync(ByVal Datos As System.Data.DataTable, ByVal Usuario As String)
            Me.CrearSolicitudReintegroRetencionIVAAsync(Datos, Usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback delegate is created once per proxy instance and reused afterwards.
        ''' </summary>
        Public Overloads Sub CrearSolicitudReintegroRetencionIVAAsync(ByVal Datos As System.Data.DataTable, ByVal Usuario As String, ByVal userState As Object)
            If (Me.CrearSolicitudReintegroRetencionIVAOperationCompleted Is Nothing) Then
                Me.CrearSolicitudReintegroRetencionIVAOperationCompleted = AddressOf Me.OnCrearSolicitudReintegroRetencionIVAOperationCompleted
            End If
            Me.InvokeAsync("CrearSolicitudReintegroRetencionIVA", New Object() {Datos, Usuario}, Me.CrearSolicitudReintegroRetencionIVAOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The reply string reaches subscribers through
        ''' CrearSolicitudReintegroRetencionIVACompletedEventArgs.
        ''' </summary>
        Private Sub OnCrearSolicitudReintegroRetencionIVAOperationCompleted(ByVal arg As Object)
            If (Not (Me.CrearSolicitudReintegroRetencionIVACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CrearSolicitudReintegroRetencionIVACompleted(Me, New CrearSolicitudReintegroRetencionIVACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same two inputs as the create request, a DataTable and a user name. The same
        ''' TableName requirement applies when the table is serialized.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/AnularSolicitudReintegroRetencionIVA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AnularSolicitudReintegroRetencionIVA(ByVal Datos As System.Data.DataTable, ByVal Usuario As String) As String
            ' Blocks until the server replies and returns its String result, or Nothing when the
            ' response has no value.
            Dim results() As Object = Me.Invoke("AnularSolicitudReintegroRetencionIVA", New Object() {Datos, Usuario})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the table and user name with Nothing as userState.
        ''' </summary>
        Public Overloads Sub AnularSolicitudReintegroRetencionIVAAsync(ByVal Datos As System.Data.DataTable, ByVal Usuario As String)
            Me.AnularSolicitudReintegroRetencionIVAAsync(Datos, Usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the callback on first use, then queues the cancel request without blocking.
        ''' </summary>
        Public Overloads Sub AnularSolicitudReintegroRetencionIVAAsync(ByVal Datos As System.Data.DataTable, ByVal Usuario As String, ByVal userState As Object)
            If (Me.AnularSolicitudReintegroRetencionIVAOperationCompleted Is Nothing) Then
                Me.AnularSolicitudReintegroRetencionIVAOperationCompleted = AddressOf Me.OnAnularSolicitudReintegroRetencionIVAOperationCompleted
            End If
            ' The parameter order is the same as the create request: DataTable first, user name
            ' second.
            Me.InvokeAsync("AnularSolicitudReintegroRetencionIVA", New Object() {Datos, Usuario}, Me.AnularSolicitudReintegroRetencionIVAOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
