Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The attribute fixes the wire contract for this call: the SOAPAction header, the XML
        ''' namespace of the request and response wrapper elements, literal encoding, and wrapped
        ''' style, in which all arguments travel inside one element named after the operation. If
        ''' any of these strings stops matching the service, the server rejects or misroutes the
        ''' request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetMarcaAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetMarcaAll() As System.Data.DataSet
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' equal the method name exactly. New Object(-1) {} is a zero-length argument array
            ' because the operation takes no parameters. The call blocks until the response
            ' arrives, and a SOAP fault surfaces here as an exception.
            Dim results() As Object = Me.Invoke("GetMarcaAll", New Object(-1) {})
            ' Element 0 of the returned array holds the operation's return value. CType throws
            ' InvalidCastException if that value is not a DataSet, and a Nothing element passes
            ' through as Nothing, so callers should test the result before reading its tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This overload starts the same call with Nothing as user state, so the completion event
        ''' carries no state to tell it apart from other stateless calls.
        ''' </summary>
        Public Overloads Sub GetMarcaAllAsync()
            Me.GetMarcaAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking; the result arrives through the GetMarcaAllCompleted
        ''' event, not a return value. A non-Nothing userState identifies this call in that event,
        ''' and the base class rejects a userState that is still in use by a call in flight.
        ''' </summary>
        Public Overloads Sub GetMarcaAllAsync(ByVal userState As Object)
            ' The callback delegate is built only on the first asynchronous call, and every later
            ' call on this proxy instance reuses the same delegate.
            If (Me.GetMarcaAllOperationCompleted Is Nothing) Then
                Me.GetMarcaAllOperationCompleted = AddressOf Me.OnGetMarcaAllOperationCompleted
            End If
            ' InvokeAsync sends the request and later hands an InvokeCompletedEventArgs to the
            ' callback through the synchronization context captured when the call starts. In a UI
            ' application, the completion therefore runs on the thread that started the call.
            Me.InvokeAsync("GetMarcaAll", New Object(-1) {}, Me.GetMarcaAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion object and turns it into the event specific to this
        ''' operation.
        ''' </summary>
        Private Sub OnGetMarcaAllOperationCompleted(ByVal arg As Object)
            ' GetMarcaAllCompletedEvent is the implicit backing delegate of the
            ' GetMarcaAllCompleted event and is Nothing while no handler is attached. In that case
            ' the result, including any error, is dropped without notice.
            If (Not (Me.GetMarcaAllCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing an InvokeCompletedEventArgs to this
                ' callback; any other object would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. The event is
                ' raised even when the call failed, so handlers must check Error and Cancelled
                ' before using the result.
                RaiseEvent GetMarcaAllCompleted(Me, New GetMarcaAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same literal, wrapped binding under its own SOAPAction; the operation takes no arguments
        ''' and returns one string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetNextDepartamentoNumber", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetNextDepartamentoNumber() As String
            ' A blocking call with an empty argument array; the name string must equal the method
            ' name for Invoke to find the attribute above.
            Dim results() As Object = Me.Invoke("GetNextDepartamentoNumber", New Object(-1) {})
            ' CType leaves a Nothing value as Nothing rather than turning it into an empty string,
            ' so callers must handle both cases.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub GetNextDepartamentoNumberAsync()
            Me.GetNextDepartamentoNumberAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the string result reaches GetNextDepartamentoNumberCompleted handlers
        ''' instead of the caller.
        ''' </summary>
        Public Overloads Sub GetNextDepartamentoNumberAsync(ByVal userState As Object)
            ' Each operation keeps its own callback field, so this completion goes only to its own
            ' event and never to another operation's handlers.
            If (Me.GetNextDepartamentoNumberOperationCompleted Is Nothing) Then
                Me.GetNextDepartamentoNumberOperationCompleted = AddressOf Me.OnGetNextDepartamentoNumberOperationCompleted
            End If
            Me.InvokeAsync("GetNextDepartamentoNumber", New Object(-1) {}, Me.GetNextDepartamentoNumberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the generic completion into GetNextDepartamentoNumberCompletedEventArgs. When
        ''' no handler is attached, the returned string is discarded.
        ''' </summary>
        Private Sub OnGetNextDepartamentoNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextDepartamentoNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextDepartamentoNumberCompleted(Me, New GetNextDepartamentoNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped style uses parameter names as XML element names, so CodDepartamento is sent as
        ''' an element with that name. Renaming the parameter changes the message the service
        ''' receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetDepartamentoSelect", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDepartamentoSelect(ByVal CodDepartamento As String) As System.Data.DataSet
            ' The single code is placed in the argument array in the same position as in the
            ' signature, which is where Invoke expects to find it.
            Dim results() As Object = Me.Invoke("GetDepartamentoSelect", New Object() {CodDepartamento})
            ' The DataSet is returned as deserialized; a Nothing result passes through as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetDepartamentoSelectAsync(ByVal CodDepartamento As String)
            Me.GetDepartamentoSelectAsync(CodDepartamento, Nothing)
        End Sub
        
        ''' <summary>
        ''' The code is captured in the argument array when the call starts, so later changes to the
        ''' caller's variable do not affect the request.
        ''' </summary>
        Public Overloads Sub GetDepartamentoSelectAsync(ByVal CodDepartamento As String, ByVal userState As Object)
            If (Me.GetDepartamentoSelectOperationCompleted Is Nothing) Then
                Me.GetDepartamentoSelectOperationCompleted = AddressOf Me.OnGetDepartamentoSelectOperationCompleted
            End If
            Me.InvokeAsync("GetDepartamentoSelect", New Object() {CodDepartamento}, Me.GetDepartamentoSelectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for GetDepartamentoSelectCompleted; a failed lookup is reported through
        ''' the Error property and does not throw on this path.
        ''' </summary>
        Private Sub OnGetDepartamentoSelectOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDepartamentoSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDepartamentoSelectCompleted(Me, New GetDepartamentoSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless operation that returns a DataSet under its own SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetDepartamentoSelectAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDepartamentoSelectAll() As System.Data.DataSet
            ' A blocking call with a zero-length argument array.
            Dim results() As Object = Me.Invoke("GetDepartamentoSelectAll", New Object(-1) {})
            ' The same casting rule as the other DataSet calls applies: a wrong type throws, and
            ' Nothing passes through.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetDepartamentoSelectAllAsync()
            Me.GetDepartamentoSelectAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form. Two calls in flight at the same time need distinct userState values,
        ''' or Nothing, to be accepted.
        ''' </summary>
        Public Overloads Sub GetDepartamentoSelectAllAsync(ByVal userState As Object)
            If (Me.GetDepartamentoSelectAllOperationCompleted Is Nothing) Then
                Me.GetDepartamentoSelectAllOperationCompleted = AddressOf Me.OnGetDepartamentoSelectAllOperationCompleted
            End If
            Me.InvokeAsync("GetDepartamentoSelectAll", New Object(-1) {}, Me.GetDepartamentoSelectAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the completion to GetDepartamentoSelectAllCompleted only if a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnGetDepartamentoSelectAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDepartamentoSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDepartamentoSelectAllCompleted(Me, New GetDepartamentoSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation takes one code and returns a string reply from the service. This proxy
        ''' does not interpret the reply, so callers decide what counts as success.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/DeleteDepartamento", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DeleteDepartamento(ByVal CodDepartamento As String) As String
            ' Sends the code as the only wrapped argument; a SOAP fault from the service becomes
            ' an exception here.
            Dim results() As Object = Me.Invoke("DeleteDepartamento", New Object() {CodDepartamento})
            ' The reply string is returned as is, and Nothing stays Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteDepartamentoAsync(ByVal CodDepartamento As String)
            Me.DeleteDepartamentoAsync(CodDepartamento, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the reply string reaches DeleteDepartamentoCompleted handlers.
        ''' </summary>
        Public Overloads Sub DeleteDepartamentoAsync(ByVal CodDepartamento As String, ByVal userState As Object)
            If (Me.DeleteDepartamentoOperationCompleted Is Nothing) Then
                Me.DeleteDepartamentoOperationCompleted = AddressOf Me.OnDeleteDepartamentoOperationCompleted
            End If
            Me.InvokeAsync("DeleteDepartamento", New Object() {CodDepartamento}, Me.DeleteDepartamentoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for DeleteDepartamentoCompleted. Without a handler, the caller never
        ''' learns whether the call succeeded.
        ''' </summary>
        Private Sub OnDeleteDepartamentoOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteDepartamentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteDepartamentoCompleted(Me, New DeleteDepartamentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation takes five values, two of them Date, and returns a string reply. Date is a
        ''' value type, so both dates are always sent; an unset Date goes over as Date.MinValue
        ''' rather than being left out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/CreateUpdateDepartamento", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function CreateUpdateDepartamento(ByVal CodDepartamento As String, ByVal Descripcion As String, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String) As String
            ' The array order must follow the signature: code, description, creation date,
            ' modification date, user. Swapping the two Date values, or the two outer strings,
            ' still compiles and runs, because the types match, but it stores the wrong data.
            Dim results() As Object = Me.Invoke("CreateUpdateDepartamento", New Object() {CodDepartamento, Descripcion, FechaCreacion, FechaModificacion, Usuario})
            ' The service's reply string is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all five values plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateUpdateDepartamentoAsync(ByVal CodDepartamento As String, ByVal Descripcion As String, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String)
            Me.CreateUpdateDepartamentoAsync(CodDepartamento, Descripcion, FechaCreacion, FechaModificacion, Usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form with the same five arguments in the same order.
        ''' </summary>
        Public Overloads Sub CreateUpdateDepartamentoAsync(ByVal CodDepartamento As String, ByVal Descripcion As String, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal userState As Object)
            If (Me.CreateUpdateDepartamentoOperationCompleted Is Nothing) Then
                Me.CreateUpdateDepartamentoOperationCompleted = AddressOf Me.OnCreateUpdateDepartamentoOperationCompleted
            End If
            ' The five values are copied into a new array when the call starts, so the request
            ' reflects the arguments as they were at this moment.
            Me.InvokeAsync("CreateUpdateDepartamento", New Object() {CodDepartamento, Descripcion, FechaCreacion, FechaModificacion, Usuario}, Me.CreateUpdateDepartamentoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for CreateUpdateDepartamentoCompleted.
        ''' </summary>
        Private Sub OnCreateUpdateDepartamentoOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateDepartamentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateDepartamentoCompleted(Me, New CreateUpdateDepartamentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The argument element is named Departamento, after the parameter, unlike the
        ''' CodDepartamento name used by GetDepartamentoSelect; each must match what the service
        ''' expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetListaArticuloByDepartamento", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetListaArticuloByDepartamento(ByVal Departamento As String) As System.Data.DataSet
            ' One string argument, sent as the only wrapped element.
            Dim results() As Object = Me.Invoke("GetListaArticuloByDepartamento", New Object() {Departamento})
            ' The DataSet is returned as received, and Nothing passes through.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListaArticuloByDepartamentoAsync(ByVal Departamento As String)
            Me.GetListaArticuloByDepartamentoAsync(Departamento, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the DataSet reaches GetListaArticuloByDepartamentoCompleted handlers.
        ''' </summary>
        Public Overloads Sub GetListaArticuloByDepartamentoAsync(ByVal Departamento As String, ByVal userState As Object)
            If (Me.GetListaArticuloByDepartamentoOperationCompleted Is Nothing) Then
                Me.GetListaArticuloByDepartamentoOperationCompleted = AddressOf Me.OnGetListaArticuloByDepartamentoOperationCompleted
            End If
            Me.InvokeAsync("GetListaArticuloByDepartamento", New Object() {Departamento}, Me.GetListaArticuloByDepartamentoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay; errors arrive through the Error property rather than as an exception.
        ''' </summary>
        Private Sub OnGetListaArticuloByDepartamentoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListaArticuloByDepartamentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListaArticuloByDepartamentoCompleted(Me, New GetListaArticuloByDepartamentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation takes two strings of the same type, so the compiler cannot catch them
        ''' being swapped.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/UpdateDepartamentoEnNORVALOR_SAP_ARTICULO", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UpdateDepartamentoEnNORVALOR_SAP_ARTICULO(ByVal Departamento As String, ByVal DepartamentoNew As String) As String
            ' Departamento is sent first and DepartamentoNew second. For example, a call with
            ' ("A", "B") sends A as Departamento and B as DepartamentoNew, and reversing the
            ' arguments compiles without complaint but reverses their roles.
            Dim results() As Object = Me.Invoke("UpdateDepartamentoEnNORVALOR_SAP_ARTICULO", New Object() {Departamento, DepartamentoNew})
            ' The service's reply string is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards both strings and Nothing as userState, keeping their order.
        ''' </summary>
        Public Overloads Sub UpdateDepartamentoEnNORVALOR_SAP_ARTICULOAsync(ByVal Departamento As String, ByVal DepartamentoNew As String)
            Me.UpdateDepartamentoEnNORVALOR_SAP_ARTICULOAsync(Departamento, DepartamentoNew, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the argument order is the same as in the blocking call.
        ''' </summary>
        Public Overloads Sub UpdateDepartamentoEnNORVALOR_SAP_ARTICULOAsync(ByVal Departamento As String, ByVal DepartamentoNew As String, ByVal userState As Object)
            If (Me.UpdateDepartamentoEnNORVALOR_SAP_ARTICULOOperationCompleted Is Nothing) Then
                Me.UpdateDepartamentoEnNORVALOR_SAP_ARTICULOOperationCompleted = AddressOf Me.OnUpdateDepartamentoEnNORVALOR_SAP_ARTICULOOperationCompleted
            End If
            Me.InvokeAsync("UpdateDepartamentoEnNORVALOR_SAP_ARTICULO", New Object() {Departamento, DepartamentoNew}, Me.UpdateDepartamentoEnNORVALOR_SAP_ARTICULOOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for UpdateDepartamentoEnNORVALOR_SAP_ARTICULOCompleted.
        ''' </summary>
        Private Sub OnUpdateDepartamentoEnNORVALOR_SAP_ARTICULOOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDepartamentoEnNORVALOR_SAP_ARTICULOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDepartamentoEnNORVALOR_SAP_ARTICULOCompleted(Me, New UpdateDepartamentoEnNORVALOR_SAP_ARTICULOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation takes one code, sent as an element named Codigo, and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetCategoriasByCodigo", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetCategoriasByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' A blocking call with the code as the only wrapped argument.
            Dim results() As Object = Me.Invoke("GetCategoriasByCodigo", New Object() {Codigo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCategoriasByCodigoAsync(ByVal Codigo As String)
            Me.GetCategoriasByCodigoAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the DataSet reaches GetCategoriasByCodigoCompleted handlers.
        ''' </summary>
        Public Overloads Sub GetCategoriasByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetCategoriasByCodigoOperationCompleted Is Nothing) Then
                Me.GetCategoriasByCodigoOperationCompleted = AddressOf Me.OnGetCategoriasByCodigoOperationCompleted
            End If
            Me.InvokeAsync("GetCategoriasByCodigo", New Object() {Codigo}, Me.GetCategoriasByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay that runs only when a handler is attached.
        ''' </summary>
        Private Sub OnGetCategoriasByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCategoriasByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCategoriasByCodigoCompleted(Me, New GetCategoriasByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation returns a Boolean rather than a DataSet or string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetCategoriaAsignado", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetCategoriaAsignado(ByVal Codigo As String) As Boolean
            ' Sends the code as the single argument and blocks until the reply arrives.
            Dim results() As Object = Me.Invoke("GetCategoriaAsignado", New Object() {Codigo})
            ' CType of Nothing to Boolean gives False, so a reply with no value cannot be told
            ' apart from a real False answer.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetCategoriaAsignadoAsync(ByVal Codigo As String)
            Me.GetCategoriaAsignadoAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the Boolean reaches GetCategoriaAsignadoCompleted handlers inside the
        ''' event arguments.
        ''' </summary>
        Public Overloads Sub GetCategoriaAsignadoAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetCategoriaAsignadoOperationCompleted Is Nothing) Then
                Me.GetCategoriaAsignadoOperationCompleted = AddressOf Me.OnGetCategoriaAsignadoOperationCompleted
            End If
            Me.InvokeAsync("GetCategoriaAsignado", New Object() {Codigo}, Me.GetCategoriaAsignadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay; handlers must check Error first, because a failed call still raises
        ''' the event.
        ''' </summary>
        Private Sub OnGetCategoriaAsignadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCategoriaAsignadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCategoriaAsignadoCompleted(Me, New GetCategoriaAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless operation that returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetCategoriasAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetCategoriasAll() As System.Data.DataSet
            ' A blocking call with a zero-length argument array.
            Dim results() As Object = Me.Invoke("GetCategoriasAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCategoriasAllAsync()
            Me.GetCategoriasAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the same rule on unique userState values applies.
        ''' </summary>
        Public Overloads Sub GetCategoriasAllAsync(ByVal userState As Object)
            If (Me.GetCategoriasAllOperationCompleted Is Nothing) Then
                Me.GetCategoriasAllOperationCompleted = AddressOf Me.OnGetCategoriasAllOperationCompleted
            End If
            Me.InvokeAsync("GetCategoriasAll", New Object(-1) {}, Me.GetCategoriasAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for GetCategoriasAllCompleted.
        ''' </summary>
        Private Sub OnGetCategoriasAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCategoriasAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCategoriasAllCompleted(Me, New GetCategoriasAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation takes three strings: code, description and user identifier. Because all
        ''' three share one type, only their position tells them apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/CreateUpdateCategoria", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function CreateUpdateCategoria(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String) As String
            ' The array order must match the signature. For example, a call with ("C1", "Desc",
            ' "U1") sends C1 as Codigo, Desc as Descripcion and U1 as IDUsuario.
            Dim results() As Object = Me.Invoke("CreateUpdateCategoria", New Object() {Codigo, Descripcion, IDUsuario})
            ' The service's reply string is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateUpdateCategoriaAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String)
            Me.CreateUpdateCategoriaAsync(Codigo, Descripcion, IDUsuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form with the same three strings in the same order.
        ''' </summary>
        Public Overloads Sub CreateUpdateCategoriaAsync(ByVal Codigo As String, ByVal Descripcion As String, ByVal IDUsuario As String, ByVal userState As Object)
            If (Me.CreateUpdateCategoriaOperationCompleted Is Nothing) Then
                Me.CreateUpdateCategoriaOperationCompleted = AddressOf Me.OnCreateUpdateCategoriaOperationCompleted
            End If
            Me.InvokeAsync("CreateUpdateCategoria", New Object() {Codigo, Descripcion, IDUsuario}, Me.CreateUpdateCategoriaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for CreateUpdateCategoriaCompleted.
        ''' </summary>
        Private Sub OnCreateUpdateCategoriaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateCategoriaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateCategoriaCompleted(Me, New CreateUpdateCategoriaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation takes one code and returns the service's string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/DeleteCategoria", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DeleteCategoria(ByVal Codigo As String) As String
            ' Sends the code as the only wrapped argument; faults surface here as exceptions.
            Dim results() As Object = Me.Invoke("DeleteCategoria", New Object() {Codigo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteCategoriaAsync(ByVal Codigo As String)
            Me.DeleteCategoriaAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the reply reaches DeleteCategoriaCompleted handlers.
        ''' </summary>
        Public Overloads Sub DeleteCategoriaAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.DeleteCategoriaOperationCompleted Is Nothing) Then
                Me.DeleteCategoriaOperationCompleted = AddressOf Me.OnDeleteCategoriaOperationCompleted
            End If
            Me.InvokeAsync("DeleteCategoria", New Object() {Codigo}, Me.DeleteCategoriaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay. Without a handler, both the reply and any error are dropped.
        ''' </summary>
        Private Sub OnDeleteCategoriaOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteCategoriaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteCategoriaCompleted(Me, New DeleteCategoriaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation takes one code and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetTexturasByCodigo", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetTexturasByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' A blocking call with one wrapped argument named Codigo.
            Dim results() As Object = Me.Invoke("GetTexturasByCodigo", New Object() {Codigo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTexturasByCodigoAsync(ByVal Codigo As String)
            Me.GetTexturasByCodigoAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the DataSet reaches GetTexturasByCodigoCompleted handlers.
        ''' </summary>
        Public Overloads Sub GetTexturasByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetTexturasByCodigoOperationCompleted Is Nothing) Then
                Me.GetTexturasByCodigoOperationCompleted = AddressOf Me.OnGetTexturasByCodigoOperationCompleted
            End If
            Me.InvokeAsync("GetTexturasByCodigo", New Object() {Codigo}, Me.GetTexturasByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay that runs only when a handler is attached.
        ''' </summary>
        Private Sub OnGetTexturasByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTexturasByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTexturasByCodigoCompleted(Me, New GetTexturasByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation returns a Boolean for the given code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetTexturaAsignado", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetTexturaAsignado(ByVal Codigo As String) As Boolean
            ' Sends the code and blocks until the reply arrives.
            Dim results() As Object = Me.Invoke("GetTexturaAsignado", New Object() {Codigo})
            ' As with GetCategoriaAsignado, a Nothing reply converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetTexturaAsignadoAsync(ByVal Codigo As String)
            Me.GetTexturaAsignadoAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the Boolean arrives in GetTexturaAsignadoCompleted.
        ''' </summary>
        Public Overloads Sub GetTexturaAsignadoAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetTexturaAsignadoOperationCompleted Is Nothing) Then
                Me.GetTexturaAsignadoOperationCompleted = AddressOf Me.OnGetTexturaAsignadoOperationCompleted
            End If
            Me.InvokeAsync("GetTexturaAsignado", New Object() {Codigo}, Me.GetTexturaAsignadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay; the Error and Cancelled values are forwarded unchanged.
        ''' </summary>
        Private Sub OnGetTexturaAsignadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTexturaAsignadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTexturaAsignadoCompleted(Me, New GetTexturaAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The last parameterless DataSet operation on this proxy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetTexturasAll", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetTexturasAll() As System.Data.DataSet
            ' A blocking call with a zero-length argument array.
            Dim results() As Object = Me.Invoke("GetTexturasAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTexturasAllAsync()
            Me.GetTexturasAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the callback delegate is created on first use and then reused.
        ''' </summary>
        Public Overloads Sub GetTexturasAllAsync(ByVal userState As Object)
            If (Me.GetTexturasAllOperationCompleted Is Nothing) Then
                Me.GetTexturasAllOperationCompleted = AddressOf Me.OnGetTexturasAllOperationCompleted
            End If
            Me.InvokeAsync("GetTexturasAll", New Object(-1) {}, Me.GetTexturasAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for GetTexturasAllCompleted. When no handler is attached, the result is
        ''' discarded.
        ''' </summary>
        Private Sub OnGetTexturasAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTexturasAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTexturasAllCompleted(Me, New GetTexturasAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
