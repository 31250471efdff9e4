' Wraps remote SOAP operations on Ubicacion records, debit-note motives and discount motives as
' members of a proxy class built on SoapHttpClientProtocol. Each operation has a blocking function
' that passes its arguments, in order, to Invoke and casts the first returned element. It also has
' an Async pair: the short overload forwards Nothing as the user state to the full one. The full
' overload creates that operation's completion delegate on first use and hands it to InvokeAsync.
' When the reply or failure arrives, the delegate wraps the raw completion data in a typed args
' object and raises the matching Completed event, so delegate fields and events are state shared
' by every asynchronous call on one instance.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the asynchronous GetUbicacionByCodigo call, invoked by the
        ''' protocol once the reply or failure has been processed.
        ''' </summary>
        Private Sub OnGetUbicacionByCodigoOperationCompleted(ByVal arg As Object)
            ' The hidden event field is Nothing when no handler is attached, so the args object is
            ' built only when someone will receive it.
            If (Not (Me.GetUbicacionByCodigoCompletedEvent) Is Nothing) Then
                ' The parameter is typed Object because it arrives through a SendOrPostCallback
                ' delegate, and the protocol passes an InvokeCompletedEventArgs that carries the
                ' results array and the outcome.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged into the
                ' operation-specific args type, so a handler reads the outcome and its own user
                ' state from one object.
                RaiseEvent GetUbicacionByCodigoCompleted(Me, New GetUbicacionByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Literal use with Wrapped style makes the request body one element named after the
        ''' operation, with one child per parameter in declaration order, so renaming or reordering
        ''' parameters changes the message sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUbicacionesByAlmacen", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUbicacionesByAlmacen(ByVal CodAlmacen As String, ByVal Inactivo As String) As System.Data.DataSet
            ' Invoke blocks the calling thread until the reply is read, and a SOAP fault from the
            ' service surfaces here as a SoapException instead of a return value.
            Dim results() As Object = Me.Invoke("GetUbicacionesByAlmacen", New Object() {CodAlmacen, Inactivo})
            ' Element 0 of the results array is the return value, and if it is Nothing, CType
            ' yields Nothing rather than throwing, so callers must test the DataSet before reading
            ' tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' With Nothing as user state, this call cannot later be told apart from other pending
        ''' calls, for example by CancelAsync.
        ''' </summary>
        Public Overloads Sub GetUbicacionesByAlmacenAsync(ByVal CodAlmacen As String, ByVal Inactivo As String)
            Me.GetUbicacionesByAlmacenAsync(CodAlmacen, Inactivo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once, and the DataSet reaches the caller only through the
        ''' GetUbicacionesByAlmacenCompleted event.
        ''' </summary>
        Public Overloads Sub GetUbicacionesByAlmacenAsync(ByVal CodAlmacen As String, ByVal Inactivo As String, ByVal userState As Object)
            ' The delegate is created once per proxy instance and then reused, so concurrent calls
            ' share it and are distinguished only by their user state.
            If (Me.GetUbicacionesByAlmacenOperationCompleted Is Nothing) Then
                Me.GetUbicacionesByAlmacenOperationCompleted = AddressOf Me.OnGetUbicacionesByAlmacenOperationCompleted
            End If
            ' The completion is posted through the synchronization context current at this call,
            ' so in a UI application the Completed event is raised on the thread that started the
            ' call.
            Me.InvokeAsync("GetUbicacionesByAlmacen", New Object() {CodAlmacen, Inactivo}, Me.GetUbicacionesByAlmacenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the GetUbicacionesByAlmacen reply arrives, and if no handler is attached, the
        ''' result is dropped silently.
        ''' </summary>
        Private Sub OnGetUbicacionesByAlmacenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUbicacionesByAlmacenCompletedEvent) Is Nothing) Then
                ' The cast relies on the protocol always passing InvokeCompletedEventArgs to this
                ' delegate.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUbicacionesByAlmacenCompleted(Me, New GetUbicacionesByAlmacenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute's first argument becomes the SOAPAction header value that the service uses
        ''' to route this request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificacionBloquearUbicacion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificacionBloquearUbicacion(ByVal CodUbicacion As String) As System.Data.DataSet
            ' Sends the single code as the only child element, and a Nothing code is serialized as
            ' an empty or missing element and left for the service to judge.
            Dim results() As Object = Me.Invoke("GetVerificacionBloquearUbicacion", New Object() {CodUbicacion})
            ' The service's verdict comes back as a DataSet rather than a Boolean, so callers
            ' inspect its rows to decide.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub GetVerificacionBloquearUbicacionAsync(ByVal CodUbicacion As String)
            Me.GetVerificacionBloquearUbicacionAsync(CodUbicacion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetVerificacionBloquearUbicacion, whose outcome is reported only through
        ''' its Completed event.
        ''' </summary>
        Public Overloads Sub GetVerificacionBloquearUbicacionAsync(ByVal CodUbicacion As String, ByVal userState As Object)
            If (Me.GetVerificacionBloquearUbicacionOperationCompleted Is Nothing) Then
                Me.GetVerificacionBloquearUbicacionOperationCompleted = AddressOf Me.OnGetVerificacionBloquearUbicacionOperationCompleted
            End If
            ' The one-element argument array must stay in step with the single parameter of the
            ' blocking method.
            Me.InvokeAsync("GetVerificacionBloquearUbicacion", New Object() {CodUbicacion}, Me.GetVerificacionBloquearUbicacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetVerificacionBloquearUbicacionCompleted with the reply or error, and Error is
        ''' set instead of a thrown exception when the call fails.
        ''' </summary>
        Private Sub OnGetVerificacionBloquearUbicacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVerificacionBloquearUbicacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVerificacionBloquearUbicacionCompleted(Me, New GetVerificacionBloquearUbicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Named CreateUpdate, the same operation appears to serve both creation and update of an
        ''' Ubicacion, and any choice between them is made by the service, not here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateUbicacion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateUbicacion(ByVal CodUbicacion As String, ByVal Nombre As String, ByVal CodAlmacen As String, ByVal Bloqueado As Boolean, ByVal Usuario As String) As String
            ' The five values travel in this exact order, Bloqueado as an XML boolean ("true" or
            ' "false") and Usuario as plain text.
            Dim results() As Object = Me.Invoke("CreateUpdateUbicacion", New Object() {CodUbicacion, Nombre, CodAlmacen, Bloqueado, Usuario})
            ' Returns whatever string the service sends back without interpreting it, and Nothing
            ' if the reply holds no value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Short async overload, equivalent to the full one with a Nothing user state.
        ''' </summary>
        Public Overloads Sub CreateUpdateUbicacionAsync(ByVal CodUbicacion As String, ByVal Nombre As String, ByVal CodAlmacen As String, ByVal Bloqueado As Boolean, ByVal Usuario As String)
            Me.CreateUpdateUbicacionAsync(CodUbicacion, Nombre, CodAlmacen, Bloqueado, Usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same argument list as the blocking call plus userState, which is handed back unchanged
        ''' in the completion args.
        ''' </summary>
        Public Overloads Sub CreateUpdateUbicacionAsync(ByVal CodUbicacion As String, ByVal Nombre As String, ByVal CodAlmacen As String, ByVal Bloqueado As Boolean, ByVal Usuario As String, ByVal userState As Object)
            If (Me.CreateUpdateUbicacionOperationCompleted Is Nothing) Then
                Me.CreateUpdateUbicacionOperationCompleted = AddressOf Me.OnCreateUpdateUbicacionOperationCompleted
            End If
            ' Starts the call without waiting, so the string result must be read in the
            ' CreateUpdateUbicacionCompleted handler.
            Me.InvokeAsync("CreateUpdateUbicacion", New Object() {CodUbicacion, Nombre, CodAlmacen, Bloqueado, Usuario}, Me.CreateUpdateUbicacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion data for CreateUpdateUbicacion and raises its event only when a
        ''' handler exists.
        ''' </summary>
        Private Sub OnCreateUpdateUbicacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateUbicacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateUbicacionCompleted(Me, New CreateUpdateUbicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation takes an article code and a warehouse code, and returns a DataSet whose
        ''' shape is set by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUltimaUbicacionDeEntradaByAlmacen", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUltimaUbicacionDeEntradaByAlmacen(ByVal CodArticulo As String, ByVal CodigoAlmacen As String) As System.Data.DataSet
            ' Note the second argument is named CodigoAlmacen here but CodAlmacen elsewhere, and
            ' only the position and parameter name in the signature matter for the message.
            Dim results() As Object = Me.Invoke("GetUltimaUbicacionDeEntradaByAlmacen", New Object() {CodArticulo, CodigoAlmacen})
            ' An empty DataSet and a Nothing result are different outcomes, and callers should
            ' handle both.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub GetUltimaUbicacionDeEntradaByAlmacenAsync(ByVal CodArticulo As String, ByVal CodigoAlmacen As String)
            Me.GetUltimaUbicacionDeEntradaByAlmacenAsync(CodArticulo, CodigoAlmacen, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async counterpart of GetUltimaUbicacionDeEntradaByAlmacen, sharing one lazily created
        ''' completion delegate across calls.
        ''' </summary>
        Public Overloads Sub GetUltimaUbicacionDeEntradaByAlmacenAsync(ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal userState As Object)
            If (Me.GetUltimaUbicacionDeEntradaByAlmacenOperationCompleted Is Nothing) Then
                Me.GetUltimaUbicacionDeEntradaByAlmacenOperationCompleted = AddressOf Me.OnGetUltimaUbicacionDeEntradaByAlmacenOperationCompleted
            End If
            ' The argument array mirrors the blocking version so both paths send identical
            ' requests.
            Me.InvokeAsync("GetUltimaUbicacionDeEntradaByAlmacen", New Object() {CodArticulo, CodigoAlmacen}, Me.GetUltimaUbicacionDeEntradaByAlmacenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the GetUltimaUbicacionDeEntradaByAlmacen outcome to subscribers, and does
        ''' nothing when there are none.
        ''' </summary>
        Private Sub OnGetUltimaUbicacionDeEntradaByAlmacenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUltimaUbicacionDeEntradaByAlmacenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUltimaUbicacionDeEntradaByAlmacenCompleted(Me, New GetUltimaUbicacionDeEntradaByAlmacenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds NumDoc to the article and warehouse codes, so the same article and warehouse can
        ''' yield different sets for different documents.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUbicacionesArticuloByAlmacen", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUbicacionesArticuloByAlmacen(ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal NumDoc As String) As System.Data.DataSet
            ' Three arguments in order CodArticulo, CodAlmacen, NumDoc, and swapping any two sends
            ' a valid but wrong request with no local error.
            Dim results() As Object = Me.Invoke("GetUbicacionesArticuloByAlmacen", New Object() {CodArticulo, CodAlmacen, NumDoc})
            ' The cast fails with InvalidCastException only if the reply deserializes to something
            ' other than a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state to the four-argument overload.
        ''' </summary>
        Public Overloads Sub GetUbicacionesArticuloByAlmacenAsync(ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal NumDoc As String)
            Me.GetUbicacionesArticuloByAlmacenAsync(CodArticulo, CodAlmacen, NumDoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form, whose result arrives in GetUbicacionesArticuloByAlmacenCompleted.
        ''' </summary>
        Public Overloads Sub GetUbicacionesArticuloByAlmacenAsync(ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal NumDoc As String, ByVal userState As Object)
            If (Me.GetUbicacionesArticuloByAlmacenOperationCompleted Is Nothing) Then
                Me.GetUbicacionesArticuloByAlmacenOperationCompleted = AddressOf Me.OnGetUbicacionesArticuloByAlmacenOperationCompleted
            End If
            ' Uses the delegate field set just above, which is never cleared, so later calls skip
            ' its creation.
            Me.InvokeAsync("GetUbicacionesArticuloByAlmacen", New Object() {CodArticulo, CodAlmacen, NumDoc}, Me.GetUbicacionesArticuloByAlmacenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for GetUbicacionesArticuloByAlmacen, converting raw results into its
        ''' typed args.
        ''' </summary>
        Private Sub OnGetUbicacionesArticuloByAlmacenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUbicacionesArticuloByAlmacenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUbicacionesArticuloByAlmacenCompleted(Me, New GetUbicacionesArticuloByAlmacenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four string keys (Ubicacion, article, warehouse and document) select the stock figures
        ''' returned by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetExistenciaUbicacionArticuloByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExistenciaUbicacionArticuloByCodigo(ByVal CodUbicacion As String, ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal NumDoc As String) As System.Data.DataSet
            ' The argument order here must match the declaration order CodUbicacion, CodArticulo,
            ' CodAlmacen, NumDoc.
            Dim results() As Object = Me.Invoke("GetExistenciaUbicacionArticuloByCodigo", New Object() {CodUbicacion, CodArticulo, CodAlmacen, NumDoc})
            ' Returns the service DataSet as received, with no local filtering or totals.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub GetExistenciaUbicacionArticuloByCodigoAsync(ByVal CodUbicacion As String, ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal NumDoc As String)
            Me.GetExistenciaUbicacionArticuloByCodigoAsync(CodUbicacion, CodArticulo, CodAlmacen, NumDoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetExistenciaUbicacionArticuloByCodigo, which returns immediately after
        ''' queuing the request.
        ''' </summary>
        Public Overloads Sub GetExistenciaUbicacionArticuloByCodigoAsync(ByVal CodUbicacion As String, ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal NumDoc As String, ByVal userState As Object)
            If (Me.GetExistenciaUbicacionArticuloByCodigoOperationCompleted Is Nothing) Then
                Me.GetExistenciaUbicacionArticuloByCodigoOperationCompleted = AddressOf Me.OnGetExistenciaUbicacionArticuloByCodigoOperationCompleted
            End If
            ' The userState passed here reappears on the completion args, letting one handler
            ' match replies to the requests that caused them.
            Me.InvokeAsync("GetExistenciaUbicacionArticuloByCodigo", New Object() {CodUbicacion, CodArticulo, CodAlmacen, NumDoc}, Me.GetExistenciaUbicacionArticuloByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetExistenciaUbicacionArticuloByCodigoCompleted for subscribers, and is otherwise
        ''' a no-op.
        ''' </summary>
        Private Sub OnGetExistenciaUbicacionArticuloByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetExistenciaUbicacionArticuloByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetExistenciaUbicacionArticuloByCodigoCompleted(Me, New GetExistenciaUbicacionArticuloByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless operation whose string reply is used as an identifier for a new debit-note
        ''' motive.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextIdMotivosNotaDebito", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextIdMotivosNotaDebito() As String
            ' New Object(-1) {} is a zero-length array, so the request element has no children.
            Dim results() As Object = Me.Invoke("GetNextIdMotivosNotaDebito", New Object(-1) {})
            ' The identifier is returned as a string, so any numeric handling is left to the
            ' caller.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The parameterless async form forwards Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetNextIdMotivosNotaDebitoAsync()
            Me.GetNextIdMotivosNotaDebitoAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Because nothing is sent, only userState distinguishes two overlapping calls on the same
        ''' proxy.
        ''' </summary>
        Public Overloads Sub GetNextIdMotivosNotaDebitoAsync(ByVal userState As Object)
            If (Me.GetNextIdMotivosNotaDebitoOperationCompleted Is Nothing) Then
                Me.GetNextIdMotivosNotaDebitoOperationCompleted = AddressOf Me.OnGetNextIdMotivosNotaDebitoOperationCompleted
            End If
            ' Passes the same empty argument array as the blocking call.
            Me.InvokeAsync("GetNextIdMotivosNotaDebito", New Object(-1) {}, Me.GetNextIdMotivosNotaDebitoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the next-identifier reply through GetNextIdMotivosNotaDebitoCompleted.
        ''' </summary>
        Private Sub OnGetNextIdMotivosNotaDebitoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextIdMotivosNotaDebitoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextIdMotivosNotaDebitoCompleted(Me, New GetNextIdMotivosNotaDebitoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches one debit-note motive by its code as a DataSet, and an unknown code's result
        ''' depends on the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMotivosNotaDebitoById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMotivosNotaDebitoById(ByVal CodigoMotivo As String) As System.Data.DataSet
            ' Single-argument request carrying CodigoMotivo.
            Dim results() As Object = Me.Invoke("GetMotivosNotaDebitoById", New Object() {CodigoMotivo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub GetMotivosNotaDebitoByIdAsync(ByVal CodigoMotivo As String)
            Me.GetMotivosNotaDebitoByIdAsync(CodigoMotivo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async lookup of a debit-note motive by code.
        ''' </summary>
        Public Overloads Sub GetMotivosNotaDebitoByIdAsync(ByVal CodigoMotivo As String, ByVal userState As Object)
            If (Me.GetMotivosNotaDebitoByIdOperationCompleted Is Nothing) Then
                Me.GetMotivosNotaDebitoByIdOperationCompleted = AddressOf Me.OnGetMotivosNotaDebitoByIdOperationCompleted
            End If
            ' Queues the request with the lazily built completion delegate.
            Me.InvokeAsync("GetMotivosNotaDebitoById", New Object() {CodigoMotivo}, Me.GetMotivosNotaDebitoByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetMotivosNotaDebitoByIdCompleted when at least one handler is attached.
        ''' </summary>
        Private Sub OnGetMotivosNotaDebitoByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMotivosNotaDebitoByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMotivosNotaDebitoByIdCompleted(Me, New GetMotivosNotaDebitoByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The flag sent for debit-note motives is named Activo, while the discount motive insert
        ''' below sends Bloqueado, so callers must pass the flag each operation expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertarMotivosNotaDebito", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertarMotivosNotaDebito(ByVal CodigoMotivo As String, ByVal NombreMotivo As String, ByVal Activo As Boolean, ByVal usuario As String) As String
            ' Sends code, name, flag and user in this order as wrapped literal elements.
            Dim results() As Object = Me.Invoke("InsertarMotivosNotaDebito", New Object() {CodigoMotivo, NombreMotivo, Activo, usuario})
            ' The string reply is passed through uninterpreted.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Short async overload with Nothing user state.
        ''' </summary>
        Public Overloads Sub InsertarMotivosNotaDebitoAsync(ByVal CodigoMotivo As String, ByVal NombreMotivo As String, ByVal Activo As Boolean, ByVal usuario As String)
            Me.InsertarMotivosNotaDebitoAsync(CodigoMotivo, NombreMotivo, Activo, usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async insert of a debit-note motive, with the service's string reply delivered through
        ''' the Completed event.
        ''' </summary>
        Public Overloads Sub InsertarMotivosNotaDebitoAsync(ByVal CodigoMotivo As String, ByVal NombreMotivo As String, ByVal Activo As Boolean, ByVal usuario As String, ByVal userState As Object)
            If (Me.InsertarMotivosNotaDebitoOperationCompleted Is Nothing) Then
                Me.InsertarMotivosNotaDebitoOperationCompleted = AddressOf Me.OnInsertarMotivosNotaDebitoOperationCompleted
            End If
            ' The argument array matches the blocking insert exactly.
            Me.InvokeAsync("InsertarMotivosNotaDebito", New Object() {CodigoMotivo, NombreMotivo, Activo, usuario}, Me.InsertarMotivosNotaDebitoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the insert outcome, including any Error, to InsertarMotivosNotaDebitoCompleted
        ''' subscribers.
        ''' </summary>
        Private Sub OnInsertarMotivosNotaDebitoOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertarMotivosNotaDebitoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertarMotivosNotaDebitoCompleted(Me, New InsertarMotivosNotaDebitoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes a debit-note motive by code and returns the service's string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteMotivoNotaDebito", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteMotivoNotaDebito(ByVal CodigoMotivo As String) As String
            ' Only the code is sent, so anything else about the deletion is decided by the
            ' service.
            Dim results() As Object = Me.Invoke("DeleteMotivoNotaDebito", New Object() {CodigoMotivo})
            ' Nothing is returned if the reply carries no value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload.
        ''' </summary>
        Public Overloads Sub DeleteMotivoNotaDebitoAsync(ByVal CodigoMotivo As String)
            Me.DeleteMotivoNotaDebitoAsync(CodigoMotivo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async delete of a debit-note motive.
        ''' </summary>
        Public Overloads Sub DeleteMotivoNotaDebitoAsync(ByVal CodigoMotivo As String, ByVal userState As Object)
            If (Me.DeleteMotivoNotaDebitoOperationCompleted Is Nothing) Then
                Me.DeleteMotivoNotaDebitoOperationCompleted = AddressOf Me.OnDeleteMotivoNotaDebitoOperationCompleted
            End If
            ' Starts the delete without blocking, so its result is known only in the Completed
            ' handler.
            Me.InvokeAsync("DeleteMotivoNotaDebito", New Object() {CodigoMotivo}, Me.DeleteMotivoNotaDebitoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteMotivoNotaDebitoCompleted with the delete outcome.
        ''' </summary>
        Private Sub OnDeleteMotivoNotaDebitoOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteMotivoNotaDebitoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteMotivoNotaDebitoCompleted(Me, New DeleteMotivoNotaDebitoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Discount-motive counterpart of GetNextIdMotivosNotaDebito, with the same empty request
        ''' and string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextIdMotivosDescuentos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextIdMotivosDescuentos() As String
            ' A zero-length argument array matches the operation's lack of parameters.
            Dim results() As Object = Me.Invoke("GetNextIdMotivosDescuentos", New Object(-1) {})
            ' Returns the identifier string as sent by the service.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub GetNextIdMotivosDescuentosAsync()
            Me.GetNextIdMotivosDescuentosAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form, with the completion delegate created on first use.
        ''' </summary>
        Public Overloads Sub GetNextIdMotivosDescuentosAsync(ByVal userState As Object)
            If (Me.GetNextIdMotivosDescuentosOperationCompleted Is Nothing) Then
                Me.GetNextIdMotivosDescuentosOperationCompleted = AddressOf Me.OnGetNextIdMotivosDescuentosOperationCompleted
            End If
            ' Posts completion through the synchronization context captured at this call.
            Me.InvokeAsync("GetNextIdMotivosDescuentos", New Object(-1) {}, Me.GetNextIdMotivosDescuentosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the discount-motive identifier through GetNextIdMotivosDescuentosCompleted.
        ''' </summary>
        Private Sub OnGetNextIdMotivosDescuentosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextIdMotivosDescuentosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextIdMotivosDescuentosCompleted(Me, New GetNextIdMotivosDescuentosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up one discount motive by code and returns the service's DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMotivosDescuentosById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMotivosDescuentosById(ByVal CodigoMotivo As String) As System.Data.DataSet
            ' One-element request carrying CodigoMotivo.
            Dim results() As Object = Me.Invoke("GetMotivosDescuentosById", New Object() {CodigoMotivo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetMotivosDescuentosByIdAsync(ByVal CodigoMotivo As String)
            Me.GetMotivosDescuentosByIdAsync(CodigoMotivo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async lookup of a discount motive.
        ''' </summary>
        Public Overloads Sub GetMotivosDescuentosByIdAsync(ByVal CodigoMotivo As String, ByVal userState As Object)
            If (Me.GetMotivosDescuentosByIdOperationCompleted Is Nothing) Then
                Me.GetMotivosDescuentosByIdOperationCompleted = AddressOf Me.OnGetMotivosDescuentosByIdOperationCompleted
            End If
            ' Same request as the blocking lookup, queued without waiting.
            Me.InvokeAsync("GetMotivosDescuentosById", New Object() {CodigoMotivo}, Me.GetMotivosDescuentosByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetMotivosDescuentosByIdCompleted when handlers exist.
        ''' </summary>
        Private Sub OnGetMotivosDescuentosByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMotivosDescuentosByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMotivosDescuentosByIdCompleted(Me, New GetMotivosDescuentosByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Inserts a discount motive, and here the Boolean is Bloqueado, unlike the Activo flag of
        ''' the debit-note insert.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertarMotivosDescuentos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertarMotivosDescuentos(ByVal CodigoMotivo As String, ByVal NombreMotivo As String, ByVal Bloqueado As Boolean, ByVal usuario As String) As String
            ' Sends code, name, Bloqueado and user in declaration order.
            Dim results() As Object = Me.Invoke("InsertarMotivosDescuentos", New Object() {CodigoMotivo, NombreMotivo, Bloqueado, usuario})
            ' Passes back the service's string reply unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Short async overload with no user state.
        ''' </summary>
        Public Overloads Sub InsertarMotivosDescuentosAsync(ByVal CodigoMotivo As String, ByVal NombreMotivo As String, ByVal Bloqueado As Boolean, ByVal usuario As String)
            Me.InsertarMotivosDescuentosAsync(CodigoMotivo, NombreMotivo, Bloqueado, usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async insert of a discount motive, whose string result arrives in its Completed event.
        ''' </summary>
        Public Overloads Sub InsertarMotivosDescuentosAsync(ByVal CodigoMotivo As String, ByVal NombreMotivo As String, ByVal Bloqueado As Boolean, ByVal usuario As String, ByVal userState As Object)
            If (Me.InsertarMotivosDescuentosOperationCompleted Is Nothing) Then
                Me.InsertarMotivosDescuentosOperationCompleted = AddressOf Me.OnInsertarMotivosDescuentosOperationCompleted
            End If
            ' The argument array matches the blocking insert.
            Me.InvokeAsync("InsertarMotivosDescuentos", New Object() {CodigoMotivo, NombreMotivo, Bloqueado, usuario}, Me.InsertarMotivosDescuentosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the insert outcome and raises InsertarMotivosDescuentosCompleted.
        ''' </summary>
        Private Sub OnInsertarMotivosDescuentosOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertarMotivosDescuentosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertarMotivosDescuentosCompleted(Me, New InsertarMotivosDescuentosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes a discount motive by code and returns the service's string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteMotivoDescuentos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteMotivoDescuentos(ByVal CodigoMotivo As String) As String
            ' Only CodigoMotivo is sent in the request.
            Dim results() As Object = Me.Invoke("DeleteMotivoDescuentos", New Object() {CodigoMotivo})
            ' CType returns Nothing if the reply has no value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub DeleteMotivoDescuentosAsync(ByVal CodigoMotivo As String)
            Me.DeleteMotivoDescuentosAsync(CodigoMotivo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async delete of a discount motive, reusing one completion delegate per proxy instance.
        ''' </summary>
        Public Overloads Sub DeleteMotivoDescuentosAsync(ByVal CodigoMotivo As String, ByVal userState As Object)
            If (Me.DeleteMotivoDescuentosOperationCompleted Is Nothing) Then
                Me.DeleteMotivoDescuentosOperationCompleted = AddressOf Me.OnDeleteMotivoDescuentosOperationCompleted
            End If
            ' Queues the delete, and the reply is handed to the delegate field assigned just
            ' above.
            Me.InvokeAsync("DeleteMotivoDescuentos", New Object() {CodigoMotivo}, Me.DeleteMotivoDescuentosOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
