Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K12
    
    Partial Public Class P2K12WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs as the callback that InvokeAsync is given for the ProfitGetVendedores2K12
        ''' operation. Its single Object parameter comes from the SendOrPostCallback signature that
        ''' InvokeAsync requires, so the argument has to be cast before anything can be read from
        ''' it. It does no work of its own beyond repackaging the base-class completion into this
        ''' operation's event arguments and raising the event.
        ''' </summary>
        Private Sub OnProfitGetVendedores2K12OperationCompleted(ByVal arg As Object)
            ' Checking the backing field first means no event-arguments object is built when no
            ' handler is attached. A handler added after this check has run for a given completion
            ' does not see that completion.
            If (Not (Me.ProfitGetVendedores2K12CompletedEvent) Is Nothing) Then
                ' Results, Error, Cancelled and UserState are read off this object and passed on
                ' by position. The order of the four constructor arguments on the next line
                ' therefore has to match the order the typed args constructor declares.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' RaiseEvent runs the handlers one after another on the thread the completion was
                ' posted to. An exception thrown by a handler is not caught here.
                RaiseEvent ProfitGetVendedores2K12Completed(Me, New ProfitGetVendedores2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI and both namespaces are sent on every request and nothing checks them
        ''' locally. They must match what the service declares, or the call fails only at run time,
        ''' on the server side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarVendedor2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarVendedor2K12(ByVal Datos As System.Data.DataSet) As String
            ' Invoke finds this operation's SOAP metadata by this name string, so the string must
            ' stay identical to the name of the enclosing function. The object array must list the
            ' arguments in declared parameter order, because Wrapped style writes them into the
            ' request element in that order. The call blocks until the response arrives or Timeout
            ' elapses. A SOAP fault surfaces as SoapException and a transport failure as
            ' WebException.
            Dim results() As Object = Me.Invoke("ProfitSincronizarVendedor2K12", New Object() {Datos})
            ' Element 0 of the array Invoke returns is the operation's return value. An absent
            ' result comes back as Nothing rather than an empty string, so callers comparing with
            ' "" must also test for Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shortest entry point for the vendor synchronization call. It fixes userState to Nothing
        ''' and leaves all the work to the two-argument overload, so any change to how the call is
        ''' made belongs in that overload, not here.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarVendedor2K12Async(ByVal Datos As System.Data.DataSet)
            ' With Nothing as state, completions of overlapping calls through this overload cannot
            ' be told apart in the event handler.
            Me.ProfitSincronizarVendedor2K12Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back unchanged in the completed event. The base class CancelAsync
        ''' locates a pending call by it, so overlapping calls that must be cancelled or told apart
        ''' each need their own state object.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarVendedor2K12Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is created on first use and kept in the field. Every later
            ' async call of this operation reuses the same callback.
            If (Me.ProfitSincronizarVendedor2K12OperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance, so a completion is reported
                ' through this proxy's own event even when several proxy objects exist side by
                ' side. Because of the Is Nothing test above, the delegate is built at most once
                ' per instance for this operation, not on every call.
                Me.ProfitSincronizarVendedor2K12OperationCompleted = AddressOf Me.OnProfitSincronizarVendedor2K12OperationCompleted
            End If
            ' InvokeAsync returns at once and the result comes back through the cached callback.
            ' Under the event-based async pattern the completion is posted to the synchronization
            ' context captured when the call started. A call started on the WinForms UI thread
            ' therefore raises its completed event on that thread.
            Me.InvokeAsync("ProfitSincronizarVendedor2K12", New Object() {Datos}, Me.ProfitSincronizarVendedor2K12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this once for each finished asynchronous
        ''' ProfitSincronizarVendedor2K12 call, whether that call succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub OnProfitSincronizarVendedor2K12OperationCompleted(ByVal arg As Object)
            ' ProfitSincronizarVendedor2K12CompletedEvent is the backing field VB generates for
            ' the event, and it is Nothing while nobody is subscribed. In that case the outcome of
            ' the call, including any Error, is dropped without notice, so attach the handler
            ' before starting the call.
            If (Not (Me.ProfitSincronizarVendedor2K12CompletedEvent) Is Nothing) Then
                ' arg is always the InvokeCompletedEventArgs built by the base class. Results,
                ' Error, Cancelled and UserState pass through unchanged. Read Results only when
                ' Error is Nothing and Cancelled is False.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new event-arguments object is created for every completion, so handlers of
                ' overlapping calls never share one. Handlers receive Me as sender, which lets a
                ' single handler serve several proxy instances and tell them apart.
                RaiseEvent ProfitSincronizarVendedor2K12Completed(Me, New ProfitSincronizarVendedor2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Literal use with Wrapped style means the SOAP body holds one element named after the
        ''' operation, with one child per parameter written by XmlSerializer and no SOAP-encoding
        ''' type attributes. Every operation in this class carries these same two settings and
        ''' differs only in its action and name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetArticulosAll2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetArticulosAll2K12() As String
            ' New Object(-1) {} is a zero-length array, since -1 is the upper bound. Operations
            ' without parameters still pass an array, and the request carries only the empty
            ' wrapper element.
            Dim results() As Object = Me.Invoke("ProfitGetArticulosAll2K12", New Object(-1) {})
            ' With no ByRef parameters, the array Invoke returns holds only the return value, so
            ' index 0 is the whole answer.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Parameterless overload for the full article listing. It differs from the overload below
        ''' only in passing Nothing as userState.
        ''' </summary>
        Public Overloads Sub ProfitGetArticulosAll2K12Async()
            Me.ProfitGetArticulosAll2K12Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the full article listing without blocking. The String result arrives later
        ''' through ProfitGetArticulosAll2K12Completed, which the handler further down raises.
        ''' </summary>
        Public Overloads Sub ProfitGetArticulosAll2K12Async(ByVal userState As Object)
            If (Me.ProfitGetArticulosAll2K12OperationCompleted Is Nothing) Then
                ' The field holds the SendOrPostCallback for this operation alone. Each operation
                ' in the class keeps its own field, so caching one never affects another.
                Me.ProfitGetArticulosAll2K12OperationCompleted = AddressOf Me.OnProfitGetArticulosAll2K12OperationCompleted
            End If
            ' The zero-length array matches the operation's empty parameter list. It is the same
            ' shape that the synchronous ProfitGetArticulosAll2K12 sends, so both paths produce
            ' the same request body.
            Me.InvokeAsync("ProfitGetArticulosAll2K12", New Object(-1) {}, Me.ProfitGetArticulosAll2K12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the full article listing. It mirrors the other
        ''' On...OperationCompleted methods in the class and differs only in the event it raises and
        ''' the type of arguments it builds.
        ''' </summary>
        Private Sub OnProfitGetArticulosAll2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetArticulosAll2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetArticulosAll2K12Completed(Me, New ProfitGetArticulosAll2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Variant of the article listing that sends DiasAnteriores as its only argument. The value
        ''' is sent as given: nothing on this side checks its sign or range, so the service decides
        ''' what zero or a negative count means.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetArticulosAll2K12Transaccional", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetArticulosAll2K12Transaccional(ByVal DiasAnteriores As Integer) As String
            ' DiasAnteriores is boxed into the Object array. For DiasAnteriores = 7 the array is
            ' {7}, and the wrapped request holds a single child element whose text is 7.
            Dim results() As Object = Me.Invoke("ProfitGetArticulosAll2K12Transaccional", New Object() {DiasAnteriores})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitGetArticulosAll2K12TransaccionalAsync(ByVal DiasAnteriores As Integer)
            Me.ProfitGetArticulosAll2K12TransaccionalAsync(DiasAnteriores, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the day-window article listing. This operation has its own callback field
        ''' and its own event, so its completions never mix with those of
        ''' ProfitGetArticulosAll2K12Async, even when both are running at once.
        ''' </summary>
        Public Overloads Sub ProfitGetArticulosAll2K12TransaccionalAsync(ByVal DiasAnteriores As Integer, ByVal userState As Object)
            If (Me.ProfitGetArticulosAll2K12TransaccionalOperationCompleted Is Nothing) Then
                Me.ProfitGetArticulosAll2K12TransaccionalOperationCompleted = AddressOf Me.OnProfitGetArticulosAll2K12TransaccionalOperationCompleted
            End If
            ' The DiasAnteriores value reaches the request exactly as in the synchronous call. The
            ' only difference is that the result comes back through the event instead of as a
            ' return value.
            Me.InvokeAsync("ProfitGetArticulosAll2K12Transaccional", New Object() {DiasAnteriores}, Me.ProfitGetArticulosAll2K12TransaccionalOperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetArticulosAll2K12TransaccionalOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetArticulosAll2K12TransaccionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetArticulosAll2K12TransaccionalCompleted(Me, New ProfitGetArticulosAll2K12TransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet of articles together with CodigoAlmacen and CodListaPrecio. Inside the
        ''' wrapper, the two strings travel as sibling elements after the DataSet, in the order they
        ''' are declared here. Timeout covers the whole exchange: at its default of 100000
        ''' milliseconds, a large Datos whose upload and processing take longer ends in a
        ''' WebException.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarArticulos2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarArticulos2K12(ByVal Datos As System.Data.DataSet, ByVal CodigoAlmacen As String, ByVal CodListaPrecio As String) As String
            ' The whole DataSet is serialized into this single request, so the request size grows
            ' with the number of rows in Datos.
            Dim results() As Object = Me.Invoke("ProfitSincronizarArticulos2K12", New Object() {Datos, CodigoAlmacen, CodListaPrecio})
            ' The service's String answer is returned untouched. Interpreting its content is left
            ' to the caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarArticulos2K12Async(ByVal Datos As System.Data.DataSet, ByVal CodigoAlmacen As String, ByVal CodListaPrecio As String)
            ' Keeps the argument order Datos, CodigoAlmacen, CodListaPrecio when forwarding.
            ' Swapping the two strings would still compile, since both are String, but each value
            ' would then be sent under the other's element.
            Me.ProfitSincronizarArticulos2K12Async(Datos, CodigoAlmacen, CodListaPrecio, Nothing)
        End Sub
        
        Public Overloads Sub ProfitSincronizarArticulos2K12Async(ByVal Datos As System.Data.DataSet, ByVal CodigoAlmacen As String, ByVal CodListaPrecio As String, ByVal userState As Object)
            If (Me.ProfitSincronizarArticulos2K12OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarArticulos2K12OperationCompleted = AddressOf Me.OnProfitSincronizarArticulos2K12OperationCompleted
            End If
            ' The array must list the three values in the same order the synchronous call uses.
            ' Otherwise the async path would send a differently shaped request for the same
            ' operation.
            Me.InvokeAsync("ProfitSincronizarArticulos2K12", New Object() {Datos, CodigoAlmacen, CodListaPrecio}, Me.ProfitSincronizarArticulos2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitSincronizarArticulos2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarArticulos2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If the call failed, Error carries the exception and it is handed to handlers
                ' here instead of being thrown. In the synchronous ProfitSincronizarArticulos2K12,
                ' by contrast, Invoke throws it to the caller.
                RaiseEvent ProfitSincronizarArticulos2K12Completed(Me, New ProfitSincronizarArticulos2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one DataSet for unit consolidation and returns the service's String reply. The
        ''' request has the same shape as the other single-DataSet operations, so only the operation
        ''' name and action tell them apart on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarUnidadesConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarUnidadesConsolidado(ByVal Datos As System.Data.DataSet) As String
            ' This operation name has no 2K12 suffix. The string must stay exactly as written so
            ' that it matches the method name and the action.
            Dim results() As Object = Me.Invoke("ProfitSincronizarUnidadesConsolidado", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState to the two-argument overload below, which does the
        ''' actual call.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarUnidadesConsolidadoAsync(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarUnidadesConsolidadoAsync(Datos, Nothing)
        End Sub
        
        Public Overloads Sub ProfitSincronizarUnidadesConsolidadoAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarUnidadesConsolidadoOperationCompleted Is Nothing) Then
                Me.ProfitSincronizarUnidadesConsolidadoOperationCompleted = AddressOf Me.OnProfitSincronizarUnidadesConsolidadoOperationCompleted
            End If
            ' Datos is placed into the array as the only element, mirroring the synchronous call,
            ' so both paths describe the same request.
            Me.InvokeAsync("ProfitSincronizarUnidadesConsolidado", New Object() {Datos}, Me.ProfitSincronizarUnidadesConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitSincronizarUnidadesConsolidadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarUnidadesConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarUnidadesConsolidadoCompleted(Me, New ProfitSincronizarUnidadesConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the synchronization operations, this one returns a DataSet. A DataSet sent over
        ''' SOAP travels with its schema inline, so each call builds a new DataSet instance on the
        ''' client, and changes made to it stay local.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCategoriasCostoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCategoriasCostoProfit() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetCategoriasCostoProfit", New Object(-1) {})
            ' Callers should test the result for Nothing before reading its Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCategoriasCostoProfitAsync()
            Me.GetCategoriasCostoProfitAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetCategoriasCostoProfitAsync(ByVal userState As Object)
            If (Me.GetCategoriasCostoProfitOperationCompleted Is Nothing) Then
                Me.GetCategoriasCostoProfitOperationCompleted = AddressOf Me.OnGetCategoriasCostoProfitOperationCompleted
            End If
            ' The empty argument array matches the parameterless declaration of
            ' GetCategoriasCostoProfit above.
            Me.InvokeAsync("GetCategoriasCostoProfit", New Object(-1) {}, Me.GetCategoriasCostoProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCategoriasCostoProfitOperationCompleted(ByVal arg As Object)
            ' While no handler is attached to GetCategoriasCostoProfitCompleted, the DataSet that
            ' the service returned is discarded along with the rest of the completion.
            If (Not (Me.GetCategoriasCostoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCategoriasCostoProfitCompleted(Me, New GetCategoriasCostoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one warehouse code and returns a DataSet. Nothing here caches results, so two
        ''' calls with the same code each reach the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetExistenciaByAlmacen2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetExistenciaByAlmacen2K12(ByVal CodigoAlmacen As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ProfitGetExistenciaByAlmacen2K12", New Object() {CodigoAlmacen})
            ' CType from Object to DataSet needs no conversion here because the serializer already
            ' produced a DataSet, and a Nothing result stays Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState. Overlapping lookups for different warehouses started
        ''' through this overload therefore arrive with no state to match them to their codes.
        ''' </summary>
        Public Overloads Sub ProfitGetExistenciaByAlmacen2K12Async(ByVal CodigoAlmacen As String)
            Me.ProfitGetExistenciaByAlmacen2K12Async(CodigoAlmacen, Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetExistenciaByAlmacen2K12Async(ByVal CodigoAlmacen As String, ByVal userState As Object)
            If (Me.ProfitGetExistenciaByAlmacen2K12OperationCompleted Is Nothing) Then
                Me.ProfitGetExistenciaByAlmacen2K12OperationCompleted = AddressOf Me.OnProfitGetExistenciaByAlmacen2K12OperationCompleted
            End If
            ' CodigoAlmacen goes into the array unchanged. A code with leading or trailing spaces
            ' is sent with them.
            Me.InvokeAsync("ProfitGetExistenciaByAlmacen2K12", New Object() {CodigoAlmacen}, Me.ProfitGetExistenciaByAlmacen2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetExistenciaByAlmacen2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetExistenciaByAlmacen2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetExistenciaByAlmacen2K12Completed(Me, New ProfitGetExistenciaByAlmacen2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike ProfitSincronizarArticulos2K12, this operation sends no warehouse code or
        ''' price-list code, only the DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarExistencias2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarExistencias2K12(ByVal Datos As System.Data.DataSet) As String
            ' As with the other synchronous calls, this blocks the calling thread. Called from a
            ' form's event handler, it freezes the form until the service answers.
            Dim results() As Object = Me.Invoke("ProfitSincronizarExistencias2K12", New Object() {Datos})
            ' As in the other String operations, the reply is handed back as received, with no
            ' parsing on this side.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarExistencias2K12Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarExistencias2K12Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy callback setup and InvokeAsync call as every other async overload,
        ''' here for stock synchronization.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarExistencias2K12Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarExistencias2K12OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarExistencias2K12OperationCompleted = AddressOf Me.OnProfitSincronizarExistencias2K12OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarExistencias2K12", New Object() {Datos}, Me.ProfitSincronizarExistencias2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitSincronizarExistencias2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarExistencias2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarExistencias2K12Completed(Me, New ProfitSincronizarExistencias2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Pulls price data as a DataSet with no arguments. ProfitGetPrecios2K12Transaccional below
        ''' is the variant that adds a DiasAnteriores argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetPrecios2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetPrecios2K12() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ProfitGetPrecios2K12", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetPrecios2K12Async()
            Me.ProfitGetPrecios2K12Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' The result of this call reaches handlers as the operation's DataSet, built from element
        ''' 0 of the base-class Results.
        ''' </summary>
        Public Overloads Sub ProfitGetPrecios2K12Async(ByVal userState As Object)
            If (Me.ProfitGetPrecios2K12OperationCompleted Is Nothing) Then
                Me.ProfitGetPrecios2K12OperationCompleted = AddressOf Me.OnProfitGetPrecios2K12OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetPrecios2K12", New Object(-1) {}, Me.ProfitGetPrecios2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetPrecios2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetPrecios2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetPrecios2K12Completed(Me, New ProfitGetPrecios2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Price variant that takes DiasAnteriores. Together with
        ''' ProfitGetArticulosAll2K12Transaccional, it is one of the two operations here that take
        ''' an Integer, and both send it without any check.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetPrecios2K12Transaccional", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetPrecios2K12Transaccional(ByVal DiasAnteriores As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ProfitGetPrecios2K12Transaccional", New Object() {DiasAnteriores})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetPrecios2K12TransaccionalAsync(ByVal DiasAnteriores As Integer)
            Me.ProfitGetPrecios2K12TransaccionalAsync(DiasAnteriores, Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetPrecios2K12TransaccionalAsync(ByVal DiasAnteriores As Integer, ByVal userState As Object)
            ' Like every async method in this class, this one shares a single cached callback per
            ' operation. Results of overlapping calls are distinguished only by userState.
            If (Me.ProfitGetPrecios2K12TransaccionalOperationCompleted Is Nothing) Then
                Me.ProfitGetPrecios2K12TransaccionalOperationCompleted = AddressOf Me.OnProfitGetPrecios2K12TransaccionalOperationCompleted
            End If
            ' The boxed DiasAnteriores is the only element, matching the single declared parameter
            ' of the synchronous ProfitGetPrecios2K12Transaccional.
            Me.InvokeAsync("ProfitGetPrecios2K12Transaccional", New Object() {DiasAnteriores}, Me.ProfitGetPrecios2K12TransaccionalOperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetPrecios2K12TransaccionalOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetPrecios2K12TransaccionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A call stopped through the base class CancelAsync still arrives here, with
                ' Cancelled set, and is raised like any other completion.
                RaiseEvent ProfitGetPrecios2K12TransaccionalCompleted(Me, New ProfitGetPrecios2K12TransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet of prices and returns the service's String reply. Errors arrive as
        ''' exceptions from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarPrecios2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarPrecios2K12(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("ProfitSincronizarPrecios2K12", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarPrecios2K12Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarPrecios2K12Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is passed through untouched to InvokeAsync and comes back on the completed
        ''' event. It is never inspected here.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarPrecios2K12Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarPrecios2K12OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarPrecios2K12OperationCompleted = AddressOf Me.OnProfitSincronizarPrecios2K12OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarPrecios2K12", New Object() {Datos}, Me.ProfitSincronizarPrecios2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitSincronizarPrecios2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarPrecios2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarPrecios2K12Completed(Me, New ProfitSincronizarPrecios2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns every price list as one DataSet. With no arguments to narrow the request, the
        ''' response size depends only on what the service holds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetListaPreciosAll2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetListaPreciosAll2K12() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ProfitGetListaPreciosAll2K12", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState to the overload below.
        ''' </summary>
        Public Overloads Sub ProfitGetListaPreciosAll2K12Async()
            Me.ProfitGetListaPreciosAll2K12Async(Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetListaPreciosAll2K12Async(ByVal userState As Object)
            If (Me.ProfitGetListaPreciosAll2K12OperationCompleted Is Nothing) Then
                Me.ProfitGetListaPreciosAll2K12OperationCompleted = AddressOf Me.OnProfitGetListaPreciosAll2K12OperationCompleted
            End If
            ' The empty argument array matches the parameterless synchronous form above.
            Me.InvokeAsync("ProfitGetListaPreciosAll2K12", New Object(-1) {}, Me.ProfitGetListaPreciosAll2K12OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetListaPreciosAll2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetListaPreciosAll2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments are built from the same four base-class values as in every
                ' other handler in the class.
                RaiseEvent ProfitGetListaPreciosAll2K12Completed(Me, New ProfitGetListaPreciosAll2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation spells "2k12" with a lower-case k, unlike the others. The action URI, the
        ''' Invoke string, the method, event and handler names all carry that spelling and must keep
        ''' it, both for the name lookup in Invoke and for the service to match the action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarListaPrecioAll2k12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarListaPrecioAll2k12(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("ProfitSincronizarListaPrecioAll2k12", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState. The lower-case k in the target name matches the
        ''' other members of this operation.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarListaPrecioAll2k12Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarListaPrecioAll2k12Async(Datos, Nothing)
        End Sub
        
        Public Overloads Sub ProfitSincronizarListaPrecioAll2k12Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarListaPrecioAll2k12OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarListaPrecioAll2k12OperationCompleted = AddressOf Me.OnProfitSincronizarListaPrecioAll2k12OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarListaPrecioAll2k12", New Object() {Datos}, Me.ProfitSincronizarListaPrecioAll2k12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for this operation. The callback field set in the async overload
        ''' above points here.
        ''' </summary>
        Private Sub OnProfitSincronizarListaPrecioAll2k12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarListaPrecioAll2k12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarListaPrecioAll2k12Completed(Me, New ProfitSincronizarListaPrecioAll2k12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches tax data as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetImpuestos2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetImpuestos2K12() As System.Data.DataSet
            ' No arguments are sent, so every call requests the same full set.
            Dim results() As Object = Me.Invoke("ProfitGetImpuestos2K12", New Object(-1) {})
            ' A Nothing result is passed straight back to the caller as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetImpuestos2K12Async()
            Me.ProfitGetImpuestos2K12Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the callback on first use, then starts the parameterless tax request without
        ''' blocking.
        ''' </summary>
        Public Overloads Sub ProfitGetImpuestos2K12Async(ByVal userState As Object)
            If (Me.ProfitGetImpuestos2K12OperationCompleted Is Nothing) Then
                Me.ProfitGetImpuestos2K12OperationCompleted = AddressOf Me.OnProfitGetImpuestos2K12OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetImpuestos2K12", New Object(-1) {}, Me.ProfitGetImpuestos2K12OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ProfitGetImpuestos2K12Completed only when a handler is attached. Otherwise the
        ''' completion is dropped.
        ''' </summary>
        Private Sub OnProfitGetImpuestos2K12OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetImpuestos2K12CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetImpuestos2K12Completed(Me, New ProfitGetImpuestos2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends tax rows as a DataSet and returns the service's String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarImpuestos2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarImpuestos2K12(ByVal Datos As System.Data.DataSet) As String
            ' A failure on the service side reaches the caller as an exception from Invoke, not as
            ' a particular value of the returned string.
            Dim results() As Object = Me.Invoke("ProfitSincronizarImpuestos2K12", New Object() {Datos})
            ' Element 0 of the array Invoke returns is read as the String reply.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState. As with the other Datos-only overloads, its
        ''' completions carry no state to tell them apart.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarImpuestos2K12Async(ByVal Datos As System.Data.DataSet)
            ' Overload resolution picks the two-argument form by the number of arguments, and the
            ' Nothing literal fills userState.
            Me.ProfitSincronizarImpuestos2K12Async(Datos, Nothing)
        End Sub
        
    End Class
    
End Namespace
