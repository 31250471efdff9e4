' Wraps operations of a remote SOAP web service as methods of the BACKOFFICEWS client proxy, each
' offered as a blocking call and as an event-based asynchronous call. A blocking method packs its
' arguments into an object array in declared order and passes it, with the operation name, to the
' inherited Invoke. It then casts element 0 of the returned array to its own return type. An async
' pair forwards to an overload that stores a per-operation SendOrPostCallback field on first use
' and starts InvokeAsync. On completion, control comes back through a private handler that copies
' the results into an operation-specific event-args object and raises the matching Completed
' event.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Blocking call that sends a DataSet plus two strings as wrapped, literal document
        ''' elements and waits for the reply. A SOAP fault or transport failure comes out of Invoke
        ''' as an exception, not as a return value. The reply's return value is element 0 of
        ''' results, cast to a string array; a Nothing reply stays Nothing after the cast.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdate_MovimientoBoveda", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdate_MovimientoBoveda(ByVal DatosEgreso As System.Data.DataSet, ByVal IdUsuario As String, ByVal NomUsuario As String) As String()
            ' Invoke finds this method's SOAP metadata by the name passed here, so the string must
            ' equal the method's own name; renaming one without the other fails at run time. Array
            ' position i maps to parameter i, so DatosEgreso, IdUsuario, NomUsuario must stay in
            ' this order.
            Dim results() As Object = Me.Invoke("CreateUpdate_MovimientoBoveda", New Object() {DatosEgreso, IdUsuario, NomUsuario})
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing, so completion handlers receive UserState = Nothing and
        ''' cannot tell apart two overlapping calls started this way.
        ''' </summary>
        Public Overloads Sub CreateUpdate_MovimientoBovedaAsync(ByVal DatosEgreso As System.Data.DataSet, ByVal IdUsuario As String, ByVal NomUsuario As String)
            Me.CreateUpdate_MovimientoBovedaAsync(DatosEgreso, IdUsuario, NomUsuario, Nothing)
        End Sub
        
        Public Overloads Sub CreateUpdate_MovimientoBovedaAsync(ByVal DatosEgreso As System.Data.DataSet, ByVal IdUsuario As String, ByVal NomUsuario As String, ByVal userState As Object)
            ' The completion delegate is created on the first async call and kept in the field, so
            ' every later async call of this operation passes the same delegate instance.
            If (Me.CreateUpdate_MovimientoBovedaOperationCompleted Is Nothing) Then
                Me.CreateUpdate_MovimientoBovedaOperationCompleted = AddressOf Me.OnCreateUpdate_MovimientoBovedaOperationCompleted
            End If
            ' InvokeAsync returns at once and runs the request in the background. It later posts
            ' the stored delegate through the synchronization context captured at this call, for
            ' example the UI thread of a forms application. userState is passed through unchanged
            ' to the handler.
            Me.InvokeAsync("CreateUpdate_MovimientoBoveda", New Object() {DatosEgreso, IdUsuario, NomUsuario}, Me.CreateUpdate_MovimientoBovedaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdate_MovimientoBovedaOperationCompleted(ByVal arg As Object)
            ' Tests VB's hidden backing field of the Completed event. With no handler attached,
            ' the outcome is dropped without notice, including any Error, so a failed call started
            ' asynchronously goes unseen unless someone subscribes before starting it.
            If (Not (Me.CreateUpdate_MovimientoBovedaCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, which is why this
                ' cast holds; wiring this method to any other source would make it throw.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are copied along with Results and UserState, so handlers
                ' should check them before reading the returned string array.
                RaiseEvent CreateUpdate_MovimientoBovedaCompleted(Me, New CreateUpdate_MovimientoBovedaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call that sends a transaction number, a Date and a reference string, and
        ''' returns one String rather than an array. The operation name is spelled as the service
        ''' defines it, and both the attribute and the Invoke string must keep that exact spelling.
        ''' The Date is serialized as an XML dateTime, so any time-of-day part is sent too.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateMoviminetoBovedaEgresoAnulado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateMoviminetoBovedaEgresoAnulado(ByVal NroTransaccion As String, ByVal FechaTransaccion As Date, ByVal NReferencia As String) As String
            ' Order is NroTransaccion, FechaTransaccion, NReferencia, matching the signature
            ' position by position.
            Dim results() As Object = Me.Invoke("UpdateMoviminetoBovedaEgresoAnulado", New Object() {NroTransaccion, FechaTransaccion, NReferencia})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same forwarding as the other no-state overloads: userState becomes Nothing.
        ''' </summary>
        Public Overloads Sub UpdateMoviminetoBovedaEgresoAnuladoAsync(ByVal NroTransaccion As String, ByVal FechaTransaccion As Date, ByVal NReferencia As String)
            Me.UpdateMoviminetoBovedaEgresoAnuladoAsync(NroTransaccion, FechaTransaccion, NReferencia, Nothing)
        End Sub
        
        Public Overloads Sub UpdateMoviminetoBovedaEgresoAnuladoAsync(ByVal NroTransaccion As String, ByVal FechaTransaccion As Date, ByVal NReferencia As String, ByVal userState As Object)
            ' Lazily creates and caches the completion delegate for this operation, independent of
            ' the delegates of the other operations.
            If (Me.UpdateMoviminetoBovedaEgresoAnuladoOperationCompleted Is Nothing) Then
                Me.UpdateMoviminetoBovedaEgresoAnuladoOperationCompleted = AddressOf Me.OnUpdateMoviminetoBovedaEgresoAnuladoOperationCompleted
            End If
            ' Starts the background request with the same three values in signature order;
            ' completion returns through OnUpdateMoviminetoBovedaEgresoAnuladoOperationCompleted.
            Me.InvokeAsync("UpdateMoviminetoBovedaEgresoAnulado", New Object() {NroTransaccion, FechaTransaccion, NReferencia}, Me.UpdateMoviminetoBovedaEgresoAnuladoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateMoviminetoBovedaEgresoAnuladoOperationCompleted(ByVal arg As Object)
            ' No subscriber means the single returned String, or the error, is discarded.
            If (Not (Me.UpdateMoviminetoBovedaEgresoAnuladoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the raw reply array whose element 0 is the String; it is passed
                ' untouched to the event-args constructor.
                RaiseEvent UpdateMoviminetoBovedaEgresoAnuladoCompleted(Me, New UpdateMoviminetoBovedaEgresoAnuladoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless query returning a DataSet. The DataSet is rebuilt from the XML reply,
        ''' schema and rows, and element 0 is Nothing if the service returns no DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTipoIngresoAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTipoIngresoAll() As System.Data.DataSet
            ' New Object(-1) {} declares upper bound -1, which gives a zero-length array, so no
            ' parameter elements are written inside the wrapper element.
            Dim results() As Object = Me.Invoke("GetTipoIngresoAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTipoIngresoAllAsync()
            ' Starts the query with no caller state.
            Me.GetTipoIngresoAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetTipoIngresoAllAsync(ByVal userState As Object)
            ' First async call stores the delegate; later ones reuse it.
            If (Me.GetTipoIngresoAllOperationCompleted Is Nothing) Then
                Me.GetTipoIngresoAllOperationCompleted = AddressOf Me.OnGetTipoIngresoAllOperationCompleted
            End If
            ' Sends the same empty argument array as the blocking form; the DataSet arrives later
            ' through the Completed event, not as a return value.
            Me.InvokeAsync("GetTipoIngresoAll", New Object(-1) {}, Me.GetTipoIngresoAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTipoIngresoAllOperationCompleted(ByVal arg As Object)
            ' Without a handler, the fetched DataSet is lost.
            If (Not (Me.GetTipoIngresoAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw Results array through; element 0 is the DataSet when Error is
                ' Nothing.
                RaiseEvent GetTipoIngresoAllCompleted(Me, New GetTipoIngresoAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless call whose reply is a single String, taken from element 0 of the result
        ''' array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMovimientoBovedaCorrelativoIngresos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMovimientoBovedaCorrelativoIngresos() As String
            ' Zero-length argument array, as in GetTipoIngresoAll.
            Dim results() As Object = Me.Invoke("GetMovimientoBovedaCorrelativoIngresos", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetMovimientoBovedaCorrelativoIngresosAsync()
            ' userState Nothing; overlapping calls cannot be told apart in the handler.
            Me.GetMovimientoBovedaCorrelativoIngresosAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetMovimientoBovedaCorrelativoIngresosAsync(ByVal userState As Object)
            ' Caches the callback on first use, as in the other async overloads.
            If (Me.GetMovimientoBovedaCorrelativoIngresosOperationCompleted Is Nothing) Then
                Me.GetMovimientoBovedaCorrelativoIngresosOperationCompleted = AddressOf Me.OnGetMovimientoBovedaCorrelativoIngresosOperationCompleted
            End If
            ' Background request with no arguments; the String returns through
            ' GetMovimientoBovedaCorrelativoIngresosCompleted.
            Me.InvokeAsync("GetMovimientoBovedaCorrelativoIngresos", New Object(-1) {}, Me.GetMovimientoBovedaCorrelativoIngresosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMovimientoBovedaCorrelativoIngresosOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.GetMovimientoBovedaCorrelativoIngresosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the completion data into the operation-specific args before raising.
                RaiseEvent GetMovimientoBovedaCorrelativoIngresosCompleted(Me, New GetMovimientoBovedaCorrelativoIngresosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Query taking a document number and a Date, returning a DataSet. Both values go in the
        ''' request, and the Date is serialized as an XML dateTime including its time part.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMovimientosBovedaIngresosAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMovimientosBovedaIngresosAll(ByVal Nrodoc As String, ByVal fecha As Date) As System.Data.DataSet
            ' Nrodoc must come before fecha because the array is matched to the parameters by
            ' position.
            Dim results() As Object = Me.Invoke("GetMovimientosBovedaIngresosAll", New Object() {Nrodoc, fecha})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetMovimientosBovedaIngresosAllAsync(ByVal Nrodoc As String, ByVal fecha As Date)
            ' Forwards both filters with a Nothing userState.
            Me.GetMovimientosBovedaIngresosAllAsync(Nrodoc, fecha, Nothing)
        End Sub
        
        Public Overloads Sub GetMovimientosBovedaIngresosAllAsync(ByVal Nrodoc As String, ByVal fecha As Date, ByVal userState As Object)
            ' One cached delegate per operation; this one is separate from the other query
            ' operations.
            If (Me.GetMovimientosBovedaIngresosAllOperationCompleted Is Nothing) Then
                Me.GetMovimientosBovedaIngresosAllOperationCompleted = AddressOf Me.OnGetMovimientosBovedaIngresosAllOperationCompleted
            End If
            ' Same two-element array as the blocking form, in the same order.
            Me.InvokeAsync("GetMovimientosBovedaIngresosAll", New Object() {Nrodoc, fecha}, Me.GetMovimientosBovedaIngresosAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMovimientosBovedaIngresosAllOperationCompleted(ByVal arg As Object)
            ' No subscriber means the result DataSet is dropped.
            If (Not (Me.GetMovimientosBovedaIngresosAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed in that order to the
                ' constructor.
                RaiseEvent GetMovimientosBovedaIngresosAllCompleted(Me, New GetMovimientosBovedaIngresosAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless query returning a DataSet; a Nothing reply casts to Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetbuscarMovimientosBovedaHDR_Ingresos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetbuscarMovimientosBovedaHDR_Ingresos() As System.Data.DataSet
            ' Empty argument array; the request body holds only the wrapper element.
            Dim results() As Object = Me.Invoke("GetbuscarMovimientosBovedaHDR_Ingresos", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetbuscarMovimientosBovedaHDR_IngresosAsync()
            ' Starts the query with no caller state.
            Me.GetbuscarMovimientosBovedaHDR_IngresosAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetbuscarMovimientosBovedaHDR_IngresosAsync(ByVal userState As Object)
            ' Delegate created once, then reused.
            If (Me.GetbuscarMovimientosBovedaHDR_IngresosOperationCompleted Is Nothing) Then
                Me.GetbuscarMovimientosBovedaHDR_IngresosOperationCompleted = AddressOf Me.OnGetbuscarMovimientosBovedaHDR_IngresosOperationCompleted
            End If
            ' Completion arrives through
            ' OnGetbuscarMovimientosBovedaHDR_IngresosOperationCompleted on the captured context.
            Me.InvokeAsync("GetbuscarMovimientosBovedaHDR_Ingresos", New Object(-1) {}, Me.GetbuscarMovimientosBovedaHDR_IngresosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetbuscarMovimientosBovedaHDR_IngresosOperationCompleted(ByVal arg As Object)
            ' Raises only when a handler is attached.
            If (Not (Me.GetbuscarMovimientosBovedaHDR_IngresosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw completion data in the operation's own args type.
                RaiseEvent GetbuscarMovimientosBovedaHDR_IngresosCompleted(Me, New GetbuscarMovimientosBovedaHDR_IngresosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call with the same shape as CreateUpdate_MovimientoBoveda: a DataSet plus user
        ''' id and name in, a string array out. It sends to a different operation name, so the two
        ''' must not be swapped.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdate_MovimientoBovedaIngresos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdate_MovimientoBovedaIngresos(ByVal DatosIngreso As System.Data.DataSet, ByVal IdUsuario As String, ByVal NomUsuario As String) As String()
            ' Order is DatosIngreso, IdUsuario, NomUsuario.
            Dim results() As Object = Me.Invoke("CreateUpdate_MovimientoBovedaIngresos", New Object() {DatosIngreso, IdUsuario, NomUsuario})
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub CreateUpdate_MovimientoBovedaIngresosAsync(ByVal DatosIngreso As System.Data.DataSet, ByVal IdUsuario As String, ByVal NomUsuario As String)
            ' userState becomes Nothing.
            Me.CreateUpdate_MovimientoBovedaIngresosAsync(DatosIngreso, IdUsuario, NomUsuario, Nothing)
        End Sub
        
        Public Overloads Sub CreateUpdate_MovimientoBovedaIngresosAsync(ByVal DatosIngreso As System.Data.DataSet, ByVal IdUsuario As String, ByVal NomUsuario As String, ByVal userState As Object)
            ' Cached separately from the CreateUpdate_MovimientoBoveda delegate, so completions of
            ' the two operations raise different events.
            If (Me.CreateUpdate_MovimientoBovedaIngresosOperationCompleted Is Nothing) Then
                Me.CreateUpdate_MovimientoBovedaIngresosOperationCompleted = AddressOf Me.OnCreateUpdate_MovimientoBovedaIngresosOperationCompleted
            End If
            ' Same three values, same order, sent in the background.
            Me.InvokeAsync("CreateUpdate_MovimientoBovedaIngresos", New Object() {DatosIngreso, IdUsuario, NomUsuario}, Me.CreateUpdate_MovimientoBovedaIngresosOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdate_MovimientoBovedaIngresosOperationCompleted(ByVal arg As Object)
            ' Unobserved completions, errors included, are discarded.
            If (Not (Me.CreateUpdate_MovimientoBovedaIngresosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Element 0 of Results is the returned string array when the call succeeded.
                RaiseEvent CreateUpdate_MovimientoBovedaIngresosCompleted(Me, New CreateUpdate_MovimientoBovedaIngresosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and single String result as UpdateMoviminetoBovedaEgresoAnulado, sent
        ''' under a different operation name; the name's spelling must match the service exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateMoviminetoBovedaIngresoAnulado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateMoviminetoBovedaIngresoAnulado(ByVal NroTransaccion As String, ByVal FechaTransaccion As Date, ByVal NReferencia As String) As String
            ' Positional order NroTransaccion, FechaTransaccion, NReferencia.
            Dim results() As Object = Me.Invoke("UpdateMoviminetoBovedaIngresoAnulado", New Object() {NroTransaccion, FechaTransaccion, NReferencia})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateMoviminetoBovedaIngresoAnuladoAsync(ByVal NroTransaccion As String, ByVal FechaTransaccion As Date, ByVal NReferencia As String)
            ' No caller state.
            Me.UpdateMoviminetoBovedaIngresoAnuladoAsync(NroTransaccion, FechaTransaccion, NReferencia, Nothing)
        End Sub
        
        Public Overloads Sub UpdateMoviminetoBovedaIngresoAnuladoAsync(ByVal NroTransaccion As String, ByVal FechaTransaccion As Date, ByVal NReferencia As String, ByVal userState As Object)
            ' Lazily stores this operation's completion delegate.
            If (Me.UpdateMoviminetoBovedaIngresoAnuladoOperationCompleted Is Nothing) Then
                Me.UpdateMoviminetoBovedaIngresoAnuladoOperationCompleted = AddressOf Me.OnUpdateMoviminetoBovedaIngresoAnuladoOperationCompleted
            End If
            ' Completion is routed to OnUpdateMoviminetoBovedaIngresoAnuladoOperationCompleted.
            Me.InvokeAsync("UpdateMoviminetoBovedaIngresoAnulado", New Object() {NroTransaccion, FechaTransaccion, NReferencia}, Me.UpdateMoviminetoBovedaIngresoAnuladoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateMoviminetoBovedaIngresoAnuladoOperationCompleted(ByVal arg As Object)
            ' Nothing happens on completion when no handler exists.
            If (Not (Me.UpdateMoviminetoBovedaIngresoAnuladoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the Ingreso-specific event, distinct from the Egreso one.
                RaiseEvent UpdateMoviminetoBovedaIngresoAnuladoCompleted(Me, New UpdateMoviminetoBovedaIngresoAnuladoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Query by document number and Date returning a DataSet, with the same argument shape as
        ''' GetMovimientosBovedaIngresosAll but a different operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTrasladoBovedaAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTrasladoBovedaAll(ByVal Nrodoc As String, ByVal fecha As Date) As System.Data.DataSet
            ' Nrodoc then fecha, by position.
            Dim results() As Object = Me.Invoke("GetTrasladoBovedaAll", New Object() {Nrodoc, fecha})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTrasladoBovedaAllAsync(ByVal Nrodoc As String, ByVal fecha As Date)
            ' Forwards with userState Nothing.
            Me.GetTrasladoBovedaAllAsync(Nrodoc, fecha, Nothing)
        End Sub
        
        Public Overloads Sub GetTrasladoBovedaAllAsync(ByVal Nrodoc As String, ByVal fecha As Date, ByVal userState As Object)
            ' First-use creation of the cached delegate.
            If (Me.GetTrasladoBovedaAllOperationCompleted Is Nothing) Then
                Me.GetTrasladoBovedaAllOperationCompleted = AddressOf Me.OnGetTrasladoBovedaAllOperationCompleted
            End If
            ' Background request; the DataSet comes back via GetTrasladoBovedaAllCompleted.
            Me.InvokeAsync("GetTrasladoBovedaAll", New Object() {Nrodoc, fecha}, Me.GetTrasladoBovedaAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTrasladoBovedaAllOperationCompleted(ByVal arg As Object)
            ' Result dropped when unsubscribed.
            If (Not (Me.GetTrasladoBovedaAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies Results, Error, Cancelled, UserState into the args.
                RaiseEvent GetTrasladoBovedaAllCompleted(Me, New GetTrasladoBovedaAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call sending a DataSet with user id and name and receiving a string array; the
        ''' DataSet parameter is named DatosEgreso here as well.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdate_TrasladoBoveda", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdate_TrasladoBoveda(ByVal DatosEgreso As System.Data.DataSet, ByVal IdUsuario As String, ByVal NomUsuario As String) As String()
            ' Array order must follow the signature: DatosEgreso, IdUsuario, NomUsuario.
            Dim results() As Object = Me.Invoke("CreateUpdate_TrasladoBoveda", New Object() {DatosEgreso, IdUsuario, NomUsuario})
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub CreateUpdate_TrasladoBovedaAsync(ByVal DatosEgreso As System.Data.DataSet, ByVal IdUsuario As String, ByVal NomUsuario As String)
            ' userState Nothing.
            Me.CreateUpdate_TrasladoBovedaAsync(DatosEgreso, IdUsuario, NomUsuario, Nothing)
        End Sub
        
        Public Overloads Sub CreateUpdate_TrasladoBovedaAsync(ByVal DatosEgreso As System.Data.DataSet, ByVal IdUsuario As String, ByVal NomUsuario As String, ByVal userState As Object)
            ' Delegate cached per operation.
            If (Me.CreateUpdate_TrasladoBovedaOperationCompleted Is Nothing) Then
                Me.CreateUpdate_TrasladoBovedaOperationCompleted = AddressOf Me.OnCreateUpdate_TrasladoBovedaOperationCompleted
            End If
            ' Sends the same three values asynchronously.
            Me.InvokeAsync("CreateUpdate_TrasladoBoveda", New Object() {DatosEgreso, IdUsuario, NomUsuario}, Me.CreateUpdate_TrasladoBovedaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdate_TrasladoBovedaOperationCompleted(ByVal arg As Object)
            ' No handler, no notification.
            If (Not (Me.CreateUpdate_TrasladoBovedaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Element 0 of Results carries the string array on success.
                RaiseEvent CreateUpdate_TrasladoBovedaCompleted(Me, New CreateUpdate_TrasladoBovedaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless query returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetbuscarTrasladosBovedaHDR", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetbuscarTrasladosBovedaHDR() As System.Data.DataSet
            ' Zero-length argument array.
            Dim results() As Object = Me.Invoke("GetbuscarTrasladosBovedaHDR", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetbuscarTrasladosBovedaHDRAsync()
            ' No caller state.
            Me.GetbuscarTrasladosBovedaHDRAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetbuscarTrasladosBovedaHDRAsync(ByVal userState As Object)
            ' Creates the callback once.
            If (Me.GetbuscarTrasladosBovedaHDROperationCompleted Is Nothing) Then
                Me.GetbuscarTrasladosBovedaHDROperationCompleted = AddressOf Me.OnGetbuscarTrasladosBovedaHDROperationCompleted
            End If
            ' Starts the background request; the reply arrives through the Completed event.
            Me.InvokeAsync("GetbuscarTrasladosBovedaHDR", New Object(-1) {}, Me.GetbuscarTrasladosBovedaHDROperationCompleted, userState)
        End Sub
        
        Private Sub OnGetbuscarTrasladosBovedaHDROperationCompleted(ByVal arg As Object)
            ' Raises only if subscribed.
            If (Not (Me.GetbuscarTrasladosBovedaHDRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes through the raw completion data.
                RaiseEvent GetbuscarTrasladosBovedaHDRCompleted(Me, New GetbuscarTrasladosBovedaHDRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless query returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetValesSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValesSelectAll() As System.Data.DataSet
            ' Empty array; element 0 of the reply is cast to DataSet.
            Dim results() As Object = Me.Invoke("GetValesSelectAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetValesSelectAllAsync()
            ' userState Nothing.
            Me.GetValesSelectAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetValesSelectAllAsync(ByVal userState As Object)
            ' Delegate cached on first call.
            If (Me.GetValesSelectAllOperationCompleted Is Nothing) Then
                Me.GetValesSelectAllOperationCompleted = AddressOf Me.OnGetValesSelectAllOperationCompleted
            End If
            ' Background request with no arguments.
            Me.InvokeAsync("GetValesSelectAll", New Object(-1) {}, Me.GetValesSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetValesSelectAllOperationCompleted(ByVal arg As Object)
            ' Drops the result when no handler is attached.
            If (Not (Me.GetValesSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data for GetValesSelectAllCompleted.
                RaiseEvent GetValesSelectAllCompleted(Me, New GetValesSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Query keyed by a single NroVale string, returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetValesLineSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValesLineSelect(ByVal NroVale As String) As System.Data.DataSet
            ' One-element array carrying NroVale.
            Dim results() As Object = Me.Invoke("GetValesLineSelect", New Object() {NroVale})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetValesLineSelectAsync(ByVal NroVale As String)
            ' Forwards NroVale with no caller state.
            Me.GetValesLineSelectAsync(NroVale, Nothing)
        End Sub
        
        Public Overloads Sub GetValesLineSelectAsync(ByVal NroVale As String, ByVal userState As Object)
            ' Stores this operation's delegate once.
            If (Me.GetValesLineSelectOperationCompleted Is Nothing) Then
                Me.GetValesLineSelectOperationCompleted = AddressOf Me.OnGetValesLineSelectOperationCompleted
            End If
            ' Same one-element array sent asynchronously.
            Me.InvokeAsync("GetValesLineSelect", New Object() {NroVale}, Me.GetValesLineSelectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetValesLineSelectOperationCompleted(ByVal arg As Object)
            ' Unsubscribed completions are ignored.
            If (Not (Me.GetValesLineSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Element 0 of Results is the DataSet when Error is Nothing.
                RaiseEvent GetValesLineSelectCompleted(Me, New GetValesLineSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single-NroVale input as GetValesLineSelect but a different operation, also
        ''' returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetValesHDRSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValesHDRSelect(ByVal NroVale As String) As System.Data.DataSet
            ' One-element array; a Nothing NroVale is still sent as an argument.
            Dim results() As Object = Me.Invoke("GetValesHDRSelect", New Object() {NroVale})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetValesHDRSelectAsync(ByVal NroVale As String)
            ' userState Nothing.
            Me.GetValesHDRSelectAsync(NroVale, Nothing)
        End Sub
        
        Public Overloads Sub GetValesHDRSelectAsync(ByVal NroVale As String, ByVal userState As Object)
            ' Delegate created and cached on first use.
            If (Me.GetValesHDRSelectOperationCompleted Is Nothing) Then
                Me.GetValesHDRSelectOperationCompleted = AddressOf Me.OnGetValesHDRSelectOperationCompleted
            End If
            ' Completion returns through OnGetValesHDRSelectOperationCompleted.
            Me.InvokeAsync("GetValesHDRSelect", New Object() {NroVale}, Me.GetValesHDRSelectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetValesHDRSelectOperationCompleted(ByVal arg As Object)
            ' Raises only when a handler is attached.
            If (Not (Me.GetValesHDRSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies completion data into the operation's args type.
                RaiseEvent GetValesHDRSelectCompleted(Me, New GetValesHDRSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Query by document number and Date returning a DataSet, with the same shape as
        ''' GetTrasladoBovedaAll.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetValesAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValesAll(ByVal Nrodoc As String, ByVal fecha As Date) As System.Data.DataSet
            ' Nrodoc precedes fecha, matched by position.
            Dim results() As Object = Me.Invoke("GetValesAll", New Object() {Nrodoc, fecha})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetValesAllAsync(ByVal Nrodoc As String, ByVal fecha As Date)
            ' Forwards both filters with userState Nothing to the three-argument overload.
            Me.GetValesAllAsync(Nrodoc, fecha, Nothing)
        End Sub
        
    End Class
    
End Namespace
