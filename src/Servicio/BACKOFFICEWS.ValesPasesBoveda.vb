' Client-side calls to a SOAP web service whose operations read, create, update, close and delete
' vales and their facturas, approve or reject vault passes (PaseBoveda) and list IVA withholding
' documents. Each operation has a blocking form and an event-based asynchronous form. The blocking
' form passes its arguments to Invoke in declared order and casts the first returned value to a
' String or DataSet. The asynchronous form creates its callback delegate on first use and hands it
' to InvokeAsync; that callback turns the raw completion data into a typed event for subscribers.
' All operations share the URL, credentials and timeout held by the inherited protocol instance,
' so settings changed on one instance apply to every call made through it.
Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts GetValesAll without blocking the caller. Nrodoc and fecha are sent in that order,
        ''' and the result is delivered later through the GetValesAllCompleted event rather than
        ''' returned.
        ''' </summary>
        Public Overloads Sub GetValesAllAsync(ByVal Nrodoc As String, ByVal fecha As Date, ByVal userState As Object)
            ' The callback delegate is created only the first time and then reused by every later
            ' asynchronous GetValesAll call on this instance. Without this check a new delegate
            ' would be allocated on each call.
            If (Me.GetValesAllOperationCompleted Is Nothing) Then
                Me.GetValesAllOperationCompleted = AddressOf Me.OnGetValesAllOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply, a fault or a cancellation arrives, it
            ' passes an InvokeCompletedEventArgs to the cached callback, posted to the
            ' synchronization context that was current when this method ran. A non-null userState
            ' identifies the call for CancelAsync. Two outstanding calls with the same non-null
            ' state make the base class throw.
            Me.InvokeAsync("GetValesAll", New Object() {Nrodoc, fecha}, Me.GetValesAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the untyped completion callback into the typed GetValesAllCompleted event. arg
        ''' is always the InvokeCompletedEventArgs built by InvokeAsync, so the cast below relies on
        ''' it.
        ''' </summary>
        Private Sub OnGetValesAllOperationCompleted(ByVal arg As Object)
            ' GetValesAllCompletedEvent is the delegate behind the event. When nobody has
            ' subscribed, the completion is dropped and no event arguments are built.
            If (Not (Me.GetValesAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged. A server fault
                ' or network failure is not thrown here; it reaches subscribers in Error, so
                ' handlers must check Error and Cancelled before using the result.
                RaiseEvent GetValesAllCompleted(Me, New GetValesAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares a document/literal, wrapped SOAP operation. The first argument becomes the
        ''' SOAPAction header. The request and response bodies are wrapped in an element named after
        ''' the operation, with parameters as child elements named after the VB parameters, so
        ''' renaming a parameter changes the message on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetValesCorrelativo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValesCorrelativo() As String
            ' New Object(-1) {} is a zero-length array, so the request wrapper has no child
            ' elements. Invoke blocks until the reply arrives and throws on a SOAP fault or
            ' transport failure.
            Dim results() As Object = Me.Invoke("GetValesCorrelativo", New Object(-1) {})
            ' Invoke returns the return value followed by any out values in one array, and index 0
            ' is the return value. If the service sends no value, the cast gives Nothing instead
            ' of failing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without user state. Completions from several such calls cannot be told apart by
        ''' UserState in the handler.
        ''' </summary>
        Public Overloads Sub GetValesCorrelativoAsync()
            Me.GetValesCorrelativoAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of GetValesCorrelativo. It follows the same lazy-delegate pattern as
        ''' the other operations, and its result arrives as a String through
        ''' GetValesCorrelativoCompleted.
        ''' </summary>
        Public Overloads Sub GetValesCorrelativoAsync(ByVal userState As Object)
            ' Lazily caches the callback, as the other operations do. Each operation keeps its own
            ' delegate, so completions of different operations never reach the wrong event.
            If (Me.GetValesCorrelativoOperationCompleted Is Nothing) Then
                Me.GetValesCorrelativoOperationCompleted = AddressOf Me.OnGetValesCorrelativoOperationCompleted
            End If
            ' No arguments are sent. userState is stored with the pending call and comes back
            ' unchanged in the event arguments.
            Me.InvokeAsync("GetValesCorrelativo", New Object(-1) {}, Me.GetValesCorrelativoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called on the caller's synchronization context, for example a UI thread, so handlers of
        ''' GetValesCorrelativoCompleted may touch controls created there.
        ''' </summary>
        Private Sub OnGetValesCorrelativoOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler is attached. RaiseEvent would also do nothing in
            ' that case, but this check avoids the cast and allocation.
            If (Not (Me.GetValesCorrelativoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is True when the call was cancelled through its userState, and Error
                ' then explains the stop rather than holding a server result.
                RaiseEvent GetValesCorrelativoCompleted(Me, New GetValesCorrelativoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SOAP action for Create_Vales. The response is a single String, read as the first element
        ''' of the results array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Create_Vales", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Create_Vales(ByVal datos As System.Data.DataSet) As String
            ' The whole DataSet, schema and rows, is serialized into the request body as the
            ' single datos element. Larger data sets produce proportionally larger messages.
            Dim results() As Object = Me.Invoke("Create_Vales", New Object() {datos})
            ' Returns whatever String the service produced. This method does not interpret it, so
            ' success or failure has to be judged by the caller from its content or from an
            ' exception.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends datos with no user state, which suits a single outstanding create.
        ''' </summary>
        Public Overloads Sub Create_ValesAsync(ByVal datos As System.Data.DataSet)
            Me.Create_ValesAsync(datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous Create_Vales. The DataSet reference is captured in the argument array and
        ''' serialized only when the request goes out, so changes made to datos right after this
        ''' call may still be sent.
        ''' </summary>
        Public Overloads Sub Create_ValesAsync(ByVal datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.Create_ValesOperationCompleted Is Nothing) Then
                Me.Create_ValesOperationCompleted = AddressOf Me.OnCreate_ValesOperationCompleted
            End If
            ' The argument array holds exactly one element, matching the one parameter of the
            ' blocking form.
            Me.InvokeAsync("Create_Vales", New Object() {datos}, Me.Create_ValesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Translates the completion of Create_Vales into Create_ValesCompleted.
        ''' </summary>
        Private Sub OnCreate_ValesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Create_ValesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String returned by the service travels in Results, which is passed on as is.
                RaiseEvent Create_ValesCompleted(Me, New Create_ValesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetValesfacturasAll takes a document number and answers with a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetValesfacturasAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValesfacturasAll(ByVal Nrodoc As String) As System.Data.DataSet
            ' Nrodoc is the only child element of the wrapped request. A Nothing value is still
            ' sent as an element rather than failing on the client.
            Dim results() As Object = Me.Invoke("GetValesfacturasAll", New Object() {Nrodoc})
            ' The reply is deserialized into a DataSet. If the service returns an empty element,
            ' the cast yields Nothing, so callers should test for it before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Delegates to the two-argument overload with Nothing as state.
        ''' </summary>
        Public Overloads Sub GetValesfacturasAllAsync(ByVal Nrodoc As String)
            Me.GetValesfacturasAllAsync(Nrodoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback setup as the blocking pair above, keyed to GetValesfacturasAll's own
        ''' delegate field.
        ''' </summary>
        Public Overloads Sub GetValesfacturasAllAsync(ByVal Nrodoc As String, ByVal userState As Object)
            If (Me.GetValesfacturasAllOperationCompleted Is Nothing) Then
                Me.GetValesfacturasAllOperationCompleted = AddressOf Me.OnGetValesfacturasAllOperationCompleted
            End If
            Me.InvokeAsync("GetValesfacturasAll", New Object() {Nrodoc}, Me.GetValesfacturasAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion of GetValesfacturasAll to its typed event.
        ''' </summary>
        Private Sub OnGetValesfacturasAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetValesfacturasAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A DataSet result arrives in Results. Reading it from the typed arguments is only
                ' meaningful when Error is Nothing and Cancelled is False.
                RaiseEvent GetValesfacturasAllCompleted(Me, New GetValesfacturasAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetValesAConciliarAll sends no parameters and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetValesAConciliarAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValesAConciliarAll() As System.Data.DataSet
            ' An empty argument array is required here, since the wrapped request for this
            ' operation has no children.
            Dim results() As Object = Me.Invoke("GetValesAConciliarAll", New Object(-1) {})
            ' Cast of the first result to DataSet. Any other type there would raise an
            ' InvalidCastException in the caller's thread.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Parameterless asynchronous start with no state object.
        ''' </summary>
        Public Overloads Sub GetValesAConciliarAllAsync()
            Me.GetValesAConciliarAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the only input. It is echoed back to the handler so callers can match a
        ''' completion to the call that caused it.
        ''' </summary>
        Public Overloads Sub GetValesAConciliarAllAsync(ByVal userState As Object)
            If (Me.GetValesAConciliarAllOperationCompleted Is Nothing) Then
                Me.GetValesAConciliarAllOperationCompleted = AddressOf Me.OnGetValesAConciliarAllOperationCompleted
            End If
            ' Queues the request and returns immediately. The result comes through
            ' GetValesAConciliarAllCompleted.
            Me.InvokeAsync("GetValesAConciliarAll", New Object(-1) {}, Me.GetValesAConciliarAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for GetValesAConciliarAll.
        ''' </summary>
        Private Sub OnGetValesAConciliarAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetValesAConciliarAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed arguments from the four values InvokeAsync supplies, in the
                ' constructor's order: results, error, cancelled, state.
                RaiseEvent GetValesAConciliarAllCompleted(Me, New GetValesAConciliarAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetArticuloValeFacturasTodos also takes no parameters and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloValeFacturasTodos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloValeFacturasTodos() As System.Data.DataSet
            ' Blocks until the reply arrives. The protocol's Timeout property bounds the wait, and
            ' exceeding it surfaces as a WebException.
            Dim results() As Object = Me.Invoke("GetArticuloValeFacturasTodos", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetArticuloValeFacturasTodosAsync()
            Me.GetArticuloValeFacturasTodosAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of GetArticuloValeFacturasTodos. It caches its own callback delegate
        ''' on first use.
        ''' </summary>
        Public Overloads Sub GetArticuloValeFacturasTodosAsync(ByVal userState As Object)
            If (Me.GetArticuloValeFacturasTodosOperationCompleted Is Nothing) Then
                Me.GetArticuloValeFacturasTodosOperationCompleted = AddressOf Me.OnGetArticuloValeFacturasTodosOperationCompleted
            End If
            ' No request parameters are sent, only the state to hand back.
            Me.InvokeAsync("GetArticuloValeFacturasTodos", New Object(-1) {}, Me.GetArticuloValeFacturasTodosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for GetArticuloValeFacturasTodos.
        ''' </summary>
        Private Sub OnGetArticuloValeFacturasTodosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticuloValeFacturasTodosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the context captured when the call started, not on a network thread.
                RaiseEvent GetArticuloValeFacturasTodosCompleted(Me, New GetArticuloValeFacturasTodosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CreateUpdate_Vales_factura sends a vale number and a DataSet and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdate_Vales_factura", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdate_Vales_factura(ByVal NroVale As String, ByVal datos As System.Data.DataSet) As String
            ' Argument order must match the parameter order: NroVale first, then datos. For
            ' example, ("V1", ds) is sent as NroVale V1 followed by the serialized ds. Swapping
            ' them would mismatch the declared parameter types.
            Dim results() As Object = Me.Invoke("CreateUpdate_Vales_factura", New Object() {NroVale, datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload with no user state.
        ''' </summary>
        Public Overloads Sub CreateUpdate_Vales_facturaAsync(ByVal NroVale As String, ByVal datos As System.Data.DataSet)
            Me.CreateUpdate_Vales_facturaAsync(NroVale, datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form. It takes the same two inputs plus a state object echoed back in
        ''' CreateUpdate_Vales_facturaCompleted.
        ''' </summary>
        Public Overloads Sub CreateUpdate_Vales_facturaAsync(ByVal NroVale As String, ByVal datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateUpdate_Vales_facturaOperationCompleted Is Nothing) Then
                Me.CreateUpdate_Vales_facturaOperationCompleted = AddressOf Me.OnCreateUpdate_Vales_facturaOperationCompleted
            End If
            ' Passes the same two-element array the blocking form builds, in the same order.
            Me.InvokeAsync("CreateUpdate_Vales_factura", New Object() {NroVale, datos}, Me.CreateUpdate_Vales_facturaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for CreateUpdate_Vales_factura.
        ''' </summary>
        Private Sub OnCreateUpdate_Vales_facturaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdate_Vales_facturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String result, an exception in Error or a cancellation flag is handed to
                ' subscribers without inspection.
                RaiseEvent CreateUpdate_Vales_facturaCompleted(Me, New CreateUpdate_Vales_facturaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cerrar_Vale sends a document number, a comment and a Boolean flag and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Cerrar_Vale", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cerrar_Vale(ByVal Nrodoc As String, ByVal ComentarioVale As String, ByVal Cerrado As Boolean) As String
            ' The Boolean Cerrado is serialized as an xs:boolean element, true or false. For
            ' example, ("A1", "ok", False) sends three children in that order.
            Dim results() As Object = Me.Invoke("Cerrar_Vale", New Object() {Nrodoc, ComentarioVale, Cerrado})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all three values and Nothing as state.
        ''' </summary>
        Public Overloads Sub Cerrar_ValeAsync(ByVal Nrodoc As String, ByVal ComentarioVale As String, ByVal Cerrado As Boolean)
            Me.Cerrar_ValeAsync(Nrodoc, ComentarioVale, Cerrado, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous Cerrar_Vale. Its argument list matches the blocking form plus userState.
        ''' </summary>
        Public Overloads Sub Cerrar_ValeAsync(ByVal Nrodoc As String, ByVal ComentarioVale As String, ByVal Cerrado As Boolean, ByVal userState As Object)
            If (Me.Cerrar_ValeOperationCompleted Is Nothing) Then
                Me.Cerrar_ValeOperationCompleted = AddressOf Me.OnCerrar_ValeOperationCompleted
            End If
            ' The three values are boxed into the argument array in declared order.
            Me.InvokeAsync("Cerrar_Vale", New Object() {Nrodoc, ComentarioVale, Cerrado}, Me.Cerrar_ValeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for Cerrar_Vale.
        ''' </summary>
        Private Sub OnCerrar_ValeOperationCompleted(ByVal arg As Object)
            If (Not (Me.Cerrar_ValeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event carries the same four values every other completion here
                ' carries.
                RaiseEvent Cerrar_ValeCompleted(Me, New Cerrar_ValeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DeleteValesFactura sends a single vale number and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteValesFactura", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteValesFactura(ByVal NroVale As String) As String
            ' Blocks until the service replies. A fault raised by the service surfaces as a
            ' SoapException here.
            Dim results() As Object = Me.Invoke("DeleteValesFactura", New Object() {NroVale})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the delete with no state object.
        ''' </summary>
        Public Overloads Sub DeleteValesFacturaAsync(ByVal NroVale As String)
            Me.DeleteValesFacturaAsync(NroVale, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous DeleteValesFactura. Only its first call creates the completion delegate.
        ''' </summary>
        Public Overloads Sub DeleteValesFacturaAsync(ByVal NroVale As String, ByVal userState As Object)
            If (Me.DeleteValesFacturaOperationCompleted Is Nothing) Then
                Me.DeleteValesFacturaOperationCompleted = AddressOf Me.OnDeleteValesFacturaOperationCompleted
            End If
            ' One-element argument array holding NroVale.
            Me.InvokeAsync("DeleteValesFactura", New Object() {NroVale}, Me.DeleteValesFacturaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for DeleteValesFactura.
        ''' </summary>
        Private Sub OnDeleteValesFacturaOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteValesFacturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers to DeleteValesFacturaCompleted get the String result only through
                ' the event arguments.
                RaiseEvent DeleteValesFacturaCompleted(Me, New DeleteValesFacturaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UpdatePaseBovedaAprobadoTrans carries six values: pass number, cash register code,
        ''' opening code, user id, user name and the pass DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdatePaseBovedaAprobadoTrans", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePaseBovedaAprobadoTrans(ByVal NroPase As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdUsuario As String, ByVal NomUsuario As String, ByVal DatosPaseBoveda As System.Data.DataSet) As String
            ' The six-element array must keep this exact order, because each position is
            ' serialized as the child element for the parameter in that position.
            Dim results() As Object = Me.Invoke("UpdatePaseBovedaAprobadoTrans", New Object() {NroPase, CodCaja, CodApertura, IdUsuario, NomUsuario, DatosPaseBoveda})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes the six inputs on unchanged, with Nothing as state.
        ''' </summary>
        Public Overloads Sub UpdatePaseBovedaAprobadoTransAsync(ByVal NroPase As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdUsuario As String, ByVal NomUsuario As String, ByVal DatosPaseBoveda As System.Data.DataSet)
            Me.UpdatePaseBovedaAprobadoTransAsync(NroPase, CodCaja, CodApertura, IdUsuario, NomUsuario, DatosPaseBoveda, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form with the same six inputs plus userState.
        ''' </summary>
        Public Overloads Sub UpdatePaseBovedaAprobadoTransAsync(ByVal NroPase As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdUsuario As String, ByVal NomUsuario As String, ByVal DatosPaseBoveda As System.Data.DataSet, ByVal userState As Object)
            If (Me.UpdatePaseBovedaAprobadoTransOperationCompleted Is Nothing) Then
                Me.UpdatePaseBovedaAprobadoTransOperationCompleted = AddressOf Me.OnUpdatePaseBovedaAprobadoTransOperationCompleted
            End If
            ' Uses the same ordered six-element array as the blocking call, so both forms send
            ' identical request bodies.
            Me.InvokeAsync("UpdatePaseBovedaAprobadoTrans", New Object() {NroPase, CodCaja, CodApertura, IdUsuario, NomUsuario, DatosPaseBoveda}, Me.UpdatePaseBovedaAprobadoTransOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for UpdatePaseBovedaAprobadoTrans.
        ''' </summary>
        Private Sub OnUpdatePaseBovedaAprobadoTransOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePaseBovedaAprobadoTransCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String the service returns is passed along in Results.
                RaiseEvent UpdatePaseBovedaAprobadoTransCompleted(Me, New UpdatePaseBovedaAprobadoTransCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetBovedaLineSelectRow takes the pass number, cash register code and opening code and
        ''' returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBovedaLineSelectRow", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBovedaLineSelectRow(ByVal NroPase As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' The three strings travel in the same order as the first three arguments of the two
            ' PaseBoveda update operations.
            Dim results() As Object = Me.Invoke("GetBovedaLineSelectRow", New Object() {NroPase, CodCaja, CodApertura})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the lookup with no state object.
        ''' </summary>
        Public Overloads Sub GetBovedaLineSelectRowAsync(ByVal NroPase As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetBovedaLineSelectRowAsync(NroPase, CodCaja, CodApertura, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous GetBovedaLineSelectRow, with its own cached callback.
        ''' </summary>
        Public Overloads Sub GetBovedaLineSelectRowAsync(ByVal NroPase As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.GetBovedaLineSelectRowOperationCompleted Is Nothing) Then
                Me.GetBovedaLineSelectRowOperationCompleted = AddressOf Me.OnGetBovedaLineSelectRowOperationCompleted
            End If
            ' Three-element argument array in declared order.
            Me.InvokeAsync("GetBovedaLineSelectRow", New Object() {NroPase, CodCaja, CodApertura}, Me.GetBovedaLineSelectRowOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for GetBovedaLineSelectRow.
        ''' </summary>
        Private Sub OnGetBovedaLineSelectRowOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBovedaLineSelectRowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A DataSet result arrives in Results, to be read only if Error is Nothing.
                RaiseEvent GetBovedaLineSelectRowCompleted(Me, New GetBovedaLineSelectRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UpdatePaseBovedaLineRechazado sends the three PaseBoveda key values plus Motivo and
        ''' Usuario, and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdatePaseBovedaLineRechazado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePaseBovedaLineRechazado(ByVal NroPase As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal Motivo As String, ByVal Usuario As String) As String
            ' Five values in declared order. Motivo is fourth and Usuario fifth.
            Dim results() As Object = Me.Invoke("UpdatePaseBovedaLineRechazado", New Object() {NroPase, CodCaja, CodApertura, Motivo, Usuario})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the five values with Nothing as state.
        ''' </summary>
        Public Overloads Sub UpdatePaseBovedaLineRechazadoAsync(ByVal NroPase As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal Motivo As String, ByVal Usuario As String)
            Me.UpdatePaseBovedaLineRechazadoAsync(NroPase, CodCaja, CodApertura, Motivo, Usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form with the same five inputs plus userState.
        ''' </summary>
        Public Overloads Sub UpdatePaseBovedaLineRechazadoAsync(ByVal NroPase As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal Motivo As String, ByVal Usuario As String, ByVal userState As Object)
            If (Me.UpdatePaseBovedaLineRechazadoOperationCompleted Is Nothing) Then
                Me.UpdatePaseBovedaLineRechazadoOperationCompleted = AddressOf Me.OnUpdatePaseBovedaLineRechazadoOperationCompleted
            End If
            ' Same five-element array as the blocking call.
            Me.InvokeAsync("UpdatePaseBovedaLineRechazado", New Object() {NroPase, CodCaja, CodApertura, Motivo, Usuario}, Me.UpdatePaseBovedaLineRechazadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for UpdatePaseBovedaLineRechazado.
        ''' </summary>
        Private Sub OnUpdatePaseBovedaLineRechazadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePaseBovedaLineRechazadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdatePaseBovedaLineRechazadoCompleted with the raw completion values.
                RaiseEvent UpdatePaseBovedaLineRechazadoCompleted(Me, New UpdatePaseBovedaLineRechazadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a date range, a status string and a cash register code and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ListadoPasesLiberadosRechazadosXEstatus", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListadoPasesLiberadosRechazadosXEstatus(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Estatus As String, ByVal CodCaja As String) As System.Data.DataSet
            ' Both Date values are serialized as xs:dateTime, including their time part.
            ' FechaInicio is sent before FechaFin, so swapping them changes the range the service
            ' receives.
            Dim results() As Object = Me.Invoke("ListadoPasesLiberadosRechazadosXEstatus", New Object() {FechaInicio, FechaFin, Estatus, CodCaja})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards the four values with no state.
        ''' </summary>
        Public Overloads Sub ListadoPasesLiberadosRechazadosXEstatusAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Estatus As String, ByVal CodCaja As String)
            Me.ListadoPasesLiberadosRechazadosXEstatusAsync(FechaInicio, FechaFin, Estatus, CodCaja, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of ListadoPasesLiberadosRechazadosXEstatus.
        ''' </summary>
        Public Overloads Sub ListadoPasesLiberadosRechazadosXEstatusAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Estatus As String, ByVal CodCaja As String, ByVal userState As Object)
            If (Me.ListadoPasesLiberadosRechazadosXEstatusOperationCompleted Is Nothing) Then
                Me.ListadoPasesLiberadosRechazadosXEstatusOperationCompleted = AddressOf Me.OnListadoPasesLiberadosRechazadosXEstatusOperationCompleted
            End If
            ' Same four-element array, in the same order, as the blocking call.
            Me.InvokeAsync("ListadoPasesLiberadosRechazadosXEstatus", New Object() {FechaInicio, FechaFin, Estatus, CodCaja}, Me.ListadoPasesLiberadosRechazadosXEstatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for ListadoPasesLiberadosRechazadosXEstatus.
        ''' </summary>
        Private Sub OnListadoPasesLiberadosRechazadosXEstatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListadoPasesLiberadosRechazadosXEstatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the DataSet, valid only when the call neither failed nor was
                ' cancelled.
                RaiseEvent ListadoPasesLiberadosRechazadosXEstatusCompleted(Me, New ListadoPasesLiberadosRechazadosXEstatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the previous listing but without the status filter. It sends only the date range
        ''' and Caja.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ListadoTodosPasesLiberadosRechazados", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListadoTodosPasesLiberadosRechazados(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Caja As String) As System.Data.DataSet
            ' Three-element array: start date, end date, then Caja.
            Dim results() As Object = Me.Invoke("ListadoTodosPasesLiberadosRechazados", New Object() {FechaInicio, FechaFin, Caja})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as state.
        ''' </summary>
        Public Overloads Sub ListadoTodosPasesLiberadosRechazadosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Caja As String)
            Me.ListadoTodosPasesLiberadosRechazadosAsync(FechaInicio, FechaFin, Caja, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of ListadoTodosPasesLiberadosRechazados.
        ''' </summary>
        Public Overloads Sub ListadoTodosPasesLiberadosRechazadosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Caja As String, ByVal userState As Object)
            If (Me.ListadoTodosPasesLiberadosRechazadosOperationCompleted Is Nothing) Then
                Me.ListadoTodosPasesLiberadosRechazadosOperationCompleted = AddressOf Me.OnListadoTodosPasesLiberadosRechazadosOperationCompleted
            End If
            ' Queues the same three values and returns immediately.
            Me.InvokeAsync("ListadoTodosPasesLiberadosRechazados", New Object() {FechaInicio, FechaFin, Caja}, Me.ListadoTodosPasesLiberadosRechazadosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for ListadoTodosPasesLiberadosRechazados.
        ''' </summary>
        Private Sub OnListadoTodosPasesLiberadosRechazadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListadoTodosPasesLiberadosRechazadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed completion event with the unmodified values.
                RaiseEvent ListadoTodosPasesLiberadosRechazadosCompleted(Me, New ListadoTodosPasesLiberadosRechazadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetComprobantesRetencionIVA_All takes no parameters and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetComprobantesRetencionIVA_All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetComprobantesRetencionIVA_All() As System.Data.DataSet
            ' Zero-length argument array, matching the empty wrapped request.
            Dim results() As Object = Me.Invoke("GetComprobantesRetencionIVA_All", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the call with no state object.
        ''' </summary>
        Public Overloads Sub GetComprobantesRetencionIVA_AllAsync()
            Me.GetComprobantesRetencionIVA_AllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of GetComprobantesRetencionIVA_All, caching its own callback.
        ''' </summary>
        Public Overloads Sub GetComprobantesRetencionIVA_AllAsync(ByVal userState As Object)
            If (Me.GetComprobantesRetencionIVA_AllOperationCompleted Is Nothing) Then
                Me.GetComprobantesRetencionIVA_AllOperationCompleted = AddressOf Me.OnGetComprobantesRetencionIVA_AllOperationCompleted
            End If
            ' Sends no parameters. Only userState is kept for the completion.
            Me.InvokeAsync("GetComprobantesRetencionIVA_All", New Object(-1) {}, Me.GetComprobantesRetencionIVA_AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for GetComprobantesRetencionIVA_All.
        ''' </summary>
        Private Sub OnGetComprobantesRetencionIVA_AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetComprobantesRetencionIVA_AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetComprobantesRetencionIVA_AllCompleted with the four completion values.
                RaiseEvent GetComprobantesRetencionIVA_AllCompleted(Me, New GetComprobantesRetencionIVA_AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetDocumentosPendienteRetencionIVA_All takes one supplier id and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDocumentosPendienteRetencionIVA_All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentosPendienteRetencionIVA_All(ByVal Id_Proveedor As String) As System.Data.DataSet
            ' Id_Proveedor is the single child of the wrapped request.
            Dim results() As Object = Me.Invoke("GetDocumentosPendienteRetencionIVA_All", New Object() {Id_Proveedor})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the call asynchronously with Nothing as state. The DataSet arrives later through
        ''' the completion event for this operation.
        ''' </summary>
        Public Overloads Sub GetDocumentosPendienteRetencionIVA_AllAsync(ByVal Id_Proveedor As String)
            Me.GetDocumentosPendienteRetencionIVA_AllAsync(Id_Proveedor, Nothing)
        End Sub
        
    End Class
    
End Namespace
