' Wraps the operations of a remote SOAP web service as methods of a SoapHttpClientProtocol proxy,
' each offered in a blocking form and in an event-based asynchronous form. Each blocking method
' packs its arguments into an object array, passes it to Invoke under the operation name, and
' casts the first element of the returned array to its declared type. Each ...Async method stores
' a callback delegate in a per-operation field on first use, then gives the same name and argument
' array to InvokeAsync. When the call finishes, the base class calls that callback, which
' repackages the InvokeCompletedEventArgs as the operation's own completed-event arguments and
' raises the matching event only if a handler is attached. Besides the inherited connection
' settings such as the URL and timeout, the members share only those cached callback delegates.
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
        ''' Returns without waiting for the reply, and the outcome arrives later through
        ''' GetFidelizacionSelectAllCompleted. userState is handed back unchanged in the event
        ''' arguments, so a caller that starts several calls can match each result to its request.
        ''' </summary>
        Public Overloads Sub GetFidelizacionSelectAllAsync(ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call and kept in the field,
            ' so later calls reuse the same instance instead of creating a new delegate each time.
            If (Me.GetFidelizacionSelectAllOperationCompleted Is Nothing) Then
                Me.GetFidelizacionSelectAllOperationCompleted = AddressOf Me.OnGetFidelizacionSelectAllOperationCompleted
            End If
            ' New Object(-1) {} is a zero-length array, because an upper bound of -1 gives no
            ' elements, and it matches an operation with no parameters. The name string must equal
            ' a method on this proxy that carries the SOAP method attribute, because the base
            ' class finds the message layout by that name.
            Me.InvokeAsync("GetFidelizacionSelectAll", New Object(-1) {}, Me.GetFidelizacionSelectAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when the call ends, successfully or not. arg is always the
        ''' InvokeCompletedEventArgs that InvokeAsync hands to its callback, so the CType cast below
        ''' holds for every call routed here.
        ''' </summary>
        Private Sub OnGetFidelizacionSelectAllOperationCompleted(ByVal arg As Object)
            ' GetFidelizacionSelectAllCompletedEvent is the hidden backing field VB creates for
            ' the event. When it is Nothing, no handler is attached, and the result is dropped
            ' without building any event arguments.
            If (Not (Me.GetFidelizacionSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on as received. If the call
                ' failed, Error carries the exception rather than it being thrown here, so a
                ' handler must check Error before reading a result.
                RaiseEvent GetFidelizacionSelectAllCompleted(Me, New GetFidelizacionSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI is sent as the SOAPAction header, and the request and response namespaces
        ''' must match the service description exactly. Otherwise the server cannot map the message
        ''' to this operation and the call fails.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFidelizacionesActivasSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFidelizacionesActivasSelectAll() As System.Data.DataSet
            ' Invoke blocks the calling thread until the reply arrives or the inherited timeout
            ' runs out. A SOAP fault or transport failure surfaces here as an exception, not as a
            ' return value.
            Dim results() As Object = Me.Invoke("GetFidelizacionesActivasSelectAll", New Object(-1) {})
            ' results(0) holds the operation's return value. The DataSet is deserialized from the
            ' response XML, so edits to it stay in memory until sent back through an update call.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFidelizacionesActivasSelectAllAsync()
            ' Passes Nothing as userState, so a completed handler receives Nothing in UserState
            ' and cannot tell overlapping calls of this operation apart by it.
            Me.GetFidelizacionesActivasSelectAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetFidelizacionesActivasSelectAllAsync(ByVal userState As Object)
            ' Tested before assigning so that the field keeps one delegate instance across every
            ' asynchronous call of this operation.
            If (Me.GetFidelizacionesActivasSelectAllOperationCompleted Is Nothing) Then
                Me.GetFidelizacionesActivasSelectAllOperationCompleted = AddressOf Me.OnGetFidelizacionesActivasSelectAllOperationCompleted
            End If
            ' The argument array is empty because the operation sends no parameters. The cached
            ' delegate passed here is what the base class invokes on completion.
            Me.InvokeAsync("GetFidelizacionesActivasSelectAll", New Object(-1) {}, Me.GetFidelizacionesActivasSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFidelizacionesActivasSelectAllOperationCompleted(ByVal arg As Object)
            ' Only the event for this operation is raised. A handler attached to
            ' GetFidelizacionSelectAllCompleted never sees these results, even though both
            ' operations take no arguments and return a DataSet.
            If (Not (Me.GetFidelizacionesActivasSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFidelizacionesActivasSelectAllCompleted(Me, New GetFidelizacionesActivasSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Differs from GetFidelizacionesActivasSelectAll only in the operation name sent. Both
        ''' take no arguments and return a DataSet, so choosing the wrong one still compiles and
        ''' returns data of another query.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFidelizacionesActivasSelector", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFidelizacionesActivasSelector() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetFidelizacionesActivasSelector", New Object(-1) {})
            ' CType on a DataSet is a plain reference cast. If results(0) is Nothing, Nothing is
            ' returned, so callers should test for it before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFidelizacionesActivasSelectorAsync()
            Me.GetFidelizacionesActivasSelectorAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetFidelizacionesActivasSelectorAsync(ByVal userState As Object)
            ' Same lazy setup as the other operations: the delegate field is filled once here and
            ' reused by later calls.
            If (Me.GetFidelizacionesActivasSelectorOperationCompleted Is Nothing) Then
                Me.GetFidelizacionesActivasSelectorOperationCompleted = AddressOf Me.OnGetFidelizacionesActivasSelectorOperationCompleted
            End If
            Me.InvokeAsync("GetFidelizacionesActivasSelector", New Object(-1) {}, Me.GetFidelizacionesActivasSelectorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFidelizacionesActivasSelectorOperationCompleted(ByVal arg As Object)
            ' With no handler on GetFidelizacionesActivasSelectorCompleted, a finished call has no
            ' visible effect, including a failure held in its Error.
            If (Not (Me.GetFidelizacionesActivasSelectorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFidelizacionesActivasSelectorCompleted(Me, New GetFidelizacionesActivasSelectorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another parameterless DataSet query. The operation name string in Invoke and InvokeAsync
        ''' must stay identical to the method name, or the base class cannot find the method's SOAP
        ''' metadata.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFidelizacionSelectAllBuscador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFidelizacionSelectAllBuscador() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetFidelizacionSelectAllBuscador", New Object(-1) {})
            ' The returned DataSet is a fresh object built for each call. Two calls never share
            ' tables, so one call's result can be changed without affecting another's.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFidelizacionSelectAllBuscadorAsync()
            Me.GetFidelizacionSelectAllBuscadorAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetFidelizacionSelectAllBuscadorAsync(ByVal userState As Object)
            If (Me.GetFidelizacionSelectAllBuscadorOperationCompleted Is Nothing) Then
                ' The cached delegate points at
                ' OnGetFidelizacionSelectAllBuscadorOperationCompleted. Wiring it to another
                ' operation's callback would raise the wrong event with the wrong argument type.
                Me.GetFidelizacionSelectAllBuscadorOperationCompleted = AddressOf Me.OnGetFidelizacionSelectAllBuscadorOperationCompleted
            End If
            Me.InvokeAsync("GetFidelizacionSelectAllBuscador", New Object(-1) {}, Me.GetFidelizacionSelectAllBuscadorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFidelizacionSelectAllBuscadorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFidelizacionSelectAllBuscadorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFidelizacionSelectAllBuscadorCompleted(Me, New GetFidelizacionSelectAllBuscadorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' In the wrapped literal style, the request is one element named after the operation, with
        ''' one child element per parameter named after that parameter. Renaming Codigo therefore
        ''' changes the XML sent to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFidelizacionSelectByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFidelizacionSelectByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' Each value's position in the array must match its parameter position in the
            ' signature, because the base class pairs values with parameter elements by index.
            Dim results() As Object = Me.Invoke("GetFidelizacionSelectByCodigo", New Object() {Codigo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFidelizacionSelectByCodigoAsync(ByVal Codigo As String)
            ' Forwards to the full overload with Nothing as userState, so UserState in the
            ' completed event is Nothing.
            Me.GetFidelizacionSelectByCodigoAsync(Codigo, Nothing)
        End Sub
        
        Public Overloads Sub GetFidelizacionSelectByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetFidelizacionSelectByCodigoOperationCompleted Is Nothing) Then
                Me.GetFidelizacionSelectByCodigoOperationCompleted = AddressOf Me.OnGetFidelizacionSelectByCodigoOperationCompleted
            End If
            ' The argument array is built the same way as in the blocking form. Both paths must
            ' keep Codigo in the same single slot.
            Me.InvokeAsync("GetFidelizacionSelectByCodigo", New Object() {Codigo}, Me.GetFidelizacionSelectByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFidelizacionSelectByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFidelizacionSelectByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments get the raw Results array. Results(0) holds the DataSet only
                ' when Error is Nothing and Cancelled is False.
                RaiseEvent GetFidelizacionSelectByCodigoCompleted(Me, New GetFidelizacionSelectByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet parameter is serialized to XML with its schema and data. The server receives
        ''' the table and column names exactly as the caller built them, so the caller must shape
        ''' the DataSet the way the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateOrUpdateFidelizacion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateOrUpdateFidelizacion(ByVal DatosFidelizacion As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("CreateOrUpdateFidelizacion", New Object() {DatosFidelizacion})
            ' The reply is a single string whose meaning is set by the service. It is returned as
            ' is, without any check.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateOrUpdateFidelizacionAsync(ByVal DatosFidelizacion As System.Data.DataSet)
            Me.CreateOrUpdateFidelizacionAsync(DatosFidelizacion, Nothing)
        End Sub
        
        Public Overloads Sub CreateOrUpdateFidelizacionAsync(ByVal DatosFidelizacion As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateOrUpdateFidelizacionOperationCompleted Is Nothing) Then
                Me.CreateOrUpdateFidelizacionOperationCompleted = AddressOf Me.OnCreateOrUpdateFidelizacionOperationCompleted
            End If
            ' The DataSet reference goes into the array as it is. Changing the DataSet before
            ' serialization starts could alter what is sent, so callers should leave it untouched
            ' until the completed event fires.
            Me.InvokeAsync("CreateOrUpdateFidelizacion", New Object() {DatosFidelizacion}, Me.CreateOrUpdateFidelizacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateOrUpdateFidelizacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateOrUpdateFidelizacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateOrUpdateFidelizacionCompleted(Me, New CreateOrUpdateFidelizacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless query returning a DataSet; it follows the same Invoke, cast and return
        ''' pattern as the other queries.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetWalletAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWalletAll() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetWalletAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetWalletAllAsync()
            Me.GetWalletAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetWalletAllAsync(ByVal userState As Object)
            ' Lazily caches the completion delegate for GetWalletAll. Each operation has its own
            ' field, so the callbacks never mix.
            If (Me.GetWalletAllOperationCompleted Is Nothing) Then
                Me.GetWalletAllOperationCompleted = AddressOf Me.OnGetWalletAllOperationCompleted
            End If
            Me.InvokeAsync("GetWalletAll", New Object(-1) {}, Me.GetWalletAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetWalletAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWalletAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWalletAllCompleted(Me, New GetWalletAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CodWallet becomes the single child element of the request. As with every wrapped
        ''' parameter, its name is part of the message format.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetWalletSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWalletSelect(ByVal CodWallet As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetWalletSelect", New Object() {CodWallet})
            ' If the service finds no matching wallet, what arrives depends on the server. A
            ' DataSet with empty tables or Nothing are both possible from this cast, so check
            ' both.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetWalletSelectAsync(ByVal CodWallet As String)
            Me.GetWalletSelectAsync(CodWallet, Nothing)
        End Sub
        
        Public Overloads Sub GetWalletSelectAsync(ByVal CodWallet As String, ByVal userState As Object)
            If (Me.GetWalletSelectOperationCompleted Is Nothing) Then
                Me.GetWalletSelectOperationCompleted = AddressOf Me.OnGetWalletSelectOperationCompleted
            End If
            ' Same single-element array as the blocking form, sent under the same operation name.
            Me.InvokeAsync("GetWalletSelect", New Object() {CodWallet}, Me.GetWalletSelectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetWalletSelectOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWalletSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWalletSelectCompleted(Me, New GetWalletSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two parameters go out in signature order: DatosWallet as an XML DataSet, then IdUsuario
        ''' as a string element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateWallet(ByVal DatosWallet As System.Data.DataSet, ByVal IdUsuario As String) As String
            ' The order DatosWallet, IdUsuario must match the signature. Swapping them would pair
            ' each value with the other parameter's element.
            Dim results() As Object = Me.Invoke("CreateUpdateWallet", New Object() {DatosWallet, IdUsuario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateUpdateWalletAsync(ByVal DatosWallet As System.Data.DataSet, ByVal IdUsuario As String)
            Me.CreateUpdateWalletAsync(DatosWallet, IdUsuario, Nothing)
        End Sub
        
        Public Overloads Sub CreateUpdateWalletAsync(ByVal DatosWallet As System.Data.DataSet, ByVal IdUsuario As String, ByVal userState As Object)
            If (Me.CreateUpdateWalletOperationCompleted Is Nothing) Then
                Me.CreateUpdateWalletOperationCompleted = AddressOf Me.OnCreateUpdateWalletOperationCompleted
            End If
            ' Both the DataSet and the user id are captured in the array now. The reply string
            ' arrives in Results(0) of CreateUpdateWalletCompleted.
            Me.InvokeAsync("CreateUpdateWallet", New Object() {DatosWallet, IdUsuario}, Me.CreateUpdateWalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateWalletOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateWalletCompleted(Me, New CreateUpdateWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteWallet(ByVal CodWallet As String) As String
            ' Returns the service's reply string unchanged. Nothing here interprets it, so success
            ' or failure has to be read from its content by the caller.
            Dim results() As Object = Me.Invoke("DeleteWallet", New Object() {CodWallet})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteWalletAsync(ByVal CodWallet As String)
            Me.DeleteWalletAsync(CodWallet, Nothing)
        End Sub
        
        Public Overloads Sub DeleteWalletAsync(ByVal CodWallet As String, ByVal userState As Object)
            If (Me.DeleteWalletOperationCompleted Is Nothing) Then
                Me.DeleteWalletOperationCompleted = AddressOf Me.OnDeleteWalletOperationCompleted
            End If
            ' The asynchronous delete follows the same path as the other operations. The caller
            ' learns of completion only through DeleteWalletCompleted.
            Me.InvokeAsync("DeleteWallet", New Object() {CodWallet}, Me.DeleteWalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteWalletOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteWalletCompleted(Me, New DeleteWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments despite its name, so which rows come back is decided entirely by the
        ''' service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCobroByWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCobroByWallet() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetCobroByWallet", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCobroByWalletAsync()
            Me.GetCobroByWalletAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetCobroByWalletAsync(ByVal userState As Object)
            If (Me.GetCobroByWalletOperationCompleted Is Nothing) Then
                Me.GetCobroByWalletOperationCompleted = AddressOf Me.OnGetCobroByWalletOperationCompleted
            End If
            ' Empty argument array, matching the blocking GetCobroByWallet.
            Me.InvokeAsync("GetCobroByWallet", New Object(-1) {}, Me.GetCobroByWalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCobroByWalletOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCobroByWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCobroByWalletCompleted(Me, New GetCobroByWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The four values go out in signature order. Saldo and SaldoUsd are Decimal and travel as
        ''' xs:decimal text, so an amount such as 1234.56 arrives exactly rather than as a binary
        ''' floating-point approximation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateSaldoWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSaldoWallet(ByVal CodWallet As String, ByVal CodCliente As String, ByVal Saldo As Decimal, ByVal SaldoUsd As Decimal) As String
            ' The two Decimal values are boxed into the object array. Their types must stay
            ' Decimal, because the serializer writes each value according to the parameter type
            ' declared in the signature.
            Dim results() As Object = Me.Invoke("UpdateSaldoWallet", New Object() {CodWallet, CodCliente, Saldo, SaldoUsd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateSaldoWalletAsync(ByVal CodWallet As String, ByVal CodCliente As String, ByVal Saldo As Decimal, ByVal SaldoUsd As Decimal)
            Me.UpdateSaldoWalletAsync(CodWallet, CodCliente, Saldo, SaldoUsd, Nothing)
        End Sub
        
        Public Overloads Sub UpdateSaldoWalletAsync(ByVal CodWallet As String, ByVal CodCliente As String, ByVal Saldo As Decimal, ByVal SaldoUsd As Decimal, ByVal userState As Object)
            If (Me.UpdateSaldoWalletOperationCompleted Is Nothing) Then
                Me.UpdateSaldoWalletOperationCompleted = AddressOf Me.OnUpdateSaldoWalletOperationCompleted
            End If
            ' The four-element array must keep the order CodWallet, CodCliente, Saldo, SaldoUsd
            ' that the blocking method uses.
            Me.InvokeAsync("UpdateSaldoWallet", New Object() {CodWallet, CodCliente, Saldo, SaldoUsd}, Me.UpdateSaldoWalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSaldoWalletOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateSaldoWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateSaldoWalletCompleted(Me, New UpdateSaldoWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CodCaja is the only input, and the result comes back as a DataSet built from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCaja_FormaPagoWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCaja_FormaPagoWallet(ByVal CodCaja As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetCaja_FormaPagoWallet", New Object() {CodCaja})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCaja_FormaPagoWalletAsync(ByVal CodCaja As String)
            Me.GetCaja_FormaPagoWalletAsync(CodCaja, Nothing)
        End Sub
        
        Public Overloads Sub GetCaja_FormaPagoWalletAsync(ByVal CodCaja As String, ByVal userState As Object)
            If (Me.GetCaja_FormaPagoWalletOperationCompleted Is Nothing) Then
                Me.GetCaja_FormaPagoWalletOperationCompleted = AddressOf Me.OnGetCaja_FormaPagoWalletOperationCompleted
            End If
            ' Sends CodCaja as the single wrapped parameter, with the completion routed to
            ' OnGetCaja_FormaPagoWalletOperationCompleted.
            Me.InvokeAsync("GetCaja_FormaPagoWallet", New Object() {CodCaja}, Me.GetCaja_FormaPagoWalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCaja_FormaPagoWalletOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCaja_FormaPagoWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCaja_FormaPagoWalletCompleted(Me, New GetCaja_FormaPagoWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here that returns a Boolean. The reply element is deserialized to a
        ''' Boolean before it reaches results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetWalletVerifyExists", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWalletVerifyExists(ByVal CodWallet As String) As Boolean
            Dim results() As Object = Me.Invoke("GetWalletVerifyExists", New Object() {CodWallet})
            ' CType unboxes the value. By VB conversion rules, a Nothing in results(0) would
            ' become False, so a missing value and a reply of "does not exist" look the same.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetWalletVerifyExistsAsync(ByVal CodWallet As String)
            Me.GetWalletVerifyExistsAsync(CodWallet, Nothing)
        End Sub
        
        Public Overloads Sub GetWalletVerifyExistsAsync(ByVal CodWallet As String, ByVal userState As Object)
            If (Me.GetWalletVerifyExistsOperationCompleted Is Nothing) Then
                Me.GetWalletVerifyExistsOperationCompleted = AddressOf Me.OnGetWalletVerifyExistsOperationCompleted
            End If
            ' The result reaches handlers as Results(0) of GetWalletVerifyExistsCompleted, still
            ' boxed as Object.
            Me.InvokeAsync("GetWalletVerifyExists", New Object() {CodWallet}, Me.GetWalletVerifyExistsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetWalletVerifyExistsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetWalletVerifyExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWalletVerifyExistsCompleted(Me, New GetWalletVerifyExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven parameters go out in signature order. FechaVencimiento is written as xs:dateTime,
        ''' and its DateTimeKind affects whether a UTC marker or local offset is included. Two
        ''' callers passing the same clock time with different Kinds can therefore send different
        ''' instants.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateRecargaWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateRecargaWallet(ByVal CodWallet As String, ByVal CodCliente As String, ByVal Monto As Decimal, ByVal MontoUsd As Decimal, ByVal FechaVencimiento As Date, ByVal Comentario As String, ByVal IdUsuario As String) As String
            ' Array order must match the signature: CodWallet, CodCliente, Monto, MontoUsd,
            ' FechaVencimiento, Comentario, IdUsuario. The base class pairs values with parameter
            ' elements by index.
            Dim results() As Object = Me.Invoke("UpdateRecargaWallet", New Object() {CodWallet, CodCliente, Monto, MontoUsd, FechaVencimiento, Comentario, IdUsuario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateRecargaWalletAsync(ByVal CodWallet As String, ByVal CodCliente As String, ByVal Monto As Decimal, ByVal MontoUsd As Decimal, ByVal FechaVencimiento As Date, ByVal Comentario As String, ByVal IdUsuario As String)
            Me.UpdateRecargaWalletAsync(CodWallet, CodCliente, Monto, MontoUsd, FechaVencimiento, Comentario, IdUsuario, Nothing)
        End Sub
        
        Public Overloads Sub UpdateRecargaWalletAsync(ByVal CodWallet As String, ByVal CodCliente As String, ByVal Monto As Decimal, ByVal MontoUsd As Decimal, ByVal FechaVencimiento As Date, ByVal Comentario As String, ByVal IdUsuario As String, ByVal userState As Object)
            If (Me.UpdateRecargaWalletOperationCompleted Is Nothing) Then
                Me.UpdateRecargaWalletOperationCompleted = AddressOf Me.OnUpdateRecargaWalletOperationCompleted
            End If
            ' The asynchronous form builds the identical seven-element array, so both paths send
            ' the same message for the same arguments.
            Me.InvokeAsync("UpdateRecargaWallet", New Object() {CodWallet, CodCliente, Monto, MontoUsd, FechaVencimiento, Comentario, IdUsuario}, Me.UpdateRecargaWalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateRecargaWalletOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateRecargaWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateRecargaWalletCompleted(Me, New UpdateRecargaWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has exactly the same signature as UpdateRecargaWallet, so only the operation name tells
        ''' them apart. Calling the wrong one compiles and sends the same values to the other
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateDebitoWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDebitoWallet(ByVal CodWallet As String, ByVal CodCliente As String, ByVal Monto As Decimal, ByVal MontoUsd As Decimal, ByVal FechaVencimiento As Date, ByVal Comentario As String, ByVal IdUsuario As String) As String
            ' Monto and MontoUsd are boxed Decimals sent as xs:decimal. Whether the amounts add to
            ' or subtract from the balance is decided by the server, not by the sign here.
            Dim results() As Object = Me.Invoke("UpdateDebitoWallet", New Object() {CodWallet, CodCliente, Monto, MontoUsd, FechaVencimiento, Comentario, IdUsuario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateDebitoWalletAsync(ByVal CodWallet As String, ByVal CodCliente As String, ByVal Monto As Decimal, ByVal MontoUsd As Decimal, ByVal FechaVencimiento As Date, ByVal Comentario As String, ByVal IdUsuario As String)
            Me.UpdateDebitoWalletAsync(CodWallet, CodCliente, Monto, MontoUsd, FechaVencimiento, Comentario, IdUsuario, Nothing)
        End Sub
        
        Public Overloads Sub UpdateDebitoWalletAsync(ByVal CodWallet As String, ByVal CodCliente As String, ByVal Monto As Decimal, ByVal MontoUsd As Decimal, ByVal FechaVencimiento As Date, ByVal Comentario As String, ByVal IdUsuario As String, ByVal userState As Object)
            If (Me.UpdateDebitoWalletOperationCompleted Is Nothing) Then
                Me.UpdateDebitoWalletOperationCompleted = AddressOf Me.OnUpdateDebitoWalletOperationCompleted
            End If
            ' Completion goes to the cached OnUpdateDebitoWalletOperationCompleted delegate, which
            ' raises UpdateDebitoWalletCompleted only when a handler is attached.
            Me.InvokeAsync("UpdateDebitoWallet", New Object() {CodWallet, CodCliente, Monto, MontoUsd, FechaVencimiento, Comentario, IdUsuario}, Me.UpdateDebitoWalletOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
