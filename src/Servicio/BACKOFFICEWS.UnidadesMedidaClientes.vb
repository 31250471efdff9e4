' Acts as a SOAP-over-HTTP client for a back-office web service, covering units of measure and
' their groups, customers and their addresses, customer types, and a supplier lookup. Each
' operation has a blocking function and Async overloads. The blocking function calls Invoke and
' casts the first returned element. The Async overloads call InvokeAsync with a callback delegate
' that is created on first use, and that callback wraps the framework's InvokeCompletedEventArgs
' in an operation-specific args object and raises the matching Completed event. The operation name
' string passed to Invoke and InvokeAsync picks the SOAP metadata of the class member with that
' exact name, so names, parameter order and types must stay in step with those signatures. The
' only state shared across calls is the per-operation delegate fields and the event handler lists.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
Partial Public Class BACKOFFICEWS
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Starts the GetGruposUnidadesMedida request without blocking. The name string makes
    ''' InvokeAsync read the SOAP attributes of the member with that exact name, so renaming either
    ''' one breaks the lookup. userState is never inspected here; it comes back untouched in the
    ''' completed event so a caller can match replies to requests.
    ''' </summary>
    Public Overloads Sub GetGruposUnidadesMedidaAsync(ByVal userState As Object)
        ' The callback delegate is built only on the first call and stored in the field, so every
        ' later call of this operation reuses the same instance.
        If (Me.GetGruposUnidadesMedidaOperationCompleted Is Nothing) Then
            Me.GetGruposUnidadesMedidaOperationCompleted = AddressOf Me.OnGetGruposUnidadesMedidaOperationCompleted
        End If
        ' New Object(-1) {} is an empty array (upper bound -1), so the request body carries no
        ' parameters. The framework posts the callback to the synchronization context captured
        ' when the call started, so in a UI app the handlers normally run on the thread that made
        ' the call.
        Me.InvokeAsync("GetGruposUnidadesMedida", New Object(-1) {}, Me.GetGruposUnidadesMedidaOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' arg is the InvokeCompletedEventArgs that InvokeAsync hands to its callback, which is why the
    ''' CType below is not checked first.
    ''' </summary>
    Private Sub OnGetGruposUnidadesMedidaOperationCompleted(ByVal arg As Object)
        ' The implicit backing field of the event is Nothing while no handler is attached; in that
        ' case the reply, including any error, is dropped without notice.
        If (Not (Me.GetGruposUnidadesMedidaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A SOAP fault or transport failure is not thrown on this path; it arrives in
            ' invokeArgs.Error and is passed on with Cancelled and UserState exactly as received.
            RaiseEvent GetGruposUnidadesMedidaCompleted(Me, New GetGruposUnidadesMedidaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The SOAP action and both namespaces must match the service contract exactly, or the server
    ''' cannot route or bind the message. Literal use with Wrapped style means the request is one
    ''' element named after the operation with each parameter as a child, and the reply wraps the
    ''' return value the same way.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGruposUnidadesMedidaAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetGruposUnidadesMedidaAll() As System.Data.DataSet
        ' Invoke blocks until the HTTP reply is read. A SOAP fault surfaces as a SoapException and
        ' a network failure as a WebException, and both propagate to the caller unhandled.
        Dim results() As Object = Me.Invoke("GetGruposUnidadesMedidaAll", New Object(-1) {})
        ' With the wrapped style the single return value is element 0 of the results array; the
        ' DataSet is rebuilt from the XML the service returned.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so handlers cannot tell overlapping calls of this operation
    ''' apart by state.
    ''' </summary>
    Public Overloads Sub GetGruposUnidadesMedidaAllAsync()
        Me.GetGruposUnidadesMedidaAllAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Follows the same lazy-delegate and InvokeAsync pattern as the other Async overloads, here
    ''' with an empty parameter array for GetGruposUnidadesMedidaAll.
    ''' </summary>
    Public Overloads Sub GetGruposUnidadesMedidaAllAsync(ByVal userState As Object)
        If (Me.GetGruposUnidadesMedidaAllOperationCompleted Is Nothing) Then
            Me.GetGruposUnidadesMedidaAllOperationCompleted = AddressOf Me.OnGetGruposUnidadesMedidaAllOperationCompleted
        End If
        Me.InvokeAsync("GetGruposUnidadesMedidaAll", New Object(-1) {}, Me.GetGruposUnidadesMedidaAllOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the GetGruposUnidadesMedidaAll reply is complete. If nobody subscribed to the
    ''' event, the reply is discarded.
    ''' </summary>
    Private Sub OnGetGruposUnidadesMedidaAllOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetGruposUnidadesMedidaAllCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetGruposUnidadesMedidaAllCompleted(Me, New GetGruposUnidadesMedidaAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Shares the namespace and binding style of the other operations; only the SOAP action
    ''' differs, and that value is what the server uses to pick the operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUnidadesMedida", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUnidadesMedida() As System.Data.DataSet
        ' Sends a request with no parameters and waits for the reply on the calling thread.
        Dim results() As Object = Me.Invoke("GetUnidadesMedida", New Object(-1) {})
        ' The cast assumes the service returns a DataSet-shaped element. A reply of any other type
        ' raises InvalidCastException here, not in Invoke.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    Public Overloads Sub GetUnidadesMedidaAsync()
        Me.GetUnidadesMedidaAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Non-blocking form of GetUnidadesMedida. The name string must be identical to the one the
    ''' blocking function uses, because both resolve to the same metadata.
    ''' </summary>
    Public Overloads Sub GetUnidadesMedidaAsync(ByVal userState As Object)
        If (Me.GetUnidadesMedidaOperationCompleted Is Nothing) Then
            Me.GetUnidadesMedidaOperationCompleted = AddressOf Me.OnGetUnidadesMedidaOperationCompleted
        End If
        Me.InvokeAsync("GetUnidadesMedida", New Object(-1) {}, Me.GetUnidadesMedidaOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Forwards the GetUnidadesMedida completion to subscribers through the operation-specific args
    ''' type.
    ''' </summary>
    Private Sub OnGetUnidadesMedidaOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUnidadesMedidaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUnidadesMedidaCompleted(Me, New GetUnidadesMedidaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUnidadesMedidaAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUnidadesMedidaAll() As System.Data.DataSet
        ' Same shape as GetUnidadesMedida but under its own SOAP action, so the server treats it
        ' as a separate operation.
        Dim results() As Object = Me.Invoke("GetUnidadesMedidaAll", New Object(-1) {})
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    Public Overloads Sub GetUnidadesMedidaAllAsync()
        Me.GetUnidadesMedidaAllAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' Each operation keeps its own delegate field, so concurrent calls of different operations
    ''' never share a callback.
    ''' </summary>
    Public Overloads Sub GetUnidadesMedidaAllAsync(ByVal userState As Object)
        If (Me.GetUnidadesMedidaAllOperationCompleted Is Nothing) Then
            Me.GetUnidadesMedidaAllOperationCompleted = AddressOf Me.OnGetUnidadesMedidaAllOperationCompleted
        End If
        Me.InvokeAsync("GetUnidadesMedidaAll", New Object(-1) {}, Me.GetUnidadesMedidaAllOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetUnidadesMedidaAllCompleted with the framework results passed through unchanged.
    ''' </summary>
    Private Sub OnGetUnidadesMedidaAllOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUnidadesMedidaAllCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUnidadesMedidaAllCompleted(Me, New GetUnidadesMedidaAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the listing calls, this operation returns a Boolean rather than a DataSet.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUndMedidaAsignado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUndMedidaAsignado(ByVal CodUndMed As String) As Boolean
        ' CodUndMed is placed positionally. A Nothing value is passed on to the serializer as is,
        ' with no check here.
        Dim results() As Object = Me.Invoke("GetUndMedidaAsignado", New Object() {CodUndMed})
        ' results(0) holds the Boolean read from the xsd:boolean reply element, boxed as Object;
        ' CType unboxes it through the runtime conversion.
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub GetUndMedidaAsignadoAsync(ByVal CodUndMed As String)
        ' Passes Nothing as userState; the caller gets no per-request token back in the event.
        Me.GetUndMedidaAsignadoAsync(CodUndMed, Nothing)
    End Sub
    
    Public Overloads Sub GetUndMedidaAsignadoAsync(ByVal CodUndMed As String, ByVal userState As Object)
        If (Me.GetUndMedidaAsignadoOperationCompleted Is Nothing) Then
            Me.GetUndMedidaAsignadoOperationCompleted = AddressOf Me.OnGetUndMedidaAsignadoOperationCompleted
        End If
        ' The single-element array must list CodUndMed in the same position as in the blocking
        ' call, because both are mapped through the same parameter metadata.
        Me.InvokeAsync("GetUndMedidaAsignado", New Object() {CodUndMed}, Me.GetUndMedidaAsignadoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUndMedidaAsignadoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUndMedidaAsignadoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Boolean result is carried inside invokeArgs.Results; the args class receives the
            ' whole array, not the unboxed value.
            RaiseEvent GetUndMedidaAsignadoCompleted(Me, New GetUndMedidaAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes six parameters and returns a String. The service alone decides what that string
    ''' contains.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateUnidadMedida", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateUpdateUnidadMedida(ByVal Codigo As String, ByVal Descripcion As String, ByVal FactorUM As Decimal, ByVal Bloqueado As Boolean, ByVal IDUsuario As String, ByVal CodProfit As String) As String
        ' The array order Codigo, Descripcion, FactorUM, Bloqueado, IDUsuario, CodProfit is mapped
        ' by position to the parameter elements. Swapping two String values still compiles but
        ' sends each value under the other's element name. FactorUM goes out as xsd:decimal in
        ' invariant format, so 1.5 is written as 1.5 even where the regional decimal separator is
        ' a comma.
        Dim results() As Object = Me.Invoke("CreateUpdateUnidadMedida", New Object() {Codigo, Descripcion, FactorUM, Bloqueado, IDUsuario, CodProfit})
        ' If the service returns a value that is not a string, the cast throws here.
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub CreateUpdateUnidadMedidaAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal FactorUM As Decimal, ByVal Bloqueado As Boolean, ByVal IDUsuario As String, ByVal CodProfit As String)
        ' Adds Nothing as the seventh argument to reach the overload that accepts a userState.
        Me.CreateUpdateUnidadMedidaAsync(Codigo, Descripcion, FactorUM, Bloqueado, IDUsuario, CodProfit, Nothing)
    End Sub
    
    Public Overloads Sub CreateUpdateUnidadMedidaAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal FactorUM As Decimal, ByVal Bloqueado As Boolean, ByVal IDUsuario As String, ByVal CodProfit As String, ByVal userState As Object)
        If (Me.CreateUpdateUnidadMedidaOperationCompleted Is Nothing) Then
            Me.CreateUpdateUnidadMedidaOperationCompleted = AddressOf Me.OnCreateUpdateUnidadMedidaOperationCompleted
        End If
        ' This array must keep the same six-value order as the blocking call; changing one without
        ' the other silently sends mismatched data from one of the two paths.
        Me.InvokeAsync("CreateUpdateUnidadMedida", New Object() {Codigo, Descripcion, FactorUM, Bloqueado, IDUsuario, CodProfit}, Me.CreateUpdateUnidadMedidaOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreateUpdateUnidadMedidaOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateUpdateUnidadMedidaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Any error raised by the create-or-update on the server arrives here in
            ' invokeArgs.Error rather than as an exception.
            RaiseEvent CreateUpdateUnidadMedidaCompleted(Me, New CreateUpdateUnidadMedidaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The code to delete is sent as one string parameter and the reply is a string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteUndMedida", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteUndMedida(ByVal CodUndMed As String) As String
        ' One-parameter request carrying CodUndMed, mapped by position like the other single-code
        ' operations.
        Dim results() As Object = Me.Invoke("DeleteUndMedida", New Object() {CodUndMed})
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub DeleteUndMedidaAsync(ByVal CodUndMed As String)
        Me.DeleteUndMedidaAsync(CodUndMed, Nothing)
    End Sub
    
    Public Overloads Sub DeleteUndMedidaAsync(ByVal CodUndMed As String, ByVal userState As Object)
        If (Me.DeleteUndMedidaOperationCompleted Is Nothing) Then
            Me.DeleteUndMedidaOperationCompleted = AddressOf Me.OnDeleteUndMedidaOperationCompleted
        End If
        ' Uses its own delegate field, so a pending delete does not interfere with other pending
        ' operations.
        Me.InvokeAsync("DeleteUndMedida", New Object() {CodUndMed}, Me.DeleteUndMedidaOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteUndMedidaOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteUndMedidaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Subscribers get the string reply through DeleteUndMedidaCompletedEventArgs.
            RaiseEvent DeleteUndMedidaCompleted(Me, New DeleteUndMedidaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Looks up data for a single customer code and returns it as a DataSet.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetClienteEstructura", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetClienteEstructura(ByVal CodCliente As String) As System.Data.DataSet
        ' CodCliente is the only element in the request body.
        Dim results() As Object = Me.Invoke("GetClienteEstructura", New Object() {CodCliente})
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    Public Overloads Sub GetClienteEstructuraAsync(ByVal CodCliente As String)
        Me.GetClienteEstructuraAsync(CodCliente, Nothing)
    End Sub
    
    Public Overloads Sub GetClienteEstructuraAsync(ByVal CodCliente As String, ByVal userState As Object)
        If (Me.GetClienteEstructuraOperationCompleted Is Nothing) Then
            Me.GetClienteEstructuraOperationCompleted = AddressOf Me.OnGetClienteEstructuraOperationCompleted
        End If
        ' Non-blocking customer lookup. Whatever userState the caller supplies comes back
        ' unchanged in GetClienteEstructuraCompleted.
        Me.InvokeAsync("GetClienteEstructura", New Object() {CodCliente}, Me.GetClienteEstructuraOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetClienteEstructuraOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetClienteEstructuraCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetClienteEstructuraCompleted(Me, New GetClienteEstructuraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the DataSet the service builds for the given customer code.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDireccionesClienteByCodCliente", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDireccionesClienteByCodCliente(ByVal CodCliente As String) As System.Data.DataSet
        ' Uses the same one-string-parameter request shape as GetClienteEstructura, under a
        ' different SOAP action.
        Dim results() As Object = Me.Invoke("GetDireccionesClienteByCodCliente", New Object() {CodCliente})
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    Public Overloads Sub GetDireccionesClienteByCodClienteAsync(ByVal CodCliente As String)
        Me.GetDireccionesClienteByCodClienteAsync(CodCliente, Nothing)
    End Sub
    
    Public Overloads Sub GetDireccionesClienteByCodClienteAsync(ByVal CodCliente As String, ByVal userState As Object)
        If (Me.GetDireccionesClienteByCodClienteOperationCompleted Is Nothing) Then
            Me.GetDireccionesClienteByCodClienteOperationCompleted = AddressOf Me.OnGetDireccionesClienteByCodClienteOperationCompleted
        End If
        ' The delegate field is set on the first call only; if it were recreated on every call,
        ' pending completions would still work but each call would allocate a new delegate.
        Me.InvokeAsync("GetDireccionesClienteByCodCliente", New Object() {CodCliente}, Me.GetDireccionesClienteByCodClienteOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDireccionesClienteByCodClienteOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDireccionesClienteByCodClienteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetDireccionesClienteByCodClienteCompleted(Me, New GetDireccionesClienteByCodClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends a whole DataSet as the request parameter. The DataSet is written as XML that includes
    ''' its schema, so the service can rebuild its tables and columns.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateClienteBackOffice", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateUpdateClienteBackOffice(ByVal DatosCliente As System.Data.DataSet) As String
        ' DatosCliente is placed as is; a Nothing value is left to the serializer and the service.
        Dim results() As Object = Me.Invoke("CreateUpdateClienteBackOffice", New Object() {DatosCliente})
        ' The string reply is returned as is, with no interpretation in this method.
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub CreateUpdateClienteBackOfficeAsync(ByVal DatosCliente As System.Data.DataSet)
        Me.CreateUpdateClienteBackOfficeAsync(DatosCliente, Nothing)
    End Sub
    
    Public Overloads Sub CreateUpdateClienteBackOfficeAsync(ByVal DatosCliente As System.Data.DataSet, ByVal userState As Object)
        If (Me.CreateUpdateClienteBackOfficeOperationCompleted Is Nothing) Then
            Me.CreateUpdateClienteBackOfficeOperationCompleted = AddressOf Me.OnCreateUpdateClienteBackOfficeOperationCompleted
        End If
        ' The same DataSet instance is handed to InvokeAsync and serialized by the framework for
        ' the outgoing request.
        Me.InvokeAsync("CreateUpdateClienteBackOffice", New Object() {DatosCliente}, Me.CreateUpdateClienteBackOfficeOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreateUpdateClienteBackOfficeOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateUpdateClienteBackOfficeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the create-or-update result, or its error, to subscribers of
            ' CreateUpdateClienteBackOfficeCompleted.
            RaiseEvent CreateUpdateClienteBackOfficeCompleted(Me, New CreateUpdateClienteBackOfficeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends Rif as the only parameter and returns a DataSet.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetClienteSelectRif", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetClienteSelectRif(ByVal Rif As String) As System.Data.DataSet
        ' Rif is placed positionally; any formatting or validation of the value is left to the
        ' service.
        Dim results() As Object = Me.Invoke("GetClienteSelectRif", New Object() {Rif})
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    Public Overloads Sub GetClienteSelectRifAsync(ByVal Rif As String)
        Me.GetClienteSelectRifAsync(Rif, Nothing)
    End Sub
    
    Public Overloads Sub GetClienteSelectRifAsync(ByVal Rif As String, ByVal userState As Object)
        If (Me.GetClienteSelectRifOperationCompleted Is Nothing) Then
            Me.GetClienteSelectRifOperationCompleted = AddressOf Me.OnGetClienteSelectRifOperationCompleted
        End If
        ' Non-blocking Rif lookup, following the same lazy-delegate pattern as the other
        ' operations.
        Me.InvokeAsync("GetClienteSelectRif", New Object() {Rif}, Me.GetClienteSelectRifOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetClienteSelectRifOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetClienteSelectRifCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetClienteSelectRifCompleted(Me, New GetClienteSelectRifCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Parameterless query that returns a DataSet.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetClienteSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetClienteSelectAll() As System.Data.DataSet
        ' The empty array means the request element has no child parameters.
        Dim results() As Object = Me.Invoke("GetClienteSelectAll", New Object(-1) {})
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    Public Overloads Sub GetClienteSelectAllAsync()
        Me.GetClienteSelectAllAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetClienteSelectAllAsync(ByVal userState As Object)
        If (Me.GetClienteSelectAllOperationCompleted Is Nothing) Then
            Me.GetClienteSelectAllOperationCompleted = AddressOf Me.OnGetClienteSelectAllOperationCompleted
        End If
        ' Like every Async overload, this returns as soon as the request is queued; the DataSet
        ' reaches the caller only through GetClienteSelectAllCompleted.
        Me.InvokeAsync("GetClienteSelectAll", New Object(-1) {}, Me.GetClienteSelectAllOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetClienteSelectAllOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetClienteSelectAllCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetClienteSelectAllCompleted(Me, New GetClienteSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Another parameterless query returning a DataSet, under its own SOAP action.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoClientes", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetListadoClientes() As System.Data.DataSet
        Dim results() As Object = Me.Invoke("GetListadoClientes", New Object(-1) {})
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    Public Overloads Sub GetListadoClientesAsync()
        Me.GetListadoClientesAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetListadoClientesAsync(ByVal userState As Object)
        If (Me.GetListadoClientesOperationCompleted Is Nothing) Then
            Me.GetListadoClientesOperationCompleted = AddressOf Me.OnGetListadoClientesOperationCompleted
        End If
        ' The completion is routed through the GetListadoClientesOperationCompleted field, which
        ' is assigned on the first call only.
        Me.InvokeAsync("GetListadoClientes", New Object(-1) {}, Me.GetListadoClientesOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetListadoClientesOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetListadoClientesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetListadoClientesCompleted(Me, New GetListadoClientesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Tipo is an Integer and is sent as an xsd:int element, so values outside the Int32 range
    ''' cannot be passed.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoClientesTipo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetListadoClientesTipo(ByVal Tipo As Integer) As System.Data.DataSet
        ' The Integer is boxed into the Object array; the serializer reads its type from the
        ' method signature, not from the boxed value.
        Dim results() As Object = Me.Invoke("GetListadoClientesTipo", New Object() {Tipo})
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    Public Overloads Sub GetListadoClientesTipoAsync(ByVal Tipo As Integer)
        Me.GetListadoClientesTipoAsync(Tipo, Nothing)
    End Sub
    
    Public Overloads Sub GetListadoClientesTipoAsync(ByVal Tipo As Integer, ByVal userState As Object)
        If (Me.GetListadoClientesTipoOperationCompleted Is Nothing) Then
            Me.GetListadoClientesTipoOperationCompleted = AddressOf Me.OnGetListadoClientesTipoOperationCompleted
        End If
        ' Non-blocking form of the Tipo-filtered listing. The boxed Tipo is kept in the array
        ' until the request is written.
        Me.InvokeAsync("GetListadoClientesTipo", New Object() {Tipo}, Me.GetListadoClientesTipoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetListadoClientesTipoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetListadoClientesTipoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises GetListadoClientesTipoCompleted with the framework results passed through
            ' unchanged.
            RaiseEvent GetListadoClientesTipoCompleted(Me, New GetListadoClientesTipoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Parameterless operation that returns a DataSet.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTipoClienteAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTipoClienteAll() As System.Data.DataSet
        Dim results() As Object = Me.Invoke("GetTipoClienteAll", New Object(-1) {})
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    Public Overloads Sub GetTipoClienteAllAsync()
        Me.GetTipoClienteAllAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetTipoClienteAllAsync(ByVal userState As Object)
        If (Me.GetTipoClienteAllOperationCompleted Is Nothing) Then
            Me.GetTipoClienteAllOperationCompleted = AddressOf Me.OnGetTipoClienteAllOperationCompleted
        End If
        ' Starts the request with an empty parameter array and the delegate stored for this
        ' operation.
        Me.InvokeAsync("GetTipoClienteAll", New Object(-1) {}, Me.GetTipoClienteAllOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetTipoClienteAllOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetTipoClienteAllCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetTipoClienteAllCompleted(Me, New GetTipoClienteAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Parameterless operation with its own SOAP action that returns a DataSet.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTipoClienteSelector", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTipoClienteSelector() As System.Data.DataSet
        Dim results() As Object = Me.Invoke("GetTipoClienteSelector", New Object(-1) {})
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    Public Overloads Sub GetTipoClienteSelectorAsync()
        Me.GetTipoClienteSelectorAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetTipoClienteSelectorAsync(ByVal userState As Object)
        If (Me.GetTipoClienteSelectorOperationCompleted Is Nothing) Then
            Me.GetTipoClienteSelectorOperationCompleted = AddressOf Me.OnGetTipoClienteSelectorOperationCompleted
        End If
        ' Uses the same lazy-delegate pattern; the reply is delivered through
        ' GetTipoClienteSelectorCompleted.
        Me.InvokeAsync("GetTipoClienteSelector", New Object(-1) {}, Me.GetTipoClienteSelectorOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetTipoClienteSelectorOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetTipoClienteSelectorCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' When no handler is attached, the result is discarded.
            RaiseEvent GetTipoClienteSelectorCompleted(Me, New GetTipoClienteSelectorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends a single code parameter and returns a DataSet.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetProveedorByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProveedorByCodigo(ByVal Codigo As String) As System.Data.DataSet
        ' Codigo fills the only slot of the parameter array.
        Dim results() As Object = Me.Invoke("GetProveedorByCodigo", New Object() {Codigo})
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    Public Overloads Sub GetProveedorByCodigoAsync(ByVal Codigo As String)
        ' Passes Nothing as userState, so handlers cannot tell overlapping calls of this operation
        ' apart by state.
        Me.GetProveedorByCodigoAsync(Codigo, Nothing)
    End Sub
    
    Public Overloads Sub GetProveedorByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
        If (Me.GetProveedorByCodigoOperationCompleted Is Nothing) Then
            Me.GetProveedorByCodigoOperationCompleted = AddressOf Me.OnGetProveedorByCodigoOperationCompleted
        End If
        ' The callback is the delegate stored in GetProveedorByCodigoOperationCompleted, assigned
        ' just above on the first call; it is invoked when the reply, a fault or a cancellation
        ' arrives.
        Me.InvokeAsync("GetProveedorByCodigo", New Object() {Codigo}, Me.GetProveedorByCodigoOperationCompleted, userState)
    End Sub
    
End Class
End Namespace
